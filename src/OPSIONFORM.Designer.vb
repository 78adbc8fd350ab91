Partial Class opsion
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tb3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tb5 = New System.Windows.Forms.TextBox()
        Me.tb4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btTutup = New System.Windows.Forms.Button()
        Me.btSimpan = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.tbnamahjual5 = New System.Windows.Forms.TextBox()
        Me.tbnamahjual3 = New System.Windows.Forms.TextBox()
        Me.tbnamahjual4 = New System.Windows.Forms.TextBox()
        Me.tbnamahjual2 = New System.Windows.Forms.TextBox()
        Me.tbnamahjual1 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.tbfooter3 = New System.Windows.Forms.TextBox()
        Me.tbfooter2 = New System.Windows.Forms.TextBox()
        Me.tbfooter1 = New System.Windows.Forms.TextBox()
        Me.PanelBengkelSetting = New System.Windows.Forms.Panel()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ComboBox32 = New System.Windows.Forms.ComboBox()
        Me.ComboBox31 = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBox30 = New System.Windows.Forms.ComboBox()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ComboBox29 = New System.Windows.Forms.ComboBox()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ComboBox42 = New System.Windows.Forms.ComboBox()
        Me.ComboBox41 = New System.Windows.Forms.ComboBox()
        Me.ComboBox33 = New System.Windows.Forms.ComboBox()
        Me.ComboBox34 = New System.Windows.Forms.ComboBox()
        Me.ComboBox35 = New System.Windows.Forms.ComboBox()
        Me.ComboBox36 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ComboBox37 = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ComboBox38 = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.ComboBox39 = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.ComboBox40 = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.nudJamCheckout = New System.Windows.Forms.NumericUpDown()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ComboBox45 = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ComboBox44 = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox43 = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TabPoin = New System.Windows.Forms.TabPage()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.nud_tukar_poin = New System.Windows.Forms.NumericUpDown()
        Me.nud_tukar_rupiah = New System.Windows.Forms.NumericUpDown()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.nud_dapat_poin = New System.Windows.Forms.NumericUpDown()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.NUD_Rupiah_Poin = New System.Windows.Forms.NumericUpDown()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.cb_kategori_poin = New System.Windows.Forms.CheckBox()
        Me.checklistDaftarKategori = New System.Windows.Forms.CheckedListBox()
        Me.TabCicilan = New System.Windows.Forms.TabPage()
        Me.TabModul = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.dgvcabang_idcabang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_kode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_nama = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_alamat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_telp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_keterangan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_kodenota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_hurufnota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_namafilelogo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_ip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_userdb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_passdb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nama_db = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_portdb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_networkname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcabang_aktif = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btHapus = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.kolom_footer1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kolom_footer2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kolom_footer3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.default_kolom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabDatabase = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TabSistem = New System.Windows.Forms.TabPage()
        Me.nud_limit_kodebarang = New System.Windows.Forms.NumericUpDown()
        Me.cbLimitKodeBarang = New System.Windows.Forms.CheckBox()
        Me.nud_limit_kodepegawai = New System.Windows.Forms.NumericUpDown()
        Me.cbLimitKodePegawai = New System.Windows.Forms.CheckBox()
        Me.nud_limit_kodecustomer = New System.Windows.Forms.NumericUpDown()
        Me.cbLimitKodeCustomer = New System.Windows.Forms.CheckBox()
        Me.nud_limit_kodesupplier = New System.Windows.Forms.NumericUpDown()
        Me.cbLimitKodeSupplier = New System.Windows.Forms.CheckBox()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelBengkelSetting.SuspendLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.nudJamCheckout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPoin.SuspendLayout()
        CType(Me.nud_tukar_poin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_tukar_rupiah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_dapat_poin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Rupiah_Poin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabModul.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDatabase.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabSistem.SuspendLayout()
        CType(Me.nud_limit_kodebarang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_limit_kodepegawai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_limit_kodecustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_limit_kodesupplier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'tb3
        Me.tb3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3.Location = New System.Drawing.Point(192, 22)
        Me.tb3.Name = "tb3"
        Me.tb3.Size = New System.Drawing.Size(317, 23)
        Me.tb3.TabIndex = 18
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(31, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 17)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Nama Perusahaan"
        'tb5
        Me.tb5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5.Location = New System.Drawing.Point(192, 78)
        Me.tb5.Name = "tb5"
        Me.tb5.Size = New System.Drawing.Size(317, 23)
        Me.tb5.TabIndex = 20
        'tb4
        Me.tb4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4.Location = New System.Drawing.Point(192, 50)
        Me.tb4.Name = "tb4"
        Me.tb4.Size = New System.Drawing.Size(317, 23)
        Me.tb4.TabIndex = 19
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(31, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 17)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Telpon 1"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(31, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 17)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Alamat Perusahaan"
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btTutup)
        Me.Panel2.Controls.Add(Me.btSimpan)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 401)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(849, 72)
        Me.Panel2.TabIndex = 98
        'btTutup
        Me.btTutup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTutup.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTutup.Location = New System.Drawing.Point(682, 7)
        Me.btTutup.Margin = New System.Windows.Forms.Padding(4)
        Me.btTutup.Name = "btTutup"
        Me.btTutup.Size = New System.Drawing.Size(153, 54)
        Me.btTutup.TabIndex = 1
        Me.btTutup.Text = "Tutup"
        Me.btTutup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btTutup.UseVisualStyleBackColor = True
        'btSimpan
        Me.btSimpan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSimpan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSimpan.Location = New System.Drawing.Point(521, 7)
        Me.btSimpan.Margin = New System.Windows.Forms.Padding(4)
        Me.btSimpan.Name = "btSimpan"
        Me.btSimpan.Size = New System.Drawing.Size(153, 54)
        Me.btSimpan.TabIndex = 0
        Me.btSimpan.Text = "Simpan"
        Me.btSimpan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btSimpan.UseVisualStyleBackColor = True
        'TabControl1
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPoin)
        Me.TabControl1.Controls.Add(Me.TabCicilan)
        Me.TabControl1.Controls.Add(Me.TabModul)
        Me.TabControl1.Controls.Add(Me.tabDatabase)
        Me.TabControl1.Controls.Add(Me.TabSistem)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(849, 401)
        Me.TabControl1.TabIndex = 99
        'TabPage1
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.tb3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.tb4)
        Me.TabPage1.Controls.Add(Me.tb5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(841, 371)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Perusahaan"
        Me.TabPage1.UseVisualStyleBackColor = True
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(31, 226)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 17)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "NPWP"
        'TextBox5
        Me.TextBox5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(192, 223)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(317, 23)
        Me.TextBox5.TabIndex = 34
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(31, 197)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 17)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Fax"
        'TextBox4
        Me.TextBox4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(192, 194)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(317, 23)
        Me.TextBox4.TabIndex = 32
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(31, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 17)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Email"
        'TextBox3
        Me.TextBox3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(192, 165)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(317, 23)
        Me.TextBox3.TabIndex = 30
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(31, 139)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 17)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Telpon 3"
        'TextBox2
        Me.TextBox2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(192, 136)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(317, 23)
        Me.TextBox2.TabIndex = 28
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(31, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 17)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Telpon 2"
        'TextBox1
        Me.TextBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(192, 107)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(317, 23)
        Me.TextBox1.TabIndex = 26
        'TabPage2
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.PanelBengkelSetting)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(841, 371)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Setting"
        Me.TabPage2.UseVisualStyleBackColor = True
        'Panel3
        Me.Panel3.Controls.Add(Me.Label57)
        Me.Panel3.Controls.Add(Me.Label62)
        Me.Panel3.Controls.Add(Me.Label58)
        Me.Panel3.Controls.Add(Me.Label60)
        Me.Panel3.Controls.Add(Me.Label61)
        Me.Panel3.Controls.Add(Me.Label59)
        Me.Panel3.Controls.Add(Me.tbnamahjual5)
        Me.Panel3.Controls.Add(Me.tbnamahjual3)
        Me.Panel3.Controls.Add(Me.tbnamahjual4)
        Me.Panel3.Controls.Add(Me.tbnamahjual2)
        Me.Panel3.Controls.Add(Me.tbnamahjual1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 210)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(835, 126)
        Me.Panel3.TabIndex = 43
        'Label57
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(6, 95)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(89, 17)
        Me.Label57.TabIndex = 40
        Me.Label57.Text = "Harga Jual 3"
        'Label62
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(338, 66)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(89, 17)
        Me.Label62.TabIndex = 41
        Me.Label62.Text = "Harga Jual 5"
        'Label58
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(6, 66)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(89, 17)
        Me.Label58.TabIndex = 41
        Me.Label58.Text = "Harga Jual 2"
        'Label60
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(7, 11)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(159, 16)
        Me.Label60.TabIndex = 42
        Me.Label60.Text = "Penamaan Jenis Harga"
        'Label61
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(338, 37)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(89, 17)
        Me.Label61.TabIndex = 42
        Me.Label61.Text = "Harga Jual 4"
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(6, 37)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(89, 17)
        Me.Label59.TabIndex = 42
        Me.Label59.Text = "Harga Jual 1"
        'tbnamahjual5
        Me.tbnamahjual5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnamahjual5.Location = New System.Drawing.Point(433, 63)
        Me.tbnamahjual5.Name = "tbnamahjual5"
        Me.tbnamahjual5.Size = New System.Drawing.Size(203, 23)
        Me.tbnamahjual5.TabIndex = 38
        'tbnamahjual3
        Me.tbnamahjual3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnamahjual3.Location = New System.Drawing.Point(101, 92)
        Me.tbnamahjual3.Name = "tbnamahjual3"
        Me.tbnamahjual3.Size = New System.Drawing.Size(203, 23)
        Me.tbnamahjual3.TabIndex = 37
        'tbnamahjual4
        Me.tbnamahjual4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnamahjual4.Location = New System.Drawing.Point(433, 34)
        Me.tbnamahjual4.Name = "tbnamahjual4"
        Me.tbnamahjual4.Size = New System.Drawing.Size(203, 23)
        Me.tbnamahjual4.TabIndex = 39
        'tbnamahjual2
        Me.tbnamahjual2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnamahjual2.Location = New System.Drawing.Point(101, 63)
        Me.tbnamahjual2.Name = "tbnamahjual2"
        Me.tbnamahjual2.Size = New System.Drawing.Size(203, 23)
        Me.tbnamahjual2.TabIndex = 38
        'tbnamahjual1
        Me.tbnamahjual1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnamahjual1.Location = New System.Drawing.Point(101, 34)
        Me.tbnamahjual1.Name = "tbnamahjual1"
        Me.tbnamahjual1.Size = New System.Drawing.Size(203, 23)
        Me.tbnamahjual1.TabIndex = 39
        'Panel1
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.tbfooter3)
        Me.Panel1.Controls.Add(Me.tbfooter2)
        Me.Panel1.Controls.Add(Me.tbfooter1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 92)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(835, 118)
        Me.Panel1.TabIndex = 36
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(9, 70)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(60, 17)
        Me.Label56.TabIndex = 35
        Me.Label56.Text = "Footer 3"
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(9, 41)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(60, 17)
        Me.Label55.TabIndex = 35
        Me.Label55.Text = "Footer 2"
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(9, 12)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(60, 17)
        Me.Label54.TabIndex = 35
        Me.Label54.Text = "Footer 1"
        'tbfooter3
        Me.tbfooter3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbfooter3.Location = New System.Drawing.Point(95, 67)
        Me.tbfooter3.Name = "tbfooter3"
        Me.tbfooter3.Size = New System.Drawing.Size(722, 23)
        Me.tbfooter3.TabIndex = 34
        'tbfooter2
        Me.tbfooter2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbfooter2.Location = New System.Drawing.Point(95, 38)
        Me.tbfooter2.Name = "tbfooter2"
        Me.tbfooter2.Size = New System.Drawing.Size(722, 23)
        Me.tbfooter2.TabIndex = 34
        'tbfooter1
        Me.tbfooter1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbfooter1.Location = New System.Drawing.Point(95, 9)
        Me.tbfooter1.Name = "tbfooter1"
        Me.tbfooter1.Size = New System.Drawing.Size(722, 23)
        Me.tbfooter1.TabIndex = 34
        'PanelBengkelSetting
        Me.PanelBengkelSetting.Controls.Add(Me.NumericUpDown3)
        Me.PanelBengkelSetting.Controls.Add(Me.Label11)
        Me.PanelBengkelSetting.Controls.Add(Me.NumericUpDown2)
        Me.PanelBengkelSetting.Controls.Add(Me.Label10)
        Me.PanelBengkelSetting.Controls.Add(Me.NumericUpDown1)
        Me.PanelBengkelSetting.Controls.Add(Me.Label9)
        Me.PanelBengkelSetting.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBengkelSetting.Location = New System.Drawing.Point(3, 3)
        Me.PanelBengkelSetting.Name = "PanelBengkelSetting"
        Me.PanelBengkelSetting.Size = New System.Drawing.Size(835, 89)
        Me.PanelBengkelSetting.TabIndex = 33
        'NumericUpDown3
        Me.NumericUpDown3.Location = New System.Drawing.Point(187, 58)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(120, 22)
        Me.NumericUpDown3.TabIndex = 32
        Me.NumericUpDown3.ThousandsSeparator = True
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(161, 17)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "Bulan Servis Mendatang"
        'NumericUpDown2
        Me.NumericUpDown2.Location = New System.Drawing.Point(187, 28)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(120, 22)
        Me.NumericUpDown2.TabIndex = 30
        Me.NumericUpDown2.ThousandsSeparator = True
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(145, 17)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "KM Servis Mendatang"
        'NumericUpDown1
        Me.NumericUpDown1.Location = New System.Drawing.Point(187, 0)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(120, 22)
        Me.NumericUpDown1.TabIndex = 28
        Me.NumericUpDown1.ThousandsSeparator = True
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 17)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Page Limit"
        'TabPage3
        Me.TabPage3.Controls.Add(Me.ComboBox13)
        Me.TabPage3.Controls.Add(Me.ComboBox6)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.ComboBox12)
        Me.TabPage3.Controls.Add(Me.ComboBox5)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.ComboBox11)
        Me.TabPage3.Controls.Add(Me.ComboBox4)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.ComboBox10)
        Me.TabPage3.Controls.Add(Me.ComboBox3)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.ComboBox9)
        Me.TabPage3.Controls.Add(Me.ComboBox2)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.ComboBox8)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.ComboBox1)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(841, 371)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Akun General/Item"
        Me.TabPage3.UseVisualStyleBackColor = True
        'ComboBox13
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(578, 183)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox13.TabIndex = 37
        'ComboBox6
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(149, 188)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox6.TabIndex = 37
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(443, 186)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 17)
        Me.Label24.TabIndex = 30
        Me.Label24.Text = "Jasa"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(14, 191)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 17)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Kas"
        'ComboBox12
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(578, 152)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox12.TabIndex = 38
        'ComboBox5
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(149, 157)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox5.TabIndex = 38
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(443, 155)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(95, 17)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "WIP Inventory"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(14, 160)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(127, 17)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Unreconciled Bank"
        'ComboBox11
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(578, 121)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox11.TabIndex = 39
        'ComboBox4
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(149, 126)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox4.TabIndex = 39
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(443, 124)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(71, 17)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "Retur Jual"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(14, 129)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(107, 17)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Open/Cek Giro"
        'ComboBox10
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(578, 90)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox10.TabIndex = 40
        'ComboBox3
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(149, 95)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox3.TabIndex = 40
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(443, 93)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 17)
        Me.Label21.TabIndex = 33
        Me.Label21.Text = "Penjualan"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(14, 98)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(122, 17)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Laba Tahun Jalan"
        'ComboBox9
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(578, 59)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox9.TabIndex = 41
        'ComboBox2
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(149, 64)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox2.TabIndex = 41
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(443, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 17)
        Me.Label20.TabIndex = 34
        Me.Label20.Text = "HPP"
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(14, 67)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 17)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "Laba di Tahan"
        'ComboBox8
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(578, 28)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox8.TabIndex = 42
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(443, 31)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 17)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "Inventory"
        'ComboBox1
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(149, 33)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox1.TabIndex = 42
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(14, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 17)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Saldo Awal"
        'TabPage4
        Me.TabPage4.Controls.Add(Me.Label31)
        Me.TabPage4.Controls.Add(Me.Label30)
        Me.TabPage4.Controls.Add(Me.Label29)
        Me.TabPage4.Controls.Add(Me.ComboBox20)
        Me.TabPage4.Controls.Add(Me.ComboBox19)
        Me.TabPage4.Controls.Add(Me.ComboBox7)
        Me.TabPage4.Controls.Add(Me.ComboBox14)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.ComboBox15)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.ComboBox16)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Controls.Add(Me.ComboBox17)
        Me.TabPage4.Controls.Add(Me.Label27)
        Me.TabPage4.Controls.Add(Me.ComboBox18)
        Me.TabPage4.Controls.Add(Me.Label28)
        Me.TabPage4.Location = New System.Drawing.Point(4, 26)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(841, 371)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Akun Pembelian/Hutang"
        Me.TabPage4.UseVisualStyleBackColor = True
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(31, 241)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(149, 17)
        Me.Label31.TabIndex = 54
        Me.Label31.Text = "Unbilled Svc Received"
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(31, 210)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(128, 17)
        Me.Label30.TabIndex = 54
        Me.Label30.Text = "Ubilled Purc Return"
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(31, 179)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 17)
        Me.Label29.TabIndex = 54
        Me.Label29.Text = "Unbilled Purc. Receive"
        'ComboBox20
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Location = New System.Drawing.Point(184, 238)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox20.TabIndex = 48
        'ComboBox19
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Location = New System.Drawing.Point(184, 207)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox19.TabIndex = 48
        'ComboBox7
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(184, 176)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox7.TabIndex = 48
        'ComboBox14
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Location = New System.Drawing.Point(184, 145)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox14.TabIndex = 49
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(31, 148)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(102, 17)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "Deposit Suplier"
        'ComboBox15
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Location = New System.Drawing.Point(184, 114)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox15.TabIndex = 50
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(31, 117)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(44, 17)
        Me.Label25.TabIndex = 44
        Me.Label25.Text = "Pajak"
        'ComboBox16
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(184, 83)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox16.TabIndex = 51
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(31, 86)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(92, 17)
        Me.Label26.TabIndex = 45
        Me.Label26.Text = "Ongkos Kirim"
        'ComboBox17
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Location = New System.Drawing.Point(184, 52)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox17.TabIndex = 52
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(31, 55)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(50, 17)
        Me.Label27.TabIndex = 46
        Me.Label27.Text = "Diskon"
        'ComboBox18
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Location = New System.Drawing.Point(184, 21)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox18.TabIndex = 53
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(31, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(56, 17)
        Me.Label28.TabIndex = 47
        Me.Label28.Text = "Hutang"
        'TabPage5
        Me.TabPage5.Controls.Add(Me.Label32)
        Me.TabPage5.Controls.Add(Me.Label33)
        Me.TabPage5.Controls.Add(Me.Label34)
        Me.TabPage5.Controls.Add(Me.ComboBox21)
        Me.TabPage5.Controls.Add(Me.ComboBox22)
        Me.TabPage5.Controls.Add(Me.ComboBox23)
        Me.TabPage5.Controls.Add(Me.ComboBox24)
        Me.TabPage5.Controls.Add(Me.Label35)
        Me.TabPage5.Controls.Add(Me.ComboBox25)
        Me.TabPage5.Controls.Add(Me.Label36)
        Me.TabPage5.Controls.Add(Me.ComboBox32)
        Me.TabPage5.Controls.Add(Me.ComboBox31)
        Me.TabPage5.Controls.Add(Me.Label43)
        Me.TabPage5.Controls.Add(Me.ComboBox26)
        Me.TabPage5.Controls.Add(Me.Label42)
        Me.TabPage5.Controls.Add(Me.Label37)
        Me.TabPage5.Controls.Add(Me.ComboBox30)
        Me.TabPage5.Controls.Add(Me.ComboBox27)
        Me.TabPage5.Controls.Add(Me.Label41)
        Me.TabPage5.Controls.Add(Me.Label38)
        Me.TabPage5.Controls.Add(Me.ComboBox29)
        Me.TabPage5.Controls.Add(Me.ComboBox28)
        Me.TabPage5.Controls.Add(Me.Label40)
        Me.TabPage5.Controls.Add(Me.Label39)
        Me.TabPage5.Location = New System.Drawing.Point(4, 26)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(841, 371)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Akun Penjualan/Piutang"
        Me.TabPage5.UseVisualStyleBackColor = True
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(15, 239)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(150, 17)
        Me.Label32.TabIndex = 68
        Me.Label32.Text = "Unbilled Svc Delivered"
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(15, 208)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(134, 17)
        Me.Label33.TabIndex = 69
        Me.Label33.Text = "Unbilled Sale Return"
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(15, 177)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(122, 17)
        Me.Label34.TabIndex = 70
        Me.Label34.Text = "Unbillded Delivery"
        'ComboBox21
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Location = New System.Drawing.Point(168, 236)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox21.TabIndex = 60
        'ComboBox22
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Location = New System.Drawing.Point(168, 205)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox22.TabIndex = 61
        'ComboBox23
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Location = New System.Drawing.Point(168, 174)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox23.TabIndex = 62
        'ComboBox24
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Location = New System.Drawing.Point(168, 143)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox24.TabIndex = 63
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(15, 146)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(124, 17)
        Me.Label35.TabIndex = 55
        Me.Label35.Text = "Deposit Customer"
        'ComboBox25
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Location = New System.Drawing.Point(168, 112)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox25.TabIndex = 64
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(15, 115)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(44, 17)
        Me.Label36.TabIndex = 56
        Me.Label36.Text = "Pajak"
        'ComboBox32
        Me.ComboBox32.FormattingEnabled = True
        Me.ComboBox32.Location = New System.Drawing.Point(451, 174)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox32.TabIndex = 65
        'ComboBox31
        Me.ComboBox31.FormattingEnabled = True
        Me.ComboBox31.Location = New System.Drawing.Point(580, 81)
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox31.TabIndex = 65
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(448, 146)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(167, 17)
        Me.Label43.TabIndex = 57
        Me.Label43.Text = "L/R Penjualan Aset Tetap"
        'ComboBox26
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Location = New System.Drawing.Point(168, 81)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox26.TabIndex = 65
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(448, 84)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(72, 17)
        Me.Label42.TabIndex = 57
        Me.Label42.Text = "Surcharge"
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(15, 84)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(92, 17)
        Me.Label37.TabIndex = 57
        Me.Label37.Text = "Ongkos Kirim"
        'ComboBox30
        Me.ComboBox30.FormattingEnabled = True
        Me.ComboBox30.Location = New System.Drawing.Point(580, 50)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox30.TabIndex = 66
        'ComboBox27
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Location = New System.Drawing.Point(168, 50)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox27.TabIndex = 66
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(448, 53)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(132, 17)
        Me.Label41.TabIndex = 58
        Me.Label41.Text = "Toko Discount Rate"
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(15, 53)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(50, 17)
        Me.Label38.TabIndex = 58
        Me.Label38.Text = "Diskon"
        'ComboBox29
        Me.ComboBox29.FormattingEnabled = True
        Me.ComboBox29.Location = New System.Drawing.Point(580, 19)
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox29.TabIndex = 67
        'ComboBox28
        Me.ComboBox28.FormattingEnabled = True
        Me.ComboBox28.Location = New System.Drawing.Point(168, 19)
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox28.TabIndex = 67
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(448, 22)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(45, 17)
        Me.Label40.TabIndex = 59
        Me.Label40.Text = "Bonus"
        'Label39
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(15, 22)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(58, 17)
        Me.Label39.TabIndex = 59
        Me.Label39.Text = "Piutang"
        'TabPage6
        Me.TabPage6.Controls.Add(Me.Label53)
        Me.TabPage6.Controls.Add(Me.Label52)
        Me.TabPage6.Controls.Add(Me.Label51)
        Me.TabPage6.Controls.Add(Me.Label44)
        Me.TabPage6.Controls.Add(Me.Label45)
        Me.TabPage6.Controls.Add(Me.ComboBox42)
        Me.TabPage6.Controls.Add(Me.ComboBox41)
        Me.TabPage6.Controls.Add(Me.ComboBox33)
        Me.TabPage6.Controls.Add(Me.ComboBox34)
        Me.TabPage6.Controls.Add(Me.ComboBox35)
        Me.TabPage6.Controls.Add(Me.ComboBox36)
        Me.TabPage6.Controls.Add(Me.Label46)
        Me.TabPage6.Controls.Add(Me.ComboBox37)
        Me.TabPage6.Controls.Add(Me.Label47)
        Me.TabPage6.Controls.Add(Me.ComboBox38)
        Me.TabPage6.Controls.Add(Me.Label48)
        Me.TabPage6.Controls.Add(Me.ComboBox39)
        Me.TabPage6.Controls.Add(Me.Label49)
        Me.TabPage6.Controls.Add(Me.ComboBox40)
        Me.TabPage6.Controls.Add(Me.Label50)
        Me.TabPage6.Location = New System.Drawing.Point(4, 26)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(841, 371)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Akun Adjusment"
        Me.TabPage6.UseVisualStyleBackColor = True
        'Label53
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(424, 83)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(73, 17)
        Me.Label53.TabIndex = 84
        Me.Label53.Text = "Laba Rugi"
        'Label52
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(424, 52)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(166, 17)
        Me.Label52.TabIndex = 84
        Me.Label52.Text = "Nota Potong Pembelian"
        'Label51
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(424, 21)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(161, 17)
        Me.Label51.TabIndex = 84
        Me.Label51.Text = "Nota Potong Penjualan"
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(17, 207)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(87, 17)
        Me.Label44.TabIndex = 84
        Me.Label44.Text = "P/K Lain-lain"
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(17, 176)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(114, 17)
        Me.Label45.TabIndex = 85
        Me.Label45.Text = "P/K Pembulatan"
        'ComboBox42
        Me.ComboBox42.FormattingEnabled = True
        Me.ComboBox42.Location = New System.Drawing.Point(591, 80)
        Me.ComboBox42.Name = "ComboBox42"
        Me.ComboBox42.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox42.TabIndex = 76
        'ComboBox41
        Me.ComboBox41.FormattingEnabled = True
        Me.ComboBox41.Location = New System.Drawing.Point(591, 49)
        Me.ComboBox41.Name = "ComboBox41"
        Me.ComboBox41.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox41.TabIndex = 76
        'ComboBox33
        Me.ComboBox33.FormattingEnabled = True
        Me.ComboBox33.Location = New System.Drawing.Point(591, 18)
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox33.TabIndex = 76
        'ComboBox34
        Me.ComboBox34.FormattingEnabled = True
        Me.ComboBox34.Location = New System.Drawing.Point(144, 204)
        Me.ComboBox34.Name = "ComboBox34"
        Me.ComboBox34.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox34.TabIndex = 77
        'ComboBox35
        Me.ComboBox35.FormattingEnabled = True
        Me.ComboBox35.Location = New System.Drawing.Point(144, 173)
        Me.ComboBox35.Name = "ComboBox35"
        Me.ComboBox35.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox35.TabIndex = 78
        'ComboBox36
        Me.ComboBox36.FormattingEnabled = True
        Me.ComboBox36.Location = New System.Drawing.Point(144, 142)
        Me.ComboBox36.Name = "ComboBox36"
        Me.ComboBox36.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox36.TabIndex = 79
        'Label46
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(17, 145)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(84, 17)
        Me.Label46.TabIndex = 71
        Me.Label46.Text = "P/K Piutang"
        'ComboBox37
        Me.ComboBox37.FormattingEnabled = True
        Me.ComboBox37.Location = New System.Drawing.Point(144, 111)
        Me.ComboBox37.Name = "ComboBox37"
        Me.ComboBox37.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox37.TabIndex = 80
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(17, 114)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(82, 17)
        Me.Label47.TabIndex = 72
        Me.Label47.Text = "P/K Hutang"
        'ComboBox38
        Me.ComboBox38.FormattingEnabled = True
        Me.ComboBox38.Location = New System.Drawing.Point(144, 80)
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox38.TabIndex = 81
        'Label48
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(17, 83)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(59, 17)
        Me.Label48.TabIndex = 73
        Me.Label48.Text = "P/K Kurs"
        'ComboBox39
        Me.ComboBox39.FormattingEnabled = True
        Me.ComboBox39.Location = New System.Drawing.Point(144, 49)
        Me.ComboBox39.Name = "ComboBox39"
        Me.ComboBox39.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox39.TabIndex = 82
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(17, 52)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(61, 17)
        Me.Label49.TabIndex = 74
        Me.Label49.Text = "P/K Stok"
        'ComboBox40
        Me.ComboBox40.FormattingEnabled = True
        Me.ComboBox40.Location = New System.Drawing.Point(144, 18)
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.Size = New System.Drawing.Size(241, 25)
        Me.ComboBox40.TabIndex = 83
        'Label50
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(17, 21)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(56, 17)
        Me.Label50.TabIndex = 75
        Me.Label50.Text = "P/K Kas"
        'TabPage7
        Me.TabPage7.Controls.Add(Me.Label67)
        Me.TabPage7.Controls.Add(Me.nudJamCheckout)
        Me.TabPage7.Controls.Add(Me.Label66)
        Me.TabPage7.Controls.Add(Me.Panel6)
        Me.TabPage7.Controls.Add(Me.Panel5)
        Me.TabPage7.Controls.Add(Me.Panel4)
        Me.TabPage7.Controls.Add(Me.Label63)
        Me.TabPage7.Location = New System.Drawing.Point(4, 26)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(841, 371)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Hotel"
        Me.TabPage7.UseVisualStyleBackColor = True
        'Label67
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(223, 174)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(214, 17)
        Me.Label67.TabIndex = 99
        Me.Label67.Text = "Contoh Jam 13.00 isi dengan 13"
        'nudJamCheckout
        Me.nudJamCheckout.Location = New System.Drawing.Point(158, 172)
        Me.nudJamCheckout.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nudJamCheckout.Name = "nudJamCheckout"
        Me.nudJamCheckout.Size = New System.Drawing.Size(59, 22)
        Me.nudJamCheckout.TabIndex = 98
        'Label66
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(20, 174)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(134, 17)
        Me.Label66.TabIndex = 97
        Me.Label66.Text = "Max Jam Checkout"
        'Panel6
        Me.Panel6.Controls.Add(Me.NumericUpDown6)
        Me.Panel6.Controls.Add(Me.RadioButton5)
        Me.Panel6.Controls.Add(Me.RadioButton6)
        Me.Panel6.Controls.Add(Me.TextBox8)
        Me.Panel6.Controls.Add(Me.CheckBox3)
        Me.Panel6.Controls.Add(Me.ComboBox45)
        Me.Panel6.Location = New System.Drawing.Point(10, 122)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(731, 34)
        Me.Panel6.TabIndex = 96
        'NumericUpDown6
        Me.NumericUpDown6.Location = New System.Drawing.Point(164, 4)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(59, 22)
        Me.NumericUpDown6.TabIndex = 94
        'RadioButton5
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Location = New System.Drawing.Point(370, 4)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(75, 21)
        Me.RadioButton5.TabIndex = 93
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Nominal"
        Me.RadioButton5.UseVisualStyleBackColor = True
        'RadioButton6
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(269, 4)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(86, 21)
        Me.RadioButton6.TabIndex = 92
        Me.RadioButton6.Text = "Full Kamar"
        Me.RadioButton6.UseVisualStyleBackColor = True
        'TextBox8
        Me.TextBox8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(451, 2)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(143, 23)
        Me.TextBox8.TabIndex = 88
        'CheckBox3
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(10, 5)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(79, 21)
        Me.CheckBox3.TabIndex = 86
        Me.CheckBox3.Text = "Kriteria 3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        'ComboBox45
        Me.ComboBox45.FormattingEnabled = True
        Me.ComboBox45.Items.AddRange(New Object() {"<", ">", "<=", ">=", "="})
        Me.ComboBox45.Location = New System.Drawing.Point(95, 3)
        Me.ComboBox45.Name = "ComboBox45"
        Me.ComboBox45.Size = New System.Drawing.Size(51, 25)
        Me.ComboBox45.TabIndex = 85
        Me.ComboBox45.Text = "<="
        'Panel5
        Me.Panel5.Controls.Add(Me.NumericUpDown5)
        Me.Panel5.Controls.Add(Me.RadioButton3)
        Me.Panel5.Controls.Add(Me.RadioButton4)
        Me.Panel5.Controls.Add(Me.TextBox6)
        Me.Panel5.Controls.Add(Me.CheckBox2)
        Me.Panel5.Controls.Add(Me.ComboBox44)
        Me.Panel5.Location = New System.Drawing.Point(10, 90)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(731, 34)
        Me.Panel5.TabIndex = 95
        'NumericUpDown5
        Me.NumericUpDown5.Location = New System.Drawing.Point(164, 4)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(59, 22)
        Me.NumericUpDown5.TabIndex = 94
        'RadioButton3
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(370, 4)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(75, 21)
        Me.RadioButton3.TabIndex = 93
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Nominal"
        Me.RadioButton3.UseVisualStyleBackColor = True
        'RadioButton4
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(269, 4)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(86, 21)
        Me.RadioButton4.TabIndex = 92
        Me.RadioButton4.Text = "Full Kamar"
        Me.RadioButton4.UseVisualStyleBackColor = True
        'TextBox6
        Me.TextBox6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(451, 2)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(143, 23)
        Me.TextBox6.TabIndex = 88
        'CheckBox2
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(10, 5)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(79, 21)
        Me.CheckBox2.TabIndex = 86
        Me.CheckBox2.Text = "Kriteria 2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        'ComboBox44
        Me.ComboBox44.FormattingEnabled = True
        Me.ComboBox44.Items.AddRange(New Object() {"<", ">", "<=", ">=", "="})
        Me.ComboBox44.Location = New System.Drawing.Point(95, 3)
        Me.ComboBox44.Name = "ComboBox44"
        Me.ComboBox44.Size = New System.Drawing.Size(51, 25)
        Me.ComboBox44.TabIndex = 85
        Me.ComboBox44.Text = "<="
        'Panel4
        Me.Panel4.Controls.Add(Me.NumericUpDown4)
        Me.Panel4.Controls.Add(Me.RadioButton2)
        Me.Panel4.Controls.Add(Me.RadioButton1)
        Me.Panel4.Controls.Add(Me.Label65)
        Me.Panel4.Controls.Add(Me.Label64)
        Me.Panel4.Controls.Add(Me.TextBox7)
        Me.Panel4.Controls.Add(Me.CheckBox1)
        Me.Panel4.Controls.Add(Me.ComboBox43)
        Me.Panel4.Location = New System.Drawing.Point(10, 38)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(731, 51)
        Me.Panel4.TabIndex = 93
        'NumericUpDown4
        Me.NumericUpDown4.Location = New System.Drawing.Point(164, 26)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(59, 22)
        Me.NumericUpDown4.TabIndex = 94
        'RadioButton2
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(370, 26)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(75, 21)
        Me.RadioButton2.TabIndex = 93
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Nominal"
        Me.RadioButton2.UseVisualStyleBackColor = True
        'RadioButton1
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(269, 26)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(86, 21)
        Me.RadioButton1.TabIndex = 92
        Me.RadioButton1.Text = "Full Kamar"
        Me.RadioButton1.UseVisualStyleBackColor = True
        'Label65
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(155, 6)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(79, 17)
        Me.Label65.TabIndex = 90
        Me.Label65.Text = "Syarat Jam"
        'Label64
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(104, 5)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(28, 17)
        Me.Label64.TabIndex = 89
        Me.Label64.Text = "Krit"
        'TextBox7
        Me.TextBox7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(451, 24)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(143, 23)
        Me.TextBox7.TabIndex = 88
        'CheckBox1
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(10, 27)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(79, 21)
        Me.CheckBox1.TabIndex = 86
        Me.CheckBox1.Text = "Kriteria 1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        'ComboBox43
        Me.ComboBox43.FormattingEnabled = True
        Me.ComboBox43.Items.AddRange(New Object() {"<", ">", "<=", ">=", "="})
        Me.ComboBox43.Location = New System.Drawing.Point(95, 25)
        Me.ComboBox43.Name = "ComboBox43"
        Me.ComboBox43.Size = New System.Drawing.Size(51, 25)
        Me.ComboBox43.TabIndex = 85
        Me.ComboBox43.Text = "<="
        'Label63
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(18, 20)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(138, 17)
        Me.Label63.TabIndex = 84
        Me.Label63.Text = "Kriteria Denda Hotel"
        'TabPoin
        Me.TabPoin.Controls.Add(Me.Label72)
        Me.TabPoin.Controls.Add(Me.nud_tukar_poin)
        Me.TabPoin.Controls.Add(Me.nud_tukar_rupiah)
        Me.TabPoin.Controls.Add(Me.Label71)
        Me.TabPoin.Controls.Add(Me.Label70)
        Me.TabPoin.Controls.Add(Me.nud_dapat_poin)
        Me.TabPoin.Controls.Add(Me.Label69)
        Me.TabPoin.Controls.Add(Me.NUD_Rupiah_Poin)
        Me.TabPoin.Controls.Add(Me.Label68)
        Me.TabPoin.Controls.Add(Me.cb_kategori_poin)
        Me.TabPoin.Controls.Add(Me.checklistDaftarKategori)
        Me.TabPoin.Location = New System.Drawing.Point(4, 26)
        Me.TabPoin.Name = "TabPoin"
        Me.TabPoin.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPoin.Size = New System.Drawing.Size(841, 371)
        Me.TabPoin.TabIndex = 7
        Me.TabPoin.Text = "Poin"
        Me.TabPoin.UseVisualStyleBackColor = True
        'Label72
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(213, 49)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(118, 17)
        Me.Label72.TabIndex = 16
        Me.Label72.Text = "Setara dengan Rp."
        'nud_tukar_poin
        Me.nud_tukar_poin.Location = New System.Drawing.Point(126, 47)
        Me.nud_tukar_poin.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nud_tukar_poin.Name = "nud_tukar_poin"
        Me.nud_tukar_poin.Size = New System.Drawing.Size(81, 22)
        Me.nud_tukar_poin.TabIndex = 15
        Me.nud_tukar_poin.ThousandsSeparator = True
        'nud_tukar_rupiah
        Me.nud_tukar_rupiah.Location = New System.Drawing.Point(337, 47)
        Me.nud_tukar_rupiah.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nud_tukar_rupiah.Name = "nud_tukar_rupiah"
        Me.nud_tukar_rupiah.Size = New System.Drawing.Size(97, 22)
        Me.nud_tukar_rupiah.TabIndex = 14
        Me.nud_tukar_rupiah.ThousandsSeparator = True
        'Label71
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(22, 49)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(98, 17)
        Me.Label71.TabIndex = 13
        Me.Label71.Text = "Penukaran Poin"
        'Label70
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(477, 17)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(34, 17)
        Me.Label70.TabIndex = 12
        Me.Label70.Text = "poin"
        'nud_dapat_poin
        Me.nud_dapat_poin.Location = New System.Drawing.Point(390, 15)
        Me.nud_dapat_poin.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nud_dapat_poin.Name = "nud_dapat_poin"
        Me.nud_dapat_poin.Size = New System.Drawing.Size(81, 22)
        Me.nud_dapat_poin.TabIndex = 11
        Me.nud_dapat_poin.ThousandsSeparator = True
        'Label69
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(292, 17)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(92, 17)
        Me.Label69.TabIndex = 10
        Me.Label69.Text = "Mendapatkan"
        'NUD_Rupiah_Poin
        Me.NUD_Rupiah_Poin.Location = New System.Drawing.Point(202, 15)
        Me.NUD_Rupiah_Poin.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NUD_Rupiah_Poin.Name = "NUD_Rupiah_Poin"
        Me.NUD_Rupiah_Poin.Size = New System.Drawing.Size(87, 22)
        Me.NUD_Rupiah_Poin.TabIndex = 9
        Me.NUD_Rupiah_Poin.ThousandsSeparator = True
        'Label68
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(22, 17)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(182, 17)
        Me.Label68.TabIndex = 8
        Me.Label68.Text = "Poin Dinilai Setiap Belanja Rp."
        'cb_kategori_poin
        Me.cb_kategori_poin.AutoSize = True
        Me.cb_kategori_poin.Location = New System.Drawing.Point(28, 79)
        Me.cb_kategori_poin.Name = "cb_kategori_poin"
        Me.cb_kategori_poin.Size = New System.Drawing.Size(160, 21)
        Me.cb_kategori_poin.TabIndex = 7
        Me.cb_kategori_poin.Text = "Poin Hanya di Kategori"
        Me.cb_kategori_poin.UseVisualStyleBackColor = True
        'checklistDaftarKategori
        Me.checklistDaftarKategori.FormattingEnabled = True
        Me.checklistDaftarKategori.Location = New System.Drawing.Point(61, 106)
        Me.checklistDaftarKategori.Name = "checklistDaftarKategori"
        Me.checklistDaftarKategori.Size = New System.Drawing.Size(195, 259)
        Me.checklistDaftarKategori.TabIndex = 6
        'TabCicilan
        Me.TabCicilan.Location = New System.Drawing.Point(4, 26)
        Me.TabCicilan.Name = "TabCicilan"
        Me.TabCicilan.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCicilan.Size = New System.Drawing.Size(841, 371)
        Me.TabCicilan.TabIndex = 8
        Me.TabCicilan.Text = "Cicilan"
        Me.TabCicilan.UseVisualStyleBackColor = True
        'TabModul
        Me.TabModul.Controls.Add(Me.DataGridView1)
        Me.TabModul.Location = New System.Drawing.Point(4, 26)
        Me.TabModul.Name = "TabModul"
        Me.TabModul.Padding = New System.Windows.Forms.Padding(3)
        Me.TabModul.Size = New System.Drawing.Size(841, 371)
        Me.TabModul.TabIndex = 9
        Me.TabModul.Text = "Cabang"
        Me.TabModul.UseVisualStyleBackColor = True
        'DataGridView1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvcabang_idcabang, Me.dgvcabang_kode, Me.dgvcabang_nama, Me.dgvcabang_alamat, Me.dgvcabang_telp, Me.dgvcabang_email, Me.dgvcabang_keterangan, Me.dgvcabang_kodenota, Me.dgvcabang_hurufnota, Me.dgvcabang_namafilelogo, Me.dgvcabang_ip, Me.dgvcabang_userdb, Me.dgvcabang_passdb, Me.nama_db, Me.dgvcabang_portdb, Me.dgvcabang_networkname, Me.dgvcabang_aktif, Me.btHapus, Me.kolom_footer1, Me.kolom_footer2, Me.kolom_footer3, Me.default_kolom})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(835, 365)
        Me.DataGridView1.TabIndex = 0
        'dgvcabang_idcabang
        Me.dgvcabang_idcabang.DataPropertyName = "idcabang"
        Me.dgvcabang_idcabang.HeaderText = "ID Cabang"
        Me.dgvcabang_idcabang.Name = "dgvcabang_idcabang"
        'dgvcabang_kode
        Me.dgvcabang_kode.DataPropertyName = "kodecabang"
        Me.dgvcabang_kode.HeaderText = "Kode Cabang"
        Me.dgvcabang_kode.Name = "dgvcabang_kode"
        'dgvcabang_nama
        Me.dgvcabang_nama.DataPropertyName = "namacabang"
        Me.dgvcabang_nama.HeaderText = "Nama Cabang"
        Me.dgvcabang_nama.Name = "dgvcabang_nama"
        'dgvcabang_alamat
        Me.dgvcabang_alamat.DataPropertyName = "alamat"
        Me.dgvcabang_alamat.HeaderText = "Alamat"
        Me.dgvcabang_alamat.Name = "dgvcabang_alamat"
        Me.dgvcabang_alamat.Visible = False
        'dgvcabang_telp
        Me.dgvcabang_telp.DataPropertyName = "telp"
        Me.dgvcabang_telp.HeaderText = "Telp"
        Me.dgvcabang_telp.Name = "dgvcabang_telp"
        Me.dgvcabang_telp.Visible = False
        'dgvcabang_email
        Me.dgvcabang_email.DataPropertyName = "email"
        Me.dgvcabang_email.HeaderText = "Email"
        Me.dgvcabang_email.Name = "dgvcabang_email"
        Me.dgvcabang_email.Visible = False
        'dgvcabang_keterangan
        Me.dgvcabang_keterangan.DataPropertyName = "keterangan"
        Me.dgvcabang_keterangan.HeaderText = "Keterangan"
        Me.dgvcabang_keterangan.Name = "dgvcabang_keterangan"
        'dgvcabang_kodenota
        Me.dgvcabang_kodenota.DataPropertyName = "kode_nota"
        Me.dgvcabang_kodenota.HeaderText = "Kode Nota"
        Me.dgvcabang_kodenota.Name = "dgvcabang_kodenota"
        Me.dgvcabang_kodenota.Visible = False
        'dgvcabang_hurufnota
        Me.dgvcabang_hurufnota.DataPropertyName = "huruf_nota"
        Me.dgvcabang_hurufnota.HeaderText = "Huruf Nota"
        Me.dgvcabang_hurufnota.Name = "dgvcabang_hurufnota"
        Me.dgvcabang_hurufnota.Visible = False
        'dgvcabang_namafilelogo
        Me.dgvcabang_namafilelogo.DataPropertyName = "namafile_logo"
        Me.dgvcabang_namafilelogo.HeaderText = "Nama File Logo"
        Me.dgvcabang_namafilelogo.Name = "dgvcabang_namafilelogo"
        Me.dgvcabang_namafilelogo.Visible = False
        'dgvcabang_ip
        Me.dgvcabang_ip.DataPropertyName = "ip_jaringan"
        Me.dgvcabang_ip.HeaderText = "IP Network"
        Me.dgvcabang_ip.Name = "dgvcabang_ip"
        'dgvcabang_userdb
        Me.dgvcabang_userdb.DataPropertyName = "user_db"
        Me.dgvcabang_userdb.HeaderText = "User DB"
        Me.dgvcabang_userdb.Name = "dgvcabang_userdb"
        'dgvcabang_passdb
        Me.dgvcabang_passdb.DataPropertyName = "pass_db"
        Me.dgvcabang_passdb.HeaderText = "Pass DB"
        Me.dgvcabang_passdb.Name = "dgvcabang_passdb"
        'nama_db
        Me.nama_db.DataPropertyName = "nama_db"
        Me.nama_db.HeaderText = "Nama DB"
        Me.nama_db.Name = "nama_db"
        'dgvcabang_portdb
        Me.dgvcabang_portdb.DataPropertyName = "port"
        Me.dgvcabang_portdb.HeaderText = "Port"
        Me.dgvcabang_portdb.Name = "dgvcabang_portdb"
        'dgvcabang_networkname
        Me.dgvcabang_networkname.DataPropertyName = "network_name"
        Me.dgvcabang_networkname.HeaderText = "network_name"
        Me.dgvcabang_networkname.Name = "dgvcabang_networkname"
        Me.dgvcabang_networkname.Visible = False
        'dgvcabang_aktif
        Me.dgvcabang_aktif.DataPropertyName = "aktif"
        Me.dgvcabang_aktif.HeaderText = "Aktif"
        Me.dgvcabang_aktif.Name = "dgvcabang_aktif"
        Me.dgvcabang_aktif.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvcabang_aktif.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        'btHapus
        Me.btHapus.DataPropertyName = "hapus"
        Me.btHapus.HeaderText = "Hapus"
        Me.btHapus.Name = "btHapus"
        'kolom_footer1
        Me.kolom_footer1.DataPropertyName = "footer1"
        Me.kolom_footer1.HeaderText = "footer1"
        Me.kolom_footer1.Name = "kolom_footer1"
        Me.kolom_footer1.Visible = False
        'kolom_footer2
        Me.kolom_footer2.DataPropertyName = "footer2"
        Me.kolom_footer2.HeaderText = "footer2"
        Me.kolom_footer2.Name = "kolom_footer2"
        Me.kolom_footer2.Visible = False
        'kolom_footer3
        Me.kolom_footer3.DataPropertyName = "footer3"
        Me.kolom_footer3.HeaderText = "footer3"
        Me.kolom_footer3.Name = "kolom_footer3"
        Me.kolom_footer3.Visible = False
        'default_kolom
        Me.default_kolom.DataPropertyName = "default"
        Me.default_kolom.HeaderText = "default_kolom"
        Me.default_kolom.Name = "default_kolom"
        Me.default_kolom.Visible = False
        'tabDatabase
        Me.tabDatabase.Controls.Add(Me.Panel7)
        Me.tabDatabase.Location = New System.Drawing.Point(4, 26)
        Me.tabDatabase.Name = "tabDatabase"
        Me.tabDatabase.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDatabase.Size = New System.Drawing.Size(841, 371)
        Me.tabDatabase.TabIndex = 10
        Me.tabDatabase.Text = "Database"
        Me.tabDatabase.UseVisualStyleBackColor = True
        'Panel7
        Me.Panel7.Controls.Add(Me.Label81)
        Me.Panel7.Controls.Add(Me.Label82)
        Me.Panel7.Controls.Add(Me.TextBox13)
        Me.Panel7.Controls.Add(Me.Label80)
        Me.Panel7.Controls.Add(Me.Label78)
        Me.Panel7.Controls.Add(Me.Label76)
        Me.Panel7.Controls.Add(Me.Label74)
        Me.Panel7.Controls.Add(Me.Label79)
        Me.Panel7.Controls.Add(Me.Label77)
        Me.Panel7.Controls.Add(Me.Label75)
        Me.Panel7.Controls.Add(Me.Label73)
        Me.Panel7.Controls.Add(Me.TextBox12)
        Me.Panel7.Controls.Add(Me.TextBox11)
        Me.Panel7.Controls.Add(Me.TextBox10)
        Me.Panel7.Controls.Add(Me.TextBox9)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(835, 196)
        Me.Panel7.TabIndex = 1
        'Label81
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(222, 136)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(26, 17)
        Me.Label81.TabIndex = 48
        Me.Label81.Text = "MB"
        'Label82
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(18, 136)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(72, 17)
        Me.Label82.TabIndex = 47
        Me.Label82.Text = "Total Foto"
        'TextBox13
        Me.TextBox13.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(131, 133)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(85, 23)
        Me.TextBox13.TabIndex = 46
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label80
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(222, 165)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(26, 17)
        Me.Label80.TabIndex = 45
        Me.Label80.Text = "MB"
        'Label78
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(222, 107)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(26, 17)
        Me.Label78.TabIndex = 45
        Me.Label78.Text = "MB"
        'Label76
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(222, 78)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(26, 17)
        Me.Label76.TabIndex = 45
        Me.Label76.Text = "MB"
        'Label74
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(222, 20)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(28, 16)
        Me.Label74.TabIndex = 45
        Me.Label74.Text = "MB"
        'Label79
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(18, 165)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(92, 17)
        Me.Label79.TabIndex = 44
        Me.Label79.Text = "Total Lainnya"
        'Label77
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(18, 107)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(98, 17)
        Me.Label77.TabIndex = 44
        Me.Label77.Text = "Total Transaksi"
        'Label75
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(18, 78)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(85, 17)
        Me.Label75.TabIndex = 44
        Me.Label75.Text = "Total Master"
        'Label73
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(18, 20)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(106, 16)
        Me.Label73.TabIndex = 44
        Me.Label73.Text = "Total Database"
        'TextBox12
        Me.TextBox12.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(131, 162)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(85, 23)
        Me.TextBox12.TabIndex = 43
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox11
        Me.TextBox11.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(131, 104)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(85, 23)
        Me.TextBox11.TabIndex = 43
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox10
        Me.TextBox10.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(131, 75)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(85, 23)
        Me.TextBox10.TabIndex = 43
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox9
        Me.TextBox9.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(131, 17)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(85, 23)
        Me.TextBox9.TabIndex = 43
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TabSistem
        Me.TabSistem.Controls.Add(Me.nud_limit_kodebarang)
        Me.TabSistem.Controls.Add(Me.cbLimitKodeBarang)
        Me.TabSistem.Controls.Add(Me.nud_limit_kodepegawai)
        Me.TabSistem.Controls.Add(Me.cbLimitKodePegawai)
        Me.TabSistem.Controls.Add(Me.nud_limit_kodecustomer)
        Me.TabSistem.Controls.Add(Me.cbLimitKodeCustomer)
        Me.TabSistem.Controls.Add(Me.nud_limit_kodesupplier)
        Me.TabSistem.Controls.Add(Me.cbLimitKodeSupplier)
        Me.TabSistem.Location = New System.Drawing.Point(4, 26)
        Me.TabSistem.Name = "TabSistem"
        Me.TabSistem.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSistem.Size = New System.Drawing.Size(841, 371)
        Me.TabSistem.TabIndex = 11
        Me.TabSistem.Text = "Sistem"
        Me.TabSistem.UseVisualStyleBackColor = True
        'nud_limit_kodebarang
        Me.nud_limit_kodebarang.Enabled = False
        Me.nud_limit_kodebarang.Location = New System.Drawing.Point(169, 98)
        Me.nud_limit_kodebarang.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nud_limit_kodebarang.Name = "nud_limit_kodebarang"
        Me.nud_limit_kodebarang.Size = New System.Drawing.Size(87, 22)
        Me.nud_limit_kodebarang.TabIndex = 94
        Me.nud_limit_kodebarang.ThousandsSeparator = True
        'cbLimitKodeBarang
        Me.cbLimitKodeBarang.AutoSize = True
        Me.cbLimitKodeBarang.Location = New System.Drawing.Point(23, 99)
        Me.cbLimitKodeBarang.Name = "cbLimitKodeBarang"
        Me.cbLimitKodeBarang.Size = New System.Drawing.Size(134, 21)
        Me.cbLimitKodeBarang.TabIndex = 93
        Me.cbLimitKodeBarang.Text = "Limit Kode Barang"
        Me.cbLimitKodeBarang.UseVisualStyleBackColor = True
        'nud_limit_kodepegawai
        Me.nud_limit_kodepegawai.Enabled = False
        Me.nud_limit_kodepegawai.Location = New System.Drawing.Point(169, 71)
        Me.nud_limit_kodepegawai.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nud_limit_kodepegawai.Name = "nud_limit_kodepegawai"
        Me.nud_limit_kodepegawai.Size = New System.Drawing.Size(87, 22)
        Me.nud_limit_kodepegawai.TabIndex = 92
        Me.nud_limit_kodepegawai.ThousandsSeparator = True
        'cbLimitKodePegawai
        Me.cbLimitKodePegawai.AutoSize = True
        Me.cbLimitKodePegawai.Location = New System.Drawing.Point(23, 72)
        Me.cbLimitKodePegawai.Name = "cbLimitKodePegawai"
        Me.cbLimitKodePegawai.Size = New System.Drawing.Size(144, 21)
        Me.cbLimitKodePegawai.TabIndex = 91
        Me.cbLimitKodePegawai.Text = "Limit Kode Pegawai"
        Me.cbLimitKodePegawai.UseVisualStyleBackColor = True
        'nud_limit_kodecustomer
        Me.nud_limit_kodecustomer.Enabled = False
        Me.nud_limit_kodecustomer.Location = New System.Drawing.Point(169, 44)
        Me.nud_limit_kodecustomer.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nud_limit_kodecustomer.Name = "nud_limit_kodecustomer"
        Me.nud_limit_kodecustomer.Size = New System.Drawing.Size(87, 22)
        Me.nud_limit_kodecustomer.TabIndex = 90
        Me.nud_limit_kodecustomer.ThousandsSeparator = True
        'cbLimitKodeCustomer
        Me.cbLimitKodeCustomer.AutoSize = True
        Me.cbLimitKodeCustomer.Location = New System.Drawing.Point(23, 45)
        Me.cbLimitKodeCustomer.Name = "cbLimitKodeCustomer"
        Me.cbLimitKodeCustomer.Size = New System.Drawing.Size(149, 21)
        Me.cbLimitKodeCustomer.TabIndex = 89
        Me.cbLimitKodeCustomer.Text = "Limit Kode Customer"
        Me.cbLimitKodeCustomer.UseVisualStyleBackColor = True
        'nud_limit_kodesupplier
        Me.nud_limit_kodesupplier.Enabled = False
        Me.nud_limit_kodesupplier.Location = New System.Drawing.Point(169, 17)
        Me.nud_limit_kodesupplier.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nud_limit_kodesupplier.Name = "nud_limit_kodesupplier"
        Me.nud_limit_kodesupplier.Size = New System.Drawing.Size(87, 22)
        Me.nud_limit_kodesupplier.TabIndex = 88
        Me.nud_limit_kodesupplier.ThousandsSeparator = True
        'cbLimitKodeSupplier
        Me.cbLimitKodeSupplier.AutoSize = True
        Me.cbLimitKodeSupplier.Location = New System.Drawing.Point(23, 18)
        Me.cbLimitKodeSupplier.Name = "cbLimitKodeSupplier"
        Me.cbLimitKodeSupplier.Size = New System.Drawing.Size(140, 21)
        Me.cbLimitKodeSupplier.TabIndex = 87
        Me.cbLimitKodeSupplier.Text = "Limit Kode Supplier"
        Me.cbLimitKodeSupplier.UseVisualStyleBackColor = True
        'opsion
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(849, 473)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "opsion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opsi"
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelBengkelSetting.ResumeLayout(False)
        Me.PanelBengkelSetting.PerformLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.nudJamCheckout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPoin.ResumeLayout(False)
        Me.TabPoin.PerformLayout()
        CType(Me.nud_tukar_poin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_tukar_rupiah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_dapat_poin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Rupiah_Poin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabModul.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDatabase.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabSistem.ResumeLayout(False)
        Me.TabSistem.PerformLayout()
        CType(Me.nud_limit_kodebarang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_limit_kodepegawai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_limit_kodecustomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_limit_kodesupplier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
