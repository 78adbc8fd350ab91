<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formTransaksiExpedisi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formTransaksiExpedisi))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cbArmada = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtSimpanTutup = New System.Windows.Forms.Button()
        Me.btTutup = New System.Windows.Forms.Button()
        Me.btSimpanBaru = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbHarga = New System.Windows.Forms.TextBox()
        Me.cbKodeJasa = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbNamaJasa = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbIdrec = New System.Windows.Forms.TextBox()
        Me.cbNamaCust = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbKodeCust = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbidrecCust = New System.Windows.Forms.TextBox()
        Me.cbSopir = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PanelCabang = New System.Windows.Forms.Panel()
        Me.cbCabang = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.dgv_biaya_expedisi = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.idbiaya = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nama_biaya = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.jumlah_biaya = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.keterangan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.PanelCabang.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgv_biaya_expedisi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbArmada
        '
        Me.cbArmada.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbArmada.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.cbArmada.FormattingEnabled = True
        Me.cbArmada.Location = New System.Drawing.Point(130, 45)
        Me.cbArmada.Name = "cbArmada"
        Me.cbArmada.Size = New System.Drawing.Size(183, 29)
        Me.cbArmada.TabIndex = 102
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.Label4.Location = New System.Drawing.Point(12, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 21)
        Me.Label4.TabIndex = 108
        Me.Label4.Text = "Armada"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker1.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(130, 12)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(183, 27)
        Me.DateTimePicker1.TabIndex = 101
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.Label3.Location = New System.Drawing.Point(12, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 21)
        Me.Label3.TabIndex = 107
        Me.Label3.Text = "Tanggal"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.BtSimpanTutup)
        Me.Panel1.Controls.Add(Me.btTutup)
        Me.Panel1.Controls.Add(Me.btSimpanBaru)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 302)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1045, 72)
        Me.Panel1.TabIndex = 106
        '
        'BtSimpanTutup
        '
        Me.BtSimpanTutup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtSimpanTutup.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtSimpanTutup.Location = New System.Drawing.Point(707, 7)
        Me.BtSimpanTutup.Margin = New System.Windows.Forms.Padding(4)
        Me.BtSimpanTutup.Name = "BtSimpanTutup"
        Me.BtSimpanTutup.Size = New System.Drawing.Size(153, 54)
        Me.BtSimpanTutup.TabIndex = 2
        Me.BtSimpanTutup.Text = "Simpan dan Tutup"
        Me.BtSimpanTutup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtSimpanTutup.UseVisualStyleBackColor = True
        '
        'btTutup
        '
        Me.btTutup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTutup.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTutup.Location = New System.Drawing.Point(878, 7)
        Me.btTutup.Margin = New System.Windows.Forms.Padding(4)
        Me.btTutup.Name = "btTutup"
        Me.btTutup.Size = New System.Drawing.Size(153, 54)
        Me.btTutup.TabIndex = 1
        Me.btTutup.Text = "Tutup"
        Me.btTutup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btTutup.UseVisualStyleBackColor = True
        '
        'btSimpanBaru
        '
        Me.btSimpanBaru.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSimpanBaru.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSimpanBaru.Location = New System.Drawing.Point(531, 7)
        Me.btSimpanBaru.Margin = New System.Windows.Forms.Padding(4)
        Me.btSimpanBaru.Name = "btSimpanBaru"
        Me.btSimpanBaru.Size = New System.Drawing.Size(153, 54)
        Me.btSimpanBaru.TabIndex = 0
        Me.btSimpanBaru.Text = "Simpan dan Baru"
        Me.btSimpanBaru.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btSimpanBaru.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.Label6.Location = New System.Drawing.Point(12, 264)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 21)
        Me.Label6.TabIndex = 103
        Me.Label6.Text = "Harga"
        '
        'tbHarga
        '
        Me.tbHarga.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.tbHarga.Location = New System.Drawing.Point(130, 261)
        Me.tbHarga.Name = "tbHarga"
        Me.tbHarga.Size = New System.Drawing.Size(183, 27)
        Me.tbHarga.TabIndex = 105
        Me.tbHarga.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbKodeJasa
        '
        Me.cbKodeJasa.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbKodeJasa.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbKodeJasa.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.cbKodeJasa.FormattingEnabled = True
        Me.cbKodeJasa.Location = New System.Drawing.Point(130, 191)
        Me.cbKodeJasa.Name = "cbKodeJasa"
        Me.cbKodeJasa.Size = New System.Drawing.Size(183, 29)
        Me.cbKodeJasa.TabIndex = 109
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(12, 195)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 21)
        Me.Label1.TabIndex = 110
        Me.Label1.Text = "Kode Jasa"
        '
        'cbNamaJasa
        '
        Me.cbNamaJasa.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbNamaJasa.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbNamaJasa.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.cbNamaJasa.FormattingEnabled = True
        Me.cbNamaJasa.Location = New System.Drawing.Point(130, 226)
        Me.cbNamaJasa.Name = "cbNamaJasa"
        Me.cbNamaJasa.Size = New System.Drawing.Size(364, 29)
        Me.cbNamaJasa.TabIndex = 111
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.Label2.Location = New System.Drawing.Point(12, 230)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 21)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = "Nama Jasa"
        '
        'tbIdrec
        '
        Me.tbIdrec.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.tbIdrec.Location = New System.Drawing.Point(463, 191)
        Me.tbIdrec.Name = "tbIdrec"
        Me.tbIdrec.Size = New System.Drawing.Size(66, 27)
        Me.tbIdrec.TabIndex = 113
        Me.tbIdrec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbIdrec.Visible = False
        '
        'cbNamaCust
        '
        Me.cbNamaCust.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbNamaCust.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbNamaCust.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.cbNamaCust.FormattingEnabled = True
        Me.cbNamaCust.Location = New System.Drawing.Point(130, 150)
        Me.cbNamaCust.Name = "cbNamaCust"
        Me.cbNamaCust.Size = New System.Drawing.Size(364, 29)
        Me.cbNamaCust.TabIndex = 116
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.Label5.Location = New System.Drawing.Point(12, 154)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 21)
        Me.Label5.TabIndex = 117
        Me.Label5.Text = "Nama Cust"
        '
        'cbKodeCust
        '
        Me.cbKodeCust.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbKodeCust.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbKodeCust.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.cbKodeCust.FormattingEnabled = True
        Me.cbKodeCust.Location = New System.Drawing.Point(130, 115)
        Me.cbKodeCust.Name = "cbKodeCust"
        Me.cbKodeCust.Size = New System.Drawing.Size(183, 29)
        Me.cbKodeCust.TabIndex = 114
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.Label7.Location = New System.Drawing.Point(12, 119)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 21)
        Me.Label7.TabIndex = 115
        Me.Label7.Text = "Kode Cust"
        '
        'tbidrecCust
        '
        Me.tbidrecCust.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.tbidrecCust.Location = New System.Drawing.Point(463, 115)
        Me.tbidrecCust.Name = "tbidrecCust"
        Me.tbidrecCust.Size = New System.Drawing.Size(66, 27)
        Me.tbidrecCust.TabIndex = 118
        Me.tbidrecCust.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbidrecCust.Visible = False
        '
        'cbSopir
        '
        Me.cbSopir.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbSopir.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.cbSopir.FormattingEnabled = True
        Me.cbSopir.Location = New System.Drawing.Point(130, 80)
        Me.cbSopir.Name = "cbSopir"
        Me.cbSopir.Size = New System.Drawing.Size(183, 29)
        Me.cbSopir.TabIndex = 119
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.Label8.Location = New System.Drawing.Point(12, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 21)
        Me.Label8.TabIndex = 120
        Me.Label8.Text = "Sopir"
        '
        'PanelCabang
        '
        Me.PanelCabang.Controls.Add(Me.cbCabang)
        Me.PanelCabang.Controls.Add(Me.Label30)
        Me.PanelCabang.Location = New System.Drawing.Point(319, 10)
        Me.PanelCabang.Name = "PanelCabang"
        Me.PanelCabang.Size = New System.Drawing.Size(203, 30)
        Me.PanelCabang.TabIndex = 121
        Me.PanelCabang.Visible = False
        '
        'cbCabang
        '
        Me.cbCabang.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCabang.FormattingEnabled = True
        Me.cbCabang.Location = New System.Drawing.Point(80, 2)
        Me.cbCabang.Name = "cbCabang"
        Me.cbCabang.Size = New System.Drawing.Size(117, 25)
        Me.cbCabang.TabIndex = 19
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(15, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(63, 17)
        Me.Label30.TabIndex = 18
        Me.Label30.Text = "Cabang"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(320, 117)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(99, 29)
        Me.Button6.TabIndex = 122
        Me.Button6.Text = "Cari Cust"
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(319, 192)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(99, 29)
        Me.Button1.TabIndex = 123
        Me.Button1.Text = "Cari Item"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Controls.Add(Me.PanelCabang)
        Me.Panel2.Controls.Add(Me.cbSopir)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.tbidrecCust)
        Me.Panel2.Controls.Add(Me.cbNamaCust)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.cbKodeCust)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.tbIdrec)
        Me.Panel2.Controls.Add(Me.cbNamaJasa)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.cbKodeJasa)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.cbArmada)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.DateTimePicker1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.tbHarga)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(534, 302)
        Me.Panel2.TabIndex = 124
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dgv_biaya_expedisi)
        Me.Panel3.Controls.Add(Me.ToolStrip1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(534, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(511, 302)
        Me.Panel3.TabIndex = 125
        '
        'dgv_biaya_expedisi
        '
        Me.dgv_biaya_expedisi.AllowUserToAddRows = False
        Me.dgv_biaya_expedisi.AllowUserToDeleteRows = False
        Me.dgv_biaya_expedisi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_biaya_expedisi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idbiaya, Me.nama_biaya, Me.jumlah_biaya, Me.keterangan, Me.uuid})
        Me.dgv_biaya_expedisi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_biaya_expedisi.Location = New System.Drawing.Point(0, 25)
        Me.dgv_biaya_expedisi.Name = "dgv_biaya_expedisi"
        Me.dgv_biaya_expedisi.Size = New System.Drawing.Size(511, 277)
        Me.dgv_biaya_expedisi.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(511, 25)
        Me.ToolStrip1.TabIndex = 105
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(108, 22)
        Me.ToolStripButton1.Text = "Tambah Biaya"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripButton3.Text = "Hapus Biaya"
        '
        'idbiaya
        '
        Me.idbiaya.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.idbiaya.DataPropertyName = "idbiaya"
        Me.idbiaya.HeaderText = "ID Biaya"
        Me.idbiaya.Name = "idbiaya"
        Me.idbiaya.Visible = False
        Me.idbiaya.Width = 72
        '
        'nama_biaya
        '
        Me.nama_biaya.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nama_biaya.DataPropertyName = "nama_biaya"
        Me.nama_biaya.HeaderText = "Nama Biaya"
        Me.nama_biaya.Name = "nama_biaya"
        Me.nama_biaya.ReadOnly = True
        Me.nama_biaya.Width = 89
        '
        'jumlah_biaya
        '
        Me.jumlah_biaya.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.jumlah_biaya.DataPropertyName = "jumlah_biaya"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Format = "#,0.###"
        DataGridViewCellStyle1.NullValue = "0"
        Me.jumlah_biaya.DefaultCellStyle = DataGridViewCellStyle1
        Me.jumlah_biaya.HeaderText = "Jumlah Biaya"
        Me.jumlah_biaya.Name = "jumlah_biaya"
        Me.jumlah_biaya.Width = 94
        '
        'keterangan
        '
        Me.keterangan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.keterangan.DataPropertyName = "keterangan"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.keterangan.DefaultCellStyle = DataGridViewCellStyle2
        Me.keterangan.HeaderText = "Keterangan"
        Me.keterangan.Name = "keterangan"
        Me.keterangan.Width = 87
        '
        'uuid
        '
        Me.uuid.DataPropertyName = "uuid"
        Me.uuid.HeaderText = "uuid"
        Me.uuid.Name = "uuid"
        Me.uuid.Visible = False
        '
        'formTransaksiExpedisi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1045, 374)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "formTransaksiExpedisi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transaksi Expedisi"
        Me.Panel1.ResumeLayout(False)
        Me.PanelCabang.ResumeLayout(False)
        Me.PanelCabang.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgv_biaya_expedisi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbArmada As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btTutup As System.Windows.Forms.Button
    Friend WithEvents btSimpanBaru As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbHarga As System.Windows.Forms.TextBox
    Friend WithEvents cbKodeJasa As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbNamaJasa As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbIdrec As System.Windows.Forms.TextBox
    Friend WithEvents cbNamaCust As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbKodeCust As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbidrecCust As System.Windows.Forms.TextBox
    Friend WithEvents cbSopir As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PanelCabang As System.Windows.Forms.Panel
    Friend WithEvents cbCabang As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents BtSimpanTutup As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dgv_biaya_expedisi As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents idbiaya As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nama_biaya As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jumlah_biaya As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents keterangan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uuid As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
