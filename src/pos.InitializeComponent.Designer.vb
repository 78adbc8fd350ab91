Partial Class pos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelHead = New System.Windows.Forms.Panel()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LabelUser = New System.Windows.Forms.Label()
        Me.LabelWaktuPOS = New System.Windows.Forms.Label()
        Me.LabelRp = New System.Windows.Forms.Label()
        Me.LabelNominalAtas = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbKodeCust = New System.Windows.Forms.ComboBox()
        Me.cbNamaCust = New System.Windows.Forms.ComboBox()
        Me.btCariCustomer = New System.Windows.Forms.Button()
        Me.btDefaultCust = New System.Windows.Forms.Button()
        Me.btLihatProfile = New System.Windows.Forms.Button()
        Me.LabelCustomer = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbKodeSales = New System.Windows.Forms.ComboBox()
        Me.cbNamaSales = New System.Windows.Forms.ComboBox()
        Me.btCariSales = New System.Windows.Forms.Button()
        Me.btDefaultSales = New System.Windows.Forms.Button()
        Me.PanelBengkel = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbPlatNomer = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cbJenisKendaraan = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cbTipeKendaraan = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbNamaTeknisi = New System.Windows.Forms.ComboBox()
        Me.cbKSG = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbNoRangka = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tbNoMesin = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbKMSekarang = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lbJudulItem = New System.Windows.Forms.Label()
        Me.lbTotalItem = New System.Windows.Forms.Label()
        Me.lbJudulJasa = New System.Windows.Forms.Label()
        Me.lbTotalJasa = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbkodebarangbarcode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbnamabarang = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbqty = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbsatuan = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbharga = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbdiskon = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tbDiscQty = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbdiskonglobal = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbtotal = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.PanelFooter = New System.Windows.Forms.Panel()
        Me.btCariItem = New System.Windows.Forms.Button()
        Me.btHapusItem = New System.Windows.Forms.Button()
        Me.btTunda = New System.Windows.Forms.Button()
        Me.btPanggilYangTunda = New System.Windows.Forms.Button()
        Me.btPrintUlang = New System.Windows.Forms.Button()
        Me.btBayarNota = New System.Windows.Forms.Button()
        Me.btUlangNota = New System.Windows.Forms.Button()
        Me.btRetur = New System.Windows.Forms.Button()
        Me.is_promo = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.urutan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.jenis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kodebarang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.harga_beli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.satuan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nama_barang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.harga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.diskon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.diskon_qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.diskon_rupiah = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.diskon_rupiah_qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.diskon_rupiah_global = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idbarang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idsatuan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.komisi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hasil_komisi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.is_ksg = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.id_serialnumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.serial_number = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.level_harga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qty_satuan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.total_qty_satuan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.satuan_kecil1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelHead.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBengkel.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHead
        '
        Me.PanelHead.Controls.Add(Me.LogoPictureBox)
        Me.PanelHead.Controls.Add(Me.Label10)
        Me.PanelHead.Controls.Add(Me.Label12)
        Me.PanelHead.Controls.Add(Me.LabelUser)
        Me.PanelHead.Controls.Add(Me.LabelWaktuPOS)
        Me.PanelHead.Controls.Add(Me.LabelRp)
        Me.PanelHead.Controls.Add(Me.LabelNominalAtas)
        Me.PanelHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHead.Location = New System.Drawing.Point(0, 0)
        Me.PanelHead.Name = "PanelHead"
        Me.PanelHead.Size = New System.Drawing.Size(1000, 80)
        Me.PanelHead.TabIndex = 0
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LogoPictureBox.Location = New System.Drawing.Point(5, 5)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(70, 70)
        Me.LogoPictureBox.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(85, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(400, 20)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Nama Perusahaan"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(85, 30)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(400, 20)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Alamat"
        '
        'LabelUser
        '
        Me.LabelUser.Location = New System.Drawing.Point(85, 52)
        Me.LabelUser.Name = "LabelUser"
        Me.LabelUser.Size = New System.Drawing.Size(200, 20)
        Me.LabelUser.TabIndex = 4
        Me.LabelUser.Text = "User : "
        '
        'LabelWaktuPOS
        '
        Me.LabelWaktuPOS.Location = New System.Drawing.Point(290, 52)
        Me.LabelWaktuPOS.Name = "LabelWaktuPOS"
        Me.LabelWaktuPOS.Size = New System.Drawing.Size(200, 20)
        Me.LabelWaktuPOS.TabIndex = 5
        Me.LabelWaktuPOS.Text = "-"
        '
        'LabelRp
        '
        Me.LabelRp.Location = New System.Drawing.Point(590, 25)
        Me.LabelRp.Name = "LabelRp"
        Me.LabelRp.Size = New System.Drawing.Size(50, 30)
        Me.LabelRp.TabIndex = 6
        Me.LabelRp.Text = "Rp."
        '
        'LabelNominalAtas
        '
        Me.LabelNominalAtas.Font = New System.Drawing.Font("Century Gothic", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNominalAtas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelNominalAtas.Location = New System.Drawing.Point(640, 10)
        Me.LabelNominalAtas.Name = "LabelNominalAtas"
        Me.LabelNominalAtas.Size = New System.Drawing.Size(350, 60)
        Me.LabelNominalAtas.TabIndex = 7
        Me.LabelNominalAtas.Text = "0"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 91)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 20)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Customer"
        '
        'cbKodeCust
        '
        Me.cbKodeCust.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbKodeCust.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbKodeCust.Location = New System.Drawing.Point(80, 88)
        Me.cbKodeCust.Name = "cbKodeCust"
        Me.cbKodeCust.Size = New System.Drawing.Size(120, 21)
        Me.cbKodeCust.TabIndex = 9
        '
        'cbNamaCust
        '
        Me.cbNamaCust.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbNamaCust.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbNamaCust.Location = New System.Drawing.Point(205, 88)
        Me.cbNamaCust.Name = "cbNamaCust"
        Me.cbNamaCust.Size = New System.Drawing.Size(260, 21)
        Me.cbNamaCust.TabIndex = 10
        '
        'btCariCustomer
        '
        Me.btCariCustomer.Location = New System.Drawing.Point(470, 86)
        Me.btCariCustomer.Name = "btCariCustomer"
        Me.btCariCustomer.Size = New System.Drawing.Size(75, 25)
        Me.btCariCustomer.TabIndex = 11
        Me.btCariCustomer.Text = "Cari"
        Me.btCariCustomer.UseVisualStyleBackColor = True
        '
        'btDefaultCust
        '
        Me.btDefaultCust.Location = New System.Drawing.Point(550, 86)
        Me.btDefaultCust.Name = "btDefaultCust"
        Me.btDefaultCust.Size = New System.Drawing.Size(75, 25)
        Me.btDefaultCust.TabIndex = 12
        Me.btDefaultCust.Text = "Default"
        Me.btDefaultCust.UseVisualStyleBackColor = True
        '
        'btLihatProfile
        '
        Me.btLihatProfile.Location = New System.Drawing.Point(630, 86)
        Me.btLihatProfile.Name = "btLihatProfile"
        Me.btLihatProfile.Size = New System.Drawing.Size(75, 25)
        Me.btLihatProfile.TabIndex = 13
        Me.btLihatProfile.Text = "Profil"
        Me.btLihatProfile.UseVisualStyleBackColor = True
        '
        'LabelCustomer
        '
        Me.LabelCustomer.Location = New System.Drawing.Point(710, 91)
        Me.LabelCustomer.Name = "LabelCustomer"
        Me.LabelCustomer.Size = New System.Drawing.Size(280, 20)
        Me.LabelCustomer.TabIndex = 14
        Me.LabelCustomer.Text = "-"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 20)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Sales"
        '
        'cbKodeSales
        '
        Me.cbKodeSales.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbKodeSales.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbKodeSales.Location = New System.Drawing.Point(80, 116)
        Me.cbKodeSales.Name = "cbKodeSales"
        Me.cbKodeSales.Size = New System.Drawing.Size(120, 21)
        Me.cbKodeSales.TabIndex = 16
        '
        'cbNamaSales
        '
        Me.cbNamaSales.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbNamaSales.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbNamaSales.Location = New System.Drawing.Point(205, 116)
        Me.cbNamaSales.Name = "cbNamaSales"
        Me.cbNamaSales.Size = New System.Drawing.Size(260, 21)
        Me.cbNamaSales.TabIndex = 17
        '
        'btCariSales
        '
        Me.btCariSales.Location = New System.Drawing.Point(470, 114)
        Me.btCariSales.Name = "btCariSales"
        Me.btCariSales.Size = New System.Drawing.Size(75, 25)
        Me.btCariSales.TabIndex = 18
        Me.btCariSales.Text = "Cari"
        Me.btCariSales.UseVisualStyleBackColor = True
        '
        'btDefaultSales
        '
        Me.btDefaultSales.Location = New System.Drawing.Point(550, 114)
        Me.btDefaultSales.Name = "btDefaultSales"
        Me.btDefaultSales.Size = New System.Drawing.Size(75, 25)
        Me.btDefaultSales.TabIndex = 19
        Me.btDefaultSales.Text = "Default"
        Me.btDefaultSales.UseVisualStyleBackColor = True
        '
        'PanelBengkel
        '
        Me.PanelBengkel.Controls.Add(Me.Label15)
        Me.PanelBengkel.Controls.Add(Me.tbPlatNomer)
        Me.PanelBengkel.Controls.Add(Me.Label21)
        Me.PanelBengkel.Controls.Add(Me.cbJenisKendaraan)
        Me.PanelBengkel.Controls.Add(Me.Label20)
        Me.PanelBengkel.Controls.Add(Me.cbTipeKendaraan)
        Me.PanelBengkel.Controls.Add(Me.Label19)
        Me.PanelBengkel.Controls.Add(Me.cbNamaTeknisi)
        Me.PanelBengkel.Controls.Add(Me.cbKSG)
        Me.PanelBengkel.Controls.Add(Me.NumericUpDown1)
        Me.PanelBengkel.Controls.Add(Me.Label16)
        Me.PanelBengkel.Controls.Add(Me.tbNoRangka)
        Me.PanelBengkel.Controls.Add(Me.Label17)
        Me.PanelBengkel.Controls.Add(Me.tbNoMesin)
        Me.PanelBengkel.Controls.Add(Me.Label18)
        Me.PanelBengkel.Controls.Add(Me.tbKMSekarang)
        Me.PanelBengkel.Controls.Add(Me.Label14)
        Me.PanelBengkel.Controls.Add(Me.TextBox1)
        Me.PanelBengkel.Controls.Add(Me.Label22)
        Me.PanelBengkel.Controls.Add(Me.lbJudulItem)
        Me.PanelBengkel.Controls.Add(Me.lbTotalItem)
        Me.PanelBengkel.Controls.Add(Me.lbJudulJasa)
        Me.PanelBengkel.Controls.Add(Me.lbTotalJasa)
        Me.PanelBengkel.Location = New System.Drawing.Point(0, 145)
        Me.PanelBengkel.Name = "PanelBengkel"
        Me.PanelBengkel.Size = New System.Drawing.Size(1000, 85)
        Me.PanelBengkel.TabIndex = 20
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(5, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 20)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "Plat Nomer"
        '
        'tbPlatNomer
        '
        Me.tbPlatNomer.Location = New System.Drawing.Point(90, 5)
        Me.tbPlatNomer.Name = "tbPlatNomer"
        Me.tbPlatNomer.Size = New System.Drawing.Size(110, 20)
        Me.tbPlatNomer.TabIndex = 22
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(205, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 20)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "Jenis"
        '
        'cbJenisKendaraan
        '
        Me.cbJenisKendaraan.Location = New System.Drawing.Point(290, 5)
        Me.cbJenisKendaraan.Name = "cbJenisKendaraan"
        Me.cbJenisKendaraan.Size = New System.Drawing.Size(130, 21)
        Me.cbJenisKendaraan.TabIndex = 24
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(425, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 20)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Tipe"
        '
        'cbTipeKendaraan
        '
        Me.cbTipeKendaraan.Location = New System.Drawing.Point(490, 5)
        Me.cbTipeKendaraan.Name = "cbTipeKendaraan"
        Me.cbTipeKendaraan.Size = New System.Drawing.Size(130, 21)
        Me.cbTipeKendaraan.TabIndex = 26
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(625, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 20)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "Teknisi"
        '
        'cbNamaTeknisi
        '
        Me.cbNamaTeknisi.Location = New System.Drawing.Point(690, 5)
        Me.cbNamaTeknisi.Name = "cbNamaTeknisi"
        Me.cbNamaTeknisi.Size = New System.Drawing.Size(150, 21)
        Me.cbNamaTeknisi.TabIndex = 28
        '
        'cbKSG
        '
        Me.cbKSG.Location = New System.Drawing.Point(850, 5)
        Me.cbKSG.Name = "cbKSG"
        Me.cbKSG.Size = New System.Drawing.Size(60, 20)
        Me.cbKSG.TabIndex = 29
        Me.cbKSG.Text = "KSG"
        Me.cbKSG.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Enabled = False
        Me.NumericUpDown1.Location = New System.Drawing.Point(915, 5)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown1.TabIndex = 30
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(5, 35)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 20)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "No Rangka"
        '
        'tbNoRangka
        '
        Me.tbNoRangka.Location = New System.Drawing.Point(90, 32)
        Me.tbNoRangka.Name = "tbNoRangka"
        Me.tbNoRangka.Size = New System.Drawing.Size(110, 20)
        Me.tbNoRangka.TabIndex = 32
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(205, 35)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 20)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "No Mesin"
        '
        'tbNoMesin
        '
        Me.tbNoMesin.Location = New System.Drawing.Point(290, 32)
        Me.tbNoMesin.Name = "tbNoMesin"
        Me.tbNoMesin.Size = New System.Drawing.Size(130, 20)
        Me.tbNoMesin.TabIndex = 34
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(425, 35)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 20)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "KM"
        '
        'tbKMSekarang
        '
        Me.tbKMSekarang.Location = New System.Drawing.Point(490, 32)
        Me.tbKMSekarang.Name = "tbKMSekarang"
        Me.tbKMSekarang.Size = New System.Drawing.Size(130, 20)
        Me.tbKMSekarang.TabIndex = 36
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(625, 35)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 20)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "KM Lalu"
        '
        'TextBox1
        '
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Location = New System.Drawing.Point(690, 32)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(150, 20)
        Me.TextBox1.TabIndex = 38
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(850, 35)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(145, 20)
        Me.Label22.TabIndex = 39
        Me.Label22.Text = ""
        '
        'lbJudulItem
        '
        Me.lbJudulItem.Location = New System.Drawing.Point(5, 60)
        Me.lbJudulItem.Name = "lbJudulItem"
        Me.lbJudulItem.Size = New System.Drawing.Size(150, 20)
        Me.lbJudulItem.TabIndex = 40
        Me.lbJudulItem.Text = "Total Item"
        '
        'lbTotalItem
        '
        Me.lbTotalItem.Location = New System.Drawing.Point(160, 60)
        Me.lbTotalItem.Name = "lbTotalItem"
        Me.lbTotalItem.Size = New System.Drawing.Size(120, 20)
        Me.lbTotalItem.TabIndex = 41
        Me.lbTotalItem.Text = "0"
        '
        'lbJudulJasa
        '
        Me.lbJudulJasa.Location = New System.Drawing.Point(290, 60)
        Me.lbJudulJasa.Name = "lbJudulJasa"
        Me.lbJudulJasa.Size = New System.Drawing.Size(150, 20)
        Me.lbJudulJasa.TabIndex = 42
        Me.lbJudulJasa.Text = "Total Jasa"
        '
        'lbTotalJasa
        '
        Me.lbTotalJasa.Location = New System.Drawing.Point(445, 60)
        Me.lbTotalJasa.Name = "lbTotalJasa"
        Me.lbTotalJasa.Size = New System.Drawing.Size(120, 20)
        Me.lbTotalJasa.TabIndex = 43
        Me.lbTotalJasa.Text = "0"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 235)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 18)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Kode"
        '
        'tbkodebarangbarcode
        '
        Me.tbkodebarangbarcode.Location = New System.Drawing.Point(10, 255)
        Me.tbkodebarangbarcode.Name = "tbkodebarangbarcode"
        Me.tbkodebarangbarcode.Size = New System.Drawing.Size(110, 21)
        Me.tbkodebarangbarcode.TabIndex = 45
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(125, 235)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(230, 18)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Nama Barang"
        '
        'tbnamabarang
        '
        Me.tbnamabarang.Location = New System.Drawing.Point(125, 255)
        Me.tbnamabarang.Name = "tbnamabarang"
        Me.tbnamabarang.Size = New System.Drawing.Size(230, 21)
        Me.tbnamabarang.TabIndex = 47
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(360, 235)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 18)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "Qty"
        '
        'tbqty
        '
        Me.tbqty.Location = New System.Drawing.Point(360, 255)
        Me.tbqty.Name = "tbqty"
        Me.tbqty.Size = New System.Drawing.Size(60, 21)
        Me.tbqty.TabIndex = 49
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(425, 235)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 18)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "Satuan"
        '
        'cbsatuan
        '
        Me.cbsatuan.Location = New System.Drawing.Point(425, 255)
        Me.cbsatuan.Name = "cbsatuan"
        Me.cbsatuan.Size = New System.Drawing.Size(90, 21)
        Me.cbsatuan.TabIndex = 51
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(520, 235)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 18)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "Harga"
        '
        'tbharga
        '
        Me.tbharga.Location = New System.Drawing.Point(520, 255)
        Me.tbharga.Name = "tbharga"
        Me.tbharga.Size = New System.Drawing.Size(90, 21)
        Me.tbharga.TabIndex = 53
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(615, 235)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 18)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "Diskon"
        '
        'tbdiskon
        '
        Me.tbdiskon.Location = New System.Drawing.Point(615, 255)
        Me.tbdiskon.Name = "tbdiskon"
        Me.tbdiskon.Size = New System.Drawing.Size(70, 21)
        Me.tbdiskon.TabIndex = 55
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(690, 235)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 18)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "Disc Qty"
        '
        'tbDiscQty
        '
        Me.tbDiscQty.Location = New System.Drawing.Point(690, 255)
        Me.tbDiscQty.Name = "tbDiscQty"
        Me.tbDiscQty.Size = New System.Drawing.Size(70, 21)
        Me.tbDiscQty.TabIndex = 57
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(765, 235)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 18)
        Me.Label4.TabIndex = 58
        Me.Label4.Text = "Disc Rp"
        '
        'tbdiskonglobal
        '
        Me.tbdiskonglobal.Location = New System.Drawing.Point(765, 255)
        Me.tbdiskonglobal.Name = "tbdiskonglobal"
        Me.tbdiskonglobal.Size = New System.Drawing.Size(80, 21)
        Me.tbdiskonglobal.TabIndex = 59
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(850, 235)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(140, 18)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Total"
        '
        'tbtotal
        '
        Me.tbtotal.ReadOnly = True
        Me.tbtotal.Location = New System.Drawing.Point(850, 255)
        Me.tbtotal.Name = "tbtotal"
        Me.tbtotal.Size = New System.Drawing.Size(140, 21)
        Me.tbtotal.TabIndex = 61
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.is_promo, Me.urutan, Me.jenis, Me.kodebarang, Me.harga_beli, Me.barcode, Me.qty, Me.satuan, Me.nama_barang, Me.harga, Me.diskon, Me.diskon_qty, Me.diskon_rupiah, Me.diskon_rupiah_qty, Me.diskon_rupiah_global, Me.total, Me.idbarang, Me.idsatuan, Me.komisi, Me.hasil_komisi, Me.is_ksg, Me.id_serialnumber, Me.serial_number, Me.level_harga, Me.qty_satuan, Me.total_qty_satuan, Me.satuan_kecil1})
        Me.DataGridView1.Location = New System.Drawing.Point(10, 285)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(980, 325)
        Me.DataGridView1.TabIndex = 62
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.DataGridView2)
        Me.Panel12.Location = New System.Drawing.Point(10, 285)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(980, 325)
        Me.Panel12.TabIndex = 63
        '
        'DataGridView2
        '
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(980, 325)
        Me.DataGridView2.TabIndex = 64
        '
        'PanelFooter
        '
        Me.PanelFooter.Controls.Add(Me.btCariItem)
        Me.PanelFooter.Controls.Add(Me.btHapusItem)
        Me.PanelFooter.Controls.Add(Me.btTunda)
        Me.PanelFooter.Controls.Add(Me.btPanggilYangTunda)
        Me.PanelFooter.Controls.Add(Me.btPrintUlang)
        Me.PanelFooter.Controls.Add(Me.btBayarNota)
        Me.PanelFooter.Controls.Add(Me.btUlangNota)
        Me.PanelFooter.Controls.Add(Me.btRetur)
        Me.PanelFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelFooter.Location = New System.Drawing.Point(0, 620)
        Me.PanelFooter.Name = "PanelFooter"
        Me.PanelFooter.Size = New System.Drawing.Size(1000, 60)
        Me.PanelFooter.TabIndex = 65
        '
        'btCariItem
        '
        Me.btCariItem.Location = New System.Drawing.Point(5, 7)
        Me.btCariItem.Name = "btCariItem"
        Me.btCariItem.Size = New System.Drawing.Size(117, 45)
        Me.btCariItem.TabIndex = 66
        Me.btCariItem.Text = "F1 Cari Item"
        Me.btCariItem.UseVisualStyleBackColor = True
        '
        'btHapusItem
        '
        Me.btHapusItem.Location = New System.Drawing.Point(127, 7)
        Me.btHapusItem.Name = "btHapusItem"
        Me.btHapusItem.Size = New System.Drawing.Size(117, 45)
        Me.btHapusItem.TabIndex = 67
        Me.btHapusItem.Text = "Del Hapus Item"
        Me.btHapusItem.UseVisualStyleBackColor = True
        '
        'btTunda
        '
        Me.btTunda.Location = New System.Drawing.Point(249, 7)
        Me.btTunda.Name = "btTunda"
        Me.btTunda.Size = New System.Drawing.Size(117, 45)
        Me.btTunda.TabIndex = 68
        Me.btTunda.Text = "F5 Tunda"
        Me.btTunda.UseVisualStyleBackColor = True
        '
        'btPanggilYangTunda
        '
        Me.btPanggilYangTunda.Location = New System.Drawing.Point(371, 7)
        Me.btPanggilYangTunda.Name = "btPanggilYangTunda"
        Me.btPanggilYangTunda.Size = New System.Drawing.Size(117, 45)
        Me.btPanggilYangTunda.TabIndex = 69
        Me.btPanggilYangTunda.Text = "F6 Panggil Tunda"
        Me.btPanggilYangTunda.UseVisualStyleBackColor = True
        '
        'btPrintUlang
        '
        Me.btPrintUlang.Location = New System.Drawing.Point(493, 7)
        Me.btPrintUlang.Name = "btPrintUlang"
        Me.btPrintUlang.Size = New System.Drawing.Size(117, 45)
        Me.btPrintUlang.TabIndex = 70
        Me.btPrintUlang.Text = "F9 Print Ulang"
        Me.btPrintUlang.UseVisualStyleBackColor = True
        '
        'btBayarNota
        '
        Me.btBayarNota.Location = New System.Drawing.Point(615, 7)
        Me.btBayarNota.Name = "btBayarNota"
        Me.btBayarNota.Size = New System.Drawing.Size(117, 45)
        Me.btBayarNota.TabIndex = 71
        Me.btBayarNota.Text = "F10 Bayar"
        Me.btBayarNota.UseVisualStyleBackColor = True
        '
        'btUlangNota
        '
        Me.btUlangNota.Location = New System.Drawing.Point(737, 7)
        Me.btUlangNota.Name = "btUlangNota"
        Me.btUlangNota.Size = New System.Drawing.Size(117, 45)
        Me.btUlangNota.TabIndex = 72
        Me.btUlangNota.Text = "F12 Nota Baru"
        Me.btUlangNota.UseVisualStyleBackColor = True
        '
        'btRetur
        '
        Me.btRetur.Location = New System.Drawing.Point(859, 7)
        Me.btRetur.Name = "btRetur"
        Me.btRetur.Size = New System.Drawing.Size(117, 45)
        Me.btRetur.TabIndex = 73
        Me.btRetur.Text = "Retur"
        Me.btRetur.UseVisualStyleBackColor = True
        '
        'is_promo
        '
        Me.is_promo.DataPropertyName = "is_promo"
        Me.is_promo.HeaderText = "Promo"
        Me.is_promo.Name = "is_promo"
        '
        'urutan
        '
        Me.urutan.DataPropertyName = "urutan"
        Me.urutan.HeaderText = "No"
        Me.urutan.Name = "urutan"
        Me.urutan.ReadOnly = True
        '
        'jenis
        '
        Me.jenis.DataPropertyName = "jenis"
        Me.jenis.HeaderText = "Jenis"
        Me.jenis.Name = "jenis"
        Me.jenis.ReadOnly = True
        '
        'kodebarang
        '
        Me.kodebarang.DataPropertyName = "kodebarang"
        Me.kodebarang.HeaderText = "Kode"
        Me.kodebarang.Name = "kodebarang"
        Me.kodebarang.ReadOnly = True
        '
        'harga_beli
        '
        Me.harga_beli.DataPropertyName = "harga_beli"
        Me.harga_beli.HeaderText = "H.Beli"
        Me.harga_beli.Name = "harga_beli"
        Me.harga_beli.ReadOnly = True
        Me.harga_beli.Visible = False
        '
        'barcode
        '
        Me.barcode.DataPropertyName = "barcode"
        Me.barcode.HeaderText = "Barcode"
        Me.barcode.Name = "barcode"
        Me.barcode.ReadOnly = True
        '
        'qty
        '
        Me.qty.DataPropertyName = "qty"
        Me.qty.HeaderText = "Qty"
        Me.qty.Name = "qty"
        '
        'satuan
        '
        Me.satuan.DataPropertyName = "satuan"
        Me.satuan.HeaderText = "Satuan"
        Me.satuan.Name = "satuan"
        Me.satuan.ReadOnly = True
        '
        'nama_barang
        '
        Me.nama_barang.DataPropertyName = "nama_barang"
        Me.nama_barang.HeaderText = "Nama Barang"
        Me.nama_barang.Name = "nama_barang"
        Me.nama_barang.ReadOnly = True
        '
        'harga
        '
        Me.harga.DataPropertyName = "harga"
        Me.harga.HeaderText = "Harga"
        Me.harga.Name = "harga"
        '
        'diskon
        '
        Me.diskon.DataPropertyName = "diskon"
        Me.diskon.HeaderText = "Diskon"
        Me.diskon.Name = "diskon"
        '
        'diskon_qty
        '
        Me.diskon_qty.DataPropertyName = "diskon_qty"
        Me.diskon_qty.HeaderText = "Disc Qty"
        Me.diskon_qty.Name = "diskon_qty"
        '
        'diskon_rupiah
        '
        Me.diskon_rupiah.DataPropertyName = "diskon_rupiah"
        Me.diskon_rupiah.HeaderText = "Disc Rp"
        Me.diskon_rupiah.Name = "diskon_rupiah"
        Me.diskon_rupiah.ReadOnly = True
        Me.diskon_rupiah.Visible = False
        '
        'diskon_rupiah_qty
        '
        Me.diskon_rupiah_qty.DataPropertyName = "diskon_rupiah_qty"
        Me.diskon_rupiah_qty.HeaderText = "Disc Rp Qty"
        Me.diskon_rupiah_qty.Name = "diskon_rupiah_qty"
        Me.diskon_rupiah_qty.ReadOnly = True
        Me.diskon_rupiah_qty.Visible = False
        '
        'diskon_rupiah_global
        '
        Me.diskon_rupiah_global.DataPropertyName = "diskon_rupiah_global"
        Me.diskon_rupiah_global.HeaderText = "Disc Global"
        Me.diskon_rupiah_global.Name = "diskon_rupiah_global"
        '
        'total
        '
        Me.total.DataPropertyName = "total"
        Me.total.HeaderText = "Total"
        Me.total.Name = "total"
        Me.total.ReadOnly = True
        '
        'idbarang
        '
        Me.idbarang.DataPropertyName = "idbarang"
        Me.idbarang.HeaderText = "idbarang"
        Me.idbarang.Name = "idbarang"
        Me.idbarang.ReadOnly = True
        Me.idbarang.Visible = False
        '
        'idsatuan
        '
        Me.idsatuan.DataPropertyName = "idsatuan"
        Me.idsatuan.HeaderText = "idsatuan"
        Me.idsatuan.Name = "idsatuan"
        Me.idsatuan.ReadOnly = True
        Me.idsatuan.Visible = False
        '
        'komisi
        '
        Me.komisi.DataPropertyName = "komisi"
        Me.komisi.HeaderText = "Komisi"
        Me.komisi.Name = "komisi"
        '
        'hasil_komisi
        '
        Me.hasil_komisi.DataPropertyName = "hasil_komisi"
        Me.hasil_komisi.HeaderText = "Hasil Komisi"
        Me.hasil_komisi.Name = "hasil_komisi"
        Me.hasil_komisi.ReadOnly = True
        '
        'is_ksg
        '
        Me.is_ksg.DataPropertyName = "is_ksg"
        Me.is_ksg.FalseValue = 0
        Me.is_ksg.TrueValue = 1
        Me.is_ksg.HeaderText = "KSG"
        Me.is_ksg.Name = "is_ksg"
        '
        'id_serialnumber
        '
        Me.id_serialnumber.DataPropertyName = "id_serialnumber"
        Me.id_serialnumber.HeaderText = "id_serialnumber"
        Me.id_serialnumber.Name = "id_serialnumber"
        Me.id_serialnumber.ReadOnly = True
        Me.id_serialnumber.Visible = False
        '
        'serial_number
        '
        Me.serial_number.DataPropertyName = "serial_number"
        Me.serial_number.HeaderText = "Serial Number"
        Me.serial_number.Name = "serial_number"
        Me.serial_number.ReadOnly = True
        Me.serial_number.Visible = False
        '
        'level_harga
        '
        Me.level_harga.DataPropertyName = "level_harga"
        Me.level_harga.HeaderText = "Level Harga"
        Me.level_harga.Name = "level_harga"
        '
        'qty_satuan
        '
        Me.qty_satuan.DataPropertyName = "qty_satuan"
        Me.qty_satuan.HeaderText = "Qty Satuan"
        Me.qty_satuan.Name = "qty_satuan"
        Me.qty_satuan.ReadOnly = True
        Me.qty_satuan.Visible = False
        '
        'total_qty_satuan
        '
        Me.total_qty_satuan.DataPropertyName = "total_qty_satuan"
        Me.total_qty_satuan.HeaderText = "Total Qty Satuan"
        Me.total_qty_satuan.Name = "total_qty_satuan"
        Me.total_qty_satuan.ReadOnly = True
        Me.total_qty_satuan.Visible = False
        '
        'satuan_kecil1
        '
        Me.satuan_kecil1.DataPropertyName = "satuan_kecil"
        Me.satuan_kecil1.HeaderText = "Satuan Kecil"
        Me.satuan_kecil1.Name = "satuan_kecil1"
        Me.satuan_kecil1.ReadOnly = True
        Me.satuan_kecil1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'pos
        '
        Me.ClientSize = New System.Drawing.Size(1000, 680)
        Me.Controls.Add(Me.PanelHead)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cbKodeCust)
        Me.Controls.Add(Me.cbNamaCust)
        Me.Controls.Add(Me.btCariCustomer)
        Me.Controls.Add(Me.btDefaultCust)
        Me.Controls.Add(Me.btLihatProfile)
        Me.Controls.Add(Me.LabelCustomer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbKodeSales)
        Me.Controls.Add(Me.cbNamaSales)
        Me.Controls.Add(Me.btCariSales)
        Me.Controls.Add(Me.btDefaultSales)
        Me.Controls.Add(Me.PanelBengkel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbkodebarangbarcode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbnamabarang)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.tbqty)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbsatuan)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.tbharga)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tbdiskon)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.tbDiscQty)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbdiskonglobal)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbtotal)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.PanelFooter)
        Me.KeyPreview = True
        Me.Name = "pos"
        Me.Text = "Point of Sales"
        Me.PanelHead.ResumeLayout(False)
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBengkel.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
