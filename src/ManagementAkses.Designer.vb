Partial Class ManagementAkses
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btTutup = New System.Windows.Forms.Button()
        Me.btSimpan = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dgvMaster = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cbPrintMaster = New System.Windows.Forms.CheckBox()
        Me.cbSimpanMaster = New System.Windows.Forms.CheckBox()
        Me.cbHapusMaster = New System.Windows.Forms.CheckBox()
        Me.cbLihatMaster = New System.Windows.Forms.CheckBox()
        Me.cbEditMaster = New System.Windows.Forms.CheckBox()
        Me.cbTambahMaster = New System.Windows.Forms.CheckBox()
        Me.cbVisibleMaster = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.dgvTransaksi = New System.Windows.Forms.DataGridView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cbPrintTrx = New System.Windows.Forms.CheckBox()
        Me.cbSimpanTrx = New System.Windows.Forms.CheckBox()
        Me.cbHapusTrx = New System.Windows.Forms.CheckBox()
        Me.cbLihatTrx = New System.Windows.Forms.CheckBox()
        Me.cbEditTrx = New System.Windows.Forms.CheckBox()
        Me.cbTambahTrx = New System.Windows.Forms.CheckBox()
        Me.cbVisibleTrx = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dgvLaporan = New System.Windows.Forms.DataGridView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cbPrintLap = New System.Windows.Forms.CheckBox()
        Me.cbVisibleLap = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.dgvTool = New System.Windows.Forms.DataGridView()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cbHapusTool = New System.Windows.Forms.CheckBox()
        Me.cbLihatTool = New System.Windows.Forms.CheckBox()
        Me.cbTambahTool = New System.Windows.Forms.CheckBox()
        Me.cbEditTool = New System.Windows.Forms.CheckBox()
        Me.cbSimpanTool = New System.Windows.Forms.CheckBox()
        Me.cbVisibleTool = New System.Windows.Forms.CheckBox()
        Me.TabPageHotel = New System.Windows.Forms.TabPage()
        Me.cbDisableEditCheckout = New System.Windows.Forms.CheckBox()
        Me.TabPageUmum = New System.Windows.Forms.TabPage()
        Me.cb_tampil_hjual5_pembelian = New System.Windows.Forms.CheckBox()
        Me.cb_tampil_hjual4_pembelian = New System.Windows.Forms.CheckBox()
        Me.cb_tampil_hjual3_pembelian = New System.Windows.Forms.CheckBox()
        Me.cb_tampil_hjual2_pembelian = New System.Windows.Forms.CheckBox()
        Me.cb_tampil_hjual_pembelian = New System.Windows.Forms.CheckBox()
        Me.cb_tampil_checkupdate_hbeli_pembelian = New System.Windows.Forms.CheckBox()
        Me.cb_tampil_checkupdate_hjual_pembelian = New System.Windows.Forms.CheckBox()
        Me.cb_tanya_mode_print = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cb_history_kolom_barcode = New System.Windows.Forms.CheckBox()
        Me.cb_history_kolom_kodebarang = New System.Windows.Forms.CheckBox()
        Me.cb_history_kolom_jenis = New System.Windows.Forms.CheckBox()
        Me.cb_history_kolom_diskon = New System.Windows.Forms.CheckBox()
        Me.cb_pos_kolom_gudang = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cb_daftarbarang_hjual5 = New System.Windows.Forms.CheckBox()
        Me.cb_daftarbarang_hjual4 = New System.Windows.Forms.CheckBox()
        Me.cb_daftarbarang_hjual3 = New System.Windows.Forms.CheckBox()
        Me.cb_daftarbarang_hjual2 = New System.Windows.Forms.CheckBox()
        Me.cb_daftarbarang_hbeli = New System.Windows.Forms.CheckBox()
        Me.cb_daftarbarang_hjual1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cb_pos_kolom_diskon_global = New System.Windows.Forms.CheckBox()
        Me.cb_pos_kolom_diskon_qty = New System.Windows.Forms.CheckBox()
        Me.cb_pos_kolom_barcode = New System.Windows.Forms.CheckBox()
        Me.cb_pos_kolom_kodebarang = New System.Windows.Forms.CheckBox()
        Me.cb_pos_kolom_jenis = New System.Windows.Forms.CheckBox()
        Me.cb_pos_kolom_diskon = New System.Windows.Forms.CheckBox()
        Me.cb_lihat_labaprofit_dijual = New System.Windows.Forms.CheckBox()
        Me.cb_gudang_tampil = New System.Windows.Forms.CheckBox()
        Me.checklistBoxGudang = New System.Windows.Forms.CheckedListBox()
        Me.cb_disable_edit_level_harga = New System.Windows.Forms.CheckBox()
        Me.cb_disable_edit_harga = New System.Windows.Forms.CheckBox()
        Me.cb_disable_jual_stok_tidak_mencukupi = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cb_daftarbarang_labaprofit = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgvMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgvTransaksi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgvLaporan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dgvTool, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.TabPageHotel.SuspendLayout()
        Me.TabPageUmum.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(832, 44)
        Me.Panel1.TabIndex = 23
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.CheckBox1.Location = New System.Drawing.Point(20, 11)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(69, 21)
        Me.CheckBox1.TabIndex = 24
        Me.CheckBox1.Text = "User ID"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(95, 9)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(171, 25)
        Me.ComboBox1.TabIndex = 23
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btTutup)
        Me.Panel2.Controls.Add(Me.btSimpan)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 493)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(832, 72)
        Me.Panel2.TabIndex = 97
        '
        'btTutup
        '
        Me.btTutup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTutup.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTutup.Location = New System.Drawing.Point(665, 7)
        Me.btTutup.Margin = New System.Windows.Forms.Padding(4)
        Me.btTutup.Name = "btTutup"
        Me.btTutup.Size = New System.Drawing.Size(153, 54)
        Me.btTutup.TabIndex = 1
        Me.btTutup.Text = "Tutup"
        Me.btTutup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btTutup.UseVisualStyleBackColor = True
        '
        'btSimpan
        '
        Me.btSimpan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSimpan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSimpan.Location = New System.Drawing.Point(504, 7)
        Me.btSimpan.Margin = New System.Windows.Forms.Padding(4)
        Me.btSimpan.Name = "btSimpan"
        Me.btSimpan.Size = New System.Drawing.Size(153, 54)
        Me.btSimpan.TabIndex = 0
        Me.btSimpan.Text = "Simpan"
        Me.btSimpan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btSimpan.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPageHotel)
        Me.TabControl1.Controls.Add(Me.TabPageUmum)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 44)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(832, 449)
        Me.TabControl1.TabIndex = 98
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgvMaster)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(824, 470)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Master"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgvMaster
        '
        Me.dgvMaster.AllowUserToAddRows = False
        Me.dgvMaster.AllowUserToDeleteRows = False
        Me.dgvMaster.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMaster.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvMaster.Location = New System.Drawing.Point(3, 40)
        Me.dgvMaster.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dgvMaster.Name = "dgvMaster"
        Me.dgvMaster.Size = New System.Drawing.Size(818, 427)
        Me.dgvMaster.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cbPrintMaster)
        Me.Panel3.Controls.Add(Me.cbSimpanMaster)
        Me.Panel3.Controls.Add(Me.cbHapusMaster)
        Me.Panel3.Controls.Add(Me.cbLihatMaster)
        Me.Panel3.Controls.Add(Me.cbEditMaster)
        Me.Panel3.Controls.Add(Me.cbTambahMaster)
        Me.Panel3.Controls.Add(Me.cbVisibleMaster)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(818, 37)
        Me.Panel3.TabIndex = 24
        '
        'cbPrintMaster
        '
        Me.cbPrintMaster.AutoSize = True
        Me.cbPrintMaster.Location = New System.Drawing.Point(468, 9)
        Me.cbPrintMaster.Name = "cbPrintMaster"
        Me.cbPrintMaster.Size = New System.Drawing.Size(53, 21)
        Me.cbPrintMaster.TabIndex = 1
        Me.cbPrintMaster.Text = "Print"
        Me.cbPrintMaster.UseVisualStyleBackColor = True
        '
        'cbSimpanMaster
        '
        Me.cbSimpanMaster.AutoSize = True
        Me.cbSimpanMaster.Location = New System.Drawing.Point(391, 9)
        Me.cbSimpanMaster.Name = "cbSimpanMaster"
        Me.cbSimpanMaster.Size = New System.Drawing.Size(71, 21)
        Me.cbSimpanMaster.TabIndex = 1
        Me.cbSimpanMaster.Text = "Simpan"
        Me.cbSimpanMaster.UseVisualStyleBackColor = True
        '
        'cbHapusMaster
        '
        Me.cbHapusMaster.AutoSize = True
        Me.cbHapusMaster.Location = New System.Drawing.Point(322, 9)
        Me.cbHapusMaster.Name = "cbHapusMaster"
        Me.cbHapusMaster.Size = New System.Drawing.Size(63, 21)
        Me.cbHapusMaster.TabIndex = 1
        Me.cbHapusMaster.Text = "Hapus"
        Me.cbHapusMaster.UseVisualStyleBackColor = True
        '
        'cbLihatMaster
        '
        Me.cbLihatMaster.AutoSize = True
        Me.cbLihatMaster.Location = New System.Drawing.Point(205, 9)
        Me.cbLihatMaster.Name = "cbLihatMaster"
        Me.cbLihatMaster.Size = New System.Drawing.Size(56, 21)
        Me.cbLihatMaster.TabIndex = 1
        Me.cbLihatMaster.Text = "Lihat"
        Me.cbLihatMaster.UseVisualStyleBackColor = True
        '
        'cbEditMaster
        '
        Me.cbEditMaster.AutoSize = True
        Me.cbEditMaster.Location = New System.Drawing.Point(267, 9)
        Me.cbEditMaster.Name = "cbEditMaster"
        Me.cbEditMaster.Size = New System.Drawing.Size(49, 21)
        Me.cbEditMaster.TabIndex = 1
        Me.cbEditMaster.Text = "Edit"
        Me.cbEditMaster.UseVisualStyleBackColor = True
        '
        'cbTambahMaster
        '
        Me.cbTambahMaster.AutoSize = True
        Me.cbTambahMaster.Location = New System.Drawing.Point(125, 9)
        Me.cbTambahMaster.Name = "cbTambahMaster"
        Me.cbTambahMaster.Size = New System.Drawing.Size(74, 21)
        Me.cbTambahMaster.TabIndex = 1
        Me.cbTambahMaster.Text = "Tambah"
        Me.cbTambahMaster.UseVisualStyleBackColor = True
        '
        'cbVisibleMaster
        '
        Me.cbVisibleMaster.AutoSize = True
        Me.cbVisibleMaster.Location = New System.Drawing.Point(13, 9)
        Me.cbVisibleMaster.Name = "cbVisibleMaster"
        Me.cbVisibleMaster.Size = New System.Drawing.Size(66, 21)
        Me.cbVisibleMaster.TabIndex = 0
        Me.cbVisibleMaster.Text = "Visible"
        Me.cbVisibleMaster.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgvTransaksi)
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(824, 470)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Transaksi"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dgvTransaksi
        '
        Me.dgvTransaksi.AllowUserToAddRows = False
        Me.dgvTransaksi.AllowUserToDeleteRows = False
        Me.dgvTransaksi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTransaksi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTransaksi.Location = New System.Drawing.Point(3, 40)
        Me.dgvTransaksi.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dgvTransaksi.Name = "dgvTransaksi"
        Me.dgvTransaksi.Size = New System.Drawing.Size(818, 427)
        Me.dgvTransaksi.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cbPrintTrx)
        Me.Panel4.Controls.Add(Me.cbSimpanTrx)
        Me.Panel4.Controls.Add(Me.cbHapusTrx)
        Me.Panel4.Controls.Add(Me.cbLihatTrx)
        Me.Panel4.Controls.Add(Me.cbEditTrx)
        Me.Panel4.Controls.Add(Me.cbTambahTrx)
        Me.Panel4.Controls.Add(Me.cbVisibleTrx)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(818, 37)
        Me.Panel4.TabIndex = 25
        '
        'cbPrintTrx
        '
        Me.cbPrintTrx.AutoSize = True
        Me.cbPrintTrx.Location = New System.Drawing.Point(468, 9)
        Me.cbPrintTrx.Name = "cbPrintTrx"
        Me.cbPrintTrx.Size = New System.Drawing.Size(53, 21)
        Me.cbPrintTrx.TabIndex = 1
        Me.cbPrintTrx.Text = "Print"
        Me.cbPrintTrx.UseVisualStyleBackColor = True
        '
        'cbSimpanTrx
        '
        Me.cbSimpanTrx.AutoSize = True
        Me.cbSimpanTrx.Location = New System.Drawing.Point(391, 9)
        Me.cbSimpanTrx.Name = "cbSimpanTrx"
        Me.cbSimpanTrx.Size = New System.Drawing.Size(71, 21)
        Me.cbSimpanTrx.TabIndex = 1
        Me.cbSimpanTrx.Text = "Simpan"
        Me.cbSimpanTrx.UseVisualStyleBackColor = True
        '
        'cbHapusTrx
        '
        Me.cbHapusTrx.AutoSize = True
        Me.cbHapusTrx.Location = New System.Drawing.Point(322, 9)
        Me.cbHapusTrx.Name = "cbHapusTrx"
        Me.cbHapusTrx.Size = New System.Drawing.Size(63, 21)
        Me.cbHapusTrx.TabIndex = 1
        Me.cbHapusTrx.Text = "Hapus"
        Me.cbHapusTrx.UseVisualStyleBackColor = True
        '
        'cbLihatTrx
        '
        Me.cbLihatTrx.AutoSize = True
        Me.cbLihatTrx.Location = New System.Drawing.Point(260, 9)
        Me.cbLihatTrx.Name = "cbLihatTrx"
        Me.cbLihatTrx.Size = New System.Drawing.Size(56, 21)
        Me.cbLihatTrx.TabIndex = 1
        Me.cbLihatTrx.Text = "Lihat"
        Me.cbLihatTrx.UseVisualStyleBackColor = True
        '
        'cbEditTrx
        '
        Me.cbEditTrx.AutoSize = True
        Me.cbEditTrx.Location = New System.Drawing.Point(205, 9)
        Me.cbEditTrx.Name = "cbEditTrx"
        Me.cbEditTrx.Size = New System.Drawing.Size(49, 21)
        Me.cbEditTrx.TabIndex = 1
        Me.cbEditTrx.Text = "Edit"
        Me.cbEditTrx.UseVisualStyleBackColor = True
        '
        'cbTambahTrx
        '
        Me.cbTambahTrx.AutoSize = True
        Me.cbTambahTrx.Location = New System.Drawing.Point(125, 9)
        Me.cbTambahTrx.Name = "cbTambahTrx"
        Me.cbTambahTrx.Size = New System.Drawing.Size(74, 21)
        Me.cbTambahTrx.TabIndex = 1
        Me.cbTambahTrx.Text = "Tambah"
        Me.cbTambahTrx.UseVisualStyleBackColor = True
        '
        'cbVisibleTrx
        '
        Me.cbVisibleTrx.AutoSize = True
        Me.cbVisibleTrx.Location = New System.Drawing.Point(13, 9)
        Me.cbVisibleTrx.Name = "cbVisibleTrx"
        Me.cbVisibleTrx.Size = New System.Drawing.Size(66, 21)
        Me.cbVisibleTrx.TabIndex = 0
        Me.cbVisibleTrx.Text = "Visible"
        Me.cbVisibleTrx.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dgvLaporan)
        Me.TabPage3.Controls.Add(Me.Panel5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(824, 470)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Laporan"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dgvLaporan
        '
        Me.dgvLaporan.AllowUserToAddRows = False
        Me.dgvLaporan.AllowUserToDeleteRows = False
        Me.dgvLaporan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLaporan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvLaporan.Location = New System.Drawing.Point(0, 37)
        Me.dgvLaporan.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dgvLaporan.Name = "dgvLaporan"
        Me.dgvLaporan.Size = New System.Drawing.Size(824, 433)
        Me.dgvLaporan.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.cbPrintLap)
        Me.Panel5.Controls.Add(Me.cbVisibleLap)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(824, 37)
        Me.Panel5.TabIndex = 26
        '
        'cbPrintLap
        '
        Me.cbPrintLap.AutoSize = True
        Me.cbPrintLap.Location = New System.Drawing.Point(138, 9)
        Me.cbPrintLap.Name = "cbPrintLap"
        Me.cbPrintLap.Size = New System.Drawing.Size(53, 21)
        Me.cbPrintLap.TabIndex = 1
        Me.cbPrintLap.Text = "Print"
        Me.cbPrintLap.UseVisualStyleBackColor = True
        '
        'cbVisibleLap
        '
        Me.cbVisibleLap.AutoSize = True
        Me.cbVisibleLap.Location = New System.Drawing.Point(13, 9)
        Me.cbVisibleLap.Name = "cbVisibleLap"
        Me.cbVisibleLap.Size = New System.Drawing.Size(66, 21)
        Me.cbVisibleLap.TabIndex = 0
        Me.cbVisibleLap.Text = "Visible"
        Me.cbVisibleLap.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.dgvTool)
        Me.TabPage4.Controls.Add(Me.Panel6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 26)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(824, 470)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Tool"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'dgvTool
        '
        Me.dgvTool.AllowUserToAddRows = False
        Me.dgvTool.AllowUserToDeleteRows = False
        Me.dgvTool.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTool.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTool.Location = New System.Drawing.Point(3, 40)
        Me.dgvTool.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dgvTool.Name = "dgvTool"
        Me.dgvTool.Size = New System.Drawing.Size(818, 427)
        Me.dgvTool.TabIndex = 3
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cbHapusTool)
        Me.Panel6.Controls.Add(Me.cbLihatTool)
        Me.Panel6.Controls.Add(Me.cbTambahTool)
        Me.Panel6.Controls.Add(Me.cbEditTool)
        Me.Panel6.Controls.Add(Me.cbSimpanTool)
        Me.Panel6.Controls.Add(Me.cbVisibleTool)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(818, 37)
        Me.Panel6.TabIndex = 26
        '
        'cbHapusTool
        '
        Me.cbHapusTool.AutoSize = True
        Me.cbHapusTool.Location = New System.Drawing.Point(329, 9)
        Me.cbHapusTool.Name = "cbHapusTool"
        Me.cbHapusTool.Size = New System.Drawing.Size(63, 21)
        Me.cbHapusTool.TabIndex = 5
        Me.cbHapusTool.Text = "Hapus"
        Me.cbHapusTool.UseVisualStyleBackColor = True
        '
        'cbLihatTool
        '
        Me.cbLihatTool.AutoSize = True
        Me.cbLihatTool.Location = New System.Drawing.Point(267, 9)
        Me.cbLihatTool.Name = "cbLihatTool"
        Me.cbLihatTool.Size = New System.Drawing.Size(56, 21)
        Me.cbLihatTool.TabIndex = 3
        Me.cbLihatTool.Text = "Lihat"
        Me.cbLihatTool.UseVisualStyleBackColor = True
        '
        'cbTambahTool
        '
        Me.cbTambahTool.AutoSize = True
        Me.cbTambahTool.Location = New System.Drawing.Point(132, 9)
        Me.cbTambahTool.Name = "cbTambahTool"
        Me.cbTambahTool.Size = New System.Drawing.Size(74, 21)
        Me.cbTambahTool.TabIndex = 4
        Me.cbTambahTool.Text = "Tambah"
        Me.cbTambahTool.UseVisualStyleBackColor = True
        '
        'cbEditTool
        '
        Me.cbEditTool.AutoSize = True
        Me.cbEditTool.Location = New System.Drawing.Point(212, 9)
        Me.cbEditTool.Name = "cbEditTool"
        Me.cbEditTool.Size = New System.Drawing.Size(49, 21)
        Me.cbEditTool.TabIndex = 2
        Me.cbEditTool.Text = "Edit"
        Me.cbEditTool.UseVisualStyleBackColor = True
        '
        'cbSimpanTool
        '
        Me.cbSimpanTool.AutoSize = True
        Me.cbSimpanTool.Location = New System.Drawing.Point(398, 9)
        Me.cbSimpanTool.Name = "cbSimpanTool"
        Me.cbSimpanTool.Size = New System.Drawing.Size(71, 21)
        Me.cbSimpanTool.TabIndex = 1
        Me.cbSimpanTool.Text = "Simpan"
        Me.cbSimpanTool.UseVisualStyleBackColor = True
        '
        'cbVisibleTool
        '
        Me.cbVisibleTool.AutoSize = True
        Me.cbVisibleTool.Location = New System.Drawing.Point(13, 9)
        Me.cbVisibleTool.Name = "cbVisibleTool"
        Me.cbVisibleTool.Size = New System.Drawing.Size(66, 21)
        Me.cbVisibleTool.TabIndex = 0
        Me.cbVisibleTool.Text = "Visible"
        Me.cbVisibleTool.UseVisualStyleBackColor = True
        '
        'TabPageHotel
        '
        Me.TabPageHotel.Controls.Add(Me.cbDisableEditCheckout)
        Me.TabPageHotel.Location = New System.Drawing.Point(4, 26)
        Me.TabPageHotel.Name = "TabPageHotel"
        Me.TabPageHotel.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageHotel.Size = New System.Drawing.Size(824, 470)
        Me.TabPageHotel.TabIndex = 4
        Me.TabPageHotel.Text = "Hotel"
        Me.TabPageHotel.UseVisualStyleBackColor = True
        '
        'cbDisableEditCheckout
        '
        Me.cbDisableEditCheckout.AutoSize = True
        Me.cbDisableEditCheckout.Location = New System.Drawing.Point(25, 19)
        Me.cbDisableEditCheckout.Name = "cbDisableEditCheckout"
        Me.cbDisableEditCheckout.Size = New System.Drawing.Size(157, 21)
        Me.cbDisableEditCheckout.TabIndex = 0
        Me.cbDisableEditCheckout.Text = "Disable Edit Checkout"
        Me.cbDisableEditCheckout.UseVisualStyleBackColor = True
        '
        'TabPageUmum
        '
        Me.TabPageUmum.Controls.Add(Me.cb_daftarbarang_labaprofit)
        Me.TabPageUmum.Controls.Add(Me.GroupBox4)
        Me.TabPageUmum.Controls.Add(Me.cb_tanya_mode_print)
        Me.TabPageUmum.Controls.Add(Me.GroupBox3)
        Me.TabPageUmum.Controls.Add(Me.cb_pos_kolom_gudang)
        Me.TabPageUmum.Controls.Add(Me.GroupBox2)
        Me.TabPageUmum.Controls.Add(Me.GroupBox1)
        Me.TabPageUmum.Controls.Add(Me.cb_lihat_labaprofit_dijual)
        Me.TabPageUmum.Controls.Add(Me.cb_gudang_tampil)
        Me.TabPageUmum.Controls.Add(Me.checklistBoxGudang)
        Me.TabPageUmum.Controls.Add(Me.cb_disable_edit_level_harga)
        Me.TabPageUmum.Controls.Add(Me.cb_disable_edit_harga)
        Me.TabPageUmum.Controls.Add(Me.cb_disable_jual_stok_tidak_mencukupi)
        Me.TabPageUmum.Location = New System.Drawing.Point(4, 26)
        Me.TabPageUmum.Name = "TabPageUmum"
        Me.TabPageUmum.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageUmum.Size = New System.Drawing.Size(824, 419)
        Me.TabPageUmum.TabIndex = 5
        Me.TabPageUmum.Text = "Umum"
        Me.TabPageUmum.UseVisualStyleBackColor = True
        '
        'cb_tampil_hjual5_pembelian
        '
        Me.cb_tampil_hjual5_pembelian.AutoSize = True
        Me.cb_tampil_hjual5_pembelian.Location = New System.Drawing.Point(6, 182)
        Me.cb_tampil_hjual5_pembelian.Name = "cb_tampil_hjual5_pembelian"
        Me.cb_tampil_hjual5_pembelian.Size = New System.Drawing.Size(178, 21)
        Me.cb_tampil_hjual5_pembelian.TabIndex = 19
        Me.cb_tampil_hjual5_pembelian.Text = "Tampil Kolom Harga Jual5"
        Me.cb_tampil_hjual5_pembelian.UseVisualStyleBackColor = True
        '
        'cb_tampil_hjual4_pembelian
        '
        Me.cb_tampil_hjual4_pembelian.AutoSize = True
        Me.cb_tampil_hjual4_pembelian.Location = New System.Drawing.Point(6, 155)
        Me.cb_tampil_hjual4_pembelian.Name = "cb_tampil_hjual4_pembelian"
        Me.cb_tampil_hjual4_pembelian.Size = New System.Drawing.Size(178, 21)
        Me.cb_tampil_hjual4_pembelian.TabIndex = 18
        Me.cb_tampil_hjual4_pembelian.Text = "Tampil Kolom Harga Jual4"
        Me.cb_tampil_hjual4_pembelian.UseVisualStyleBackColor = True
        '
        'cb_tampil_hjual3_pembelian
        '
        Me.cb_tampil_hjual3_pembelian.AutoSize = True
        Me.cb_tampil_hjual3_pembelian.Location = New System.Drawing.Point(6, 128)
        Me.cb_tampil_hjual3_pembelian.Name = "cb_tampil_hjual3_pembelian"
        Me.cb_tampil_hjual3_pembelian.Size = New System.Drawing.Size(178, 21)
        Me.cb_tampil_hjual3_pembelian.TabIndex = 17
        Me.cb_tampil_hjual3_pembelian.Text = "Tampil Kolom Harga Jual3"
        Me.cb_tampil_hjual3_pembelian.UseVisualStyleBackColor = True
        '
        'cb_tampil_hjual2_pembelian
        '
        Me.cb_tampil_hjual2_pembelian.AutoSize = True
        Me.cb_tampil_hjual2_pembelian.Location = New System.Drawing.Point(6, 101)
        Me.cb_tampil_hjual2_pembelian.Name = "cb_tampil_hjual2_pembelian"
        Me.cb_tampil_hjual2_pembelian.Size = New System.Drawing.Size(178, 21)
        Me.cb_tampil_hjual2_pembelian.TabIndex = 16
        Me.cb_tampil_hjual2_pembelian.Text = "Tampil Kolom Harga Jual2"
        Me.cb_tampil_hjual2_pembelian.UseVisualStyleBackColor = True
        '
        'cb_tampil_hjual_pembelian
        '
        Me.cb_tampil_hjual_pembelian.AutoSize = True
        Me.cb_tampil_hjual_pembelian.Location = New System.Drawing.Point(6, 74)
        Me.cb_tampil_hjual_pembelian.Name = "cb_tampil_hjual_pembelian"
        Me.cb_tampil_hjual_pembelian.Size = New System.Drawing.Size(171, 21)
        Me.cb_tampil_hjual_pembelian.TabIndex = 15
        Me.cb_tampil_hjual_pembelian.Text = "Tampil Kolom Harga Jual"
        Me.cb_tampil_hjual_pembelian.UseVisualStyleBackColor = True
        '
        'cb_tampil_checkupdate_hbeli_pembelian
        '
        Me.cb_tampil_checkupdate_hbeli_pembelian.AutoSize = True
        Me.cb_tampil_checkupdate_hbeli_pembelian.Location = New System.Drawing.Point(6, 21)
        Me.cb_tampil_checkupdate_hbeli_pembelian.Name = "cb_tampil_checkupdate_hbeli_pembelian"
        Me.cb_tampil_checkupdate_hbeli_pembelian.Size = New System.Drawing.Size(257, 21)
        Me.cb_tampil_checkupdate_hbeli_pembelian.TabIndex = 14
        Me.cb_tampil_checkupdate_hbeli_pembelian.Text = "Tampil Check Kolom Update Harga Beli"
        Me.cb_tampil_checkupdate_hbeli_pembelian.UseVisualStyleBackColor = True
        '
        'cb_tampil_checkupdate_hjual_pembelian
        '
        Me.cb_tampil_checkupdate_hjual_pembelian.AutoSize = True
        Me.cb_tampil_checkupdate_hjual_pembelian.Location = New System.Drawing.Point(6, 47)
        Me.cb_tampil_checkupdate_hjual_pembelian.Name = "cb_tampil_checkupdate_hjual_pembelian"
        Me.cb_tampil_checkupdate_hjual_pembelian.Size = New System.Drawing.Size(260, 21)
        Me.cb_tampil_checkupdate_hjual_pembelian.TabIndex = 13
        Me.cb_tampil_checkupdate_hjual_pembelian.Text = "Tampil Check Kolom Update Harga Jual"
        Me.cb_tampil_checkupdate_hjual_pembelian.UseVisualStyleBackColor = True
        '
        'cb_tanya_mode_print
        '
        Me.cb_tanya_mode_print.AutoSize = True
        Me.cb_tanya_mode_print.Location = New System.Drawing.Point(16, 125)
        Me.cb_tanya_mode_print.Name = "cb_tanya_mode_print"
        Me.cb_tanya_mode_print.Size = New System.Drawing.Size(155, 21)
        Me.cb_tanya_mode_print.TabIndex = 12
        Me.cb_tanya_mode_print.Text = "POS Tanya Mode Print"
        Me.cb_tanya_mode_print.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cb_history_kolom_barcode)
        Me.GroupBox3.Controls.Add(Me.cb_history_kolom_kodebarang)
        Me.GroupBox3.Controls.Add(Me.cb_history_kolom_jenis)
        Me.GroupBox3.Controls.Add(Me.cb_history_kolom_diskon)
        Me.GroupBox3.Location = New System.Drawing.Point(527, 209)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(191, 137)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "History J/B Tampilkan Kolom"
        '
        'cb_history_kolom_barcode
        '
        Me.cb_history_kolom_barcode.AutoSize = True
        Me.cb_history_kolom_barcode.Location = New System.Drawing.Point(15, 107)
        Me.cb_history_kolom_barcode.Name = "cb_history_kolom_barcode"
        Me.cb_history_kolom_barcode.Size = New System.Drawing.Size(78, 21)
        Me.cb_history_kolom_barcode.TabIndex = 10
        Me.cb_history_kolom_barcode.Text = "Barcode"
        Me.cb_history_kolom_barcode.UseVisualStyleBackColor = True
        Me.cb_history_kolom_barcode.Visible = False
        '
        'cb_history_kolom_kodebarang
        '
        Me.cb_history_kolom_kodebarang.AutoSize = True
        Me.cb_history_kolom_kodebarang.Location = New System.Drawing.Point(15, 80)
        Me.cb_history_kolom_kodebarang.Name = "cb_history_kolom_kodebarang"
        Me.cb_history_kolom_kodebarang.Size = New System.Drawing.Size(103, 21)
        Me.cb_history_kolom_kodebarang.TabIndex = 9
        Me.cb_history_kolom_kodebarang.Text = "Kode Barang"
        Me.cb_history_kolom_kodebarang.UseVisualStyleBackColor = True
        '
        'cb_history_kolom_jenis
        '
        Me.cb_history_kolom_jenis.AutoSize = True
        Me.cb_history_kolom_jenis.Location = New System.Drawing.Point(15, 25)
        Me.cb_history_kolom_jenis.Name = "cb_history_kolom_jenis"
        Me.cb_history_kolom_jenis.Size = New System.Drawing.Size(96, 21)
        Me.cb_history_kolom_jenis.TabIndex = 8
        Me.cb_history_kolom_jenis.Text = "Kolom Jenis"
        Me.cb_history_kolom_jenis.UseVisualStyleBackColor = True
        '
        'cb_history_kolom_diskon
        '
        Me.cb_history_kolom_diskon.AutoSize = True
        Me.cb_history_kolom_diskon.Location = New System.Drawing.Point(15, 52)
        Me.cb_history_kolom_diskon.Name = "cb_history_kolom_diskon"
        Me.cb_history_kolom_diskon.Size = New System.Drawing.Size(105, 21)
        Me.cb_history_kolom_diskon.TabIndex = 7
        Me.cb_history_kolom_diskon.Text = "Kolom Diskon"
        Me.cb_history_kolom_diskon.UseVisualStyleBackColor = True
        '
        'cb_pos_kolom_gudang
        '
        Me.cb_pos_kolom_gudang.AutoSize = True
        Me.cb_pos_kolom_gudang.Location = New System.Drawing.Point(379, 371)
        Me.cb_pos_kolom_gudang.Name = "cb_pos_kolom_gudang"
        Me.cb_pos_kolom_gudang.Size = New System.Drawing.Size(206, 21)
        Me.cb_pos_kolom_gudang.TabIndex = 11
        Me.cb_pos_kolom_gudang.Text = "(TIDAK DILIHAT) Kolom Gudang"
        Me.cb_pos_kolom_gudang.UseVisualStyleBackColor = True
        Me.cb_pos_kolom_gudang.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cb_daftarbarang_hjual5)
        Me.GroupBox2.Controls.Add(Me.cb_daftarbarang_hjual4)
        Me.GroupBox2.Controls.Add(Me.cb_daftarbarang_hjual3)
        Me.GroupBox2.Controls.Add(Me.cb_daftarbarang_hjual2)
        Me.GroupBox2.Controls.Add(Me.cb_daftarbarang_hbeli)
        Me.GroupBox2.Controls.Add(Me.cb_daftarbarang_hjual1)
        Me.GroupBox2.Location = New System.Drawing.Point(379, 17)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(134, 182)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Data Barang"
        '
        'cb_daftarbarang_hjual5
        '
        Me.cb_daftarbarang_hjual5.AutoSize = True
        Me.cb_daftarbarang_hjual5.Location = New System.Drawing.Point(15, 161)
        Me.cb_daftarbarang_hjual5.Name = "cb_daftarbarang_hjual5"
        Me.cb_daftarbarang_hjual5.Size = New System.Drawing.Size(100, 21)
        Me.cb_daftarbarang_hjual5.TabIndex = 12
        Me.cb_daftarbarang_hjual5.Text = "Harga Jual 5"
        Me.cb_daftarbarang_hjual5.UseVisualStyleBackColor = True
        '
        'cb_daftarbarang_hjual4
        '
        Me.cb_daftarbarang_hjual4.AutoSize = True
        Me.cb_daftarbarang_hjual4.Location = New System.Drawing.Point(15, 134)
        Me.cb_daftarbarang_hjual4.Name = "cb_daftarbarang_hjual4"
        Me.cb_daftarbarang_hjual4.Size = New System.Drawing.Size(100, 21)
        Me.cb_daftarbarang_hjual4.TabIndex = 11
        Me.cb_daftarbarang_hjual4.Text = "Harga Jual 4"
        Me.cb_daftarbarang_hjual4.UseVisualStyleBackColor = True
        '
        'cb_daftarbarang_hjual3
        '
        Me.cb_daftarbarang_hjual3.AutoSize = True
        Me.cb_daftarbarang_hjual3.Location = New System.Drawing.Point(15, 107)
        Me.cb_daftarbarang_hjual3.Name = "cb_daftarbarang_hjual3"
        Me.cb_daftarbarang_hjual3.Size = New System.Drawing.Size(100, 21)
        Me.cb_daftarbarang_hjual3.TabIndex = 10
        Me.cb_daftarbarang_hjual3.Text = "Harga Jual 3"
        Me.cb_daftarbarang_hjual3.UseVisualStyleBackColor = True
        '
        'cb_daftarbarang_hjual2
        '
        Me.cb_daftarbarang_hjual2.AutoSize = True
        Me.cb_daftarbarang_hjual2.Location = New System.Drawing.Point(15, 80)
        Me.cb_daftarbarang_hjual2.Name = "cb_daftarbarang_hjual2"
        Me.cb_daftarbarang_hjual2.Size = New System.Drawing.Size(100, 21)
        Me.cb_daftarbarang_hjual2.TabIndex = 9
        Me.cb_daftarbarang_hjual2.Text = "Harga Jual 2"
        Me.cb_daftarbarang_hjual2.UseVisualStyleBackColor = True
        '
        'cb_daftarbarang_hbeli
        '
        Me.cb_daftarbarang_hbeli.AutoSize = True
        Me.cb_daftarbarang_hbeli.Location = New System.Drawing.Point(15, 25)
        Me.cb_daftarbarang_hbeli.Name = "cb_daftarbarang_hbeli"
        Me.cb_daftarbarang_hbeli.Size = New System.Drawing.Size(87, 21)
        Me.cb_daftarbarang_hbeli.TabIndex = 8
        Me.cb_daftarbarang_hbeli.Text = "Harga Beli"
        Me.cb_daftarbarang_hbeli.UseVisualStyleBackColor = True
        '
        'cb_daftarbarang_hjual1
        '
        Me.cb_daftarbarang_hjual1.AutoSize = True
        Me.cb_daftarbarang_hjual1.Location = New System.Drawing.Point(15, 52)
        Me.cb_daftarbarang_hjual1.Name = "cb_daftarbarang_hjual1"
        Me.cb_daftarbarang_hjual1.Size = New System.Drawing.Size(100, 21)
        Me.cb_daftarbarang_hjual1.TabIndex = 7
        Me.cb_daftarbarang_hjual1.Text = "Harga Jual 1"
        Me.cb_daftarbarang_hjual1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cb_pos_kolom_diskon_global)
        Me.GroupBox1.Controls.Add(Me.cb_pos_kolom_diskon_qty)
        Me.GroupBox1.Controls.Add(Me.cb_pos_kolom_barcode)
        Me.GroupBox1.Controls.Add(Me.cb_pos_kolom_kodebarang)
        Me.GroupBox1.Controls.Add(Me.cb_pos_kolom_jenis)
        Me.GroupBox1.Controls.Add(Me.cb_pos_kolom_diskon)
        Me.GroupBox1.Location = New System.Drawing.Point(527, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(191, 182)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "POS Tampilkan Kolom"
        Me.GroupBox1.Visible = False
        '
        'cb_pos_kolom_diskon_global
        '
        Me.cb_pos_kolom_diskon_global.AutoSize = True
        Me.cb_pos_kolom_diskon_global.Location = New System.Drawing.Point(15, 103)
        Me.cb_pos_kolom_diskon_global.Name = "cb_pos_kolom_diskon_global"
        Me.cb_pos_kolom_diskon_global.Size = New System.Drawing.Size(148, 21)
        Me.cb_pos_kolom_diskon_global.TabIndex = 12
        Me.cb_pos_kolom_diskon_global.Text = "Kolom Diskon Global"
        Me.cb_pos_kolom_diskon_global.UseVisualStyleBackColor = True
        '
        'cb_pos_kolom_diskon_qty
        '
        Me.cb_pos_kolom_diskon_qty.AutoSize = True
        Me.cb_pos_kolom_diskon_qty.Location = New System.Drawing.Point(15, 76)
        Me.cb_pos_kolom_diskon_qty.Name = "cb_pos_kolom_diskon_qty"
        Me.cb_pos_kolom_diskon_qty.Size = New System.Drawing.Size(129, 21)
        Me.cb_pos_kolom_diskon_qty.TabIndex = 11
        Me.cb_pos_kolom_diskon_qty.Text = "Kolom Diskon Qty"
        Me.cb_pos_kolom_diskon_qty.UseVisualStyleBackColor = True
        '
        'cb_pos_kolom_barcode
        '
        Me.cb_pos_kolom_barcode.AutoSize = True
        Me.cb_pos_kolom_barcode.Location = New System.Drawing.Point(15, 157)
        Me.cb_pos_kolom_barcode.Name = "cb_pos_kolom_barcode"
        Me.cb_pos_kolom_barcode.Size = New System.Drawing.Size(78, 21)
        Me.cb_pos_kolom_barcode.TabIndex = 10
        Me.cb_pos_kolom_barcode.Text = "Barcode"
        Me.cb_pos_kolom_barcode.UseVisualStyleBackColor = True
        '
        'cb_pos_kolom_kodebarang
        '
        Me.cb_pos_kolom_kodebarang.AutoSize = True
        Me.cb_pos_kolom_kodebarang.Location = New System.Drawing.Point(15, 130)
        Me.cb_pos_kolom_kodebarang.Name = "cb_pos_kolom_kodebarang"
        Me.cb_pos_kolom_kodebarang.Size = New System.Drawing.Size(103, 21)
        Me.cb_pos_kolom_kodebarang.TabIndex = 9
        Me.cb_pos_kolom_kodebarang.Text = "Kode Barang"
        Me.cb_pos_kolom_kodebarang.UseVisualStyleBackColor = True
        '
        'cb_pos_kolom_jenis
        '
        Me.cb_pos_kolom_jenis.AutoSize = True
        Me.cb_pos_kolom_jenis.Location = New System.Drawing.Point(15, 25)
        Me.cb_pos_kolom_jenis.Name = "cb_pos_kolom_jenis"
        Me.cb_pos_kolom_jenis.Size = New System.Drawing.Size(96, 21)
        Me.cb_pos_kolom_jenis.TabIndex = 8
        Me.cb_pos_kolom_jenis.Text = "Kolom Jenis"
        Me.cb_pos_kolom_jenis.UseVisualStyleBackColor = True
        '
        'cb_pos_kolom_diskon
        '
        Me.cb_pos_kolom_diskon.AutoSize = True
        Me.cb_pos_kolom_diskon.Location = New System.Drawing.Point(15, 52)
        Me.cb_pos_kolom_diskon.Name = "cb_pos_kolom_diskon"
        Me.cb_pos_kolom_diskon.Size = New System.Drawing.Size(142, 21)
        Me.cb_pos_kolom_diskon.TabIndex = 7
        Me.cb_pos_kolom_diskon.Text = "Kolom Diskon % - Rp"
        Me.cb_pos_kolom_diskon.UseVisualStyleBackColor = True
        '
        'cb_lihat_labaprofit_dijual
        '
        Me.cb_lihat_labaprofit_dijual.AutoSize = True
        Me.cb_lihat_labaprofit_dijual.Location = New System.Drawing.Point(16, 98)
        Me.cb_lihat_labaprofit_dijual.Name = "cb_lihat_labaprofit_dijual"
        Me.cb_lihat_labaprofit_dijual.Size = New System.Drawing.Size(299, 21)
        Me.cb_lihat_labaprofit_dijual.TabIndex = 6
        Me.cb_lihat_labaprofit_dijual.Text = "Lihat Laba dan Modal di Penjualan dan History"
        Me.cb_lihat_labaprofit_dijual.UseVisualStyleBackColor = True
        '
        'cb_gudang_tampil
        '
        Me.cb_gudang_tampil.AutoSize = True
        Me.cb_gudang_tampil.Location = New System.Drawing.Point(377, 214)
        Me.cb_gudang_tampil.Name = "cb_gudang_tampil"
        Me.cb_gudang_tampil.Size = New System.Drawing.Size(136, 38)
        Me.cb_gudang_tampil.TabIndex = 5
        Me.cb_gudang_tampil.Text = "Gudang Tampil" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Yang Aktif Hanya)"
        Me.cb_gudang_tampil.UseVisualStyleBackColor = True
        '
        'checklistBoxGudang
        '
        Me.checklistBoxGudang.FormattingEnabled = True
        Me.checklistBoxGudang.Location = New System.Drawing.Point(377, 257)
        Me.checklistBoxGudang.Name = "checklistBoxGudang"
        Me.checklistBoxGudang.Size = New System.Drawing.Size(144, 72)
        Me.checklistBoxGudang.TabIndex = 4
        '
        'cb_disable_edit_level_harga
        '
        Me.cb_disable_edit_level_harga.AutoSize = True
        Me.cb_disable_edit_level_harga.Location = New System.Drawing.Point(16, 71)
        Me.cb_disable_edit_level_harga.Name = "cb_disable_edit_level_harga"
        Me.cb_disable_edit_level_harga.Size = New System.Drawing.Size(241, 21)
        Me.cb_disable_edit_level_harga.TabIndex = 3
        Me.cb_disable_edit_level_harga.Text = "Disable Edit Level Harga di POS/Jual"
        Me.cb_disable_edit_level_harga.UseVisualStyleBackColor = True
        '
        'cb_disable_edit_harga
        '
        Me.cb_disable_edit_harga.AutoSize = True
        Me.cb_disable_edit_harga.Location = New System.Drawing.Point(16, 44)
        Me.cb_disable_edit_harga.Name = "cb_disable_edit_harga"
        Me.cb_disable_edit_harga.Size = New System.Drawing.Size(224, 21)
        Me.cb_disable_edit_harga.TabIndex = 2
        Me.cb_disable_edit_harga.Text = "Disable Edit Harga pada Transaksi"
        Me.cb_disable_edit_harga.UseVisualStyleBackColor = True
        '
        'cb_disable_jual_stok_tidak_mencukupi
        '
        Me.cb_disable_jual_stok_tidak_mencukupi.AutoSize = True
        Me.cb_disable_jual_stok_tidak_mencukupi.Location = New System.Drawing.Point(16, 17)
        Me.cb_disable_jual_stok_tidak_mencukupi.Name = "cb_disable_jual_stok_tidak_mencukupi"
        Me.cb_disable_jual_stok_tidak_mencukupi.Size = New System.Drawing.Size(228, 21)
        Me.cb_disable_jual_stok_tidak_mencukupi.TabIndex = 1
        Me.cb_disable_jual_stok_tidak_mencukupi.Text = "Disable Jual Stok Tidak Mencukupi"
        Me.cb_disable_jual_stok_tidak_mencukupi.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cb_tampil_checkupdate_hbeli_pembelian)
        Me.GroupBox4.Controls.Add(Me.cb_tampil_hjual5_pembelian)
        Me.GroupBox4.Controls.Add(Me.cb_tampil_checkupdate_hjual_pembelian)
        Me.GroupBox4.Controls.Add(Me.cb_tampil_hjual4_pembelian)
        Me.GroupBox4.Controls.Add(Me.cb_tampil_hjual_pembelian)
        Me.GroupBox4.Controls.Add(Me.cb_tampil_hjual3_pembelian)
        Me.GroupBox4.Controls.Add(Me.cb_tampil_hjual2_pembelian)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 204)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(332, 208)
        Me.GroupBox4.TabIndex = 20
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Pembelian"
        '
        'cb_daftarbarang_labaprofit
        '
        Me.cb_daftarbarang_labaprofit.AutoSize = True
        Me.cb_daftarbarang_labaprofit.Location = New System.Drawing.Point(16, 151)
        Me.cb_daftarbarang_labaprofit.Name = "cb_daftarbarang_labaprofit"
        Me.cb_daftarbarang_labaprofit.Size = New System.Drawing.Size(195, 38)
        Me.cb_daftarbarang_labaprofit.TabIndex = 13
        Me.cb_daftarbarang_labaprofit.Text = "Laba Profit %" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Master Barang-Omzet Kasir)"
        Me.cb_daftarbarang_labaprofit.UseVisualStyleBackColor = True
        '
        'ManagementAkses
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(832, 565)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ManagementAkses"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Management Akses"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgvMaster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgvTransaksi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dgvLaporan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.dgvTool, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPageHotel.ResumeLayout(False)
        Me.TabPageHotel.PerformLayout()
        Me.TabPageUmum.ResumeLayout(False)
        Me.TabPageUmum.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
