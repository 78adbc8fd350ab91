Partial Class transakiForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(transakiForm))
        DataGridViewCellStyle29 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle32 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle33 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelCabang = New System.Windows.Forms.Panel()
        Me.cbCabang = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.panelPlatNomer = New System.Windows.Forms.Panel()
        Me.cbPlatNomer = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbKodeNota = New System.Windows.Forms.TextBox()
        Me.PanelPembelian = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.tbInvNoSupplier = New System.Windows.Forms.TextBox()
        Me.PanelSales = New System.Windows.Forms.Panel()
        Me.cbKodeSales = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cbNamaSales = New System.Windows.Forms.ComboBox()
        Me.LabelJudul = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PanelBayar = New System.Windows.Forms.Panel()
        Me.btCekBayar = New System.Windows.Forms.Button()
        Me.tbKurangbayar = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.tbTotalbayar = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.PanelReturAwalGanti = New System.Windows.Forms.Panel()
        Me.tbTotalSelisih = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.tbTotalGanti = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.tbTotalAwal = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tbFooterGrandTotal = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tbdiskonpersen = New System.Windows.Forms.TextBox()
        Me.tbnominalDiskon = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbFooterTotal = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbJudulJasa = New System.Windows.Forms.Label()
        Me.lbTotalJasa = New System.Windows.Forms.Label()
        Me.lbJudulItem = New System.Windows.Forms.Label()
        Me.lbTotalItem = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbKeteranganNota = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageCustomer = New System.Windows.Forms.TabPage()
        Me.lbLevelHarga = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.btCariSupCust = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.cbKodeCustomer = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbAlamatCustomer = New System.Windows.Forms.TextBox()
        Me.cbNamaCustomer = New System.Windows.Forms.ComboBox()
        Me.TabPageBengkel = New System.Windows.Forms.TabPage()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.cbKSG = New System.Windows.Forms.CheckBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.cbNamaTeknisi = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.cbJenisKendaraan = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cbTipeKendaraan = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tbKMSekarang = New System.Windows.Forms.TextBox()
        Me.tbNoMesin = New System.Windows.Forms.TextBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbNoRangka = New System.Windows.Forms.TextBox()
        Me.tbPlatNomer = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cbsatuan = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbdiskon = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbharga = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbnamabarang = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbqty = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbkodebarangbarcode = New System.Windows.Forms.TextBox()
        Me.tbDiscQty = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.tbtotal = New System.Windows.Forms.TextBox()
        Me.tbDiskonGlobal = New System.Windows.Forms.TextBox()
        Me.rbQtyKoreksi = New System.Windows.Forms.RadioButton()
        Me.rbStokAkhirKoreksi = New System.Windows.Forms.RadioButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.tsbSimpan = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SimpanStandbyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimpanDanBaruToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimpanDanTutupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrintNota = New System.Windows.Forms.ToolStripDropDownButton()
        Me.PreviewNotaJualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StrukNotaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbPrintSJ = New System.Windows.Forms.ToolStripDropDownButton()
        Me.PreviewNotaBesarSJToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StrukSJToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbPrintNotaStok = New System.Windows.Forms.ToolStripButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PanelTransaksi = New System.Windows.Forms.Panel()
        Me.TabControlUtama = New System.Windows.Forms.TabControl()
        Me.TabTransaksi = New System.Windows.Forms.TabPage()
        Me.TabBiaya = New System.Windows.Forms.TabPage()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.dgvDetilBiayaExpedisi = New System.Windows.Forms.DataGridView()
        Me.idbiaya = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idref = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nama_ref = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.waktu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nama_biaya = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.jumlah_biaya = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.keterangan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idbarang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.tbTotalBiaya = New System.Windows.Forms.TextBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsbTambahBiaya = New System.Windows.Forms.ToolStripButton()
        Me.tsbHapusBiaya = New System.Windows.Forms.ToolStripButton()
        Me.Panel1.SuspendLayout()
        Me.PanelCabang.SuspendLayout()
        Me.panelPlatNomer.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.PanelPembelian.SuspendLayout()
        Me.PanelSales.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelBayar.SuspendLayout()
        Me.PanelReturAwalGanti.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageCustomer.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.TabPageBengkel.SuspendLayout()
        Me.Panel21.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelTransaksi.SuspendLayout()
        Me.TabControlUtama.SuspendLayout()
        Me.TabBiaya.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.dgvDetilBiayaExpedisi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGreen
        Me.Panel1.Controls.Add(Me.PanelCabang)
        Me.Panel1.Controls.Add(Me.panelPlatNomer)
        Me.Panel1.Controls.Add(Me.Panel13)
        Me.Panel1.Controls.Add(Me.Panel12)
        Me.Panel1.Controls.Add(Me.PanelPembelian)
        Me.Panel1.Controls.Add(Me.PanelSales)
        Me.Panel1.Controls.Add(Me.LabelJudul)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1239, 60)
        Me.Panel1.TabIndex = 3
        '
        'PanelCabang
        '
        Me.PanelCabang.Controls.Add(Me.cbCabang)
        Me.PanelCabang.Controls.Add(Me.Label30)
        Me.PanelCabang.Location = New System.Drawing.Point(252, 30)
        Me.PanelCabang.Name = "PanelCabang"
        Me.PanelCabang.Size = New System.Drawing.Size(203, 30)
        Me.PanelCabang.TabIndex = 21
        Me.PanelCabang.Visible = False
        '
        'cbCabang
        '
        Me.cbCabang.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCabang.FormattingEnabled = True
        Me.cbCabang.Location = New System.Drawing.Point(68, 2)
        Me.cbCabang.Name = "cbCabang"
        Me.cbCabang.Size = New System.Drawing.Size(117, 25)
        Me.cbCabang.TabIndex = 19
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(3, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(63, 17)
        Me.Label30.TabIndex = 18
        Me.Label30.Text = "Cabang"
        '
        'panelPlatNomer
        '
        Me.panelPlatNomer.Controls.Add(Me.cbPlatNomer)
        Me.panelPlatNomer.Controls.Add(Me.Label29)
        Me.panelPlatNomer.Location = New System.Drawing.Point(626, 30)
        Me.panelPlatNomer.Name = "panelPlatNomer"
        Me.panelPlatNomer.Size = New System.Drawing.Size(210, 30)
        Me.panelPlatNomer.TabIndex = 20
        Me.panelPlatNomer.Visible = False
        '
        'cbPlatNomer
        '
        Me.cbPlatNomer.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPlatNomer.FormattingEnabled = True
        Me.cbPlatNomer.Location = New System.Drawing.Point(90, 2)
        Me.cbPlatNomer.Name = "cbPlatNomer"
        Me.cbPlatNomer.Size = New System.Drawing.Size(117, 25)
        Me.cbPlatNomer.TabIndex = 19
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(6, 5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(56, 17)
        Me.Label29.TabIndex = 18
        Me.Label29.Text = "Plat No"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.DateTimePicker1)
        Me.Panel13.Controls.Add(Me.Label2)
        Me.Panel13.Location = New System.Drawing.Point(1, 31)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(249, 25)
        Me.Panel13.TabIndex = 17
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd/MM/yyyy HH:mm:ss"
        Me.DateTimePicker1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(87, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(158, 22)
        Me.DateTimePicker1.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Tanggal"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label1)
        Me.Panel12.Controls.Add(Me.tbKodeNota)
        Me.Panel12.Location = New System.Drawing.Point(1, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(249, 29)
        Me.Panel12.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Kode Nota"
        '
        'tbKodeNota
        '
        Me.tbKodeNota.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbKodeNota.Location = New System.Drawing.Point(87, 4)
        Me.tbKodeNota.Name = "tbKodeNota"
        Me.tbKodeNota.Size = New System.Drawing.Size(159, 23)
        Me.tbKodeNota.TabIndex = 5
        '
        'PanelPembelian
        '
        Me.PanelPembelian.Controls.Add(Me.Label28)
        Me.PanelPembelian.Controls.Add(Me.tbInvNoSupplier)
        Me.PanelPembelian.Location = New System.Drawing.Point(626, 4)
        Me.PanelPembelian.Name = "PanelPembelian"
        Me.PanelPembelian.Size = New System.Drawing.Size(210, 25)
        Me.PanelPembelian.TabIndex = 15
        Me.PanelPembelian.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(4, 4)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(81, 17)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "Inv Supplier"
        '
        'tbInvNoSupplier
        '
        Me.tbInvNoSupplier.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbInvNoSupplier.Location = New System.Drawing.Point(90, 1)
        Me.tbInvNoSupplier.Name = "tbInvNoSupplier"
        Me.tbInvNoSupplier.Size = New System.Drawing.Size(117, 23)
        Me.tbInvNoSupplier.TabIndex = 11
        '
        'PanelSales
        '
        Me.PanelSales.Controls.Add(Me.cbKodeSales)
        Me.PanelSales.Controls.Add(Me.Label27)
        Me.PanelSales.Controls.Add(Me.cbNamaSales)
        Me.PanelSales.Location = New System.Drawing.Point(252, 3)
        Me.PanelSales.Name = "PanelSales"
        Me.PanelSales.Size = New System.Drawing.Size(380, 27)
        Me.PanelSales.TabIndex = 14
        Me.PanelSales.Visible = False
        '
        'cbKodeSales
        '
        Me.cbKodeSales.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbKodeSales.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbKodeSales.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbKodeSales.FormattingEnabled = True
        Me.cbKodeSales.Location = New System.Drawing.Point(68, 1)
        Me.cbKodeSales.Name = "cbKodeSales"
        Me.cbKodeSales.Size = New System.Drawing.Size(82, 25)
        Me.cbKodeSales.TabIndex = 14
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(4, 4)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(39, 17)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "Sales"
        '
        'cbNamaSales
        '
        Me.cbNamaSales.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbNamaSales.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbNamaSales.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNamaSales.FormattingEnabled = True
        Me.cbNamaSales.Location = New System.Drawing.Point(156, 1)
        Me.cbNamaSales.Name = "cbNamaSales"
        Me.cbNamaSales.Size = New System.Drawing.Size(213, 25)
        Me.cbNamaSales.TabIndex = 13
        '
        'LabelJudul
        '
        Me.LabelJudul.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelJudul.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJudul.ForeColor = System.Drawing.Color.Indigo
        Me.LabelJudul.Location = New System.Drawing.Point(936, 0)
        Me.LabelJudul.Name = "LabelJudul"
        Me.LabelJudul.Size = New System.Drawing.Size(303, 60)
        Me.LabelJudul.TabIndex = 2
        Me.LabelJudul.Text = " - "
        Me.LabelJudul.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PanelBayar)
        Me.Panel2.Controls.Add(Me.PanelReturAwalGanti)
        Me.Panel2.Controls.Add(Me.Panel9)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 343)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1239, 124)
        Me.Panel2.TabIndex = 97
        '
        'PanelBayar
        '
        Me.PanelBayar.Controls.Add(Me.btCekBayar)
        Me.PanelBayar.Controls.Add(Me.tbKurangbayar)
        Me.PanelBayar.Controls.Add(Me.Label33)
        Me.PanelBayar.Controls.Add(Me.tbTotalbayar)
        Me.PanelBayar.Controls.Add(Me.Label34)
        Me.PanelBayar.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelBayar.Location = New System.Drawing.Point(411, 0)
        Me.PanelBayar.Name = "PanelBayar"
        Me.PanelBayar.Size = New System.Drawing.Size(243, 122)
        Me.PanelBayar.TabIndex = 111
        Me.PanelBayar.Visible = False
        '
        'btCekBayar
        '
        Me.btCekBayar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btCekBayar.Enabled = False
        Me.btCekBayar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCekBayar.Location = New System.Drawing.Point(27, 71)
        Me.btCekBayar.Margin = New System.Windows.Forms.Padding(4)
        Me.btCekBayar.Name = "btCekBayar"
        Me.btCekBayar.Size = New System.Drawing.Size(196, 44)
        Me.btCekBayar.TabIndex = 13
        Me.btCekBayar.Text = "Cek Pembayaran"
        Me.btCekBayar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btCekBayar.UseVisualStyleBackColor = True
        '
        'tbKurangbayar
        '
        Me.tbKurangbayar.BackColor = System.Drawing.Color.White
        Me.tbKurangbayar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbKurangbayar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tbKurangbayar.Location = New System.Drawing.Point(91, 39)
        Me.tbKurangbayar.Name = "tbKurangbayar"
        Me.tbKurangbayar.ReadOnly = True
        Me.tbKurangbayar.Size = New System.Drawing.Size(144, 23)
        Me.tbKurangbayar.TabIndex = 12
        Me.tbKurangbayar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(9, 43)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(55, 16)
        Me.Label33.TabIndex = 11
        Me.Label33.Text = "Kurang"
        '
        'tbTotalbayar
        '
        Me.tbTotalbayar.BackColor = System.Drawing.Color.White
        Me.tbTotalbayar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalbayar.Location = New System.Drawing.Point(91, 9)
        Me.tbTotalbayar.Name = "tbTotalbayar"
        Me.tbTotalbayar.ReadOnly = True
        Me.tbTotalbayar.Size = New System.Drawing.Size(144, 23)
        Me.tbTotalbayar.TabIndex = 10
        Me.tbTotalbayar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(9, 13)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(82, 16)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "Total Bayar"
        '
        'PanelReturAwalGanti
        '
        Me.PanelReturAwalGanti.Controls.Add(Me.tbTotalSelisih)
        Me.PanelReturAwalGanti.Controls.Add(Me.Label26)
        Me.PanelReturAwalGanti.Controls.Add(Me.tbTotalGanti)
        Me.PanelReturAwalGanti.Controls.Add(Me.Label25)
        Me.PanelReturAwalGanti.Controls.Add(Me.tbTotalAwal)
        Me.PanelReturAwalGanti.Controls.Add(Me.Label24)
        Me.PanelReturAwalGanti.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelReturAwalGanti.Location = New System.Drawing.Point(654, 0)
        Me.PanelReturAwalGanti.Name = "PanelReturAwalGanti"
        Me.PanelReturAwalGanti.Size = New System.Drawing.Size(243, 122)
        Me.PanelReturAwalGanti.TabIndex = 110
        Me.PanelReturAwalGanti.Visible = False
        '
        'tbTotalSelisih
        '
        Me.tbTotalSelisih.BackColor = System.Drawing.Color.White
        Me.tbTotalSelisih.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalSelisih.Location = New System.Drawing.Point(91, 69)
        Me.tbTotalSelisih.Name = "tbTotalSelisih"
        Me.tbTotalSelisih.ReadOnly = True
        Me.tbTotalSelisih.Size = New System.Drawing.Size(144, 23)
        Me.tbTotalSelisih.TabIndex = 14
        Me.tbTotalSelisih.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(9, 73)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(49, 16)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "Selisih"
        '
        'tbTotalGanti
        '
        Me.tbTotalGanti.BackColor = System.Drawing.Color.White
        Me.tbTotalGanti.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalGanti.Location = New System.Drawing.Point(91, 39)
        Me.tbTotalGanti.Name = "tbTotalGanti"
        Me.tbTotalGanti.ReadOnly = True
        Me.tbTotalGanti.Size = New System.Drawing.Size(144, 23)
        Me.tbTotalGanti.TabIndex = 12
        Me.tbTotalGanti.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(9, 43)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(79, 16)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "Total Ganti"
        '
        'tbTotalAwal
        '
        Me.tbTotalAwal.BackColor = System.Drawing.Color.White
        Me.tbTotalAwal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalAwal.Location = New System.Drawing.Point(91, 9)
        Me.tbTotalAwal.Name = "tbTotalAwal"
        Me.tbTotalAwal.ReadOnly = True
        Me.tbTotalAwal.Size = New System.Drawing.Size(144, 23)
        Me.tbTotalAwal.TabIndex = 10
        Me.tbTotalAwal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(9, 13)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(76, 16)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "Total Awal"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label14)
        Me.Panel9.Controls.Add(Me.tbFooterGrandTotal)
        Me.Panel9.Controls.Add(Me.Label13)
        Me.Panel9.Controls.Add(Me.tbdiskonpersen)
        Me.Panel9.Controls.Add(Me.tbnominalDiskon)
        Me.Panel9.Controls.Add(Me.Label4)
        Me.Panel9.Controls.Add(Me.tbFooterTotal)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(897, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(340, 122)
        Me.Panel9.TabIndex = 109
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(13, 69)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 16)
        Me.Label14.TabIndex = 107
        Me.Label14.Text = "Grand Total"
        '
        'tbFooterGrandTotal
        '
        Me.tbFooterGrandTotal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFooterGrandTotal.Location = New System.Drawing.Point(182, 66)
        Me.tbFooterGrandTotal.Name = "tbFooterGrandTotal"
        Me.tbFooterGrandTotal.Size = New System.Drawing.Size(144, 23)
        Me.tbFooterGrandTotal.TabIndex = 106
        Me.tbFooterGrandTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(13, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 17)
        Me.Label13.TabIndex = 105
        Me.Label13.Text = "Diskon Rp/%"
        '
        'tbdiskonpersen
        '
        Me.tbdiskonpersen.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbdiskonpersen.Location = New System.Drawing.Point(115, 36)
        Me.tbdiskonpersen.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbdiskonpersen.Name = "tbdiskonpersen"
        Me.tbdiskonpersen.Size = New System.Drawing.Size(61, 23)
        Me.tbdiskonpersen.TabIndex = 104
        Me.tbdiskonpersen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbnominalDiskon
        '
        Me.tbnominalDiskon.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbnominalDiskon.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnominalDiskon.Location = New System.Drawing.Point(182, 36)
        Me.tbnominalDiskon.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbnominalDiskon.Name = "tbnominalDiskon"
        Me.tbnominalDiskon.ReadOnly = True
        Me.tbnominalDiskon.Size = New System.Drawing.Size(144, 23)
        Me.tbnominalDiskon.TabIndex = 103
        Me.tbnominalDiskon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Total"
        '
        'tbFooterTotal
        '
        Me.tbFooterTotal.BackColor = System.Drawing.Color.White
        Me.tbFooterTotal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFooterTotal.Location = New System.Drawing.Point(182, 6)
        Me.tbFooterTotal.Name = "tbFooterTotal"
        Me.tbFooterTotal.ReadOnly = True
        Me.tbFooterTotal.Size = New System.Drawing.Size(144, 23)
        Me.tbFooterTotal.TabIndex = 7
        Me.tbFooterTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(402, 122)
        Me.Panel5.TabIndex = 108
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 86)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(402, 36)
        Me.Panel6.TabIndex = 109
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lbJudulJasa, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lbTotalJasa, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lbJudulItem, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbTotalItem, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(264, 36)
        Me.TableLayoutPanel2.TabIndex = 104
        '
        'lbJudulJasa
        '
        Me.lbJudulJasa.AutoSize = True
        Me.lbJudulJasa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbJudulJasa.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbJudulJasa.Location = New System.Drawing.Point(3, 18)
        Me.lbJudulJasa.Name = "lbJudulJasa"
        Me.lbJudulJasa.Size = New System.Drawing.Size(112, 18)
        Me.lbJudulJasa.TabIndex = 106
        Me.lbJudulJasa.Text = "Total Jasa"
        Me.lbJudulJasa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTotalJasa
        '
        Me.lbTotalJasa.AutoSize = True
        Me.lbTotalJasa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbTotalJasa.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalJasa.Location = New System.Drawing.Point(121, 18)
        Me.lbTotalJasa.Name = "lbTotalJasa"
        Me.lbTotalJasa.Size = New System.Drawing.Size(140, 18)
        Me.lbTotalJasa.TabIndex = 104
        Me.lbTotalJasa.Text = "0"
        Me.lbTotalJasa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbJudulItem
        '
        Me.lbJudulItem.AutoSize = True
        Me.lbJudulItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbJudulItem.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbJudulItem.Location = New System.Drawing.Point(3, 0)
        Me.lbJudulItem.Name = "lbJudulItem"
        Me.lbJudulItem.Size = New System.Drawing.Size(112, 18)
        Me.lbJudulItem.TabIndex = 103
        Me.lbJudulItem.Text = "Total Item"
        Me.lbJudulItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTotalItem
        '
        Me.lbTotalItem.AutoSize = True
        Me.lbTotalItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbTotalItem.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalItem.Location = New System.Drawing.Point(121, 0)
        Me.lbTotalItem.Name = "lbTotalItem"
        Me.lbTotalItem.Size = New System.Drawing.Size(140, 18)
        Me.lbTotalItem.TabIndex = 105
        Me.lbTotalItem.Text = "0"
        Me.lbTotalItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(264, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(138, 36)
        Me.Panel8.TabIndex = 11
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.tbKeteranganNota)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(402, 122)
        Me.Panel7.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 17)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Keterangan"
        '
        'tbKeteranganNota
        '
        Me.tbKeteranganNota.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbKeteranganNota.Location = New System.Drawing.Point(93, 9)
        Me.tbKeteranganNota.Multiline = True
        Me.tbKeteranganNota.Name = "tbKeteranganNota"
        Me.tbKeteranganNota.Size = New System.Drawing.Size(289, 71)
        Me.tbKeteranganNota.TabIndex = 9
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LemonChiffon
        Me.Panel3.Controls.Add(Me.TabControl1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 60)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1239, 103)
        Me.Panel3.TabIndex = 98
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageCustomer)
        Me.TabControl1.Controls.Add(Me.TabPageBengkel)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1239, 103)
        Me.TabControl1.TabIndex = 13
        '
        'TabPageCustomer
        '
        Me.TabPageCustomer.Controls.Add(Me.lbLevelHarga)
        Me.TabPageCustomer.Controls.Add(Me.Panel11)
        Me.TabPageCustomer.Controls.Add(Me.Panel10)
        Me.TabPageCustomer.Location = New System.Drawing.Point(4, 25)
        Me.TabPageCustomer.Name = "TabPageCustomer"
        Me.TabPageCustomer.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageCustomer.Size = New System.Drawing.Size(1231, 74)
        Me.TabPageCustomer.TabIndex = 0
        Me.TabPageCustomer.Text = "Customer"
        Me.TabPageCustomer.UseVisualStyleBackColor = True
        '
        'lbLevelHarga
        '
        Me.lbLevelHarga.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbLevelHarga.Location = New System.Drawing.Point(566, 3)
        Me.lbLevelHarga.Name = "lbLevelHarga"
        Me.lbLevelHarga.Size = New System.Drawing.Size(168, 68)
        Me.lbLevelHarga.TabIndex = 16
        Me.lbLevelHarga.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbLevelHarga.Visible = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.btCariSupCust)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel11.Location = New System.Drawing.Point(414, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(152, 68)
        Me.Panel11.TabIndex = 14
        '
        'btCariSupCust
        '
        Me.btCariSupCust.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btCariSupCust.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCariSupCust.Location = New System.Drawing.Point(7, 8)
        Me.btCariSupCust.Margin = New System.Windows.Forms.Padding(4)
        Me.btCariSupCust.Name = "btCariSupCust"
        Me.btCariSupCust.Size = New System.Drawing.Size(141, 51)
        Me.btCariSupCust.TabIndex = 12
        Me.btCariSupCust.Text = "Cari Cust"
        Me.btCariSupCust.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btCariSupCust.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.cbKodeCustomer)
        Me.Panel10.Controls.Add(Me.Label3)
        Me.Panel10.Controls.Add(Me.tbAlamatCustomer)
        Me.Panel10.Controls.Add(Me.cbNamaCustomer)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel10.Location = New System.Drawing.Point(3, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(411, 68)
        Me.Panel10.TabIndex = 13
        '
        'cbKodeCustomer
        '
        Me.cbKodeCustomer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbKodeCustomer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbKodeCustomer.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbKodeCustomer.FormattingEnabled = True
        Me.cbKodeCustomer.Location = New System.Drawing.Point(97, 5)
        Me.cbKodeCustomer.Name = "cbKodeCustomer"
        Me.cbKodeCustomer.Size = New System.Drawing.Size(85, 25)
        Me.cbKodeCustomer.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Customer"
        '
        'tbAlamatCustomer
        '
        Me.tbAlamatCustomer.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAlamatCustomer.Location = New System.Drawing.Point(97, 34)
        Me.tbAlamatCustomer.Name = "tbAlamatCustomer"
        Me.tbAlamatCustomer.Size = New System.Drawing.Size(304, 23)
        Me.tbAlamatCustomer.TabIndex = 11
        '
        'cbNamaCustomer
        '
        Me.cbNamaCustomer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbNamaCustomer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbNamaCustomer.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNamaCustomer.FormattingEnabled = True
        Me.cbNamaCustomer.Location = New System.Drawing.Point(188, 5)
        Me.cbNamaCustomer.Name = "cbNamaCustomer"
        Me.cbNamaCustomer.Size = New System.Drawing.Size(213, 25)
        Me.cbNamaCustomer.TabIndex = 10
        '
        'TabPageBengkel
        '
        Me.TabPageBengkel.Controls.Add(Me.Panel21)
        Me.TabPageBengkel.Controls.Add(Me.Panel19)
        Me.TabPageBengkel.Controls.Add(Me.Panel18)
        Me.TabPageBengkel.Controls.Add(Me.Panel17)
        Me.TabPageBengkel.Controls.Add(Me.Panel16)
        Me.TabPageBengkel.Location = New System.Drawing.Point(4, 25)
        Me.TabPageBengkel.Name = "TabPageBengkel"
        Me.TabPageBengkel.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageBengkel.Size = New System.Drawing.Size(1231, 74)
        Me.TabPageBengkel.TabIndex = 1
        Me.TabPageBengkel.Text = "Bengkel"
        Me.TabPageBengkel.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.NumericUpDown1)
        Me.Panel21.Controls.Add(Me.cbKSG)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel21.Location = New System.Drawing.Point(965, 3)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(132, 68)
        Me.Panel21.TabIndex = 42
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(76, 2)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(51, 23)
        Me.NumericUpDown1.TabIndex = 37
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbKSG
        '
        Me.cbKSG.AutoSize = True
        Me.cbKSG.Font = New System.Drawing.Font("Century Gothic", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbKSG.ForeColor = System.Drawing.Color.Red
        Me.cbKSG.Location = New System.Drawing.Point(15, 3)
        Me.cbKSG.Name = "cbKSG"
        Me.cbKSG.Size = New System.Drawing.Size(63, 20)
        Me.cbKSG.TabIndex = 32
        Me.cbKSG.Text = "(KSG)"
        Me.cbKSG.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Label23)
        Me.Panel19.Controls.Add(Me.Panel20)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel19.Location = New System.Drawing.Point(739, 3)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(226, 68)
        Me.Panel19.TabIndex = 41
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(0, 32)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(226, 36)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = " "
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.cbNamaTeknisi)
        Me.Panel20.Controls.Add(Me.Label19)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel20.Location = New System.Drawing.Point(0, 0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(226, 32)
        Me.Panel20.TabIndex = 37
        '
        'cbNamaTeknisi
        '
        Me.cbNamaTeknisi.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbNamaTeknisi.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbNamaTeknisi.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNamaTeknisi.FormattingEnabled = True
        Me.cbNamaTeknisi.Location = New System.Drawing.Point(54, 1)
        Me.cbNamaTeknisi.Name = "cbNamaTeknisi"
        Me.cbNamaTeknisi.Size = New System.Drawing.Size(164, 25)
        Me.cbNamaTeknisi.TabIndex = 13
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(1, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 17)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "Teknisi"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.cbJenisKendaraan)
        Me.Panel18.Controls.Add(Me.Label21)
        Me.Panel18.Controls.Add(Me.cbTipeKendaraan)
        Me.Panel18.Controls.Add(Me.Label20)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel18.Location = New System.Drawing.Point(495, 3)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(244, 68)
        Me.Panel18.TabIndex = 40
        '
        'cbJenisKendaraan
        '
        Me.cbJenisKendaraan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbJenisKendaraan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbJenisKendaraan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbJenisKendaraan.FormattingEnabled = True
        Me.cbJenisKendaraan.Location = New System.Drawing.Point(73, 0)
        Me.cbJenisKendaraan.Name = "cbJenisKendaraan"
        Me.cbJenisKendaraan.Size = New System.Drawing.Size(164, 25)
        Me.cbJenisKendaraan.TabIndex = 18
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(11, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 17)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = "Jenis (1)"
        '
        'cbTipeKendaraan
        '
        Me.cbTipeKendaraan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbTipeKendaraan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbTipeKendaraan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipeKendaraan.FormattingEnabled = True
        Me.cbTipeKendaraan.Location = New System.Drawing.Point(73, 32)
        Me.cbTipeKendaraan.Name = "cbTipeKendaraan"
        Me.cbTipeKendaraan.Size = New System.Drawing.Size(164, 25)
        Me.cbTipeKendaraan.TabIndex = 16
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(11, 35)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 17)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "Tipe (2)"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label22)
        Me.Panel17.Controls.Add(Me.TextBox6)
        Me.Panel17.Controls.Add(Me.Label18)
        Me.Panel17.Controls.Add(Me.Label17)
        Me.Panel17.Controls.Add(Me.tbKMSekarang)
        Me.Panel17.Controls.Add(Me.tbNoMesin)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel17.Location = New System.Drawing.Point(238, 3)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(257, 68)
        Me.Panel17.TabIndex = 39
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(173, 34)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 17)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "/"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(190, 31)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(60, 23)
        Me.TextBox6.TabIndex = 34
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 34)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 17)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "KM New/Old"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 17)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "No Mesin"
        '
        'tbKMSekarang
        '
        Me.tbKMSekarang.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbKMSekarang.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbKMSekarang.Location = New System.Drawing.Point(103, 31)
        Me.tbKMSekarang.Name = "tbKMSekarang"
        Me.tbKMSekarang.Size = New System.Drawing.Size(68, 23)
        Me.tbKMSekarang.TabIndex = 9
        '
        'tbNoMesin
        '
        Me.tbNoMesin.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNoMesin.Location = New System.Drawing.Point(103, 2)
        Me.tbNoMesin.Name = "tbNoMesin"
        Me.tbNoMesin.Size = New System.Drawing.Size(146, 23)
        Me.tbNoMesin.TabIndex = 9
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label16)
        Me.Panel16.Controls.Add(Me.Label15)
        Me.Panel16.Controls.Add(Me.tbNoRangka)
        Me.Panel16.Controls.Add(Me.tbPlatNomer)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel16.Location = New System.Drawing.Point(3, 3)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(235, 68)
        Me.Panel16.TabIndex = 38
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(81, 17)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "No Rangka"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 17)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "Plat Nomer"
        '
        'tbNoRangka
        '
        Me.tbNoRangka.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNoRangka.Location = New System.Drawing.Point(91, 35)
        Me.tbNoRangka.Name = "tbNoRangka"
        Me.tbNoRangka.Size = New System.Drawing.Size(140, 23)
        Me.tbNoRangka.TabIndex = 9
        '
        'tbPlatNomer
        '
        Me.tbPlatNomer.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPlatNomer.Location = New System.Drawing.Point(91, 6)
        Me.tbPlatNomer.Name = "tbPlatNomer"
        Me.tbPlatNomer.Size = New System.Drawing.Size(140, 23)
        Me.tbPlatNomer.TabIndex = 9
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 467)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1239, 22)
        Me.StatusStrip1.TabIndex = 99
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Text = "User : "
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 81)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridView1.Size = New System.Drawing.Size(1239, 99)
        Me.DataGridView1.TabIndex = 102
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 25)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1239, 56)
        Me.Panel4.TabIndex = 99
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 11
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.cbsatuan, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbdiskon, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbharga, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbnamabarang, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbqty, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbkodebarangbarcode, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbDiscQty, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 8, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbtotal, 8, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbDiskonGlobal, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.rbQtyKoreksi, 9, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.rbStokAkhirKoreksi, 10, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1239, 56)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'cbsatuan
        '
        Me.cbsatuan.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbsatuan.FormattingEnabled = True
        Me.cbsatuan.Location = New System.Drawing.Point(195, 19)
        Me.cbsatuan.Name = "cbsatuan"
        Me.cbsatuan.Size = New System.Drawing.Size(71, 25)
        Me.cbsatuan.TabIndex = 106
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(748, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 16)
        Me.Label9.TabIndex = 104
        Me.Label9.Text = "Disc Qty"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbdiskon
        '
        Me.tbdiskon.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbdiskon.Location = New System.Drawing.Point(651, 20)
        Me.tbdiskon.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbdiskon.Name = "tbdiskon"
        Me.tbdiskon.Size = New System.Drawing.Size(91, 22)
        Me.tbdiskon.TabIndex = 103
        Me.tbdiskon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(651, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 16)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = "Disc Rp-%/Qty"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbharga
        '
        Me.tbharga.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbharga.Location = New System.Drawing.Point(555, 20)
        Me.tbharga.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbharga.Name = "tbharga"
        Me.tbharga.Size = New System.Drawing.Size(90, 22)
        Me.tbharga.TabIndex = 102
        Me.tbharga.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(555, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 16)
        Me.Label7.TabIndex = 100
        Me.Label7.Text = "Harga"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbnamabarang
        '
        Me.tbnamabarang.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnamabarang.Location = New System.Drawing.Point(272, 20)
        Me.tbnamabarang.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbnamabarang.Name = "tbnamabarang"
        Me.tbnamabarang.Size = New System.Drawing.Size(277, 22)
        Me.tbnamabarang.TabIndex = 101
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(195, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 16)
        Me.Label6.TabIndex = 101
        Me.Label6.Text = "Satuan"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbqty
        '
        Me.tbqty.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbqty.Location = New System.Drawing.Point(134, 20)
        Me.tbqty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbqty.Name = "tbqty"
        Me.tbqty.Size = New System.Drawing.Size(55, 22)
        Me.tbqty.TabIndex = 100
        Me.tbqty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(134, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 16)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Qty"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(272, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(277, 16)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Nama Item"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(125, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Kode / Barcode"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbkodebarangbarcode
        '
        Me.tbkodebarangbarcode.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbkodebarangbarcode.Location = New System.Drawing.Point(3, 20)
        Me.tbkodebarangbarcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbkodebarangbarcode.Name = "tbkodebarangbarcode"
        Me.tbkodebarangbarcode.Size = New System.Drawing.Size(125, 22)
        Me.tbkodebarangbarcode.TabIndex = 5
        '
        'tbDiscQty
        '
        Me.tbDiscQty.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDiscQty.Location = New System.Drawing.Point(748, 20)
        Me.tbDiscQty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbDiscQty.Name = "tbDiscQty"
        Me.tbDiscQty.Size = New System.Drawing.Size(55, 22)
        Me.tbDiscQty.TabIndex = 110
        Me.tbDiscQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(890, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(130, 16)
        Me.Label32.TabIndex = 109
        Me.Label32.Text = "Total"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(809, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(75, 16)
        Me.Label35.TabIndex = 111
        Me.Label35.Text = "Disc Umum"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbtotal
        '
        Me.tbtotal.Enabled = False
        Me.tbtotal.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtotal.Location = New System.Drawing.Point(890, 20)
        Me.tbtotal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbtotal.Name = "tbtotal"
        Me.tbtotal.Size = New System.Drawing.Size(130, 22)
        Me.tbtotal.TabIndex = 108
        Me.tbtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbDiskonGlobal
        '
        Me.tbDiskonGlobal.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDiskonGlobal.Location = New System.Drawing.Point(809, 20)
        Me.tbDiskonGlobal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbDiskonGlobal.Name = "tbDiskonGlobal"
        Me.tbDiskonGlobal.Size = New System.Drawing.Size(75, 22)
        Me.tbDiskonGlobal.TabIndex = 112
        Me.tbDiskonGlobal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbQtyKoreksi
        '
        Me.rbQtyKoreksi.AutoSize = True
        Me.rbQtyKoreksi.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.rbQtyKoreksi.Location = New System.Drawing.Point(1026, 19)
        Me.rbQtyKoreksi.Name = "rbQtyKoreksi"
        Me.rbQtyKoreksi.Size = New System.Drawing.Size(48, 21)
        Me.rbQtyKoreksi.TabIndex = 114
        Me.rbQtyKoreksi.TabStop = True
        Me.rbQtyKoreksi.Text = "Qty"
        Me.rbQtyKoreksi.UseVisualStyleBackColor = True
        Me.rbQtyKoreksi.Visible = False
        '
        'rbStokAkhirKoreksi
        '
        Me.rbStokAkhirKoreksi.AutoSize = True
        Me.rbStokAkhirKoreksi.Location = New System.Drawing.Point(1080, 19)
        Me.rbStokAkhirKoreksi.Name = "rbStokAkhirKoreksi"
        Me.rbStokAkhirKoreksi.Size = New System.Drawing.Size(88, 21)
        Me.rbStokAkhirKoreksi.TabIndex = 115
        Me.rbStokAkhirKoreksi.TabStop = True
        Me.rbStokAkhirKoreksi.Text = "Stok Akhir"
        Me.rbStokAkhirKoreksi.UseVisualStyleBackColor = True
        Me.rbStokAkhirKoreksi.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton3, Me.tsbSimpan, Me.ToolStripButton5, Me.tsbPrintNota, Me.tsbPrintSJ, Me.tsbPrintNotaStok})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1239, 25)
        Me.ToolStrip1.TabIndex = 16
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(97, 22)
        Me.ToolStripButton1.Text = "Tambah item"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripButton3.Text = "Hapus Item"
        '
        'tsbSimpan
        '
        Me.tsbSimpan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SimpanStandbyToolStripMenuItem, Me.SimpanDanBaruToolStripMenuItem, Me.SimpanDanTutupToolStripMenuItem})
        Me.tsbSimpan.Image = CType(resources.GetObject("tsbSimpan.Image"), System.Drawing.Image)
        Me.tsbSimpan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSimpan.Name = "tsbSimpan"
        Me.tsbSimpan.Size = New System.Drawing.Size(76, 22)
        Me.tsbSimpan.Text = "Simpan"
        '
        'SimpanStandbyToolStripMenuItem
        '
        Me.SimpanStandbyToolStripMenuItem.Name = "SimpanStandbyToolStripMenuItem"
        Me.SimpanStandbyToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.SimpanStandbyToolStripMenuItem.Text = "Simpan dan Standby"
        '
        'SimpanDanBaruToolStripMenuItem
        '
        Me.SimpanDanBaruToolStripMenuItem.Name = "SimpanDanBaruToolStripMenuItem"
        Me.SimpanDanBaruToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.SimpanDanBaruToolStripMenuItem.Text = "Simpan dan Baru"
        '
        'SimpanDanTutupToolStripMenuItem
        '
        Me.SimpanDanTutupToolStripMenuItem.Name = "SimpanDanTutupToolStripMenuItem"
        Me.SimpanDanTutupToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.SimpanDanTutupToolStripMenuItem.Text = "Simpan dan Tutup"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(59, 22)
        Me.ToolStripButton5.Text = "Tutup"
        '
        'tsbPrintNota
        '
        Me.tsbPrintNota.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreviewNotaJualToolStripMenuItem, Me.StrukNotaToolStripMenuItem})
        Me.tsbPrintNota.Image = CType(resources.GetObject("tsbPrintNota.Image"), System.Drawing.Image)
        Me.tsbPrintNota.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintNota.Name = "tsbPrintNota"
        Me.tsbPrintNota.Size = New System.Drawing.Size(106, 22)
        Me.tsbPrintNota.Text = "Preview Nota"
        '
        'PreviewNotaJualToolStripMenuItem
        '
        Me.PreviewNotaJualToolStripMenuItem.Name = "PreviewNotaJualToolStripMenuItem"
        Me.PreviewNotaJualToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.PreviewNotaJualToolStripMenuItem.Text = "Preview Nota Besar"
        '
        'StrukNotaToolStripMenuItem
        '
        Me.StrukNotaToolStripMenuItem.Name = "StrukNotaToolStripMenuItem"
        Me.StrukNotaToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.StrukNotaToolStripMenuItem.Text = "Print Struk"
        Me.StrukNotaToolStripMenuItem.Visible = False
        '
        'tsbPrintSJ
        '
        Me.tsbPrintSJ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreviewNotaBesarSJToolStripMenuItem, Me.StrukSJToolStripMenuItem})
        Me.tsbPrintSJ.Image = CType(resources.GetObject("tsbPrintSJ.Image"), System.Drawing.Image)
        Me.tsbPrintSJ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintSJ.Name = "tsbPrintSJ"
        Me.tsbPrintSJ.Size = New System.Drawing.Size(136, 22)
        Me.tsbPrintSJ.Text = "Preview Surat Jalan"
        '
        'PreviewNotaBesarSJToolStripMenuItem
        '
        Me.PreviewNotaBesarSJToolStripMenuItem.Name = "PreviewNotaBesarSJToolStripMenuItem"
        Me.PreviewNotaBesarSJToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.PreviewNotaBesarSJToolStripMenuItem.Text = "Preview Nota Besar"
        '
        'StrukSJToolStripMenuItem
        '
        Me.StrukSJToolStripMenuItem.Name = "StrukSJToolStripMenuItem"
        Me.StrukSJToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.StrukSJToolStripMenuItem.Text = "Print Struk"
        Me.StrukSJToolStripMenuItem.Visible = False
        '
        'tsbPrintNotaStok
        '
        Me.tsbPrintNotaStok.Image = CType(resources.GetObject("tsbPrintNotaStok.Image"), System.Drawing.Image)
        Me.tsbPrintNotaStok.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintNotaStok.Name = "tsbPrintNotaStok"
        Me.tsbPrintNotaStok.Size = New System.Drawing.Size(112, 22)
        Me.tsbPrintNotaStok.Text = "Print Hasil Tabel"
        Me.tsbPrintNotaStok.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'PanelTransaksi
        '
        Me.PanelTransaksi.Controls.Add(Me.DataGridView1)
        Me.PanelTransaksi.Controls.Add(Me.Panel4)
        Me.PanelTransaksi.Controls.Add(Me.ToolStrip1)
        Me.PanelTransaksi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTransaksi.Location = New System.Drawing.Point(0, 163)
        Me.PanelTransaksi.Name = "PanelTransaksi"
        Me.PanelTransaksi.Size = New System.Drawing.Size(1239, 180)
        Me.PanelTransaksi.TabIndex = 103
        '
        'TabControlUtama
        '
        Me.TabControlUtama.Controls.Add(Me.TabTransaksi)
        Me.TabControlUtama.Controls.Add(Me.TabBiaya)
        Me.TabControlUtama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlUtama.Location = New System.Drawing.Point(0, 163)
        Me.TabControlUtama.Name = "TabControlUtama"
        Me.TabControlUtama.SelectedIndex = 0
        Me.TabControlUtama.Size = New System.Drawing.Size(1239, 180)
        Me.TabControlUtama.TabIndex = 103
        Me.TabControlUtama.Visible = False
        '
        'TabTransaksi
        '
        Me.TabTransaksi.Location = New System.Drawing.Point(4, 25)
        Me.TabTransaksi.Name = "TabTransaksi"
        Me.TabTransaksi.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTransaksi.Size = New System.Drawing.Size(1231, 151)
        Me.TabTransaksi.TabIndex = 0
        Me.TabTransaksi.Text = "Transaksi"
        Me.TabTransaksi.UseVisualStyleBackColor = True
        '
        'TabBiaya
        '
        Me.TabBiaya.Controls.Add(Me.Panel14)
        Me.TabBiaya.Location = New System.Drawing.Point(4, 25)
        Me.TabBiaya.Name = "TabBiaya"
        Me.TabBiaya.Padding = New System.Windows.Forms.Padding(3)
        Me.TabBiaya.Size = New System.Drawing.Size(1231, 151)
        Me.TabBiaya.TabIndex = 1
        Me.TabBiaya.Text = "Biaya"
        Me.TabBiaya.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.dgvDetilBiayaExpedisi)
        Me.Panel14.Controls.Add(Me.Panel15)
        Me.Panel14.Controls.Add(Me.ToolStrip2)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(3, 3)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1225, 145)
        Me.Panel14.TabIndex = 126
        '
        'dgvDetilBiayaExpedisi
        '
        Me.dgvDetilBiayaExpedisi.AllowUserToAddRows = False
        Me.dgvDetilBiayaExpedisi.AllowUserToDeleteRows = False
        Me.dgvDetilBiayaExpedisi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetilBiayaExpedisi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idbiaya, Me.idref, Me.nama_ref, Me.waktu, Me.nama_biaya, Me.jumlah_biaya, Me.keterangan, Me.uuid, Me.idbarang})
        Me.dgvDetilBiayaExpedisi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDetilBiayaExpedisi.Location = New System.Drawing.Point(0, 25)
        Me.dgvDetilBiayaExpedisi.Name = "dgvDetilBiayaExpedisi"
        Me.dgvDetilBiayaExpedisi.Size = New System.Drawing.Size(1225, 86)
        Me.dgvDetilBiayaExpedisi.TabIndex = 0
        '
        'idbiaya
        '
        Me.idbiaya.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.idbiaya.DataPropertyName = "idbiaya"
        Me.idbiaya.HeaderText = "ID Biaya"
        Me.idbiaya.Name = "idbiaya"
        Me.idbiaya.Visible = False
        '
        'idref
        '
        Me.idref.DataPropertyName = "idref"
        Me.idref.HeaderText = "idref"
        Me.idref.Name = "idref"
        Me.idref.Visible = False
        '
        'nama_ref
        '
        Me.nama_ref.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nama_ref.DataPropertyName = "nama_ref"
        Me.nama_ref.HeaderText = "Nama Reference"
        Me.nama_ref.Name = "nama_ref"
        Me.nama_ref.ReadOnly = True
        Me.nama_ref.Width = 114
        '
        'waktu
        '
        Me.waktu.DataPropertyName = "waktu"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.Format = "yyyy/MM/dd"
        DataGridViewCellStyle29.NullValue = Nothing
        Me.waktu.DefaultCellStyle = DataGridViewCellStyle29
        Me.waktu.HeaderText = "Waktu"
        Me.waktu.Name = "waktu"
        Me.waktu.ReadOnly = True
        '
        'nama_biaya
        '
        Me.nama_biaya.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nama_biaya.DataPropertyName = "nama_biaya"
        Me.nama_biaya.HeaderText = "Nama Biaya"
        Me.nama_biaya.Name = "nama_biaya"
        Me.nama_biaya.ReadOnly = True
        Me.nama_biaya.Width = 92
        '
        'jumlah_biaya
        '
        Me.jumlah_biaya.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.jumlah_biaya.DataPropertyName = "jumlah_biaya"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle32.Format = "#,0.###"
        DataGridViewCellStyle32.NullValue = "0"
        Me.jumlah_biaya.DefaultCellStyle = DataGridViewCellStyle32
        Me.jumlah_biaya.HeaderText = "Jumlah Biaya"
        Me.jumlah_biaya.Name = "jumlah_biaya"
        Me.jumlah_biaya.Width = 96
        '
        'keterangan
        '
        Me.keterangan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.keterangan.DataPropertyName = "keterangan"
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.keterangan.DefaultCellStyle = DataGridViewCellStyle33
        Me.keterangan.HeaderText = "Keterangan"
        Me.keterangan.Name = "keterangan"
        Me.keterangan.Width = 98
        '
        'uuid
        '
        Me.uuid.DataPropertyName = "uuid"
        Me.uuid.HeaderText = "Kode Sistem"
        Me.uuid.Name = "uuid"
        Me.uuid.ReadOnly = True
        '
        'idbarang
        '
        Me.idbarang.DataPropertyName = "idbarang"
        Me.idbarang.HeaderText = "idbarang"
        Me.idbarang.Name = "idbarang"
        Me.idbarang.Visible = False
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label31)
        Me.Panel15.Controls.Add(Me.tbTotalBiaya)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel15.Location = New System.Drawing.Point(0, 111)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(1225, 34)
        Me.Panel15.TabIndex = 106
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(17, 7)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(77, 17)
        Me.Label31.TabIndex = 12
        Me.Label31.Text = "Total Biaya"
        '
        'tbTotalBiaya
        '
        Me.tbTotalBiaya.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalBiaya.Location = New System.Drawing.Point(102, 4)
        Me.tbTotalBiaya.Name = "tbTotalBiaya"
        Me.tbTotalBiaya.ReadOnly = True
        Me.tbTotalBiaya.Size = New System.Drawing.Size(140, 23)
        Me.tbTotalBiaya.TabIndex = 11
        Me.tbTotalBiaya.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbTambahBiaya, Me.tsbHapusBiaya})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1225, 25)
        Me.ToolStrip2.TabIndex = 105
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbTambahBiaya
        '
        Me.tsbTambahBiaya.Image = CType(resources.GetObject("tsbTambahBiaya.Image"), System.Drawing.Image)
        Me.tsbTambahBiaya.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTambahBiaya.Name = "tsbTambahBiaya"
        Me.tsbTambahBiaya.Size = New System.Drawing.Size(108, 22)
        Me.tsbTambahBiaya.Text = "Tambah Biaya"
        '
        'tsbHapusBiaya
        '
        Me.tsbHapusBiaya.Image = CType(resources.GetObject("tsbHapusBiaya.Image"), System.Drawing.Image)
        Me.tsbHapusBiaya.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHapusBiaya.Name = "tsbHapusBiaya"
        Me.tsbHapusBiaya.Size = New System.Drawing.Size(99, 22)
        Me.tsbHapusBiaya.Text = "Hapus Biaya"
        '
        'transakiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1239, 489)
        Me.Controls.Add(Me.PanelTransaksi)
        Me.Controls.Add(Me.TabControlUtama)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "transakiForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.PanelCabang.ResumeLayout(False)
        Me.PanelCabang.PerformLayout()
        Me.panelPlatNomer.ResumeLayout(False)
        Me.panelPlatNomer.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.PanelPembelian.ResumeLayout(False)
        Me.PanelPembelian.PerformLayout()
        Me.PanelSales.ResumeLayout(False)
        Me.PanelSales.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.PanelBayar.ResumeLayout(False)
        Me.PanelBayar.PerformLayout()
        Me.PanelReturAwalGanti.ResumeLayout(False)
        Me.PanelReturAwalGanti.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageCustomer.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.TabPageBengkel.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.PanelTransaksi.ResumeLayout(False)
        Me.PanelTransaksi.PerformLayout()
        Me.TabControlUtama.ResumeLayout(False)
        Me.TabBiaya.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.dgvDetilBiayaExpedisi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
