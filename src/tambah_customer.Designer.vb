Partial Class tambah_customer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btTutup = New System.Windows.Forms.Button()
        Me.btSimpan = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageUmum = New System.Windows.Forms.TabPage()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TBKTP = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbnpwp = New System.Windows.Forms.TextBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbemail = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbhandphone = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbtelp3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbtelp2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbtelp1 = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbkota = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbAlamat = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbnama = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbDefault = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbkode = New System.Windows.Forms.TextBox()
        Me.TabPageTambahan = New System.Windows.Forms.TabPage()
        Me.PanelTarget = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.tbNomJasa = New System.Windows.Forms.TextBox()
        Me.rbPersenJasa = New System.Windows.Forms.RadioButton()
        Me.rbNomJasa = New System.Windows.Forms.RadioButton()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.tbNomItem = New System.Windows.Forms.TextBox()
        Me.rbPersenNom = New System.Windows.Forms.RadioButton()
        Me.rbNomItem = New System.Windows.Forms.RadioButton()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cbMetodeTarget = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.tbTotalTarget = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.tbTargetJasa = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.tbTargetItem = New System.Windows.Forms.TextBox()
        Me.PanelPegawai = New System.Windows.Forms.Panel()
        Me.dtp_pegawai_keluar = New System.Windows.Forms.DateTimePicker()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.dtp_pegawai_masuk = New System.Windows.Forms.DateTimePicker()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.PanelLevelHarga = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tbketerangan3 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tbketeragan2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbketerangan1 = New System.Windows.Forms.TextBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tblangtitude = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tblongtitude = New System.Windows.Forms.TextBox()
        Me.TabPageBengkel = New System.Windows.Forms.TabPage()
        Me.cbJenisKendaraan = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cbTipeKendaraan = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbNoMesin = New System.Windows.Forms.TextBox()
        Me.tbNoRangka = New System.Windows.Forms.TextBox()
        Me.tbPlatNomer = New System.Windows.Forms.TextBox()
        Me.TabPageTeknisi = New System.Windows.Forms.TabPage()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.tbUangTransport = New System.Windows.Forms.TextBox()
        Me.tbUangHadir = New System.Windows.Forms.TextBox()
        Me.tbUangMakan = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageUmum.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPageTambahan.SuspendLayout()
        Me.PanelTarget.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.PanelPegawai.SuspendLayout()
        Me.PanelLevelHarga.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.TabPageBengkel.SuspendLayout()
        Me.TabPageTeknisi.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btTutup)
        Me.Panel1.Controls.Add(Me.btSimpan)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 489)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(664, 72)
        Me.Panel1.TabIndex = 96
        '
        'btTutup
        '
        Me.btTutup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTutup.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTutup.Location = New System.Drawing.Point(497, 7)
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
        Me.btSimpan.Location = New System.Drawing.Point(336, 7)
        Me.btSimpan.Margin = New System.Windows.Forms.Padding(4)
        Me.btSimpan.Name = "btSimpan"
        Me.btSimpan.Size = New System.Drawing.Size(153, 54)
        Me.btSimpan.TabIndex = 2
        Me.btSimpan.Text = "Simpan"
        Me.btSimpan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btSimpan.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageUmum)
        Me.TabControl1.Controls.Add(Me.TabPageTambahan)
        Me.TabControl1.Controls.Add(Me.TabPageBengkel)
        Me.TabControl1.Controls.Add(Me.TabPageTeknisi)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(664, 489)
        Me.TabControl1.TabIndex = 97
        '
        'TabPageUmum
        '
        Me.TabPageUmum.Controls.Add(Me.Panel13)
        Me.TabPageUmum.Controls.Add(Me.Panel10)
        Me.TabPageUmum.Controls.Add(Me.Panel9)
        Me.TabPageUmum.Controls.Add(Me.Panel8)
        Me.TabPageUmum.Controls.Add(Me.Panel7)
        Me.TabPageUmum.Controls.Add(Me.Panel5)
        Me.TabPageUmum.Controls.Add(Me.Panel4)
        Me.TabPageUmum.Controls.Add(Me.Panel3)
        Me.TabPageUmum.Controls.Add(Me.Panel2)
        Me.TabPageUmum.Location = New System.Drawing.Point(4, 25)
        Me.TabPageUmum.Name = "TabPageUmum"
        Me.TabPageUmum.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageUmum.Size = New System.Drawing.Size(656, 460)
        Me.TabPageUmum.TabIndex = 0
        Me.TabPageUmum.Text = "Umum"
        Me.TabPageUmum.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.ComboBox2)
        Me.Panel13.Controls.Add(Me.Label32)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(3, 417)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(650, 30)
        Me.Panel13.TabIndex = 170
        Me.Panel13.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(117, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(213, 25)
        Me.ComboBox2.TabIndex = 26
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(13, 6)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(95, 17)
        Me.Label32.TabIndex = 25
        Me.Label32.Text = "Jenis Armada"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.DateTimePicker1)
        Me.Panel10.Controls.Add(Me.Label27)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(3, 387)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(650, 30)
        Me.Panel10.TabIndex = 169
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(117, 4)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(120, 23)
        Me.DateTimePicker1.TabIndex = 161
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(13, 5)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(94, 17)
        Me.Label27.TabIndex = 160
        Me.Label27.Text = "Tanggal Lahir"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label16)
        Me.Panel9.Controls.Add(Me.TBKTP)
        Me.Panel9.Controls.Add(Me.Label11)
        Me.Panel9.Controls.Add(Me.tbnpwp)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(3, 329)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(650, 58)
        Me.Panel9.TabIndex = 168
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(13, 35)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 17)
        Me.Label16.TabIndex = 159
        Me.Label16.Text = "KTP"
        '
        'TBKTP
        '
        Me.TBKTP.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBKTP.Location = New System.Drawing.Point(117, 32)
        Me.TBKTP.Name = "TBKTP"
        Me.TBKTP.Size = New System.Drawing.Size(357, 23)
        Me.TBKTP.TabIndex = 157
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 17)
        Me.Label11.TabIndex = 158
        Me.Label11.Text = "NPWP"
        '
        'tbnpwp
        '
        Me.tbnpwp.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnpwp.Location = New System.Drawing.Point(117, 3)
        Me.tbnpwp.Name = "tbnpwp"
        Me.tbnpwp.Size = New System.Drawing.Size(357, 23)
        Me.tbnpwp.TabIndex = 156
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.ComboBox1)
        Me.Panel8.Controls.Add(Me.Label17)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(3, 299)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(650, 30)
        Me.Panel8.TabIndex = 167
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(117, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(213, 25)
        Me.ComboBox1.TabIndex = 26
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(13, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 17)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "Jabatan"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Controls.Add(Me.tbemail)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.tbhandphone)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.tbtelp3)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.tbtelp2)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.tbtelp1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 156)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(650, 143)
        Me.Panel7.TabIndex = 166
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 17)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Email"
        '
        'tbemail
        '
        Me.tbemail.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbemail.Location = New System.Drawing.Point(116, 118)
        Me.tbemail.Name = "tbemail"
        Me.tbemail.Size = New System.Drawing.Size(357, 23)
        Me.tbemail.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 17)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Handphone"
        '
        'tbhandphone
        '
        Me.tbhandphone.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbhandphone.Location = New System.Drawing.Point(116, 89)
        Me.tbhandphone.Name = "tbhandphone"
        Me.tbhandphone.Size = New System.Drawing.Size(357, 23)
        Me.tbhandphone.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 17)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Telp 3"
        '
        'tbtelp3
        '
        Me.tbtelp3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtelp3.Location = New System.Drawing.Point(116, 60)
        Me.tbtelp3.Name = "tbtelp3"
        Me.tbtelp3.Size = New System.Drawing.Size(357, 23)
        Me.tbtelp3.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 17)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Telp 2"
        '
        'tbtelp2
        '
        Me.tbtelp2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtelp2.Location = New System.Drawing.Point(116, 31)
        Me.tbtelp2.Name = "tbtelp2"
        Me.tbtelp2.Size = New System.Drawing.Size(357, 23)
        Me.tbtelp2.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 17)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Telp 1"
        '
        'tbtelp1
        '
        Me.tbtelp1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtelp1.Location = New System.Drawing.Point(116, 2)
        Me.tbtelp1.Name = "tbtelp1"
        Me.tbtelp1.Size = New System.Drawing.Size(357, 23)
        Me.tbtelp1.TabIndex = 13
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.tbkota)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 126)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(650, 30)
        Me.Panel5.TabIndex = 165
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Kota"
        '
        'tbkota
        '
        Me.tbkota.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbkota.Location = New System.Drawing.Point(117, 5)
        Me.tbkota.Name = "tbkota"
        Me.tbkota.Size = New System.Drawing.Size(357, 23)
        Me.tbkota.TabIndex = 11
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.tbAlamat)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 98)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(650, 28)
        Me.Panel4.TabIndex = 164
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 17)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "Alamat"
        '
        'tbAlamat
        '
        Me.tbAlamat.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAlamat.Location = New System.Drawing.Point(116, 3)
        Me.tbAlamat.Name = "tbAlamat"
        Me.tbAlamat.Size = New System.Drawing.Size(357, 23)
        Me.tbAlamat.TabIndex = 8
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.tbnama)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 68)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(650, 30)
        Me.Panel3.TabIndex = 163
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 17)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Nama"
        '
        'tbnama
        '
        Me.tbnama.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnama.Location = New System.Drawing.Point(116, 6)
        Me.tbnama.Name = "tbnama"
        Me.tbnama.Size = New System.Drawing.Size(357, 23)
        Me.tbnama.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cbDefault)
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.CheckBox1)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.tbkode)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(650, 65)
        Me.Panel2.TabIndex = 162
        '
        'cbDefault
        '
        Me.cbDefault.AutoSize = True
        Me.cbDefault.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDefault.Location = New System.Drawing.Point(516, 37)
        Me.cbDefault.Name = "cbDefault"
        Me.cbDefault.Size = New System.Drawing.Size(131, 25)
        Me.cbDefault.TabIndex = 155
        Me.cbDefault.Text = "Default Nota"
        Me.cbDefault.UseVisualStyleBackColor = True
        Me.cbDefault.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(409, 15)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 154
        Me.Button4.Text = "Auto Kode"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RadioButton1)
        Me.Panel6.Controls.Add(Me.RadioButton2)
        Me.Panel6.Location = New System.Drawing.Point(116, 43)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(383, 20)
        Me.Panel6.TabIndex = 153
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
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(517, 7)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(65, 25)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "Aktif"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Kode"
        '
        'tbkode
        '
        Me.tbkode.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbkode.Location = New System.Drawing.Point(116, 14)
        Me.tbkode.Name = "tbkode"
        Me.tbkode.Size = New System.Drawing.Size(287, 23)
        Me.tbkode.TabIndex = 6
        '
        'TabPageTambahan
        '
        Me.TabPageTambahan.Controls.Add(Me.PanelTarget)
        Me.TabPageTambahan.Controls.Add(Me.PanelPegawai)
        Me.TabPageTambahan.Controls.Add(Me.PanelLevelHarga)
        Me.TabPageTambahan.Controls.Add(Me.Panel12)
        Me.TabPageTambahan.Controls.Add(Me.Panel11)
        Me.TabPageTambahan.Location = New System.Drawing.Point(4, 25)
        Me.TabPageTambahan.Name = "TabPageTambahan"
        Me.TabPageTambahan.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageTambahan.Size = New System.Drawing.Size(656, 460)
        Me.TabPageTambahan.TabIndex = 1
        Me.TabPageTambahan.Text = "Tambahan"
        Me.TabPageTambahan.UseVisualStyleBackColor = True
        '
        'PanelTarget
        '
        Me.PanelTarget.Controls.Add(Me.Label38)
        Me.PanelTarget.Controls.Add(Me.Panel15)
        Me.PanelTarget.Controls.Add(Me.Panel14)
        Me.PanelTarget.Controls.Add(Me.Label37)
        Me.PanelTarget.Controls.Add(Me.Label36)
        Me.PanelTarget.Controls.Add(Me.cbMetodeTarget)
        Me.PanelTarget.Controls.Add(Me.Label35)
        Me.PanelTarget.Controls.Add(Me.tbTotalTarget)
        Me.PanelTarget.Controls.Add(Me.Label33)
        Me.PanelTarget.Controls.Add(Me.tbTargetJasa)
        Me.PanelTarget.Controls.Add(Me.Label34)
        Me.PanelTarget.Controls.Add(Me.tbTargetItem)
        Me.PanelTarget.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTarget.Location = New System.Drawing.Point(3, 251)
        Me.PanelTarget.Name = "PanelTarget"
        Me.PanelTarget.Size = New System.Drawing.Size(650, 129)
        Me.PanelTarget.TabIndex = 167
        Me.PanelTarget.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(471, 4)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(63, 17)
        Me.Label38.TabIndex = 34
        Me.Label38.Text = "Nominal"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.tbNomJasa)
        Me.Panel15.Controls.Add(Me.rbPersenJasa)
        Me.Panel15.Controls.Add(Me.rbNomJasa)
        Me.Panel15.Location = New System.Drawing.Point(254, 55)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(335, 28)
        Me.Panel15.TabIndex = 33
        '
        'tbNomJasa
        '
        Me.tbNomJasa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNomJasa.Location = New System.Drawing.Point(200, 1)
        Me.tbNomJasa.Name = "tbNomJasa"
        Me.tbNomJasa.Size = New System.Drawing.Size(120, 23)
        Me.tbNomJasa.TabIndex = 32
        Me.tbNomJasa.Text = "0"
        Me.tbNomJasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rbPersenJasa
        '
        Me.rbPersenJasa.AutoSize = True
        Me.rbPersenJasa.Location = New System.Drawing.Point(83, 3)
        Me.rbPersenJasa.Name = "rbPersenJasa"
        Me.rbPersenJasa.Size = New System.Drawing.Size(61, 20)
        Me.rbPersenJasa.TabIndex = 31
        Me.rbPersenJasa.Text = "Persen"
        Me.rbPersenJasa.UseVisualStyleBackColor = True
        '
        'rbNomJasa
        '
        Me.rbNomJasa.AutoSize = True
        Me.rbNomJasa.Checked = True
        Me.rbNomJasa.Location = New System.Drawing.Point(7, 3)
        Me.rbNomJasa.Name = "rbNomJasa"
        Me.rbNomJasa.Size = New System.Drawing.Size(70, 20)
        Me.rbNomJasa.TabIndex = 30
        Me.rbNomJasa.TabStop = True
        Me.rbNomJasa.Text = "Nominal"
        Me.rbNomJasa.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.tbNomItem)
        Me.Panel14.Controls.Add(Me.rbPersenNom)
        Me.Panel14.Controls.Add(Me.rbNomItem)
        Me.Panel14.Location = New System.Drawing.Point(254, 26)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(335, 28)
        Me.Panel14.TabIndex = 31
        '
        'tbNomItem
        '
        Me.tbNomItem.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNomItem.Location = New System.Drawing.Point(200, 1)
        Me.tbNomItem.Name = "tbNomItem"
        Me.tbNomItem.Size = New System.Drawing.Size(120, 23)
        Me.tbNomItem.TabIndex = 32
        Me.tbNomItem.Text = "0"
        Me.tbNomItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rbPersenNom
        '
        Me.rbPersenNom.AutoSize = True
        Me.rbPersenNom.Location = New System.Drawing.Point(83, 3)
        Me.rbPersenNom.Name = "rbPersenNom"
        Me.rbPersenNom.Size = New System.Drawing.Size(61, 20)
        Me.rbPersenNom.TabIndex = 31
        Me.rbPersenNom.Text = "Persen"
        Me.rbPersenNom.UseVisualStyleBackColor = True
        '
        'rbNomItem
        '
        Me.rbNomItem.AutoSize = True
        Me.rbNomItem.Checked = True
        Me.rbNomItem.Location = New System.Drawing.Point(7, 3)
        Me.rbNomItem.Name = "rbNomItem"
        Me.rbNomItem.Size = New System.Drawing.Size(70, 20)
        Me.rbNomItem.TabIndex = 30
        Me.rbNomItem.TabStop = True
        Me.rbNomItem.Text = "Nominal"
        Me.rbNomItem.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(310, 4)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(91, 17)
        Me.Label37.TabIndex = 29
        Me.Label37.Text = "Per Hitungan"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(117, 4)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(137, 17)
        Me.Label36.TabIndex = 28
        Me.Label36.Text = "Target Mencapai >="
        '
        'cbMetodeTarget
        '
        Me.cbMetodeTarget.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMetodeTarget.FormattingEnabled = True
        Me.cbMetodeTarget.Items.AddRange(New Object() {"7 Hari", "Harian", "Bulan", "Tahun"})
        Me.cbMetodeTarget.Location = New System.Drawing.Point(261, 95)
        Me.cbMetodeTarget.Name = "cbMetodeTarget"
        Me.cbMetodeTarget.Size = New System.Drawing.Size(103, 25)
        Me.cbMetodeTarget.TabIndex = 27
        Me.cbMetodeTarget.Text = "Bulan"
        Me.cbMetodeTarget.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(16, 98)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(83, 17)
        Me.Label35.TabIndex = 18
        Me.Label35.Text = "Total Target"
        '
        'tbTotalTarget
        '
        Me.tbTotalTarget.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalTarget.Location = New System.Drawing.Point(126, 95)
        Me.tbTotalTarget.Name = "tbTotalTarget"
        Me.tbTotalTarget.ReadOnly = True
        Me.tbTotalTarget.Size = New System.Drawing.Size(120, 23)
        Me.tbTotalTarget.TabIndex = 17
        Me.tbTotalTarget.Text = "0"
        Me.tbTotalTarget.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(16, 59)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(81, 17)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "Target Jasa"
        '
        'tbTargetJasa
        '
        Me.tbTargetJasa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTargetJasa.Location = New System.Drawing.Point(126, 56)
        Me.tbTargetJasa.Name = "tbTargetJasa"
        Me.tbTargetJasa.Size = New System.Drawing.Size(120, 23)
        Me.tbTargetJasa.TabIndex = 15
        Me.tbTargetJasa.Text = "0"
        Me.tbTargetJasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(16, 30)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(81, 17)
        Me.Label34.TabIndex = 14
        Me.Label34.Text = "Target Item"
        '
        'tbTargetItem
        '
        Me.tbTargetItem.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTargetItem.Location = New System.Drawing.Point(126, 27)
        Me.tbTargetItem.Name = "tbTargetItem"
        Me.tbTargetItem.Size = New System.Drawing.Size(120, 23)
        Me.tbTargetItem.TabIndex = 13
        Me.tbTargetItem.Text = "0"
        Me.tbTargetItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelPegawai
        '
        Me.PanelPegawai.Controls.Add(Me.dtp_pegawai_keluar)
        Me.PanelPegawai.Controls.Add(Me.Label31)
        Me.PanelPegawai.Controls.Add(Me.dtp_pegawai_masuk)
        Me.PanelPegawai.Controls.Add(Me.Label30)
        Me.PanelPegawai.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPegawai.Location = New System.Drawing.Point(3, 187)
        Me.PanelPegawai.Name = "PanelPegawai"
        Me.PanelPegawai.Size = New System.Drawing.Size(650, 64)
        Me.PanelPegawai.TabIndex = 164
        Me.PanelPegawai.Visible = False
        '
        'dtp_pegawai_keluar
        '
        Me.dtp_pegawai_keluar.CustomFormat = "dd/MM/yyyy"
        Me.dtp_pegawai_keluar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_pegawai_keluar.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_pegawai_keluar.Location = New System.Drawing.Point(126, 32)
        Me.dtp_pegawai_keluar.Name = "dtp_pegawai_keluar"
        Me.dtp_pegawai_keluar.Size = New System.Drawing.Size(120, 23)
        Me.dtp_pegawai_keluar.TabIndex = 165
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(13, 35)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 17)
        Me.Label31.TabIndex = 164
        Me.Label31.Text = "Tanggal Keluar"
        '
        'dtp_pegawai_masuk
        '
        Me.dtp_pegawai_masuk.CustomFormat = "dd/MM/yyyy"
        Me.dtp_pegawai_masuk.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_pegawai_masuk.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_pegawai_masuk.Location = New System.Drawing.Point(126, 3)
        Me.dtp_pegawai_masuk.Name = "dtp_pegawai_masuk"
        Me.dtp_pegawai_masuk.Size = New System.Drawing.Size(120, 23)
        Me.dtp_pegawai_masuk.TabIndex = 163
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(13, 6)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(104, 17)
        Me.Label30.TabIndex = 162
        Me.Label30.Text = "Tanggal Masuk"
        '
        'PanelLevelHarga
        '
        Me.PanelLevelHarga.Controls.Add(Me.Label29)
        Me.PanelLevelHarga.Controls.Add(Me.NumericUpDown1)
        Me.PanelLevelHarga.Controls.Add(Me.Label28)
        Me.PanelLevelHarga.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLevelHarga.Location = New System.Drawing.Point(3, 153)
        Me.PanelLevelHarga.Name = "PanelLevelHarga"
        Me.PanelLevelHarga.Size = New System.Drawing.Size(650, 34)
        Me.PanelLevelHarga.TabIndex = 28
        Me.PanelLevelHarga.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(175, 6)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(12, 17)
        Me.Label29.TabIndex = 27
        Me.Label29.Text = "-"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(130, 4)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(39, 23)
        Me.NumericUpDown1.TabIndex = 26
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(17, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(85, 17)
        Me.Label28.TabIndex = 25
        Me.Label28.Text = "Level Harga"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label14)
        Me.Panel12.Controls.Add(Me.tbketerangan3)
        Me.Panel12.Controls.Add(Me.Label13)
        Me.Panel12.Controls.Add(Me.tbketeragan2)
        Me.Panel12.Controls.Add(Me.Label12)
        Me.Panel12.Controls.Add(Me.tbketerangan1)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(3, 68)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(650, 85)
        Me.Panel12.TabIndex = 166
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 59)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 17)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "Keterangan 3"
        '
        'tbketerangan3
        '
        Me.tbketerangan3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbketerangan3.Location = New System.Drawing.Point(129, 59)
        Me.tbketerangan3.Name = "tbketerangan3"
        Me.tbketerangan3.Size = New System.Drawing.Size(357, 23)
        Me.tbketerangan3.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 30)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 17)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Keterangan 2"
        '
        'tbketeragan2
        '
        Me.tbketeragan2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbketeragan2.Location = New System.Drawing.Point(129, 30)
        Me.tbketeragan2.Name = "tbketeragan2"
        Me.tbketeragan2.Size = New System.Drawing.Size(357, 23)
        Me.tbketeragan2.TabIndex = 17
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 17)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Keterangan 1"
        '
        'tbketerangan1
        '
        Me.tbketerangan1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbketerangan1.Location = New System.Drawing.Point(129, 1)
        Me.tbketerangan1.Name = "tbketerangan1"
        Me.tbketerangan1.Size = New System.Drawing.Size(357, 23)
        Me.tbketerangan1.TabIndex = 15
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label10)
        Me.Panel11.Controls.Add(Me.tblangtitude)
        Me.Panel11.Controls.Add(Me.Label9)
        Me.Panel11.Controls.Add(Me.tblongtitude)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(3, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(650, 65)
        Me.Panel11.TabIndex = 165
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(107, 17)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "GPS Langtitude"
        '
        'tblangtitude
        '
        Me.tblangtitude.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblangtitude.Location = New System.Drawing.Point(130, 40)
        Me.tblangtitude.Name = "tblangtitude"
        Me.tblangtitude.Size = New System.Drawing.Size(357, 23)
        Me.tblangtitude.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(17, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 17)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "GPS Longtitude"
        '
        'tblongtitude
        '
        Me.tblongtitude.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblongtitude.Location = New System.Drawing.Point(130, 11)
        Me.tblongtitude.Name = "tblongtitude"
        Me.tblongtitude.Size = New System.Drawing.Size(357, 23)
        Me.tblongtitude.TabIndex = 9
        '
        'TabPageBengkel
        '
        Me.TabPageBengkel.Controls.Add(Me.cbJenisKendaraan)
        Me.TabPageBengkel.Controls.Add(Me.Label26)
        Me.TabPageBengkel.Controls.Add(Me.cbTipeKendaraan)
        Me.TabPageBengkel.Controls.Add(Me.Label21)
        Me.TabPageBengkel.Controls.Add(Me.Label20)
        Me.TabPageBengkel.Controls.Add(Me.Label19)
        Me.TabPageBengkel.Controls.Add(Me.Label18)
        Me.TabPageBengkel.Controls.Add(Me.tbNoMesin)
        Me.TabPageBengkel.Controls.Add(Me.tbNoRangka)
        Me.TabPageBengkel.Controls.Add(Me.tbPlatNomer)
        Me.TabPageBengkel.Location = New System.Drawing.Point(4, 25)
        Me.TabPageBengkel.Name = "TabPageBengkel"
        Me.TabPageBengkel.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageBengkel.Size = New System.Drawing.Size(656, 460)
        Me.TabPageBengkel.TabIndex = 2
        Me.TabPageBengkel.Text = "Bengkel"
        Me.TabPageBengkel.UseVisualStyleBackColor = True
        '
        'cbJenisKendaraan
        '
        Me.cbJenisKendaraan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbJenisKendaraan.FormattingEnabled = True
        Me.cbJenisKendaraan.Location = New System.Drawing.Point(133, 134)
        Me.cbJenisKendaraan.Name = "cbJenisKendaraan"
        Me.cbJenisKendaraan.Size = New System.Drawing.Size(148, 25)
        Me.cbJenisKendaraan.TabIndex = 30
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(15, 137)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(114, 17)
        Me.Label26.TabIndex = 29
        Me.Label26.Text = "Jenis Kendaraan"
        '
        'cbTipeKendaraan
        '
        Me.cbTipeKendaraan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipeKendaraan.FormattingEnabled = True
        Me.cbTipeKendaraan.Location = New System.Drawing.Point(133, 103)
        Me.cbTipeKendaraan.Name = "cbTipeKendaraan"
        Me.cbTipeKendaraan.Size = New System.Drawing.Size(148, 25)
        Me.cbTipeKendaraan.TabIndex = 28
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(15, 106)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(109, 17)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "Tipe Kendaraan"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(14, 77)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 17)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "No Mesin"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(14, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 17)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "No Rangka"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(14, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(81, 17)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Plat Nomer"
        '
        'tbNoMesin
        '
        Me.tbNoMesin.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNoMesin.Location = New System.Drawing.Point(133, 74)
        Me.tbNoMesin.Name = "tbNoMesin"
        Me.tbNoMesin.Size = New System.Drawing.Size(246, 23)
        Me.tbNoMesin.TabIndex = 13
        '
        'tbNoRangka
        '
        Me.tbNoRangka.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNoRangka.Location = New System.Drawing.Point(133, 45)
        Me.tbNoRangka.Name = "tbNoRangka"
        Me.tbNoRangka.Size = New System.Drawing.Size(246, 23)
        Me.tbNoRangka.TabIndex = 13
        '
        'tbPlatNomer
        '
        Me.tbPlatNomer.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPlatNomer.Location = New System.Drawing.Point(133, 16)
        Me.tbPlatNomer.Name = "tbPlatNomer"
        Me.tbPlatNomer.Size = New System.Drawing.Size(148, 23)
        Me.tbPlatNomer.TabIndex = 13
        '
        'TabPageTeknisi
        '
        Me.TabPageTeknisi.Controls.Add(Me.Label25)
        Me.TabPageTeknisi.Controls.Add(Me.Label24)
        Me.TabPageTeknisi.Controls.Add(Me.Label23)
        Me.TabPageTeknisi.Controls.Add(Me.Label22)
        Me.TabPageTeknisi.Controls.Add(Me.TextBox4)
        Me.TabPageTeknisi.Controls.Add(Me.tbUangTransport)
        Me.TabPageTeknisi.Controls.Add(Me.tbUangHadir)
        Me.TabPageTeknisi.Controls.Add(Me.tbUangMakan)
        Me.TabPageTeknisi.Location = New System.Drawing.Point(4, 25)
        Me.TabPageTeknisi.Name = "TabPageTeknisi"
        Me.TabPageTeknisi.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageTeknisi.Size = New System.Drawing.Size(656, 460)
        Me.TabPageTeknisi.TabIndex = 3
        Me.TabPageTeknisi.Text = "Keuangan"
        Me.TabPageTeknisi.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(18, 161)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(109, 17)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "Saldo Pinjaman"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(18, 76)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(104, 17)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "Uang Transport"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(18, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 17)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "Uang Hadir"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(18, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 17)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "Uang Makan"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(131, 158)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(148, 23)
        Me.TextBox4.TabIndex = 15
        '
        'tbUangTransport
        '
        Me.tbUangTransport.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUangTransport.Location = New System.Drawing.Point(131, 73)
        Me.tbUangTransport.Name = "tbUangTransport"
        Me.tbUangTransport.Size = New System.Drawing.Size(148, 23)
        Me.tbUangTransport.TabIndex = 15
        Me.tbUangTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbUangHadir
        '
        Me.tbUangHadir.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUangHadir.Location = New System.Drawing.Point(131, 44)
        Me.tbUangHadir.Name = "tbUangHadir"
        Me.tbUangHadir.Size = New System.Drawing.Size(148, 23)
        Me.tbUangHadir.TabIndex = 15
        Me.tbUangHadir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbUangMakan
        '
        Me.tbUangMakan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUangMakan.Location = New System.Drawing.Point(131, 15)
        Me.tbUangMakan.Name = "tbUangMakan"
        Me.tbUangMakan.Size = New System.Drawing.Size(148, 23)
        Me.tbUangMakan.TabIndex = 15
        Me.tbUangMakan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tambah_customer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 561)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "tambah_customer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageUmum.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPageTambahan.ResumeLayout(False)
        Me.PanelTarget.ResumeLayout(False)
        Me.PanelTarget.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.PanelPegawai.ResumeLayout(False)
        Me.PanelPegawai.PerformLayout()
        Me.PanelLevelHarga.ResumeLayout(False)
        Me.PanelLevelHarga.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.TabPageBengkel.ResumeLayout(False)
        Me.TabPageBengkel.PerformLayout()
        Me.TabPageTeknisi.ResumeLayout(False)
        Me.TabPageTeknisi.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
