Partial Class tambah_barang
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tbkode = New System.Windows.Forms.TextBox()
        Me.tbbarcode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btTutup = New System.Windows.Forms.Button()
        Me.btSimpan = New System.Windows.Forms.Button()
        Me.cbaktif = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbnama = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbketerangan = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1Umum = New System.Windows.Forms.TabPage()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.cbSupplier = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PanelSN = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.tbBelumAdaSN = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbTotalStok = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbtotalSNDaftar = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tbKeterangan4 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tbKeterangan3 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tbKeterangan2 = New System.Windows.Forms.TextBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.rbjasa = New System.Windows.Forms.RadioButton()
        Me.rbbarang = New System.Windows.Forms.RadioButton()
        Me.TabPage2Satuan = New System.Windows.Forms.TabPage()
        Me.dgv_satuanDetil = New System.Windows.Forms.DataGridView()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PanelMinMaxStok = New System.Windows.Forms.Panel()
        Me.tbMaxStok = New System.Windows.Forms.TextBox()
        Me.tbMinStok = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbKomisi = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TabPagePromo = New System.Windows.Forms.TabPage()
        Me.Dgv_barang_promo = New System.Windows.Forms.DataGridView()
        Me.TabPage3Stok = New System.Windows.Forms.TabPage()
        Me.PanelStokGlobal = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.nama_gudang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.stok = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idbarang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idgudang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PanelRincianStok = New System.Windows.Forms.Panel()
        Me.dgv_rincianStok = New System.Windows.Forms.DataGridView()
        Me.idrec_satuan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.urutan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qty_satuan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.stok11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nama_satuan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPageHargaTabel = New System.Windows.Forms.TabPage()
        Me.PanelBawah = New System.Windows.Forms.Panel()
        Me.dgvTabelHargaTipe = New System.Windows.Forms.DataGridView()
        Me.idtipe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nama_induk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nama_tipe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.harga_jual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.komisi_persen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.komisi_rupiah = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PanelAtas = New System.Windows.Forms.Panel()
        Me.dgvTabelHargaKategori = New System.Windows.Forms.DataGridView()
        Me.idtipe_kategori = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nama_tipe_kategori = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.harga_jual_kategori = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.komisi_persen_kategori = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.komisi_rupiah_kategori = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageFoto = New System.Windows.Forms.TabPage()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1Umum.SuspendLayout()
        Me.PanelSN.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPage2Satuan.SuspendLayout()
        CType(Me.dgv_satuanDetil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.PanelMinMaxStok.SuspendLayout()
        Me.TabPagePromo.SuspendLayout()
        CType(Me.Dgv_barang_promo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3Stok.SuspendLayout()
        Me.PanelStokGlobal.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRincianStok.SuspendLayout()
        CType(Me.dgv_rincianStok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageHargaTabel.SuspendLayout()
        Me.PanelBawah.SuspendLayout()
        CType(Me.dgvTabelHargaTipe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelAtas.SuspendLayout()
        CType(Me.dgvTabelHargaKategori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageFoto.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbkode
        '
        Me.tbkode.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbkode.Location = New System.Drawing.Point(137, 44)
        Me.tbkode.Name = "tbkode"
        Me.tbkode.Size = New System.Drawing.Size(297, 23)
        Me.tbkode.TabIndex = 0
        '
        'tbbarcode
        '
        Me.tbbarcode.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbbarcode.Location = New System.Drawing.Point(137, 97)
        Me.tbbarcode.Name = "tbbarcode"
        Me.tbbarcode.Size = New System.Drawing.Size(233, 23)
        Me.tbbarcode.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Kode"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Barcode"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btTutup)
        Me.Panel1.Controls.Add(Me.btSimpan)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 543)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 72)
        Me.Panel1.TabIndex = 96
        '
        'btTutup
        '
        Me.btTutup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTutup.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTutup.Location = New System.Drawing.Point(733, 7)
        Me.btTutup.Margin = New System.Windows.Forms.Padding(4)
        Me.btTutup.Name = "btTutup"
        Me.btTutup.Size = New System.Drawing.Size(153, 54)
        Me.btTutup.TabIndex = 3
        Me.btTutup.Text = "Tutup"
        Me.btTutup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btTutup.UseVisualStyleBackColor = True
        '
        'btSimpan
        '
        Me.btSimpan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSimpan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSimpan.Location = New System.Drawing.Point(572, 7)
        Me.btSimpan.Margin = New System.Windows.Forms.Padding(4)
        Me.btSimpan.Name = "btSimpan"
        Me.btSimpan.Size = New System.Drawing.Size(153, 54)
        Me.btSimpan.TabIndex = 2
        Me.btSimpan.Text = "Simpan"
        Me.btSimpan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btSimpan.UseVisualStyleBackColor = True
        '
        'cbaktif
        '
        Me.cbaktif.AutoSize = True
        Me.cbaktif.Checked = True
        Me.cbaktif.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbaktif.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbaktif.Location = New System.Drawing.Point(610, 14)
        Me.cbaktif.Name = "cbaktif"
        Me.cbaktif.Size = New System.Drawing.Size(65, 25)
        Me.cbaktif.TabIndex = 97
        Me.cbaktif.Text = "Aktif"
        Me.cbaktif.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 17)
        Me.Label3.TabIndex = 99
        Me.Label3.Text = "Nama"
        '
        'tbnama
        '
        Me.tbnama.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnama.Location = New System.Drawing.Point(137, 126)
        Me.tbnama.Name = "tbnama"
        Me.tbnama.Size = New System.Drawing.Size(335, 23)
        Me.tbnama.TabIndex = 98
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 218)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 17)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "Keterangan"
        '
        'tbketerangan
        '
        Me.tbketerangan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbketerangan.Location = New System.Drawing.Point(137, 215)
        Me.tbketerangan.MaxLength = 250
        Me.tbketerangan.Multiline = True
        Me.tbketerangan.Name = "tbketerangan"
        Me.tbketerangan.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbketerangan.Size = New System.Drawing.Size(335, 42)
        Me.tbketerangan.TabIndex = 100
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1Umum)
        Me.TabControl1.Controls.Add(Me.TabPage2Satuan)
        Me.TabControl1.Controls.Add(Me.TabPagePromo)
        Me.TabControl1.Controls.Add(Me.TabPage3Stok)
        Me.TabControl1.Controls.Add(Me.TabPageHargaTabel)
        Me.TabControl1.Controls.Add(Me.TabPageFoto)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(900, 543)
        Me.TabControl1.TabIndex = 106
        '
        'TabPage1Umum
        '
        Me.TabPage1Umum.Controls.Add(Me.Button15)
        Me.TabPage1Umum.Controls.Add(Me.cbSupplier)
        Me.TabPage1Umum.Controls.Add(Me.Label8)
        Me.TabPage1Umum.Controls.Add(Me.PanelSN)
        Me.TabPage1Umum.Controls.Add(Me.Panel6)
        Me.TabPage1Umum.Controls.Add(Me.Button4)
        Me.TabPage1Umum.Controls.Add(Me.Label21)
        Me.TabPage1Umum.Controls.Add(Me.tbKeterangan4)
        Me.TabPage1Umum.Controls.Add(Me.Label20)
        Me.TabPage1Umum.Controls.Add(Me.tbKeterangan3)
        Me.TabPage1Umum.Controls.Add(Me.Label19)
        Me.TabPage1Umum.Controls.Add(Me.tbKeterangan2)
        Me.TabPage1Umum.Controls.Add(Me.ComboBox4)
        Me.TabPage1Umum.Controls.Add(Me.Label18)
        Me.TabPage1Umum.Controls.Add(Me.rbjasa)
        Me.TabPage1Umum.Controls.Add(Me.rbbarang)
        Me.TabPage1Umum.Controls.Add(Me.Label1)
        Me.TabPage1Umum.Controls.Add(Me.tbkode)
        Me.TabPage1Umum.Controls.Add(Me.tbbarcode)
        Me.TabPage1Umum.Controls.Add(Me.Label2)
        Me.TabPage1Umum.Controls.Add(Me.cbaktif)
        Me.TabPage1Umum.Controls.Add(Me.Label4)
        Me.TabPage1Umum.Controls.Add(Me.tbnama)
        Me.TabPage1Umum.Controls.Add(Me.tbketerangan)
        Me.TabPage1Umum.Controls.Add(Me.Label3)
        Me.TabPage1Umum.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1Umum.Name = "TabPage1Umum"
        Me.TabPage1Umum.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1Umum.Size = New System.Drawing.Size(892, 514)
        Me.TabPage1Umum.TabIndex = 0
        Me.TabPage1Umum.Text = "Umum"
        Me.TabPage1Umum.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(376, 97)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(96, 24)
        Me.Button15.TabIndex = 156
        Me.Button15.Text = "Auto Barcode"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'cbSupplier
        '
        Me.cbSupplier.FormattingEnabled = True
        Me.cbSupplier.Location = New System.Drawing.Point(137, 185)
        Me.cbSupplier.Name = "cbSupplier"
        Me.cbSupplier.Size = New System.Drawing.Size(335, 24)
        Me.cbSupplier.TabIndex = 155
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(20, 187)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 17)
        Me.Label8.TabIndex = 154
        Me.Label8.Text = "Supplier"
        '
        'PanelSN
        '
        Me.PanelSN.Controls.Add(Me.Button6)
        Me.PanelSN.Controls.Add(Me.tbBelumAdaSN)
        Me.PanelSN.Controls.Add(Me.Label7)
        Me.PanelSN.Controls.Add(Me.tbTotalStok)
        Me.PanelSN.Controls.Add(Me.Label6)
        Me.PanelSN.Controls.Add(Me.tbtotalSNDaftar)
        Me.PanelSN.Controls.Add(Me.Label5)
        Me.PanelSN.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelSN.Location = New System.Drawing.Point(3, 411)
        Me.PanelSN.Name = "PanelSN"
        Me.PanelSN.Size = New System.Drawing.Size(886, 100)
        Me.PanelSN.TabIndex = 153
        Me.PanelSN.Visible = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(310, 31)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(159, 52)
        Me.Button6.TabIndex = 117
        Me.Button6.Text = "Buka Form SN"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'tbBelumAdaSN
        '
        Me.tbBelumAdaSN.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBelumAdaSN.Location = New System.Drawing.Point(180, 59)
        Me.tbBelumAdaSN.Name = "tbBelumAdaSN"
        Me.tbBelumAdaSN.ReadOnly = True
        Me.tbBelumAdaSN.Size = New System.Drawing.Size(109, 23)
        Me.tbBelumAdaSN.TabIndex = 116
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(26, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(137, 17)
        Me.Label7.TabIndex = 115
        Me.Label7.Text = "Yang belum ada SN"
        '
        'tbTotalStok
        '
        Me.tbTotalStok.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalStok.Location = New System.Drawing.Point(180, 31)
        Me.tbTotalStok.Name = "tbTotalStok"
        Me.tbTotalStok.ReadOnly = True
        Me.tbTotalStok.Size = New System.Drawing.Size(109, 23)
        Me.tbTotalStok.TabIndex = 114
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(26, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 17)
        Me.Label6.TabIndex = 113
        Me.Label6.Text = "dari Total Stok"
        '
        'tbtotalSNDaftar
        '
        Me.tbtotalSNDaftar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtotalSNDaftar.Location = New System.Drawing.Point(180, 3)
        Me.tbtotalSNDaftar.Name = "tbtotalSNDaftar"
        Me.tbtotalSNDaftar.ReadOnly = True
        Me.tbtotalSNDaftar.Size = New System.Drawing.Size(109, 23)
        Me.tbtotalSNDaftar.TabIndex = 112
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(26, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(138, 17)
        Me.Label5.TabIndex = 111
        Me.Label5.Text = "Total SN / IMEI (Aktif)"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RadioButton1)
        Me.Panel6.Controls.Add(Me.RadioButton2)
        Me.Panel6.Location = New System.Drawing.Point(138, 69)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(400, 20)
        Me.Panel6.TabIndex = 152
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(3, 0)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(229, 20)
        Me.RadioButton1.TabIndex = 150
        Me.RadioButton1.Text = "Mode 1 (Depan Alphabet) (ex : A001)"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(254, 0)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(126, 20)
        Me.RadioButton2.TabIndex = 151
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Mode 2 (Random)"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(443, 45)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 111
        Me.Button4.Text = "Auto Kode"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(24, 362)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 17)
        Me.Label21.TabIndex = 110
        Me.Label21.Text = "Keterangan 4"
        '
        'tbKeterangan4
        '
        Me.tbKeterangan4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbKeterangan4.Location = New System.Drawing.Point(137, 359)
        Me.tbKeterangan4.MaxLength = 250
        Me.tbKeterangan4.Multiline = True
        Me.tbKeterangan4.Name = "tbKeterangan4"
        Me.tbKeterangan4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbKeterangan4.Size = New System.Drawing.Size(335, 42)
        Me.tbKeterangan4.TabIndex = 109
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(24, 314)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 17)
        Me.Label20.TabIndex = 108
        Me.Label20.Text = "Keterangan 3"
        '
        'tbKeterangan3
        '
        Me.tbKeterangan3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbKeterangan3.Location = New System.Drawing.Point(137, 311)
        Me.tbKeterangan3.MaxLength = 250
        Me.tbKeterangan3.Multiline = True
        Me.tbKeterangan3.Name = "tbKeterangan3"
        Me.tbKeterangan3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbKeterangan3.Size = New System.Drawing.Size(335, 42)
        Me.tbKeterangan3.TabIndex = 107
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(24, 266)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 17)
        Me.Label19.TabIndex = 106
        Me.Label19.Text = "Keterangan 2"
        '
        'tbKeterangan2
        '
        Me.tbKeterangan2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbKeterangan2.Location = New System.Drawing.Point(137, 263)
        Me.tbKeterangan2.MaxLength = 250
        Me.tbKeterangan2.Multiline = True
        Me.tbKeterangan2.Name = "tbKeterangan2"
        Me.tbKeterangan2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbKeterangan2.Size = New System.Drawing.Size(335, 42)
        Me.tbKeterangan2.TabIndex = 105
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(137, 155)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(335, 24)
        Me.ComboBox4.TabIndex = 104
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(20, 157)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(99, 17)
        Me.Label18.TabIndex = 103
        Me.Label18.Text = "Grup Kategori"
        '
        'rbjasa
        '
        Me.rbjasa.AutoSize = True
        Me.rbjasa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbjasa.Location = New System.Drawing.Point(137, 13)
        Me.rbjasa.Name = "rbjasa"
        Me.rbjasa.Size = New System.Drawing.Size(64, 25)
        Me.rbjasa.TabIndex = 102
        Me.rbjasa.Text = "Jasa"
        Me.rbjasa.UseVisualStyleBackColor = True
        '
        'rbbarang
        '
        Me.rbbarang.AutoSize = True
        Me.rbbarang.Checked = True
        Me.rbbarang.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbbarang.Location = New System.Drawing.Point(23, 13)
        Me.rbbarang.Name = "rbbarang"
        Me.rbbarang.Size = New System.Drawing.Size(85, 25)
        Me.rbbarang.TabIndex = 102
        Me.rbbarang.TabStop = True
        Me.rbbarang.Text = "Barang"
        Me.rbbarang.UseVisualStyleBackColor = True
        '
        'TabPage2Satuan
        '
        Me.TabPage2Satuan.Controls.Add(Me.dgv_satuanDetil)
        Me.TabPage2Satuan.Controls.Add(Me.Panel7)
        Me.TabPage2Satuan.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2Satuan.Name = "TabPage2Satuan"
        Me.TabPage2Satuan.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2Satuan.Size = New System.Drawing.Size(892, 514)
        Me.TabPage2Satuan.TabIndex = 1
        Me.TabPage2Satuan.Text = "Satuan"
        Me.TabPage2Satuan.UseVisualStyleBackColor = True
        '
        'dgv_satuanDetil
        '
        Me.dgv_satuanDetil.AllowUserToDeleteRows = False
        Me.dgv_satuanDetil.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_satuanDetil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_satuanDetil.Location = New System.Drawing.Point(3, 3)
        Me.dgv_satuanDetil.Name = "dgv_satuanDetil"
        Me.dgv_satuanDetil.Size = New System.Drawing.Size(886, 400)
        Me.dgv_satuanDetil.TabIndex = 139
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button16)
        Me.Panel7.Controls.Add(Me.Button5)
        Me.Panel7.Controls.Add(Me.PanelMinMaxStok)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.Label15)
        Me.Panel7.Controls.Add(Me.tbKomisi)
        Me.Panel7.Controls.Add(Me.Label16)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(3, 403)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(886, 108)
        Me.Panel7.TabIndex = 140
        '
        'PanelMinMaxStok
        '
        Me.PanelMinMaxStok.Controls.Add(Me.tbMaxStok)
        Me.PanelMinMaxStok.Controls.Add(Me.tbMinStok)
        Me.PanelMinMaxStok.Controls.Add(Me.Label23)
        Me.PanelMinMaxStok.Controls.Add(Me.Label25)
        Me.PanelMinMaxStok.Controls.Add(Me.Label24)
        Me.PanelMinMaxStok.Controls.Add(Me.Label22)
        Me.PanelMinMaxStok.Location = New System.Drawing.Point(8, 20)
        Me.PanelMinMaxStok.Name = "PanelMinMaxStok"
        Me.PanelMinMaxStok.Size = New System.Drawing.Size(359, 83)
        Me.PanelMinMaxStok.TabIndex = 115
        '
        'tbMaxStok
        '
        Me.tbMaxStok.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMaxStok.Location = New System.Drawing.Point(87, 39)
        Me.tbMaxStok.Name = "tbMaxStok"
        Me.tbMaxStok.Size = New System.Drawing.Size(93, 23)
        Me.tbMaxStok.TabIndex = 113
        Me.tbMaxStok.Text = "0"
        Me.tbMaxStok.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbMinStok
        '
        Me.tbMinStok.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMinStok.Location = New System.Drawing.Point(87, 10)
        Me.tbMinStok.Name = "tbMinStok"
        Me.tbMinStok.Size = New System.Drawing.Size(93, 23)
        Me.tbMinStok.TabIndex = 114
        Me.tbMinStok.Text = "0"
        Me.tbMinStok.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(20, 42)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 17)
        Me.Label23.TabIndex = 109
        Me.Label23.Text = "Max Stok"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(186, 42)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(12, 17)
        Me.Label25.TabIndex = 110
        Me.Label25.Text = "-"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(186, 13)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(12, 17)
        Me.Label24.TabIndex = 111
        Me.Label24.Text = "-"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(20, 13)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(61, 17)
        Me.Label22.TabIndex = 112
        Me.Label22.Text = "Min Stok"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(617, 67)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(18, 17)
        Me.Label14.TabIndex = 108
        Me.Label14.Text = "%"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(493, 67)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 17)
        Me.Label15.TabIndex = 107
        Me.Label15.Text = "Komisi"
        '
        'tbKomisi
        '
        Me.tbKomisi.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbKomisi.Location = New System.Drawing.Point(545, 64)
        Me.tbKomisi.Name = "tbKomisi"
        Me.tbKomisi.Size = New System.Drawing.Size(66, 23)
        Me.tbKomisi.TabIndex = 106
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(374, 17)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "*Jika tabel tidak ada isi maka akan digunakan harga ini"
        '
        'TabPagePromo
        '
        Me.TabPagePromo.Controls.Add(Me.Dgv_barang_promo)
        Me.TabPagePromo.Location = New System.Drawing.Point(4, 25)
        Me.TabPagePromo.Name = "TabPagePromo"
        Me.TabPagePromo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePromo.Size = New System.Drawing.Size(892, 514)
        Me.TabPagePromo.TabIndex = 4
        Me.TabPagePromo.Text = "Program Promo"
        Me.TabPagePromo.UseVisualStyleBackColor = True
        '
        'Dgv_barang_promo
        '
        Me.Dgv_barang_promo.AllowUserToDeleteRows = False
        Me.Dgv_barang_promo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgv_barang_promo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dgv_barang_promo.Location = New System.Drawing.Point(3, 3)
        Me.Dgv_barang_promo.Name = "Dgv_barang_promo"
        Me.Dgv_barang_promo.Size = New System.Drawing.Size(886, 508)
        Me.Dgv_barang_promo.TabIndex = 140
        '
        'TabPage3Stok
        '
        Me.TabPage3Stok.Controls.Add(Me.PanelStokGlobal)
        Me.TabPage3Stok.Controls.Add(Me.PanelRincianStok)
        Me.TabPage3Stok.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3Stok.Name = "TabPage3Stok"
        Me.TabPage3Stok.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3Stok.Size = New System.Drawing.Size(892, 514)
        Me.TabPage3Stok.TabIndex = 2
        Me.TabPage3Stok.Text = "Stok"
        Me.TabPage3Stok.UseVisualStyleBackColor = True
        '
        'PanelStokGlobal
        '
        Me.PanelStokGlobal.Controls.Add(Me.DataGridView1)
        Me.PanelStokGlobal.Controls.Add(Me.Label10)
        Me.PanelStokGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelStokGlobal.Location = New System.Drawing.Point(3, 218)
        Me.PanelStokGlobal.Name = "PanelStokGlobal"
        Me.PanelStokGlobal.Size = New System.Drawing.Size(886, 293)
        Me.PanelStokGlobal.TabIndex = 2
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nama_gudang, Me.stok, Me.idbarang, Me.idgudang})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 28)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(886, 265)
        Me.DataGridView1.TabIndex = 0
        '
        'nama_gudang
        '
        Me.nama_gudang.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nama_gudang.DataPropertyName = "nama_gudang"
        Me.nama_gudang.HeaderText = "Nama Gudang"
        Me.nama_gudang.Name = "nama_gudang"
        Me.nama_gudang.ReadOnly = True
        Me.nama_gudang.Width = 117
        '
        'stok
        '
        Me.stok.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.stok.DataPropertyName = "stok"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "#,0.###"
        DataGridViewCellStyle1.NullValue = "0"
        Me.stok.DefaultCellStyle = DataGridViewCellStyle1
        Me.stok.HeaderText = "Stok"
        Me.stok.Name = "stok"
        Me.stok.ReadOnly = True
        Me.stok.Width = 55
        '
        'idbarang
        '
        Me.idbarang.DataPropertyName = "idbarang"
        Me.idbarang.HeaderText = "idbarang"
        Me.idbarang.Name = "idbarang"
        Me.idbarang.ReadOnly = True
        Me.idbarang.Visible = False
        '
        'idgudang
        '
        Me.idgudang.DataPropertyName = "idgudang"
        Me.idgudang.HeaderText = "idgudang"
        Me.idgudang.Name = "idgudang"
        Me.idgudang.ReadOnly = True
        Me.idgudang.Visible = False
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(886, 28)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Rincian Gudang Global Stok"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelRincianStok
        '
        Me.PanelRincianStok.Controls.Add(Me.dgv_rincianStok)
        Me.PanelRincianStok.Controls.Add(Me.Label9)
        Me.PanelRincianStok.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelRincianStok.Location = New System.Drawing.Point(3, 3)
        Me.PanelRincianStok.Name = "PanelRincianStok"
        Me.PanelRincianStok.Size = New System.Drawing.Size(886, 215)
        Me.PanelRincianStok.TabIndex = 1
        '
        'dgv_rincianStok
        '
        Me.dgv_rincianStok.AllowUserToAddRows = False
        Me.dgv_rincianStok.AllowUserToDeleteRows = False
        Me.dgv_rincianStok.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_rincianStok.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idrec_satuan, Me.urutan, Me.qty_satuan, Me.stok11, Me.nama_satuan})
        Me.dgv_rincianStok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_rincianStok.Location = New System.Drawing.Point(0, 28)
        Me.dgv_rincianStok.Name = "dgv_rincianStok"
        Me.dgv_rincianStok.ReadOnly = True
        Me.dgv_rincianStok.Size = New System.Drawing.Size(886, 187)
        Me.dgv_rincianStok.TabIndex = 1
        '
        'idrec_satuan
        '
        Me.idrec_satuan.DataPropertyName = "idrec_satuan"
        Me.idrec_satuan.HeaderText = "idrec_satuan"
        Me.idrec_satuan.Name = "idrec_satuan"
        Me.idrec_satuan.ReadOnly = True
        Me.idrec_satuan.Visible = False
        '
        'urutan
        '
        Me.urutan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.urutan.DataPropertyName = "urutan"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.urutan.DefaultCellStyle = DataGridViewCellStyle2
        Me.urutan.HeaderText = "Urut"
        Me.urutan.Name = "urutan"
        Me.urutan.ReadOnly = True
        Me.urutan.Width = 55
        '
        'qty_satuan
        '
        Me.qty_satuan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.qty_satuan.DataPropertyName = "qty_satuan"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Format = "#,0.###"
        Me.qty_satuan.DefaultCellStyle = DataGridViewCellStyle3
        Me.qty_satuan.HeaderText = "Qty"
        Me.qty_satuan.Name = "qty_satuan"
        Me.qty_satuan.ReadOnly = True
        Me.qty_satuan.Width = 53
        '
        'stok11
        '
        Me.stok11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.stok11.DataPropertyName = "stok"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Format = "#,0.###"
        Me.stok11.DefaultCellStyle = DataGridViewCellStyle4
        Me.stok11.HeaderText = "Stok"
        Me.stok11.Name = "stok11"
        Me.stok11.ReadOnly = True
        Me.stok11.Width = 55
        '
        'nama_satuan
        '
        Me.nama_satuan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nama_satuan.DataPropertyName = "nama_satuan"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.nama_satuan.DefaultCellStyle = DataGridViewCellStyle5
        Me.nama_satuan.HeaderText = "Satuan"
        Me.nama_satuan.Name = "nama_satuan"
        Me.nama_satuan.ReadOnly = True
        Me.nama_satuan.Width = 73
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(886, 28)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Rincian Stok per Satuan"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPageHargaTabel
        '
        Me.TabPageHargaTabel.Controls.Add(Me.PanelBawah)
        Me.TabPageHargaTabel.Controls.Add(Me.PanelAtas)
        Me.TabPageHargaTabel.Location = New System.Drawing.Point(4, 25)
        Me.TabPageHargaTabel.Name = "TabPageHargaTabel"
        Me.TabPageHargaTabel.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageHargaTabel.Size = New System.Drawing.Size(892, 514)
        Me.TabPageHargaTabel.TabIndex = 3
        Me.TabPageHargaTabel.Text = "Tabel Harga"
        Me.TabPageHargaTabel.UseVisualStyleBackColor = True
        '
        'PanelBawah
        '
        Me.PanelBawah.Controls.Add(Me.dgvTabelHargaTipe)
        Me.PanelBawah.Controls.Add(Me.Panel2)
        Me.PanelBawah.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBawah.Location = New System.Drawing.Point(3, 215)
        Me.PanelBawah.Name = "PanelBawah"
        Me.PanelBawah.Size = New System.Drawing.Size(886, 296)
        Me.PanelBawah.TabIndex = 3
        '
        'dgvTabelHargaTipe
        '
        Me.dgvTabelHargaTipe.AllowUserToAddRows = False
        Me.dgvTabelHargaTipe.AllowUserToDeleteRows = False
        Me.dgvTabelHargaTipe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTabelHargaTipe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idtipe, Me.nama_induk, Me.nama_tipe, Me.harga_jual, Me.komisi_persen, Me.komisi_rupiah})
        Me.dgvTabelHargaTipe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTabelHargaTipe.Location = New System.Drawing.Point(0, 0)
        Me.dgvTabelHargaTipe.Name = "dgvTabelHargaTipe"
        Me.dgvTabelHargaTipe.Size = New System.Drawing.Size(737, 296)
        Me.dgvTabelHargaTipe.TabIndex = 1
        '
        'idtipe
        '
        Me.idtipe.DataPropertyName = "idtipe"
        Me.idtipe.HeaderText = "idtipe"
        Me.idtipe.Name = "idtipe"
        Me.idtipe.Visible = False
        '
        'nama_induk
        '
        Me.nama_induk.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nama_induk.DataPropertyName = "nama_induk"
        Me.nama_induk.HeaderText = "Kategori"
        Me.nama_induk.Name = "nama_induk"
        Me.nama_induk.ReadOnly = True
        Me.nama_induk.Width = 78
        '
        'nama_tipe
        '
        Me.nama_tipe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nama_tipe.DataPropertyName = "nama_tipe"
        Me.nama_tipe.HeaderText = "Tipe"
        Me.nama_tipe.Name = "nama_tipe"
        Me.nama_tipe.ReadOnly = True
        Me.nama_tipe.Width = 55
        '
        'harga_jual
        '
        Me.harga_jual.DataPropertyName = "harga_jual"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle6.Format = "#,0.###"
        DataGridViewCellStyle6.NullValue = "0"
        Me.harga_jual.DefaultCellStyle = DataGridViewCellStyle6
        Me.harga_jual.HeaderText = "Harga Jual"
        Me.harga_jual.Name = "harga_jual"
        '
        'komisi_persen
        '
        Me.komisi_persen.DataPropertyName = "komisi_persen"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Format = "#,0.###"
        DataGridViewCellStyle7.NullValue = "0"
        Me.komisi_persen.DefaultCellStyle = DataGridViewCellStyle7
        Me.komisi_persen.HeaderText = "Komisi %"
        Me.komisi_persen.Name = "komisi_persen"
        Me.komisi_persen.Width = 50
        '
        'komisi_rupiah
        '
        Me.komisi_rupiah.DataPropertyName = "komisi_rupiah"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "#,0.###"
        DataGridViewCellStyle8.NullValue = "0"
        Me.komisi_rupiah.DefaultCellStyle = DataGridViewCellStyle8
        Me.komisi_rupiah.HeaderText = "Komisi Rp"
        Me.komisi_rupiah.Name = "komisi_rupiah"
        Me.komisi_rupiah.ReadOnly = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(737, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(149, 296)
        Me.Panel2.TabIndex = 2
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button3.Location = New System.Drawing.Point(0, 176)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(149, 54)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Kosongkan Semua Data"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 166)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(149, 10)
        Me.Panel5.TabIndex = 4
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button2.Location = New System.Drawing.Point(0, 102)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(149, 64)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Fill Hanya Data Yang Kosong (Harga Jual dan Komisi)"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 92)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(149, 10)
        Me.Panel4.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button1.Location = New System.Drawing.Point(0, 38)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(149, 54)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Fill Semua Data Sesuai Master Kategori"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(149, 38)
        Me.Panel3.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(149, 38)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Daftar Aksi :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelAtas
        '
        Me.PanelAtas.Controls.Add(Me.dgvTabelHargaKategori)
        Me.PanelAtas.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAtas.Location = New System.Drawing.Point(3, 3)
        Me.PanelAtas.Name = "PanelAtas"
        Me.PanelAtas.Size = New System.Drawing.Size(886, 212)
        Me.PanelAtas.TabIndex = 2
        '
        'dgvTabelHargaKategori
        '
        Me.dgvTabelHargaKategori.AllowUserToAddRows = False
        Me.dgvTabelHargaKategori.AllowUserToDeleteRows = False
        Me.dgvTabelHargaKategori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTabelHargaKategori.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idtipe_kategori, Me.nama_tipe_kategori, Me.harga_jual_kategori, Me.komisi_persen_kategori, Me.komisi_rupiah_kategori})
        Me.dgvTabelHargaKategori.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTabelHargaKategori.Location = New System.Drawing.Point(0, 0)
        Me.dgvTabelHargaKategori.Name = "dgvTabelHargaKategori"
        Me.dgvTabelHargaKategori.Size = New System.Drawing.Size(886, 212)
        Me.dgvTabelHargaKategori.TabIndex = 2
        '
        'idtipe_kategori
        '
        Me.idtipe_kategori.DataPropertyName = "idtipe_kategori"
        Me.idtipe_kategori.HeaderText = "idtipe"
        Me.idtipe_kategori.Name = "idtipe_kategori"
        Me.idtipe_kategori.Visible = False
        '
        'nama_tipe_kategori
        '
        Me.nama_tipe_kategori.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nama_tipe_kategori.DataPropertyName = "nama_tipe_kategori"
        Me.nama_tipe_kategori.HeaderText = "Kategori"
        Me.nama_tipe_kategori.Name = "nama_tipe_kategori"
        Me.nama_tipe_kategori.ReadOnly = True
        Me.nama_tipe_kategori.Width = 78
        '
        'harga_jual_kategori
        '
        Me.harga_jual_kategori.DataPropertyName = "harga_jual_kategori"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle9.Format = "#,0.###"
        DataGridViewCellStyle9.NullValue = "0"
        Me.harga_jual_kategori.DefaultCellStyle = DataGridViewCellStyle9
        Me.harga_jual_kategori.HeaderText = "Harga Jual"
        Me.harga_jual_kategori.Name = "harga_jual_kategori"
        '
        'komisi_persen_kategori
        '
        Me.komisi_persen_kategori.DataPropertyName = "komisi_persen_kategori"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle10.Format = "#,0.###"
        DataGridViewCellStyle10.NullValue = "0"
        Me.komisi_persen_kategori.DefaultCellStyle = DataGridViewCellStyle10
        Me.komisi_persen_kategori.HeaderText = "Komisi %"
        Me.komisi_persen_kategori.Name = "komisi_persen_kategori"
        Me.komisi_persen_kategori.Width = 50
        '
        'komisi_rupiah_kategori
        '
        Me.komisi_rupiah_kategori.DataPropertyName = "komisi_rupiah_kategori"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "#,0.###"
        DataGridViewCellStyle11.NullValue = "0"
        Me.komisi_rupiah_kategori.DefaultCellStyle = DataGridViewCellStyle11
        Me.komisi_rupiah_kategori.HeaderText = "Komisi Rp"
        Me.komisi_rupiah_kategori.Name = "komisi_rupiah_kategori"
        Me.komisi_rupiah_kategori.ReadOnly = True
        '
        'TabPageFoto
        '
        Me.TabPageFoto.Controls.Add(Me.Button13)
        Me.TabPageFoto.Controls.Add(Me.PictureBox4)
        Me.TabPageFoto.Controls.Add(Me.Button14)
        Me.TabPageFoto.Controls.Add(Me.Button11)
        Me.TabPageFoto.Controls.Add(Me.PictureBox3)
        Me.TabPageFoto.Controls.Add(Me.Button12)
        Me.TabPageFoto.Controls.Add(Me.Button8)
        Me.TabPageFoto.Controls.Add(Me.PictureBox2)
        Me.TabPageFoto.Controls.Add(Me.Button10)
        Me.TabPageFoto.Controls.Add(Me.Button9)
        Me.TabPageFoto.Controls.Add(Me.PictureBox1)
        Me.TabPageFoto.Controls.Add(Me.Button7)
        Me.TabPageFoto.Location = New System.Drawing.Point(4, 25)
        Me.TabPageFoto.Name = "TabPageFoto"
        Me.TabPageFoto.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageFoto.Size = New System.Drawing.Size(892, 514)
        Me.TabPageFoto.TabIndex = 5
        Me.TabPageFoto.Text = "Foto"
        Me.TabPageFoto.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(651, 254)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(130, 23)
        Me.Button13.TabIndex = 331
        Me.Button13.Text = "Hapus Gambar"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(627, 22)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(180, 200)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 329
        Me.PictureBox4.TabStop = False
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(651, 228)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(130, 23)
        Me.Button14.TabIndex = 330
        Me.Button14.Text = "Ambil Gambar"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(454, 254)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(130, 23)
        Me.Button11.TabIndex = 328
        Me.Button11.Text = "Hapus Gambar"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(430, 22)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(180, 200)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 326
        Me.PictureBox3.TabStop = False
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(454, 228)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(130, 23)
        Me.Button12.TabIndex = 327
        Me.Button12.Text = "Ambil Gambar"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(258, 254)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(130, 23)
        Me.Button8.TabIndex = 325
        Me.Button8.Text = "Hapus Gambar"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(234, 22)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(180, 200)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 323
        Me.PictureBox2.TabStop = False
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(258, 228)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(130, 23)
        Me.Button10.TabIndex = 324
        Me.Button10.Text = "Ambil Gambar"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(59, 254)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(130, 23)
        Me.Button9.TabIndex = 322
        Me.Button9.Text = "Hapus Gambar"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(35, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(180, 200)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 320
        Me.PictureBox1.TabStop = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(59, 228)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(130, 23)
        Me.Button7.TabIndex = 321
        Me.Button7.Text = "Ambil Gambar"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(479, 6)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(382, 23)
        Me.Button5.TabIndex = 116
        Me.Button5.Text = "Hitung Harga Beli Satuan Berikutnya dari Satuan Pertama"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(479, 35)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(382, 23)
        Me.Button16.TabIndex = 117
        Me.Button16.Text = "Hitung Harga Beli Satuan Sebelumnya dari Satuan Terakhir"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'tambah_barang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 615)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "tambah_barang"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barang"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1Umum.ResumeLayout(False)
        Me.TabPage1Umum.PerformLayout()
        Me.PanelSN.ResumeLayout(False)
        Me.PanelSN.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPage2Satuan.ResumeLayout(False)
        CType(Me.dgv_satuanDetil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.PanelMinMaxStok.ResumeLayout(False)
        Me.PanelMinMaxStok.PerformLayout()
        Me.TabPagePromo.ResumeLayout(False)
        CType(Me.Dgv_barang_promo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3Stok.ResumeLayout(False)
        Me.PanelStokGlobal.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRincianStok.ResumeLayout(False)
        CType(Me.dgv_rincianStok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageHargaTabel.ResumeLayout(False)
        Me.PanelBawah.ResumeLayout(False)
        CType(Me.dgvTabelHargaTipe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.PanelAtas.ResumeLayout(False)
        CType(Me.dgvTabelHargaKategori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageFoto.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
