Partial Class lap_labarugi
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tbPenjualanJasa = New System.Windows.Forms.TextBox()
        Me.tbPenjualanSparepart = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelKuningAtas = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.btSimpan = New System.Windows.Forms.Button()
        Me.lbJudul = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbModalSparepart = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbKomisiJasa = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbKomisiSparepart = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbAkumulasiBiayaKaryawan = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tbPendapatanLain = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tbLabaRugi = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbDiskonGlobal = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tbPengeluaranPerus = New System.Windows.Forms.TextBox()
        Me.PanelUtama = New System.Windows.Forms.Panel()
        Me.PanelSlipGaji = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.tbTargetSparepart = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.tbTargetJasa = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.tbSlipTotalGaji = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tbSisaPinjaman = New System.Windows.Forms.TextBox()
        Me.tbSlipPotongan = New System.Windows.Forms.TextBox()
        Me.tbSlipPinjaman = New System.Windows.Forms.TextBox()
        Me.tbSlipBonusTambahan = New System.Windows.Forms.TextBox()
        Me.tbSlipKomisiSparePart = New System.Windows.Forms.TextBox()
        Me.tbSlipKomisiJasa = New System.Windows.Forms.TextBox()
        Me.tbSlipUangTransport = New System.Windows.Forms.TextBox()
        Me.tbSlipUangMakan = New System.Windows.Forms.TextBox()
        Me.tbSlipUangHadir = New System.Windows.Forms.TextBox()
        Me.cbNamaTeknisi = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PanelLabaRugi = New System.Windows.Forms.Panel()
        Me.PanelJualKSG = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.PanelPerusahaan = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbTotalKeluar = New System.Windows.Forms.TextBox()
        Me.tbtotalMasuk = New System.Windows.Forms.TextBox()
        Me.PanelPajakSet = New System.Windows.Forms.Panel()
        Me.PanelTotalPajak = New System.Windows.Forms.Panel()
        Me.cbCentangPPN = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.tbTotalPajak = New System.Windows.Forms.TextBox()
        Me.PanelPajakDaerah = New System.Windows.Forms.Panel()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.tbPajakDaerah = New System.Windows.Forms.TextBox()
        Me.PanelPajakPPH = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.tbPPH = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.PanelBiayaKaryawanBengkel = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.tbUangTransport = New System.Windows.Forms.TextBox()
        Me.tbUangMakan = New System.Windows.Forms.TextBox()
        Me.tbUangHadir = New System.Windows.Forms.TextBox()
        Me.PanelAtas = New System.Windows.Forms.Panel()
        Me.PanelLaba = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.tbLabaBersih = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.PanelModalSparepart = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.tbModalJasa = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.PanelKSG = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lbTotalBelum = New System.Windows.Forms.Label()
        Me.lbTotalKSG = New System.Windows.Forms.Label()
        Me.lbJumlahNota = New System.Windows.Forms.Label()
        Me.panelKartuStok = New System.Windows.Forms.Panel()
        Me.PanelFilterKartuStok = New System.Windows.Forms.Panel()
        Me.PanelKuningAtas.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelUtama.SuspendLayout()
        Me.PanelSlipGaji.SuspendLayout()
        Me.PanelLabaRugi.SuspendLayout()
        Me.PanelJualKSG.SuspendLayout()
        Me.PanelPerusahaan.SuspendLayout()
        Me.PanelPajakSet.SuspendLayout()
        Me.PanelTotalPajak.SuspendLayout()
        Me.PanelPajakDaerah.SuspendLayout()
        Me.PanelPajakPPH.SuspendLayout()
        Me.PanelBiayaKaryawanBengkel.SuspendLayout()
        Me.PanelAtas.SuspendLayout()
        Me.PanelLaba.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.PanelModalSparepart.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.PanelKSG.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.panelKartuStok.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbPenjualanJasa
        '
        Me.tbPenjualanJasa.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbPenjualanJasa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPenjualanJasa.Location = New System.Drawing.Point(170, 8)
        Me.tbPenjualanJasa.Name = "tbPenjualanJasa"
        Me.tbPenjualanJasa.ReadOnly = True
        Me.tbPenjualanJasa.Size = New System.Drawing.Size(162, 23)
        Me.tbPenjualanJasa.TabIndex = 0
        Me.tbPenjualanJasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbPenjualanSparepart
        '
        Me.tbPenjualanSparepart.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbPenjualanSparepart.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPenjualanSparepart.Location = New System.Drawing.Point(170, 3)
        Me.tbPenjualanSparepart.Name = "tbPenjualanSparepart"
        Me.tbPenjualanSparepart.ReadOnly = True
        Me.tbPenjualanSparepart.Size = New System.Drawing.Size(162, 23)
        Me.tbPenjualanSparepart.TabIndex = 1
        Me.tbPenjualanSparepart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Penjualan Jasa"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Modal Sparepart"
        '
        'PanelKuningAtas
        '
        Me.PanelKuningAtas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelKuningAtas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelKuningAtas.Controls.Add(Me.Panel2)
        Me.PanelKuningAtas.Controls.Add(Me.lbJudul)
        Me.PanelKuningAtas.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelKuningAtas.Location = New System.Drawing.Point(0, 0)
        Me.PanelKuningAtas.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelKuningAtas.Name = "PanelKuningAtas"
        Me.PanelKuningAtas.Size = New System.Drawing.Size(1182, 72)
        Me.PanelKuningAtas.TabIndex = 96
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.DateTimePicker2)
        Me.Panel2.Controls.Add(Me.DateTimePicker1)
        Me.Panel2.Controls.Add(Me.btSimpan)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(158, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(539, 70)
        Me.Panel2.TabIndex = 9
        '
        'Button3
        '
        Me.Button3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(405, 16)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(111, 43)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Print Preview"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(123, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 17)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "s/d"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(157, 24)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(111, 23)
        Me.DateTimePicker2.TabIndex = 7
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(6, 24)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(111, 23)
        Me.DateTimePicker1.TabIndex = 6
        '
        'btSimpan
        '
        Me.btSimpan.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btSimpan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSimpan.Location = New System.Drawing.Point(286, 16)
        Me.btSimpan.Margin = New System.Windows.Forms.Padding(4)
        Me.btSimpan.Name = "btSimpan"
        Me.btSimpan.Size = New System.Drawing.Size(111, 43)
        Me.btSimpan.TabIndex = 0
        Me.btSimpan.Text = "Proses"
        Me.btSimpan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btSimpan.UseVisualStyleBackColor = True
        '
        'lbJudul
        '
        Me.lbJudul.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbJudul.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbJudul.Location = New System.Drawing.Point(0, 0)
        Me.lbJudul.Name = "lbJudul"
        Me.lbJudul.Size = New System.Drawing.Size(158, 70)
        Me.lbJudul.TabIndex = 5
        Me.lbJudul.Text = "Laba Rugi"
        Me.lbJudul.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 17)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Penjualan Sparepart"
        '
        'tbModalSparepart
        '
        Me.tbModalSparepart.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbModalSparepart.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbModalSparepart.Location = New System.Drawing.Point(350, 7)
        Me.tbModalSparepart.Name = "tbModalSparepart"
        Me.tbModalSparepart.ReadOnly = True
        Me.tbModalSparepart.Size = New System.Drawing.Size(162, 23)
        Me.tbModalSparepart.TabIndex = 101
        Me.tbModalSparepart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 16)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "Biaya Karyawan"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(36, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 17)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Komisi Jasa"
        '
        'tbKomisiJasa
        '
        Me.tbKomisiJasa.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbKomisiJasa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbKomisiJasa.Location = New System.Drawing.Point(355, 111)
        Me.tbKomisiJasa.Name = "tbKomisiJasa"
        Me.tbKomisiJasa.ReadOnly = True
        Me.tbKomisiJasa.Size = New System.Drawing.Size(162, 23)
        Me.tbKomisiJasa.TabIndex = 101
        Me.tbKomisiJasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(36, 142)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 17)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Komisi Sparepart"
        '
        'tbKomisiSparepart
        '
        Me.tbKomisiSparepart.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbKomisiSparepart.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbKomisiSparepart.Location = New System.Drawing.Point(355, 139)
        Me.tbKomisiSparepart.Name = "tbKomisiSparepart"
        Me.tbKomisiSparepart.ReadOnly = True
        Me.tbKomisiSparepart.Size = New System.Drawing.Size(162, 23)
        Me.tbKomisiSparepart.TabIndex = 101
        Me.tbKomisiSparepart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(36, 171)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(111, 17)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Akumulasi Biaya"
        '
        'tbAkumulasiBiayaKaryawan
        '
        Me.tbAkumulasiBiayaKaryawan.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbAkumulasiBiayaKaryawan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAkumulasiBiayaKaryawan.Location = New System.Drawing.Point(355, 168)
        Me.tbAkumulasiBiayaKaryawan.Name = "tbAkumulasiBiayaKaryawan"
        Me.tbAkumulasiBiayaKaryawan.ReadOnly = True
        Me.tbAkumulasiBiayaKaryawan.Size = New System.Drawing.Size(162, 23)
        Me.tbAkumulasiBiayaKaryawan.TabIndex = 101
        Me.tbAkumulasiBiayaKaryawan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(167, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(168, 17)
        Me.Label10.TabIndex = 103
        Me.Label10.Text = " . . . . . . . . . . . . . . . . . . . ."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(169, 114)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(168, 17)
        Me.Label11.TabIndex = 103
        Me.Label11.Text = " . . . . . . . . . . . . . . . . . . . ."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(169, 142)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(168, 17)
        Me.Label12.TabIndex = 103
        Me.Label12.Text = " . . . . . . . . . . . . . . . . . . . ."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(169, 171)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(168, 17)
        Me.Label13.TabIndex = 103
        Me.Label13.Text = " . . . . . . . . . . . . . . . . . . . ."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(27, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 17)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Pendapatan Lain"
        '
        'tbPendapatanLain
        '
        Me.tbPendapatanLain.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbPendapatanLain.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPendapatanLain.Location = New System.Drawing.Point(163, 19)
        Me.tbPendapatanLain.Name = "tbPendapatanLain"
        Me.tbPendapatanLain.ReadOnly = True
        Me.tbPendapatanLain.Size = New System.Drawing.Size(162, 23)
        Me.tbPendapatanLain.TabIndex = 101
        Me.tbPendapatanLain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(1, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 16)
        Me.Label15.TabIndex = 102
        Me.Label15.Text = "Perusahaan"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(163, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(168, 17)
        Me.Label16.TabIndex = 103
        Me.Label16.Text = " . . . . . . . . . . . . . . . . . . . ."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(40, 104)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(102, 23)
        Me.Label17.TabIndex = 104
        Me.Label17.Text = "Laba Rugi"
        '
        'tbLabaRugi
        '
        Me.tbLabaRugi.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbLabaRugi.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLabaRugi.Location = New System.Drawing.Point(163, 102)
        Me.tbLabaRugi.Name = "tbLabaRugi"
        Me.tbLabaRugi.ReadOnly = True
        Me.tbLabaRugi.Size = New System.Drawing.Size(277, 31)
        Me.tbLabaRugi.TabIndex = 105
        Me.tbLabaRugi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(5, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(98, 17)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Diskon Global"
        '
        'tbDiskonGlobal
        '
        Me.tbDiskonGlobal.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbDiskonGlobal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDiskonGlobal.Location = New System.Drawing.Point(350, 0)
        Me.tbDiskonGlobal.Name = "tbDiskonGlobal"
        Me.tbDiskonGlobal.ReadOnly = True
        Me.tbDiskonGlobal.Size = New System.Drawing.Size(162, 23)
        Me.tbDiskonGlobal.TabIndex = 101
        Me.tbDiskonGlobal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(167, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(168, 17)
        Me.Label19.TabIndex = 103
        Me.Label19.Text = " . . . . . . . . . . . . . . . . . . . ."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(27, 44)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 17)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "Pengeluaran lain"
        '
        'tbPengeluaranPerus
        '
        Me.tbPengeluaranPerus.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbPengeluaranPerus.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPengeluaranPerus.Location = New System.Drawing.Point(346, 41)
        Me.tbPengeluaranPerus.Name = "tbPengeluaranPerus"
        Me.tbPengeluaranPerus.ReadOnly = True
        Me.tbPengeluaranPerus.Size = New System.Drawing.Size(162, 23)
        Me.tbPengeluaranPerus.TabIndex = 106
        Me.tbPengeluaranPerus.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelUtama
        '
        Me.PanelUtama.Controls.Add(Me.PanelSlipGaji)
        Me.PanelUtama.Controls.Add(Me.PanelLabaRugi)
        Me.PanelUtama.Controls.Add(Me.PanelKSG)
        Me.PanelUtama.Controls.Add(Me.panelKartuStok)
        Me.PanelUtama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelUtama.Location = New System.Drawing.Point(0, 72)
        Me.PanelUtama.Name = "PanelUtama"
        Me.PanelUtama.Size = New System.Drawing.Size(1182, 677)
        Me.PanelUtama.TabIndex = 107
        '
        'PanelSlipGaji
        '
        Me.PanelSlipGaji.Controls.Add(Me.Label60)
        Me.PanelSlipGaji.Controls.Add(Me.tbTargetSparepart)
        Me.PanelSlipGaji.Controls.Add(Me.Label61)
        Me.PanelSlipGaji.Controls.Add(Me.tbTargetJasa)
        Me.PanelSlipGaji.Controls.Add(Me.Button4)
        Me.PanelSlipGaji.Controls.Add(Me.Label39)
        Me.PanelSlipGaji.Controls.Add(Me.Label36)
        Me.PanelSlipGaji.Controls.Add(Me.Label33)
        Me.PanelSlipGaji.Controls.Add(Me.tbSlipTotalGaji)
        Me.PanelSlipGaji.Controls.Add(Me.Label31)
        Me.PanelSlipGaji.Controls.Add(Me.Label24)
        Me.PanelSlipGaji.Controls.Add(Me.Label23)
        Me.PanelSlipGaji.Controls.Add(Me.TextBox2)
        Me.PanelSlipGaji.Controls.Add(Me.Label30)
        Me.PanelSlipGaji.Controls.Add(Me.Label35)
        Me.PanelSlipGaji.Controls.Add(Me.Label46)
        Me.PanelSlipGaji.Controls.Add(Me.Label32)
        Me.PanelSlipGaji.Controls.Add(Me.Label29)
        Me.PanelSlipGaji.Controls.Add(Me.Label28)
        Me.PanelSlipGaji.Controls.Add(Me.Label27)
        Me.PanelSlipGaji.Controls.Add(Me.Label26)
        Me.PanelSlipGaji.Controls.Add(Me.Label25)
        Me.PanelSlipGaji.Controls.Add(Me.Label22)
        Me.PanelSlipGaji.Controls.Add(Me.tbSisaPinjaman)
        Me.PanelSlipGaji.Controls.Add(Me.tbSlipPotongan)
        Me.PanelSlipGaji.Controls.Add(Me.tbSlipPinjaman)
        Me.PanelSlipGaji.Controls.Add(Me.tbSlipBonusTambahan)
        Me.PanelSlipGaji.Controls.Add(Me.tbSlipKomisiSparePart)
        Me.PanelSlipGaji.Controls.Add(Me.tbSlipKomisiJasa)
        Me.PanelSlipGaji.Controls.Add(Me.tbSlipUangTransport)
        Me.PanelSlipGaji.Controls.Add(Me.tbSlipUangMakan)
        Me.PanelSlipGaji.Controls.Add(Me.tbSlipUangHadir)
        Me.PanelSlipGaji.Controls.Add(Me.cbNamaTeknisi)
        Me.PanelSlipGaji.Controls.Add(Me.Label21)
        Me.PanelSlipGaji.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSlipGaji.Location = New System.Drawing.Point(0, 0)
        Me.PanelSlipGaji.Name = "PanelSlipGaji"
        Me.PanelSlipGaji.Size = New System.Drawing.Size(1182, 677)
        Me.PanelSlipGaji.TabIndex = 107
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(27, 257)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(114, 17)
        Me.Label60.TabIndex = 112
        Me.Label60.Text = "Hasil Target Jasa"
        '
        'tbTargetSparepart
        '
        Me.tbTargetSparepart.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbTargetSparepart.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTargetSparepart.Location = New System.Drawing.Point(207, 282)
        Me.tbTargetSparepart.Name = "tbTargetSparepart"
        Me.tbTargetSparepart.ReadOnly = True
        Me.tbTargetSparepart.Size = New System.Drawing.Size(162, 23)
        Me.tbTargetSparepart.TabIndex = 114
        Me.tbTargetSparepart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(27, 285)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(148, 17)
        Me.Label61.TabIndex = 113
        Me.Label61.Text = "Hasil Target Sparepart"
        '
        'tbTargetJasa
        '
        Me.tbTargetJasa.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbTargetJasa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTargetJasa.Location = New System.Drawing.Point(207, 254)
        Me.tbTargetJasa.Name = "tbTargetJasa"
        Me.tbTargetJasa.ReadOnly = True
        Me.tbTargetJasa.Size = New System.Drawing.Size(162, 23)
        Me.tbTargetJasa.TabIndex = 115
        Me.tbTargetJasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button4
        '
        Me.Button4.AutoSize = True
        Me.Button4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(245, 46)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 27)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "Lihat Absensi"
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(367, 17)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(498, 34)
        Me.Label39.TabIndex = 109
        Me.Label39.Text = "*Data di bawah hanya view dari posting data (dalam periode yang dipilih)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*Untuk menambah/edit dapat dari me" & _
    "nu yang berhubungan"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(23, 475)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(418, 34)
        Me.Label36.TabIndex = 108
        Me.Label36.Text = "*Jika (-) min maka pegawai masih ada hutang" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*Bayar dan Terima untuk pinjama nama akun harus " & Global.Microsoft.VisualBasic.ChrW(34) & "PINJAMAN" & Global.Microsoft.VisualBasic.ChrW(34)
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(52, 372)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(98, 23)
        Me.Label33.TabIndex = 107
        Me.Label33.Text = "Total Gaji"
        '
        'tbSlipTotalGaji
        '
        Me.tbSlipTotalGaji.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbSlipTotalGaji.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSlipTotalGaji.Location = New System.Drawing.Point(207, 370)
        Me.tbSlipTotalGaji.Name = "tbSlipTotalGaji"
        Me.tbSlipTotalGaji.ReadOnly = True
        Me.tbSlipTotalGaji.Size = New System.Drawing.Size(277, 31)
        Me.tbSlipTotalGaji.TabIndex = 106
        Me.tbSlipTotalGaji.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(201, 329)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(168, 17)
        Me.Label31.TabIndex = 104
        Me.Label31.Text = " . . . . . . . . . . . . . . . . . . . ."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(191, 51)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 17)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "Hari"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(23, 51)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 17)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "Jumlah Hadir"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(122, 48)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(63, 23)
        Me.TextBox2.TabIndex = 18
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(27, 329)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(73, 17)
        Me.Label30.TabIndex = 17
        Me.Label30.Text = "Potongan"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(23, 445)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(96, 17)
        Me.Label35.TabIndex = 17
        Me.Label35.Text = "Sisa Pinjaman"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(378, 415)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(177, 15)
        Me.Label46.TabIndex = 17
        Me.Label46.Text = "*Bayar Dana (Biaya Pinjaman)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(23, 415)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(163, 17)
        Me.Label32.TabIndex = 17
        Me.Label32.Text = "Pinjaman Baru (Periode)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(27, 231)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(119, 17)
        Me.Label29.TabIndex = 17
        Me.Label29.Text = "Bonus Tambahan"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(27, 201)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(116, 17)
        Me.Label28.TabIndex = 17
        Me.Label28.Text = "Komisi Sparepart"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(27, 172)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(82, 17)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "Komisi Jasa"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(27, 143)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 17)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "Uang Transport"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(27, 114)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(90, 17)
        Me.Label25.TabIndex = 17
        Me.Label25.Text = "Uang Makan"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(27, 85)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 17)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "Uang Hadir"
        '
        'tbSisaPinjaman
        '
        Me.tbSisaPinjaman.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbSisaPinjaman.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSisaPinjaman.Location = New System.Drawing.Point(203, 442)
        Me.tbSisaPinjaman.Name = "tbSisaPinjaman"
        Me.tbSisaPinjaman.ReadOnly = True
        Me.tbSisaPinjaman.Size = New System.Drawing.Size(162, 23)
        Me.tbSisaPinjaman.TabIndex = 16
        Me.tbSisaPinjaman.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbSlipPotongan
        '
        Me.tbSlipPotongan.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbSlipPotongan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSlipPotongan.Location = New System.Drawing.Point(403, 326)
        Me.tbSlipPotongan.Name = "tbSlipPotongan"
        Me.tbSlipPotongan.ReadOnly = True
        Me.tbSlipPotongan.Size = New System.Drawing.Size(162, 23)
        Me.tbSlipPotongan.TabIndex = 16
        Me.tbSlipPotongan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbSlipPinjaman
        '
        Me.tbSlipPinjaman.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbSlipPinjaman.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSlipPinjaman.Location = New System.Drawing.Point(203, 412)
        Me.tbSlipPinjaman.Name = "tbSlipPinjaman"
        Me.tbSlipPinjaman.ReadOnly = True
        Me.tbSlipPinjaman.Size = New System.Drawing.Size(162, 23)
        Me.tbSlipPinjaman.TabIndex = 16
        Me.tbSlipPinjaman.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbSlipBonusTambahan
        '
        Me.tbSlipBonusTambahan.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbSlipBonusTambahan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSlipBonusTambahan.Location = New System.Drawing.Point(207, 228)
        Me.tbSlipBonusTambahan.Name = "tbSlipBonusTambahan"
        Me.tbSlipBonusTambahan.ReadOnly = True
        Me.tbSlipBonusTambahan.Size = New System.Drawing.Size(162, 23)
        Me.tbSlipBonusTambahan.TabIndex = 16
        Me.tbSlipBonusTambahan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbSlipKomisiSparePart
        '
        Me.tbSlipKomisiSparePart.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbSlipKomisiSparePart.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSlipKomisiSparePart.Location = New System.Drawing.Point(207, 198)
        Me.tbSlipKomisiSparePart.Name = "tbSlipKomisiSparePart"
        Me.tbSlipKomisiSparePart.ReadOnly = True
        Me.tbSlipKomisiSparePart.Size = New System.Drawing.Size(162, 23)
        Me.tbSlipKomisiSparePart.TabIndex = 16
        Me.tbSlipKomisiSparePart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbSlipKomisiJasa
        '
        Me.tbSlipKomisiJasa.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbSlipKomisiJasa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSlipKomisiJasa.Location = New System.Drawing.Point(207, 169)
        Me.tbSlipKomisiJasa.Name = "tbSlipKomisiJasa"
        Me.tbSlipKomisiJasa.ReadOnly = True
        Me.tbSlipKomisiJasa.Size = New System.Drawing.Size(162, 23)
        Me.tbSlipKomisiJasa.TabIndex = 16
        Me.tbSlipKomisiJasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbSlipUangTransport
        '
        Me.tbSlipUangTransport.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbSlipUangTransport.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSlipUangTransport.Location = New System.Drawing.Point(207, 140)
        Me.tbSlipUangTransport.Name = "tbSlipUangTransport"
        Me.tbSlipUangTransport.ReadOnly = True
        Me.tbSlipUangTransport.Size = New System.Drawing.Size(162, 23)
        Me.tbSlipUangTransport.TabIndex = 16
        Me.tbSlipUangTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbSlipUangMakan
        '
        Me.tbSlipUangMakan.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbSlipUangMakan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSlipUangMakan.Location = New System.Drawing.Point(207, 111)
        Me.tbSlipUangMakan.Name = "tbSlipUangMakan"
        Me.tbSlipUangMakan.ReadOnly = True
        Me.tbSlipUangMakan.Size = New System.Drawing.Size(162, 23)
        Me.tbSlipUangMakan.TabIndex = 16
        Me.tbSlipUangMakan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbSlipUangHadir
        '
        Me.tbSlipUangHadir.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbSlipUangHadir.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSlipUangHadir.Location = New System.Drawing.Point(207, 82)
        Me.tbSlipUangHadir.Name = "tbSlipUangHadir"
        Me.tbSlipUangHadir.ReadOnly = True
        Me.tbSlipUangHadir.Size = New System.Drawing.Size(162, 23)
        Me.tbSlipUangHadir.TabIndex = 16
        Me.tbSlipUangHadir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbNamaTeknisi
        '
        Me.cbNamaTeknisi.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNamaTeknisi.FormattingEnabled = True
        Me.cbNamaTeknisi.Location = New System.Drawing.Point(86, 14)
        Me.cbNamaTeknisi.Name = "cbNamaTeknisi"
        Me.cbNamaTeknisi.Size = New System.Drawing.Size(259, 25)
        Me.cbNamaTeknisi.TabIndex = 15
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(23, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(47, 17)
        Me.Label21.TabIndex = 14
        Me.Label21.Text = "Teknisi"
        '
        'PanelLabaRugi
        '
        Me.PanelLabaRugi.Controls.Add(Me.PanelJualKSG)
        Me.PanelLabaRugi.Controls.Add(Me.PanelPerusahaan)
        Me.PanelLabaRugi.Controls.Add(Me.PanelPajakSet)
        Me.PanelLabaRugi.Controls.Add(Me.PanelBiayaKaryawanBengkel)
        Me.PanelLabaRugi.Controls.Add(Me.PanelAtas)
        Me.PanelLabaRugi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLabaRugi.Location = New System.Drawing.Point(0, 0)
        Me.PanelLabaRugi.Name = "PanelLabaRugi"
        Me.PanelLabaRugi.Size = New System.Drawing.Size(1182, 677)
        Me.PanelLabaRugi.TabIndex = 107
        '
        'PanelJualKSG
        '
        Me.PanelJualKSG.Controls.Add(Me.Label56)
        Me.PanelJualKSG.Controls.Add(Me.TextBox1)
        Me.PanelJualKSG.Controls.Add(Me.Label47)
        Me.PanelJualKSG.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelJualKSG.Location = New System.Drawing.Point(0, 633)
        Me.PanelJualKSG.Name = "PanelJualKSG"
        Me.PanelJualKSG.Size = New System.Drawing.Size(1182, 37)
        Me.PanelJualKSG.TabIndex = 106
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(347, 10)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(261, 17)
        Me.Label56.TabIndex = 5
        Me.Label56.Text = "<--- Hanya Informasi Saja tidak kalkulasi"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(170, 7)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(162, 23)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(5, 10)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(121, 17)
        Me.Label47.TabIndex = 4
        Me.Label47.Text = "Kartu Servis Gratis"
        '
        'PanelPerusahaan
        '
        Me.PanelPerusahaan.Controls.Add(Me.Label34)
        Me.PanelPerusahaan.Controls.Add(Me.Label5)
        Me.PanelPerusahaan.Controls.Add(Me.tbTotalKeluar)
        Me.PanelPerusahaan.Controls.Add(Me.tbtotalMasuk)
        Me.PanelPerusahaan.Controls.Add(Me.tbLabaRugi)
        Me.PanelPerusahaan.Controls.Add(Me.Label17)
        Me.PanelPerusahaan.Controls.Add(Me.tbPengeluaranPerus)
        Me.PanelPerusahaan.Controls.Add(Me.Label16)
        Me.PanelPerusahaan.Controls.Add(Me.Label15)
        Me.PanelPerusahaan.Controls.Add(Me.tbPendapatanLain)
        Me.PanelPerusahaan.Controls.Add(Me.Label20)
        Me.PanelPerusahaan.Controls.Add(Me.Label14)
        Me.PanelPerusahaan.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPerusahaan.Location = New System.Drawing.Point(0, 490)
        Me.PanelPerusahaan.Name = "PanelPerusahaan"
        Me.PanelPerusahaan.Size = New System.Drawing.Size(1182, 143)
        Me.PanelPerusahaan.TabIndex = 111
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(329, 75)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(12, 17)
        Me.Label34.TabIndex = 108
        Me.Label34.Text = "-"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(90, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 17)
        Me.Label5.TabIndex = 108
        Me.Label5.Text = "Total"
        '
        'tbTotalKeluar
        '
        Me.tbTotalKeluar.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbTotalKeluar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalKeluar.Location = New System.Drawing.Point(346, 72)
        Me.tbTotalKeluar.Name = "tbTotalKeluar"
        Me.tbTotalKeluar.ReadOnly = True
        Me.tbTotalKeluar.Size = New System.Drawing.Size(162, 23)
        Me.tbTotalKeluar.TabIndex = 107
        Me.tbTotalKeluar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbtotalMasuk
        '
        Me.tbtotalMasuk.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbtotalMasuk.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtotalMasuk.Location = New System.Drawing.Point(163, 72)
        Me.tbtotalMasuk.Name = "tbtotalMasuk"
        Me.tbtotalMasuk.ReadOnly = True
        Me.tbtotalMasuk.Size = New System.Drawing.Size(162, 23)
        Me.tbtotalMasuk.TabIndex = 107
        Me.tbtotalMasuk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelPajakSet
        '
        Me.PanelPajakSet.Controls.Add(Me.PanelTotalPajak)
        Me.PanelPajakSet.Controls.Add(Me.PanelPajakDaerah)
        Me.PanelPajakSet.Controls.Add(Me.PanelPajakPPH)
        Me.PanelPajakSet.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPajakSet.Location = New System.Drawing.Point(0, 403)
        Me.PanelPajakSet.Name = "PanelPajakSet"
        Me.PanelPajakSet.Size = New System.Drawing.Size(1182, 87)
        Me.PanelPajakSet.TabIndex = 109
        '
        'PanelTotalPajak
        '
        Me.PanelTotalPajak.Controls.Add(Me.cbCentangPPN)
        Me.PanelTotalPajak.Controls.Add(Me.Label50)
        Me.PanelTotalPajak.Controls.Add(Me.tbTotalPajak)
        Me.PanelTotalPajak.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTotalPajak.Location = New System.Drawing.Point(0, 60)
        Me.PanelTotalPajak.Name = "PanelTotalPajak"
        Me.PanelTotalPajak.Size = New System.Drawing.Size(1182, 27)
        Me.PanelTotalPajak.TabIndex = 107
        '
        'cbCentangPPN
        '
        Me.cbCentangPPN.AutoSize = True
        Me.cbCentangPPN.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCentangPPN.Location = New System.Drawing.Point(81, 3)
        Me.cbCentangPPN.Name = "cbCentangPPN"
        Me.cbCentangPPN.Size = New System.Drawing.Size(161, 20)
        Me.cbCentangPPN.TabIndex = 105
        Me.cbCentangPPN.Text = "Dari Centang PPN Saja"
        Me.cbCentangPPN.UseVisualStyleBackColor = True
        Me.cbCentangPPN.Visible = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(253, 4)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(80, 16)
        Me.Label50.TabIndex = 103
        Me.Label50.Text = "Total Pajak"
        '
        'tbTotalPajak
        '
        Me.tbTotalPajak.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbTotalPajak.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalPajak.Location = New System.Drawing.Point(356, 3)
        Me.tbTotalPajak.Name = "tbTotalPajak"
        Me.tbTotalPajak.ReadOnly = True
        Me.tbTotalPajak.Size = New System.Drawing.Size(162, 23)
        Me.tbTotalPajak.TabIndex = 101
        Me.tbTotalPajak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelPajakDaerah
        '
        Me.PanelPajakDaerah.Controls.Add(Me.CheckBox2)
        Me.PanelPajakDaerah.Controls.Add(Me.Label48)
        Me.PanelPajakDaerah.Controls.Add(Me.tbPajakDaerah)
        Me.PanelPajakDaerah.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPajakDaerah.Location = New System.Drawing.Point(0, 31)
        Me.PanelPajakDaerah.Name = "PanelPajakDaerah"
        Me.PanelPajakDaerah.Size = New System.Drawing.Size(1182, 29)
        Me.PanelPajakDaerah.TabIndex = 105
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.CheckBox2.Location = New System.Drawing.Point(11, 5)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(294, 21)
        Me.CheckBox2.TabIndex = 104
        Me.CheckBox2.Text = "Pajak Daerah (10%) (Dari Total Penjualan)"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(260, 6)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(76, 17)
        Me.Label48.TabIndex = 103
        Me.Label48.Text = ". . . . . . . . ."
        '
        'tbPajakDaerah
        '
        Me.tbPajakDaerah.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbPajakDaerah.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPajakDaerah.Location = New System.Drawing.Point(356, 3)
        Me.tbPajakDaerah.Name = "tbPajakDaerah"
        Me.tbPajakDaerah.ReadOnly = True
        Me.tbPajakDaerah.Size = New System.Drawing.Size(162, 23)
        Me.tbPajakDaerah.TabIndex = 101
        Me.tbPajakDaerah.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelPajakPPH
        '
        Me.PanelPajakPPH.Controls.Add(Me.CheckBox1)
        Me.PanelPajakPPH.Controls.Add(Me.tbPPH)
        Me.PanelPajakPPH.Controls.Add(Me.Label49)
        Me.PanelPajakPPH.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPajakPPH.Location = New System.Drawing.Point(0, 0)
        Me.PanelPajakPPH.Name = "PanelPajakPPH"
        Me.PanelPajakPPH.Size = New System.Drawing.Size(1182, 31)
        Me.PanelPajakPPH.TabIndex = 106
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.CheckBox1.Location = New System.Drawing.Point(10, 2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(275, 21)
        Me.CheckBox1.TabIndex = 104
        Me.CheckBox1.Text = "Pajak PPH (0,5%) (Dari Total Penjualan)"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'tbPPH
        '
        Me.tbPPH.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbPPH.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPPH.Location = New System.Drawing.Point(355, 0)
        Me.tbPPH.Name = "tbPPH"
        Me.tbPPH.ReadOnly = True
        Me.tbPPH.Size = New System.Drawing.Size(162, 23)
        Me.tbPPH.TabIndex = 101
        Me.tbPPH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(261, 3)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(76, 17)
        Me.Label49.TabIndex = 103
        Me.Label49.Text = ". . . . . . . . ."
        '
        'PanelBiayaKaryawanBengkel
        '
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.tbAkumulasiBiayaKaryawan)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.Label13)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.Label12)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.Label45)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.Label43)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.Label41)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.Label11)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.Label3)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.Label44)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.Label42)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.Label40)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.Label4)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.tbKomisiSparepart)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.Label8)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.tbUangTransport)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.tbUangMakan)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.tbUangHadir)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.tbKomisiJasa)
        Me.PanelBiayaKaryawanBengkel.Controls.Add(Me.Label9)
        Me.PanelBiayaKaryawanBengkel.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBiayaKaryawanBengkel.Location = New System.Drawing.Point(0, 198)
        Me.PanelBiayaKaryawanBengkel.Name = "PanelBiayaKaryawanBengkel"
        Me.PanelBiayaKaryawanBengkel.Size = New System.Drawing.Size(1182, 205)
        Me.PanelBiayaKaryawanBengkel.TabIndex = 110
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(169, 85)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(168, 17)
        Me.Label45.TabIndex = 103
        Me.Label45.Text = " . . . . . . . . . . . . . . . . . . . ."
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(169, 56)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(168, 17)
        Me.Label43.TabIndex = 103
        Me.Label43.Text = " . . . . . . . . . . . . . . . . . . . ."
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(169, 28)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(168, 17)
        Me.Label41.TabIndex = 103
        Me.Label41.Text = " . . . . . . . . . . . . . . . . . . . ."
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(36, 85)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(104, 17)
        Me.Label44.TabIndex = 5
        Me.Label44.Text = "Uang Transport"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(36, 56)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(90, 17)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "Uang Makan"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(36, 28)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(80, 17)
        Me.Label40.TabIndex = 5
        Me.Label40.Text = "Uang Hadir"
        '
        'tbUangTransport
        '
        Me.tbUangTransport.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbUangTransport.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUangTransport.Location = New System.Drawing.Point(355, 82)
        Me.tbUangTransport.Name = "tbUangTransport"
        Me.tbUangTransport.ReadOnly = True
        Me.tbUangTransport.Size = New System.Drawing.Size(162, 23)
        Me.tbUangTransport.TabIndex = 101
        Me.tbUangTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbUangMakan
        '
        Me.tbUangMakan.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbUangMakan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUangMakan.Location = New System.Drawing.Point(355, 53)
        Me.tbUangMakan.Name = "tbUangMakan"
        Me.tbUangMakan.ReadOnly = True
        Me.tbUangMakan.Size = New System.Drawing.Size(162, 23)
        Me.tbUangMakan.TabIndex = 101
        Me.tbUangMakan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbUangHadir
        '
        Me.tbUangHadir.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbUangHadir.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUangHadir.Location = New System.Drawing.Point(355, 25)
        Me.tbUangHadir.Name = "tbUangHadir"
        Me.tbUangHadir.ReadOnly = True
        Me.tbUangHadir.Size = New System.Drawing.Size(162, 23)
        Me.tbUangHadir.TabIndex = 101
        Me.tbUangHadir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelAtas
        '
        Me.PanelAtas.Controls.Add(Me.PanelLaba)
        Me.PanelAtas.Controls.Add(Me.Panel13)
        Me.PanelAtas.Controls.Add(Me.PanelModalSparepart)
        Me.PanelAtas.Controls.Add(Me.Panel10)
        Me.PanelAtas.Controls.Add(Me.Panel9)
        Me.PanelAtas.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAtas.Location = New System.Drawing.Point(0, 0)
        Me.PanelAtas.Name = "PanelAtas"
        Me.PanelAtas.Size = New System.Drawing.Size(1182, 198)
        Me.PanelAtas.TabIndex = 109
        '
        'PanelLaba
        '
        Me.PanelLaba.Controls.Add(Me.Label54)
        Me.PanelLaba.Controls.Add(Me.tbLabaBersih)
        Me.PanelLaba.Controls.Add(Me.Label55)
        Me.PanelLaba.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLaba.Location = New System.Drawing.Point(0, 155)
        Me.PanelLaba.Name = "PanelLaba"
        Me.PanelLaba.Size = New System.Drawing.Size(1182, 29)
        Me.PanelLaba.TabIndex = 109
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(5, 3)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(80, 17)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "Laba Bersih"
        '
        'tbLabaBersih
        '
        Me.tbLabaBersih.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbLabaBersih.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLabaBersih.Location = New System.Drawing.Point(514, 0)
        Me.tbLabaBersih.Name = "tbLabaBersih"
        Me.tbLabaBersih.ReadOnly = True
        Me.tbLabaBersih.Size = New System.Drawing.Size(162, 23)
        Me.tbLabaBersih.TabIndex = 101
        Me.tbLabaBersih.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(167, 3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(328, 17)
        Me.Label55.TabIndex = 103
        Me.Label55.Text = " . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . ."
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label18)
        Me.Panel13.Controls.Add(Me.tbDiskonGlobal)
        Me.Panel13.Controls.Add(Me.Label19)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 126)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1182, 29)
        Me.Panel13.TabIndex = 108
        '
        'PanelModalSparepart
        '
        Me.PanelModalSparepart.Controls.Add(Me.Label53)
        Me.PanelModalSparepart.Controls.Add(Me.Label2)
        Me.PanelModalSparepart.Controls.Add(Me.tbModalJasa)
        Me.PanelModalSparepart.Controls.Add(Me.Label52)
        Me.PanelModalSparepart.Controls.Add(Me.tbModalSparepart)
        Me.PanelModalSparepart.Controls.Add(Me.Label10)
        Me.PanelModalSparepart.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelModalSparepart.Location = New System.Drawing.Point(0, 63)
        Me.PanelModalSparepart.Name = "PanelModalSparepart"
        Me.PanelModalSparepart.Size = New System.Drawing.Size(1182, 63)
        Me.PanelModalSparepart.TabIndex = 107
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(5, 37)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(82, 17)
        Me.Label53.TabIndex = 5
        Me.Label53.Text = "Modal Jasa"
        '
        'tbModalJasa
        '
        Me.tbModalJasa.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbModalJasa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbModalJasa.Location = New System.Drawing.Point(350, 34)
        Me.tbModalJasa.Name = "tbModalJasa"
        Me.tbModalJasa.ReadOnly = True
        Me.tbModalJasa.Size = New System.Drawing.Size(162, 23)
        Me.tbModalJasa.TabIndex = 101
        Me.tbModalJasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(167, 37)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(168, 17)
        Me.Label52.TabIndex = 103
        Me.Label52.Text = " . . . . . . . . . . . . . . . . . . . ."
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.tbPenjualanSparepart)
        Me.Panel10.Controls.Add(Me.Label7)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 35)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1182, 28)
        Me.Panel10.TabIndex = 105
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label51)
        Me.Panel9.Controls.Add(Me.TextBox3)
        Me.Panel9.Controls.Add(Me.Label1)
        Me.Panel9.Controls.Add(Me.tbPenjualanJasa)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1182, 35)
        Me.Panel9.TabIndex = 104
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Red
        Me.Label51.Location = New System.Drawing.Point(402, 11)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(111, 17)
        Me.Label51.TabIndex = 6
        Me.Label51.Text = "Penjualan (PPN)"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Red
        Me.TextBox3.Location = New System.Drawing.Point(513, 8)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(162, 23)
        Me.TextBox3.TabIndex = 5
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelKSG
        '
        Me.PanelKSG.Controls.Add(Me.DataGridView1)
        Me.PanelKSG.Controls.Add(Me.Panel4)
        Me.PanelKSG.Controls.Add(Me.Panel3)
        Me.PanelKSG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelKSG.Location = New System.Drawing.Point(0, 0)
        Me.PanelKSG.Name = "PanelKSG"
        Me.PanelKSG.Size = New System.Drawing.Size(1182, 677)
        Me.PanelKSG.TabIndex = 110
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 65)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.Size = New System.Drawing.Size(1182, 568)
        Me.DataGridView1.TabIndex = 103
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Cornsilk
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Controls.Add(Me.Label37)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1182, 65)
        Me.Panel4.TabIndex = 105
        '
        'Label38
        '
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label38.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(503, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(462, 65)
        Me.Label38.TabIndex = 11
        Me.Label38.Text = "* Data yang Lunas akan masuk di menu Transaksi Penerimaan Dana" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* Data yang ingin dihapus dapat dilakukakan penghapusan pada T" & _
    "ransaksi Penerimaan Dana atas Kode Nota tersebut"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(269, 0)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(234, 65)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "LUNASKAN KSG Yang di Centang ke Tanggal Yang Sudah di Isi"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label37.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(230, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(39, 65)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "atau"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(17, 0)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(213, 65)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "LUNASKAN KSG yang di centang di Bayar Hari Ini"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(17, 65)
        Me.Panel5.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.Controls.Add(Me.lbTotalBelum)
        Me.Panel3.Controls.Add(Me.lbTotalKSG)
        Me.Panel3.Controls.Add(Me.lbJumlahNota)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 633)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1182, 44)
        Me.Panel3.TabIndex = 104
        '
        'lbTotalBelum
        '
        Me.lbTotalBelum.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbTotalBelum.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalBelum.ForeColor = System.Drawing.Color.Red
        Me.lbTotalBelum.Location = New System.Drawing.Point(525, 0)
        Me.lbTotalBelum.Name = "lbTotalBelum"
        Me.lbTotalBelum.Size = New System.Drawing.Size(303, 44)
        Me.lbTotalBelum.TabIndex = 8
        Me.lbTotalBelum.Text = "Total Belum"
        Me.lbTotalBelum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTotalKSG
        '
        Me.lbTotalKSG.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbTotalKSG.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalKSG.Location = New System.Drawing.Point(222, 0)
        Me.lbTotalKSG.Name = "lbTotalKSG"
        Me.lbTotalKSG.Size = New System.Drawing.Size(303, 44)
        Me.lbTotalKSG.TabIndex = 7
        Me.lbTotalKSG.Text = "Total KSG"
        Me.lbTotalKSG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbJumlahNota
        '
        Me.lbJumlahNota.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbJumlahNota.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbJumlahNota.Location = New System.Drawing.Point(0, 0)
        Me.lbJumlahNota.Name = "lbJumlahNota"
        Me.lbJumlahNota.Size = New System.Drawing.Size(222, 44)
        Me.lbJumlahNota.TabIndex = 6
        Me.lbJumlahNota.Text = "Jumlah Nota"
        Me.lbJumlahNota.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panelKartuStok
        '
        Me.panelKartuStok.Controls.Add(Me.PanelFilterKartuStok)
        Me.panelKartuStok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelKartuStok.Location = New System.Drawing.Point(0, 0)
        Me.panelKartuStok.Name = "panelKartuStok"
        Me.panelKartuStok.Size = New System.Drawing.Size(1182, 677)
        Me.panelKartuStok.TabIndex = 109
        '
        'PanelFilterKartuStok
        '
        Me.PanelFilterKartuStok.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelFilterKartuStok.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFilterKartuStok.Location = New System.Drawing.Point(0, 0)
        Me.PanelFilterKartuStok.Name = "PanelFilterKartuStok"
        Me.PanelFilterKartuStok.Size = New System.Drawing.Size(1182, 68)
        Me.PanelFilterKartuStok.TabIndex = 0
        '
        'lap_labarugi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1182, 749)
        Me.Controls.Add(Me.PanelUtama)
        Me.Controls.Add(Me.PanelKuningAtas)
        Me.Name = "lap_labarugi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Laba Rugi"
        Me.PanelKuningAtas.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelUtama.ResumeLayout(False)
        Me.PanelSlipGaji.ResumeLayout(False)
        Me.PanelSlipGaji.PerformLayout()
        Me.PanelLabaRugi.ResumeLayout(False)
        Me.PanelJualKSG.ResumeLayout(False)
        Me.PanelJualKSG.PerformLayout()
        Me.PanelPerusahaan.ResumeLayout(False)
        Me.PanelPerusahaan.PerformLayout()
        Me.PanelPajakSet.ResumeLayout(False)
        Me.PanelTotalPajak.ResumeLayout(False)
        Me.PanelTotalPajak.PerformLayout()
        Me.PanelPajakDaerah.ResumeLayout(False)
        Me.PanelPajakDaerah.PerformLayout()
        Me.PanelPajakPPH.ResumeLayout(False)
        Me.PanelPajakPPH.PerformLayout()
        Me.PanelBiayaKaryawanBengkel.ResumeLayout(False)
        Me.PanelBiayaKaryawanBengkel.PerformLayout()
        Me.PanelAtas.ResumeLayout(False)
        Me.PanelLaba.ResumeLayout(False)
        Me.PanelLaba.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.PanelModalSparepart.ResumeLayout(False)
        Me.PanelModalSparepart.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.PanelKSG.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.panelKartuStok.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
