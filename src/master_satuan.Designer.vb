Partial Class master_satuan
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(master_satuan))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbTambah = New System.Windows.Forms.ToolStripButton()
        Me.tsbLihat = New System.Windows.Forms.ToolStripButton()
        Me.tsbEdit = New System.Windows.Forms.ToolStripButton()
        Me.tsbHapus = New System.Windows.Forms.ToolStripButton()
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrintPreview = New System.Windows.Forms.ToolStripButton()
        Me.tsbExcel = New System.Windows.Forms.ToolStripButton()
        Me.tsbBayar = New System.Windows.Forms.ToolStripButton()
        Me.tsbDefault = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cbSatuanMerger = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbSama = New System.Windows.Forms.RadioButton()
        Me.rbAkhiran = New System.Windows.Forms.RadioButton()
        Me.rbAwalan = New System.Windows.Forms.RadioButton()
        Me.rbMengandung = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.cbWaktu = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rbJasa = New System.Windows.Forms.RadioButton()
        Me.rbBarang = New System.Windows.Forms.RadioButton()
        Me.rbSemuaBarangjasa = New System.Windows.Forms.RadioButton()
        Me.rbSemuaAktifTidakAktif = New System.Windows.Forms.RadioButton()
        Me.rbTidakAktif = New System.Windows.Forms.RadioButton()
        Me.rbAktif = New System.Windows.Forms.RadioButton()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.cborder = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.rbNonTax = New System.Windows.Forms.RadioButton()
        Me.rbTaxOnly = New System.Windows.Forms.RadioButton()
        Me.rbSemuaTax = New System.Windows.Forms.RadioButton()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.cbKasBankFilter = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelJudul = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tslCountData = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbFirst = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPrev = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbNoPaginasi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbTotalPaginasi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbNext = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbLast = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LihatDetilPembayaranToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LihatNotaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LihatMutasiStokToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LihatIMEISNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LihatStokSatuanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 87)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(910, 344)
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.VirtualMode = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbTambah, Me.tsbLihat, Me.tsbEdit, Me.tsbHapus, Me.tsbRefresh, Me.tsbPrintPreview, Me.tsbExcel, Me.tsbBayar, Me.tsbDefault, Me.ToolStripLabel2, Me.ToolStripComboBox1, Me.ToolStripTextBox1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 60)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(910, 27)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbTambah
        '
        Me.tsbTambah.Image = CType(resources.GetObject("tsbTambah.Image"), System.Drawing.Image)
        Me.tsbTambah.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTambah.Name = "tsbTambah"
        Me.tsbTambah.Size = New System.Drawing.Size(74, 24)
        Me.tsbTambah.Text = "Tambah"
        '
        'tsbLihat
        '
        Me.tsbLihat.Image = CType(resources.GetObject("tsbLihat.Image"), System.Drawing.Image)
        Me.tsbLihat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLihat.Name = "tsbLihat"
        Me.tsbLihat.Size = New System.Drawing.Size(55, 24)
        Me.tsbLihat.Text = "Lihat"
        '
        'tsbEdit
        '
        Me.tsbEdit.Image = CType(resources.GetObject("tsbEdit.Image"), System.Drawing.Image)
        Me.tsbEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEdit.Name = "tsbEdit"
        Me.tsbEdit.Size = New System.Drawing.Size(50, 24)
        Me.tsbEdit.Text = "Edit"
        '
        'tsbHapus
        '
        Me.tsbHapus.Image = CType(resources.GetObject("tsbHapus.Image"), System.Drawing.Image)
        Me.tsbHapus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHapus.Name = "tsbHapus"
        Me.tsbHapus.Size = New System.Drawing.Size(65, 24)
        Me.tsbHapus.Text = "Hapus"
        '
        'tsbRefresh
        '
        Me.tsbRefresh.Image = CType(resources.GetObject("tsbRefresh.Image"), System.Drawing.Image)
        Me.tsbRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Size = New System.Drawing.Size(72, 24)
        Me.tsbRefresh.Text = "Refresh"
        '
        'tsbPrintPreview
        '
        Me.tsbPrintPreview.Image = CType(resources.GetObject("tsbPrintPreview.Image"), System.Drawing.Image)
        Me.tsbPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintPreview.Name = "tsbPrintPreview"
        Me.tsbPrintPreview.Size = New System.Drawing.Size(102, 24)
        Me.tsbPrintPreview.Text = "Print Preview"
        '
        'tsbExcel
        '
        Me.tsbExcel.Image = CType(resources.GetObject("tsbExcel.Image"), System.Drawing.Image)
        Me.tsbExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExcel.Name = "tsbExcel"
        Me.tsbExcel.Size = New System.Drawing.Size(99, 24)
        Me.tsbExcel.Text = "Export Excel"
        '
        'tsbBayar
        '
        Me.tsbBayar.Image = CType(resources.GetObject("tsbBayar.Image"), System.Drawing.Image)
        Me.tsbBayar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBayar.Name = "tsbBayar"
        Me.tsbBayar.Size = New System.Drawing.Size(93, 24)
        Me.tsbBayar.Text = "Bayar Nota"
        Me.tsbBayar.Visible = False
        '
        'tsbDefault
        '
        Me.tsbDefault.Image = CType(resources.GetObject("tsbDefault.Image"), System.Drawing.Image)
        Me.tsbDefault.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDefault.Name = "tsbDefault"
        Me.tsbDefault.Size = New System.Drawing.Size(69, 24)
        Me.tsbDefault.Text = "Default"
        Me.tsbDefault.Visible = False
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(143, 24)
        Me.ToolStripLabel2.Text = "        PENCARIAN DATA"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ToolStripComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ToolStripComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(120, 23)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(150, 23)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGreen
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.LabelJudul)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(910, 60)
        Me.Panel1.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(564, 60)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cbSatuanMerger)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(556, 30)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Kriteria 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cbSatuanMerger
        '
        Me.cbSatuanMerger.AutoSize = True
        Me.cbSatuanMerger.Location = New System.Drawing.Point(403, 7)
        Me.cbSatuanMerger.Name = "cbSatuanMerger"
        Me.cbSatuanMerger.Size = New System.Drawing.Size(162, 21)
        Me.cbSatuanMerger.TabIndex = 5
        Me.cbSatuanMerger.Text = "Tampilkan Rinci Satuan"
        Me.cbSatuanMerger.UseVisualStyleBackColor = True
        Me.cbSatuanMerger.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.rbSama)
        Me.Panel2.Controls.Add(Me.rbAkhiran)
        Me.Panel2.Controls.Add(Me.rbAwalan)
        Me.Panel2.Controls.Add(Me.rbMengandung)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(397, 28)
        Me.Panel2.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Filter Cari"
        '
        'rbSama
        '
        Me.rbSama.AutoSize = True
        Me.rbSama.Location = New System.Drawing.Point(329, 5)
        Me.rbSama.Name = "rbSama"
        Me.rbSama.Size = New System.Drawing.Size(60, 21)
        Me.rbSama.TabIndex = 3
        Me.rbSama.Text = "Sama"
        Me.rbSama.UseVisualStyleBackColor = True
        '
        'rbAkhiran
        '
        Me.rbAkhiran.AutoSize = True
        Me.rbAkhiran.Location = New System.Drawing.Point(258, 5)
        Me.rbAkhiran.Name = "rbAkhiran"
        Me.rbAkhiran.Size = New System.Drawing.Size(70, 21)
        Me.rbAkhiran.TabIndex = 3
        Me.rbAkhiran.Text = "Akhiran"
        Me.rbAkhiran.UseVisualStyleBackColor = True
        '
        'rbAwalan
        '
        Me.rbAwalan.AutoSize = True
        Me.rbAwalan.Location = New System.Drawing.Point(184, 5)
        Me.rbAwalan.Name = "rbAwalan"
        Me.rbAwalan.Size = New System.Drawing.Size(71, 21)
        Me.rbAwalan.TabIndex = 3
        Me.rbAwalan.Text = "Awalan"
        Me.rbAwalan.UseVisualStyleBackColor = True
        '
        'rbMengandung
        '
        Me.rbMengandung.AutoSize = True
        Me.rbMengandung.Checked = True
        Me.rbMengandung.Location = New System.Drawing.Point(76, 5)
        Me.rbMengandung.Name = "rbMengandung"
        Me.rbMengandung.Size = New System.Drawing.Size(105, 21)
        Me.rbMengandung.TabIndex = 3
        Me.rbMengandung.TabStop = True
        Me.rbMengandung.Text = "Mengandung"
        Me.rbMengandung.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.DateTimePicker2)
        Me.TabPage2.Controls.Add(Me.DateTimePicker1)
        Me.TabPage2.Controls.Add(Me.ComboBox1)
        Me.TabPage2.Controls.Add(Me.cbWaktu)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(556, 30)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Kriteria 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(299, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "s/d"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CalendarFont = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.DateTimePicker2.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(328, 5)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(111, 22)
        Me.DateTimePicker2.TabIndex = 4
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(182, 5)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(111, 22)
        Me.DateTimePicker1.TabIndex = 3
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Waktu Input", "Waktu Edit"})
        Me.ComboBox1.Location = New System.Drawing.Point(74, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(102, 25)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Text = "Waktu Input"
        '
        'cbWaktu
        '
        Me.cbWaktu.AutoSize = True
        Me.cbWaktu.Location = New System.Drawing.Point(8, 5)
        Me.cbWaktu.Name = "cbWaktu"
        Me.cbWaktu.Size = New System.Drawing.Size(66, 21)
        Me.cbWaktu.TabIndex = 0
        Me.cbWaktu.Text = "Waktu"
        Me.cbWaktu.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Controls.Add(Me.rbSemuaAktifTidakAktif)
        Me.TabPage3.Controls.Add(Me.rbTidakAktif)
        Me.TabPage3.Controls.Add(Me.rbAktif)
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(556, 30)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Kriteria 3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rbJasa)
        Me.Panel3.Controls.Add(Me.rbBarang)
        Me.Panel3.Controls.Add(Me.rbSemuaBarangjasa)
        Me.Panel3.Location = New System.Drawing.Point(248, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(209, 26)
        Me.Panel3.TabIndex = 7
        '
        'rbJasa
        '
        Me.rbJasa.AutoSize = True
        Me.rbJasa.Location = New System.Drawing.Point(154, 2)
        Me.rbJasa.Name = "rbJasa"
        Me.rbJasa.Size = New System.Drawing.Size(53, 21)
        Me.rbJasa.TabIndex = 7
        Me.rbJasa.Text = "Jasa"
        Me.rbJasa.UseVisualStyleBackColor = True
        '
        'rbBarang
        '
        Me.rbBarang.AutoSize = True
        Me.rbBarang.Location = New System.Drawing.Point(83, 2)
        Me.rbBarang.Name = "rbBarang"
        Me.rbBarang.Size = New System.Drawing.Size(68, 21)
        Me.rbBarang.TabIndex = 8
        Me.rbBarang.Text = "Barang"
        Me.rbBarang.UseVisualStyleBackColor = True
        '
        'rbSemuaBarangjasa
        '
        Me.rbSemuaBarangjasa.AutoSize = True
        Me.rbSemuaBarangjasa.Checked = True
        Me.rbSemuaBarangjasa.Location = New System.Drawing.Point(13, 3)
        Me.rbSemuaBarangjasa.Name = "rbSemuaBarangjasa"
        Me.rbSemuaBarangjasa.Size = New System.Drawing.Size(67, 21)
        Me.rbSemuaBarangjasa.TabIndex = 9
        Me.rbSemuaBarangjasa.TabStop = True
        Me.rbSemuaBarangjasa.Text = "Semua"
        Me.rbSemuaBarangjasa.UseVisualStyleBackColor = True
        '
        'rbSemuaAktifTidakAktif
        '
        Me.rbSemuaAktifTidakAktif.AutoSize = True
        Me.rbSemuaAktifTidakAktif.Location = New System.Drawing.Point(156, 5)
        Me.rbSemuaAktifTidakAktif.Name = "rbSemuaAktifTidakAktif"
        Me.rbSemuaAktifTidakAktif.Size = New System.Drawing.Size(67, 21)
        Me.rbSemuaAktifTidakAktif.TabIndex = 4
        Me.rbSemuaAktifTidakAktif.Text = "Semua"
        Me.rbSemuaAktifTidakAktif.UseVisualStyleBackColor = True
        '
        'rbTidakAktif
        '
        Me.rbTidakAktif.AutoSize = True
        Me.rbTidakAktif.Location = New System.Drawing.Point(72, 6)
        Me.rbTidakAktif.Name = "rbTidakAktif"
        Me.rbTidakAktif.Size = New System.Drawing.Size(86, 21)
        Me.rbTidakAktif.TabIndex = 5
        Me.rbTidakAktif.Text = "Tidak Aktif"
        Me.rbTidakAktif.UseVisualStyleBackColor = True
        '
        'rbAktif
        '
        Me.rbAktif.AutoSize = True
        Me.rbAktif.Checked = True
        Me.rbAktif.Location = New System.Drawing.Point(19, 6)
        Me.rbAktif.Name = "rbAktif"
        Me.rbAktif.Size = New System.Drawing.Size(53, 21)
        Me.rbAktif.TabIndex = 6
        Me.rbAktif.TabStop = True
        Me.rbAktif.Text = "Aktif"
        Me.rbAktif.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ComboBox2)
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 26)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(556, 30)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Kriteria 4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(69, 4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(102, 25)
        Me.ComboBox2.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Gudang"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 26)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(556, 30)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Order Tabel"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ComboBox4)
        Me.Panel4.Controls.Add(Me.cborder)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Location = New System.Drawing.Point(8, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(397, 28)
        Me.Panel4.TabIndex = 5
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"ASC", "DESC"})
        Me.ComboBox4.Location = New System.Drawing.Point(331, 2)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(63, 25)
        Me.ComboBox4.TabIndex = 5
        Me.ComboBox4.Text = "ASC"
        '
        'cborder
        '
        Me.cborder.FormattingEnabled = True
        Me.cborder.Location = New System.Drawing.Point(67, 2)
        Me.cborder.Name = "cborder"
        Me.cborder.Size = New System.Drawing.Size(247, 25)
        Me.cborder.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 17)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Order By"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.rbNonTax)
        Me.TabPage6.Controls.Add(Me.rbTaxOnly)
        Me.TabPage6.Controls.Add(Me.rbSemuaTax)
        Me.TabPage6.Location = New System.Drawing.Point(4, 26)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(556, 30)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Tambahan"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'rbNonTax
        '
        Me.rbNonTax.AutoSize = True
        Me.rbNonTax.Location = New System.Drawing.Point(155, 3)
        Me.rbNonTax.Name = "rbNonTax"
        Me.rbNonTax.Size = New System.Drawing.Size(76, 21)
        Me.rbNonTax.TabIndex = 2
        Me.rbNonTax.Text = "Non PPN"
        Me.rbNonTax.UseVisualStyleBackColor = True
        '
        'rbTaxOnly
        '
        Me.rbTaxOnly.AutoSize = True
        Me.rbTaxOnly.Location = New System.Drawing.Point(90, 3)
        Me.rbTaxOnly.Name = "rbTaxOnly"
        Me.rbTaxOnly.Size = New System.Drawing.Size(49, 21)
        Me.rbTaxOnly.TabIndex = 1
        Me.rbTaxOnly.Text = "PPN"
        Me.rbTaxOnly.UseVisualStyleBackColor = True
        '
        'rbSemuaTax
        '
        Me.rbSemuaTax.AutoSize = True
        Me.rbSemuaTax.Checked = True
        Me.rbSemuaTax.Location = New System.Drawing.Point(8, 3)
        Me.rbSemuaTax.Name = "rbSemuaTax"
        Me.rbSemuaTax.Size = New System.Drawing.Size(67, 21)
        Me.rbSemuaTax.TabIndex = 0
        Me.rbSemuaTax.TabStop = True
        Me.rbSemuaTax.Text = "Semua"
        Me.rbSemuaTax.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.cbKasBankFilter)
        Me.TabPage7.Controls.Add(Me.Label5)
        Me.TabPage7.Location = New System.Drawing.Point(4, 26)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(556, 30)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Kas Bank"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'cbKasBankFilter
        '
        Me.cbKasBankFilter.FormattingEnabled = True
        Me.cbKasBankFilter.Location = New System.Drawing.Point(69, 3)
        Me.cbKasBankFilter.Name = "cbKasBankFilter"
        Me.cbKasBankFilter.Size = New System.Drawing.Size(119, 25)
        Me.cbKasBankFilter.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 17)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Kas Bank"
        '
        'LabelJudul
        '
        Me.LabelJudul.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelJudul.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJudul.ForeColor = System.Drawing.Color.Indigo
        Me.LabelJudul.Location = New System.Drawing.Point(564, 0)
        Me.LabelJudul.Name = "LabelJudul"
        Me.LabelJudul.Size = New System.Drawing.Size(346, 60)
        Me.LabelJudul.TabIndex = 2
        Me.LabelJudul.Text = "DAFTAR SATUAN"
        Me.LabelJudul.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tslCountData, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel8, Me.ToolStripStatusLabel9, Me.ToolStripStatusLabel10, Me.ToolStripStatusLabel11, Me.ToolStripStatusLabel12, Me.ToolStripStatusLabel3, Me.ToolStripSeparator6, Me.tsbFirst, Me.ToolStripSeparator1, Me.tsbPrev, Me.ToolStripSeparator2, Me.ToolStripStatusLabel2, Me.lbNoPaginasi, Me.ToolStripStatusLabel5, Me.lbTotalPaginasi, Me.ToolStripSeparator3, Me.tsbNext, Me.ToolStripSeparator4, Me.tsbLast, Me.ToolStripSeparator5})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 431)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(910, 23)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(72, 18)
        Me.ToolStripStatusLabel1.Text = "Jumlah Data"
        '
        'tslCountData
        '
        Me.tslCountData.Name = "tslCountData"
        Me.tslCountData.Size = New System.Drawing.Size(13, 18)
        Me.tslCountData.Text = "0"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(68, 18)
        Me.ToolStripStatusLabel4.Text = "     Total Rp."
        Me.ToolStripStatusLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripStatusLabel4.Visible = False
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(13, 18)
        Me.ToolStripStatusLabel6.Text = "0"
        Me.ToolStripStatusLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel6.Visible = False
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(68, 18)
        Me.ToolStripStatusLabel7.Text = "     Total Rp."
        Me.ToolStripStatusLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripStatusLabel7.Visible = False
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(13, 18)
        Me.ToolStripStatusLabel8.Text = "0"
        Me.ToolStripStatusLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel8.Visible = False
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(68, 18)
        Me.ToolStripStatusLabel9.Text = "     Total Rp."
        Me.ToolStripStatusLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripStatusLabel9.Visible = False
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(13, 18)
        Me.ToolStripStatusLabel10.Text = "0"
        Me.ToolStripStatusLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel10.Visible = False
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(68, 18)
        Me.ToolStripStatusLabel11.Text = "     Total Rp."
        Me.ToolStripStatusLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripStatusLabel11.Visible = False
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(13, 18)
        Me.ToolStripStatusLabel12.Text = "0"
        Me.ToolStripStatusLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel12.Visible = False
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(557, 18)
        Me.ToolStripStatusLabel3.Spring = True
        Me.ToolStripStatusLabel3.Text = " "
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 23)
        '
        'tsbFirst
        '
        Me.tsbFirst.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFirst.Name = "tsbFirst"
        Me.tsbFirst.Size = New System.Drawing.Size(33, 21)
        Me.tsbFirst.Text = "First"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 23)
        '
        'tsbPrev
        '
        Me.tsbPrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrev.Name = "tsbPrev"
        Me.tsbPrev.Size = New System.Drawing.Size(34, 21)
        Me.tsbPrev.Text = "Prev"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(39, 18)
        Me.ToolStripStatusLabel2.Text = "Page  "
        '
        'lbNoPaginasi
        '
        Me.lbNoPaginasi.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbNoPaginasi.Name = "lbNoPaginasi"
        Me.lbNoPaginasi.Size = New System.Drawing.Size(13, 18)
        Me.lbNoPaginasi.Text = "0"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(18, 18)
        Me.ToolStripStatusLabel5.Text = "of"
        '
        'lbTotalPaginasi
        '
        Me.lbTotalPaginasi.ForeColor = System.Drawing.Color.Red
        Me.lbTotalPaginasi.Name = "lbTotalPaginasi"
        Me.lbTotalPaginasi.Size = New System.Drawing.Size(13, 18)
        Me.lbTotalPaginasi.Text = "1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'tsbNext
        '
        Me.tsbNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNext.Name = "tsbNext"
        Me.tsbNext.Size = New System.Drawing.Size(35, 21)
        Me.tsbNext.Text = "Next"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 23)
        '
        'tsbLast
        '
        Me.tsbLast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLast.Name = "tsbLast"
        Me.tsbLast.Size = New System.Drawing.Size(32, 21)
        Me.tsbLast.Text = "Last"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 23)
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LihatDetilPembayaranToolStripMenuItem, Me.LihatNotaToolStripMenuItem, Me.LihatMutasiStokToolStripMenuItem, Me.LihatIMEISNToolStripMenuItem, Me.LihatStokSatuanToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(197, 114)
        '
        'LihatDetilPembayaranToolStripMenuItem
        '
        Me.LihatDetilPembayaranToolStripMenuItem.Name = "LihatDetilPembayaranToolStripMenuItem"
        Me.LihatDetilPembayaranToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.LihatDetilPembayaranToolStripMenuItem.Text = "Lihat Detil Pembayaran"
        Me.LihatDetilPembayaranToolStripMenuItem.Visible = False
        '
        'LihatNotaToolStripMenuItem
        '
        Me.LihatNotaToolStripMenuItem.Name = "LihatNotaToolStripMenuItem"
        Me.LihatNotaToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.LihatNotaToolStripMenuItem.Text = "Lihat Nota"
        Me.LihatNotaToolStripMenuItem.Visible = False
        '
        'LihatMutasiStokToolStripMenuItem
        '
        Me.LihatMutasiStokToolStripMenuItem.Name = "LihatMutasiStokToolStripMenuItem"
        Me.LihatMutasiStokToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.LihatMutasiStokToolStripMenuItem.Text = "Lihat Mutasi Stok"
        Me.LihatMutasiStokToolStripMenuItem.Visible = False
        '
        'LihatIMEISNToolStripMenuItem
        '
        Me.LihatIMEISNToolStripMenuItem.Name = "LihatIMEISNToolStripMenuItem"
        Me.LihatIMEISNToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.LihatIMEISNToolStripMenuItem.Text = "Lihat IMEI/SN"
        Me.LihatIMEISNToolStripMenuItem.Visible = False
        '
        'LihatStokSatuanToolStripMenuItem
        '
        Me.LihatStokSatuanToolStripMenuItem.Name = "LihatStokSatuanToolStripMenuItem"
        Me.LihatStokSatuanToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.LihatStokSatuanToolStripMenuItem.Text = "Lihat Stok Satuan"
        Me.LihatStokSatuanToolStripMenuItem.Visible = False
        '
        'master_satuan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(910, 454)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "master_satuan"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
