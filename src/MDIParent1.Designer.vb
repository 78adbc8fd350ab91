Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.DashboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GantiPasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupplierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PegawaiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SatuanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JabatanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemBarangJasaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrupBarangJasaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BiayaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GudangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KasBankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JenisKendaraanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TipeKendaraanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KartuServisGratisKSGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KlasifikasiAkunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChartOfAccountToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KamarHotelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SumberKamarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArmadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransaksiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.POSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.POSSJToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PenjualanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesReturToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InputDataExpedisiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PembelianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrderBeliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PembelianToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReturBeliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StokToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KoreksiStokToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StokOpnameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpiredKadaluarsaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SerialNumberIMEIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeuanganToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PenerimaanDanaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PembayaranDanaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KSGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbsensiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AkuntansiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JurnalUmumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TutupBukuBulanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TutupBukuTahunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnggaranToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KelompokHartaTetapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HartaTetapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepresiasiHartaTetapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PengafkiranHargaTetapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HotelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransaksiHotelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarAvaibleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarBelumCheckoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MeterListrikToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PoinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GantiOliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaporanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PenjualanToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarHistoryPenjualanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarOmzetKasirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarBarangTidakTerjualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PembelianToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarHisotryPembelianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarBarangTidakTerbeliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StokToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarMinStokToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarOverStokToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KartuStokToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarFastMovingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarSlowMovingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RekapStokToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AkuntasiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaporanKasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaporanKasHarianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LapBukuBesarMenuitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarPiutangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarHutangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarCicilanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabaRugiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArmadaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.STNKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KIRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BengkelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarRutinServisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefundKSGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SlipGajiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarUlangTahunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BukuBesarTamuInapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarExpiredToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManagemenAksesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearTempFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SinkronDataCabangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateVersiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.lbinsert = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbcapslock = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbnumlock = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSLJamTanggal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.NamaUser = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimerJam = New System.Windows.Forms.Timer(Me.components)
        Me.TimerKeyboardCheck = New System.Windows.Forms.Timer(Me.components)
        Me.BWPing = New System.ComponentModel.BackgroundWorker()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.MasterToolStripMenuItem, Me.TransaksiToolStripMenuItem, Me.LaporanToolStripMenuItem, Me.ToolsMenu, Me.ViewMenu, Me.WindowsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(632, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DashboardToolStripMenuItem, Me.GantiPasswordToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'DashboardToolStripMenuItem
        '
        Me.DashboardToolStripMenuItem.Name = "DashboardToolStripMenuItem"
        Me.DashboardToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.DashboardToolStripMenuItem.Text = "Dashboard"
        '
        'GantiPasswordToolStripMenuItem
        '
        Me.GantiPasswordToolStripMenuItem.Name = "GantiPasswordToolStripMenuItem"
        Me.GantiPasswordToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.GantiPasswordToolStripMenuItem.Text = "Ganti Password"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit / Logout"
        '
        'MasterToolStripMenuItem
        '
        Me.MasterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomerToolStripMenuItem, Me.SupplierToolStripMenuItem, Me.PegawaiToolStripMenuItem, Me.SatuanToolStripMenuItem, Me.JabatanToolStripMenuItem, Me.ItemBarangJasaToolStripMenuItem, Me.GrupBarangJasaToolStripMenuItem, Me.BiayaToolStripMenuItem, Me.GudangToolStripMenuItem, Me.KasBankToolStripMenuItem, Me.JenisKendaraanToolStripMenuItem, Me.TipeKendaraanToolStripMenuItem, Me.KartuServisGratisKSGToolStripMenuItem, Me.KlasifikasiAkunToolStripMenuItem, Me.ChartOfAccountToolStripMenuItem1, Me.KamarHotelToolStripMenuItem, Me.SumberKamarToolStripMenuItem, Me.ArmadaToolStripMenuItem})
        Me.MasterToolStripMenuItem.Name = "MasterToolStripMenuItem"
        Me.MasterToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.MasterToolStripMenuItem.Text = "Master"
        '
        'CustomerToolStripMenuItem
        '
        Me.CustomerToolStripMenuItem.Name = "CustomerToolStripMenuItem"
        Me.CustomerToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.CustomerToolStripMenuItem.Text = "Customer"
        '
        'SupplierToolStripMenuItem
        '
        Me.SupplierToolStripMenuItem.Name = "SupplierToolStripMenuItem"
        Me.SupplierToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SupplierToolStripMenuItem.Text = "Supplier"
        '
        'PegawaiToolStripMenuItem
        '
        Me.PegawaiToolStripMenuItem.Name = "PegawaiToolStripMenuItem"
        Me.PegawaiToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.PegawaiToolStripMenuItem.Text = "Pegawai"
        '
        'SatuanToolStripMenuItem
        '
        Me.SatuanToolStripMenuItem.Name = "SatuanToolStripMenuItem"
        Me.SatuanToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SatuanToolStripMenuItem.Text = "Satuan"
        '
        'JabatanToolStripMenuItem
        '
        Me.JabatanToolStripMenuItem.Name = "JabatanToolStripMenuItem"
        Me.JabatanToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.JabatanToolStripMenuItem.Text = "Jabatan"
        '
        'ItemBarangJasaToolStripMenuItem
        '
        Me.ItemBarangJasaToolStripMenuItem.Name = "ItemBarangJasaToolStripMenuItem"
        Me.ItemBarangJasaToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ItemBarangJasaToolStripMenuItem.Text = "Barang && Jasa"
        '
        'GrupBarangJasaToolStripMenuItem
        '
        Me.GrupBarangJasaToolStripMenuItem.Name = "GrupBarangJasaToolStripMenuItem"
        Me.GrupBarangJasaToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.GrupBarangJasaToolStripMenuItem.Text = "Grup Kategori"
        '
        'BiayaToolStripMenuItem
        '
        Me.BiayaToolStripMenuItem.Name = "BiayaToolStripMenuItem"
        Me.BiayaToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.BiayaToolStripMenuItem.Text = "Biaya dan Akun"
        '
        'GudangToolStripMenuItem
        '
        Me.GudangToolStripMenuItem.Name = "GudangToolStripMenuItem"
        Me.GudangToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.GudangToolStripMenuItem.Text = "Gudang"
        '
        'KasBankToolStripMenuItem
        '
        Me.KasBankToolStripMenuItem.Name = "KasBankToolStripMenuItem"
        Me.KasBankToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.KasBankToolStripMenuItem.Text = "Kas Bank"
        '
        'JenisKendaraanToolStripMenuItem
        '
        Me.JenisKendaraanToolStripMenuItem.Name = "JenisKendaraanToolStripMenuItem"
        Me.JenisKendaraanToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.JenisKendaraanToolStripMenuItem.Text = "Kategori Model"
        '
        'TipeKendaraanToolStripMenuItem
        '
        Me.TipeKendaraanToolStripMenuItem.Name = "TipeKendaraanToolStripMenuItem"
        Me.TipeKendaraanToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.TipeKendaraanToolStripMenuItem.Text = "Model Kendaraan"
        '
        'KartuServisGratisKSGToolStripMenuItem
        '
        Me.KartuServisGratisKSGToolStripMenuItem.Name = "KartuServisGratisKSGToolStripMenuItem"
        Me.KartuServisGratisKSGToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.KartuServisGratisKSGToolStripMenuItem.Text = "Kartu Servis Gratis (KSG)"
        '
        'KlasifikasiAkunToolStripMenuItem
        '
        Me.KlasifikasiAkunToolStripMenuItem.Name = "KlasifikasiAkunToolStripMenuItem"
        Me.KlasifikasiAkunToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.KlasifikasiAkunToolStripMenuItem.Text = "Klasifikasi Akun"
        '
        'ChartOfAccountToolStripMenuItem1
        '
        Me.ChartOfAccountToolStripMenuItem1.Name = "ChartOfAccountToolStripMenuItem1"
        Me.ChartOfAccountToolStripMenuItem1.Size = New System.Drawing.Size(200, 22)
        Me.ChartOfAccountToolStripMenuItem1.Text = "Chart of Account"
        '
        'KamarHotelToolStripMenuItem
        '
        Me.KamarHotelToolStripMenuItem.Name = "KamarHotelToolStripMenuItem"
        Me.KamarHotelToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.KamarHotelToolStripMenuItem.Text = "Kamar Hotel"
        '
        'SumberKamarToolStripMenuItem
        '
        Me.SumberKamarToolStripMenuItem.Name = "SumberKamarToolStripMenuItem"
        Me.SumberKamarToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SumberKamarToolStripMenuItem.Text = "Sumber Kamar"
        '
        'ArmadaToolStripMenuItem
        '
        Me.ArmadaToolStripMenuItem.Name = "ArmadaToolStripMenuItem"
        Me.ArmadaToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ArmadaToolStripMenuItem.Text = "Armada"
        '
        'TransaksiToolStripMenuItem
        '
        Me.TransaksiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.POSToolStripMenuItem, Me.POSSJToolStripMenuItem, Me.PenjualanToolStripMenuItem, Me.PembelianToolStripMenuItem, Me.StokToolStripMenuItem, Me.KeuanganToolStripMenuItem, Me.KSGToolStripMenuItem, Me.AbsensiToolStripMenuItem, Me.AkuntansiToolStripMenuItem, Me.HotelToolStripMenuItem, Me.PoinToolStripMenuItem, Me.GantiOliToolStripMenuItem})
        Me.TransaksiToolStripMenuItem.Name = "TransaksiToolStripMenuItem"
        Me.TransaksiToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.TransaksiToolStripMenuItem.Text = "Transaksi"
        '
        'POSToolStripMenuItem
        '
        Me.POSToolStripMenuItem.Name = "POSToolStripMenuItem"
        Me.POSToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.POSToolStripMenuItem.Text = "POS"
        '
        'POSSJToolStripMenuItem
        '
        Me.POSSJToolStripMenuItem.Name = "POSSJToolStripMenuItem"
        Me.POSSJToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.POSSJToolStripMenuItem.Text = "POS (Tanpa Harga)"
        '
        'PenjualanToolStripMenuItem
        '
        Me.PenjualanToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalesOrderToolStripMenuItem, Me.SalesInvoiceToolStripMenuItem, Me.SalesReturToolStripMenuItem, Me.InputDataExpedisiToolStripMenuItem})
        Me.PenjualanToolStripMenuItem.Name = "PenjualanToolStripMenuItem"
        Me.PenjualanToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.PenjualanToolStripMenuItem.Text = "Penjualan"
        '
        'SalesOrderToolStripMenuItem
        '
        Me.SalesOrderToolStripMenuItem.Name = "SalesOrderToolStripMenuItem"
        Me.SalesOrderToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SalesOrderToolStripMenuItem.Text = "Sales Order"
        Me.SalesOrderToolStripMenuItem.Visible = False
        '
        'SalesInvoiceToolStripMenuItem
        '
        Me.SalesInvoiceToolStripMenuItem.Name = "SalesInvoiceToolStripMenuItem"
        Me.SalesInvoiceToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SalesInvoiceToolStripMenuItem.Text = "Sales Invoice"
        '
        'SalesReturToolStripMenuItem
        '
        Me.SalesReturToolStripMenuItem.Name = "SalesReturToolStripMenuItem"
        Me.SalesReturToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SalesReturToolStripMenuItem.Text = "Sales Retur"
        Me.SalesReturToolStripMenuItem.Visible = False
        '
        'InputDataExpedisiToolStripMenuItem
        '
        Me.InputDataExpedisiToolStripMenuItem.Name = "InputDataExpedisiToolStripMenuItem"
        Me.InputDataExpedisiToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.InputDataExpedisiToolStripMenuItem.Text = "Input Data Expedisi"
        '
        'PembelianToolStripMenuItem
        '
        Me.PembelianToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrderBeliToolStripMenuItem, Me.PembelianToolStripMenuItem1, Me.ReturBeliToolStripMenuItem})
        Me.PembelianToolStripMenuItem.Name = "PembelianToolStripMenuItem"
        Me.PembelianToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.PembelianToolStripMenuItem.Text = "Pembelian"
        '
        'OrderBeliToolStripMenuItem
        '
        Me.OrderBeliToolStripMenuItem.Name = "OrderBeliToolStripMenuItem"
        Me.OrderBeliToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OrderBeliToolStripMenuItem.Text = "Order Beli"
        Me.OrderBeliToolStripMenuItem.Visible = False
        '
        'PembelianToolStripMenuItem1
        '
        Me.PembelianToolStripMenuItem1.Name = "PembelianToolStripMenuItem1"
        Me.PembelianToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.PembelianToolStripMenuItem1.Text = "Pembelian"
        '
        'ReturBeliToolStripMenuItem
        '
        Me.ReturBeliToolStripMenuItem.Name = "ReturBeliToolStripMenuItem"
        Me.ReturBeliToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ReturBeliToolStripMenuItem.Text = "Retur Beli"
        Me.ReturBeliToolStripMenuItem.Visible = False
        '
        'StokToolStripMenuItem
        '
        Me.StokToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KoreksiStokToolStripMenuItem, Me.StokOpnameToolStripMenuItem, Me.ExpiredKadaluarsaToolStripMenuItem, Me.SerialNumberIMEIToolStripMenuItem})
        Me.StokToolStripMenuItem.Name = "StokToolStripMenuItem"
        Me.StokToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.StokToolStripMenuItem.Text = "Stok"
        '
        'KoreksiStokToolStripMenuItem
        '
        Me.KoreksiStokToolStripMenuItem.Name = "KoreksiStokToolStripMenuItem"
        Me.KoreksiStokToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.KoreksiStokToolStripMenuItem.Text = "Koreksi Stok"
        '
        'StokOpnameToolStripMenuItem
        '
        Me.StokOpnameToolStripMenuItem.Name = "StokOpnameToolStripMenuItem"
        Me.StokOpnameToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.StokOpnameToolStripMenuItem.Text = "Stok Opname"
        '
        'ExpiredKadaluarsaToolStripMenuItem
        '
        Me.ExpiredKadaluarsaToolStripMenuItem.Name = "ExpiredKadaluarsaToolStripMenuItem"
        Me.ExpiredKadaluarsaToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ExpiredKadaluarsaToolStripMenuItem.Text = "Expired Kadaluarsa"
        '
        'SerialNumberIMEIToolStripMenuItem
        '
        Me.SerialNumberIMEIToolStripMenuItem.Name = "SerialNumberIMEIToolStripMenuItem"
        Me.SerialNumberIMEIToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.SerialNumberIMEIToolStripMenuItem.Text = "Serial Number IMEI"
        '
        'KeuanganToolStripMenuItem
        '
        Me.KeuanganToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PenerimaanDanaToolStripMenuItem1, Me.PembayaranDanaToolStripMenuItem})
        Me.KeuanganToolStripMenuItem.Name = "KeuanganToolStripMenuItem"
        Me.KeuanganToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.KeuanganToolStripMenuItem.Text = "Keuangan"
        '
        'PenerimaanDanaToolStripMenuItem1
        '
        Me.PenerimaanDanaToolStripMenuItem1.Name = "PenerimaanDanaToolStripMenuItem1"
        Me.PenerimaanDanaToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.PenerimaanDanaToolStripMenuItem1.Text = "Penerimaan Dana"
        '
        'PembayaranDanaToolStripMenuItem
        '
        Me.PembayaranDanaToolStripMenuItem.Name = "PembayaranDanaToolStripMenuItem"
        Me.PembayaranDanaToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.PembayaranDanaToolStripMenuItem.Text = "Pembayaran Dana"
        '
        'KSGToolStripMenuItem
        '
        Me.KSGToolStripMenuItem.Name = "KSGToolStripMenuItem"
        Me.KSGToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.KSGToolStripMenuItem.Text = "Refund KSG"
        '
        'AbsensiToolStripMenuItem
        '
        Me.AbsensiToolStripMenuItem.Name = "AbsensiToolStripMenuItem"
        Me.AbsensiToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.AbsensiToolStripMenuItem.Text = "Absensi"
        '
        'AkuntansiToolStripMenuItem
        '
        Me.AkuntansiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JurnalUmumToolStripMenuItem, Me.TutupBukuBulanToolStripMenuItem, Me.TutupBukuTahunToolStripMenuItem, Me.AnggaranToolStripMenuItem, Me.KelompokHartaTetapToolStripMenuItem, Me.HartaTetapToolStripMenuItem, Me.DepresiasiHartaTetapToolStripMenuItem, Me.PengafkiranHargaTetapToolStripMenuItem})
        Me.AkuntansiToolStripMenuItem.Name = "AkuntansiToolStripMenuItem"
        Me.AkuntansiToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.AkuntansiToolStripMenuItem.Text = "Akuntansi"
        '
        'JurnalUmumToolStripMenuItem
        '
        Me.JurnalUmumToolStripMenuItem.Name = "JurnalUmumToolStripMenuItem"
        Me.JurnalUmumToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.JurnalUmumToolStripMenuItem.Text = "Jurnal Umum"
        '
        'TutupBukuBulanToolStripMenuItem
        '
        Me.TutupBukuBulanToolStripMenuItem.Name = "TutupBukuBulanToolStripMenuItem"
        Me.TutupBukuBulanToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.TutupBukuBulanToolStripMenuItem.Text = "Tutup Buku Bulan"
        '
        'TutupBukuTahunToolStripMenuItem
        '
        Me.TutupBukuTahunToolStripMenuItem.Name = "TutupBukuTahunToolStripMenuItem"
        Me.TutupBukuTahunToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.TutupBukuTahunToolStripMenuItem.Text = "Tutup Buku Tahun"
        '
        'AnggaranToolStripMenuItem
        '
        Me.AnggaranToolStripMenuItem.Name = "AnggaranToolStripMenuItem"
        Me.AnggaranToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.AnggaranToolStripMenuItem.Text = "Anggaran"
        '
        'KelompokHartaTetapToolStripMenuItem
        '
        Me.KelompokHartaTetapToolStripMenuItem.Name = "KelompokHartaTetapToolStripMenuItem"
        Me.KelompokHartaTetapToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.KelompokHartaTetapToolStripMenuItem.Text = "Kelompok Harta Tetap"
        '
        'HartaTetapToolStripMenuItem
        '
        Me.HartaTetapToolStripMenuItem.Name = "HartaTetapToolStripMenuItem"
        Me.HartaTetapToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.HartaTetapToolStripMenuItem.Text = "Harta Tetap"
        '
        'DepresiasiHartaTetapToolStripMenuItem
        '
        Me.DepresiasiHartaTetapToolStripMenuItem.Name = "DepresiasiHartaTetapToolStripMenuItem"
        Me.DepresiasiHartaTetapToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.DepresiasiHartaTetapToolStripMenuItem.Text = "Depresiasi Harta Tetap"
        '
        'PengafkiranHargaTetapToolStripMenuItem
        '
        Me.PengafkiranHargaTetapToolStripMenuItem.Name = "PengafkiranHargaTetapToolStripMenuItem"
        Me.PengafkiranHargaTetapToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.PengafkiranHargaTetapToolStripMenuItem.Text = "Pengafkiran Harga Tetap"
        '
        'HotelToolStripMenuItem
        '
        Me.HotelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TransaksiHotelToolStripMenuItem, Me.DaftarAvaibleToolStripMenuItem, Me.DaftarBelumCheckoutToolStripMenuItem, Me.MeterListrikToolStripMenuItem})
        Me.HotelToolStripMenuItem.Name = "HotelToolStripMenuItem"
        Me.HotelToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.HotelToolStripMenuItem.Text = "Hotel"
        '
        'TransaksiHotelToolStripMenuItem
        '
        Me.TransaksiHotelToolStripMenuItem.Name = "TransaksiHotelToolStripMenuItem"
        Me.TransaksiHotelToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.TransaksiHotelToolStripMenuItem.Text = "Transaksi Hotel"
        '
        'DaftarAvaibleToolStripMenuItem
        '
        Me.DaftarAvaibleToolStripMenuItem.Name = "DaftarAvaibleToolStripMenuItem"
        Me.DaftarAvaibleToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.DaftarAvaibleToolStripMenuItem.Text = "Daftar Kamar Available"
        '
        'DaftarBelumCheckoutToolStripMenuItem
        '
        Me.DaftarBelumCheckoutToolStripMenuItem.Name = "DaftarBelumCheckoutToolStripMenuItem"
        Me.DaftarBelumCheckoutToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.DaftarBelumCheckoutToolStripMenuItem.Text = "Daftar Belum Checkout"
        '
        'MeterListrikToolStripMenuItem
        '
        Me.MeterListrikToolStripMenuItem.Name = "MeterListrikToolStripMenuItem"
        Me.MeterListrikToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.MeterListrikToolStripMenuItem.Text = "Meter Listrik"
        '
        'PoinToolStripMenuItem
        '
        Me.PoinToolStripMenuItem.Name = "PoinToolStripMenuItem"
        Me.PoinToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.PoinToolStripMenuItem.Text = "Poin"
        '
        'GantiOliToolStripMenuItem
        '
        Me.GantiOliToolStripMenuItem.Name = "GantiOliToolStripMenuItem"
        Me.GantiOliToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.GantiOliToolStripMenuItem.Text = "Ganti Oli"
        '
        'LaporanToolStripMenuItem
        '
        Me.LaporanToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PenjualanToolStripMenuItem1, Me.PembelianToolStripMenuItem2, Me.StokToolStripMenuItem1, Me.AkuntasiToolStripMenuItem, Me.ArmadaToolStripMenuItem1, Me.BengkelToolStripMenuItem, Me.SlipGajiToolStripMenuItem, Me.DaftarUlangTahunToolStripMenuItem, Me.BukuBesarTamuInapToolStripMenuItem, Me.DaftarExpiredToolStripMenuItem})
        Me.LaporanToolStripMenuItem.Name = "LaporanToolStripMenuItem"
        Me.LaporanToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.LaporanToolStripMenuItem.Text = "Laporan"
        '
        'PenjualanToolStripMenuItem1
        '
        Me.PenjualanToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DaftarHistoryPenjualanToolStripMenuItem, Me.DaftarOmzetKasirToolStripMenuItem, Me.DaftarBarangTidakTerjualToolStripMenuItem})
        Me.PenjualanToolStripMenuItem1.Name = "PenjualanToolStripMenuItem1"
        Me.PenjualanToolStripMenuItem1.Size = New System.Drawing.Size(191, 22)
        Me.PenjualanToolStripMenuItem1.Text = "Penjualan"
        '
        'DaftarHistoryPenjualanToolStripMenuItem
        '
        Me.DaftarHistoryPenjualanToolStripMenuItem.Name = "DaftarHistoryPenjualanToolStripMenuItem"
        Me.DaftarHistoryPenjualanToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.DaftarHistoryPenjualanToolStripMenuItem.Text = "Daftar History Penjualan dan Retur"
        '
        'DaftarOmzetKasirToolStripMenuItem
        '
        Me.DaftarOmzetKasirToolStripMenuItem.Name = "DaftarOmzetKasirToolStripMenuItem"
        Me.DaftarOmzetKasirToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.DaftarOmzetKasirToolStripMenuItem.Text = "Daftar Omzet Kasir"
        '
        'DaftarBarangTidakTerjualToolStripMenuItem
        '
        Me.DaftarBarangTidakTerjualToolStripMenuItem.Name = "DaftarBarangTidakTerjualToolStripMenuItem"
        Me.DaftarBarangTidakTerjualToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.DaftarBarangTidakTerjualToolStripMenuItem.Text = "Daftar Barang Tidak Terjual"
        '
        'PembelianToolStripMenuItem2
        '
        Me.PembelianToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DaftarHisotryPembelianToolStripMenuItem, Me.DaftarBarangTidakTerbeliToolStripMenuItem})
        Me.PembelianToolStripMenuItem2.Name = "PembelianToolStripMenuItem2"
        Me.PembelianToolStripMenuItem2.Size = New System.Drawing.Size(191, 22)
        Me.PembelianToolStripMenuItem2.Text = "Pembelian"
        '
        'DaftarHisotryPembelianToolStripMenuItem
        '
        Me.DaftarHisotryPembelianToolStripMenuItem.Name = "DaftarHisotryPembelianToolStripMenuItem"
        Me.DaftarHisotryPembelianToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.DaftarHisotryPembelianToolStripMenuItem.Text = "Daftar History Pembelian dan Retur"
        '
        'DaftarBarangTidakTerbeliToolStripMenuItem
        '
        Me.DaftarBarangTidakTerbeliToolStripMenuItem.Name = "DaftarBarangTidakTerbeliToolStripMenuItem"
        Me.DaftarBarangTidakTerbeliToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.DaftarBarangTidakTerbeliToolStripMenuItem.Text = "Daftar Barang Tidak Terbeli"
        '
        'StokToolStripMenuItem1
        '
        Me.StokToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DaftarMinStokToolStripMenuItem, Me.DaftarOverStokToolStripMenuItem, Me.KartuStokToolStripMenuItem1, Me.DaftarFastMovingToolStripMenuItem, Me.DaftarSlowMovingToolStripMenuItem, Me.RekapStokToolStripMenuItem})
        Me.StokToolStripMenuItem1.Name = "StokToolStripMenuItem1"
        Me.StokToolStripMenuItem1.Size = New System.Drawing.Size(191, 22)
        Me.StokToolStripMenuItem1.Text = "Stok"
        '
        'DaftarMinStokToolStripMenuItem
        '
        Me.DaftarMinStokToolStripMenuItem.Name = "DaftarMinStokToolStripMenuItem"
        Me.DaftarMinStokToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.DaftarMinStokToolStripMenuItem.Text = "Daftar Min Stok"
        '
        'DaftarOverStokToolStripMenuItem
        '
        Me.DaftarOverStokToolStripMenuItem.Name = "DaftarOverStokToolStripMenuItem"
        Me.DaftarOverStokToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.DaftarOverStokToolStripMenuItem.Text = "Daftar Over Stok"
        '
        'KartuStokToolStripMenuItem1
        '
        Me.KartuStokToolStripMenuItem1.Name = "KartuStokToolStripMenuItem1"
        Me.KartuStokToolStripMenuItem1.Size = New System.Drawing.Size(178, 22)
        Me.KartuStokToolStripMenuItem1.Text = "Kartu Stok"
        '
        'DaftarFastMovingToolStripMenuItem
        '
        Me.DaftarFastMovingToolStripMenuItem.Name = "DaftarFastMovingToolStripMenuItem"
        Me.DaftarFastMovingToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.DaftarFastMovingToolStripMenuItem.Text = "Daftar Fast Moving"
        '
        'DaftarSlowMovingToolStripMenuItem
        '
        Me.DaftarSlowMovingToolStripMenuItem.Name = "DaftarSlowMovingToolStripMenuItem"
        Me.DaftarSlowMovingToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.DaftarSlowMovingToolStripMenuItem.Text = "Daftar Slow Moving"
        '
        'RekapStokToolStripMenuItem
        '
        Me.RekapStokToolStripMenuItem.Name = "RekapStokToolStripMenuItem"
        Me.RekapStokToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.RekapStokToolStripMenuItem.Text = "Rekap Stok"
        '
        'AkuntasiToolStripMenuItem
        '
        Me.AkuntasiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LaporanKasToolStripMenuItem, Me.LaporanKasHarianToolStripMenuItem, Me.LapBukuBesarMenuitem, Me.DaftarPiutangToolStripMenuItem, Me.DaftarHutangToolStripMenuItem, Me.DaftarCicilanToolStripMenuItem, Me.LabaRugiToolStripMenuItem})
        Me.AkuntasiToolStripMenuItem.Name = "AkuntasiToolStripMenuItem"
        Me.AkuntasiToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.AkuntasiToolStripMenuItem.Text = "Keuangan Akuntasi"
        '
        'LaporanKasToolStripMenuItem
        '
        Me.LaporanKasToolStripMenuItem.Name = "LaporanKasToolStripMenuItem"
        Me.LaporanKasToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.LaporanKasToolStripMenuItem.Text = "Laporan Kas"
        '
        'LaporanKasHarianToolStripMenuItem
        '
        Me.LaporanKasHarianToolStripMenuItem.Name = "LaporanKasHarianToolStripMenuItem"
        Me.LaporanKasHarianToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.LaporanKasHarianToolStripMenuItem.Text = "Laporan Kas Harian"
        '
        'LapBukuBesarMenuitem
        '
        Me.LapBukuBesarMenuitem.Name = "LapBukuBesarMenuitem"
        Me.LapBukuBesarMenuitem.Size = New System.Drawing.Size(178, 22)
        Me.LapBukuBesarMenuitem.Text = "Laporan Buku Besar"
        '
        'DaftarPiutangToolStripMenuItem
        '
        Me.DaftarPiutangToolStripMenuItem.Name = "DaftarPiutangToolStripMenuItem"
        Me.DaftarPiutangToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.DaftarPiutangToolStripMenuItem.Text = "Daftar Piutang"
        '
        'DaftarHutangToolStripMenuItem
        '
        Me.DaftarHutangToolStripMenuItem.Name = "DaftarHutangToolStripMenuItem"
        Me.DaftarHutangToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.DaftarHutangToolStripMenuItem.Text = "Daftar Hutang"
        '
        'DaftarCicilanToolStripMenuItem
        '
        Me.DaftarCicilanToolStripMenuItem.Name = "DaftarCicilanToolStripMenuItem"
        Me.DaftarCicilanToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.DaftarCicilanToolStripMenuItem.Text = "Daftar Cicilan"
        '
        'LabaRugiToolStripMenuItem
        '
        Me.LabaRugiToolStripMenuItem.Name = "LabaRugiToolStripMenuItem"
        Me.LabaRugiToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.LabaRugiToolStripMenuItem.Text = "Laba Rugi"
        '
        'ArmadaToolStripMenuItem1
        '
        Me.ArmadaToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.STNKToolStripMenuItem, Me.KIRToolStripMenuItem})
        Me.ArmadaToolStripMenuItem1.Name = "ArmadaToolStripMenuItem1"
        Me.ArmadaToolStripMenuItem1.Size = New System.Drawing.Size(191, 22)
        Me.ArmadaToolStripMenuItem1.Text = "Armada"
        '
        'STNKToolStripMenuItem
        '
        Me.STNKToolStripMenuItem.Name = "STNKToolStripMenuItem"
        Me.STNKToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.STNKToolStripMenuItem.Text = "STNK"
        '
        'KIRToolStripMenuItem
        '
        Me.KIRToolStripMenuItem.Name = "KIRToolStripMenuItem"
        Me.KIRToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.KIRToolStripMenuItem.Text = "KIR"
        '
        'BengkelToolStripMenuItem
        '
        Me.BengkelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DaftarRutinServisToolStripMenuItem, Me.RefundKSGToolStripMenuItem})
        Me.BengkelToolStripMenuItem.Name = "BengkelToolStripMenuItem"
        Me.BengkelToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.BengkelToolStripMenuItem.Text = "Bengkel"
        '
        'DaftarRutinServisToolStripMenuItem
        '
        Me.DaftarRutinServisToolStripMenuItem.Name = "DaftarRutinServisToolStripMenuItem"
        Me.DaftarRutinServisToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.DaftarRutinServisToolStripMenuItem.Text = "Daftar Servis Mendatang"
        '
        'RefundKSGToolStripMenuItem
        '
        Me.RefundKSGToolStripMenuItem.Name = "RefundKSGToolStripMenuItem"
        Me.RefundKSGToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.RefundKSGToolStripMenuItem.Text = "Refund KSG"
        '
        'SlipGajiToolStripMenuItem
        '
        Me.SlipGajiToolStripMenuItem.Name = "SlipGajiToolStripMenuItem"
        Me.SlipGajiToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.SlipGajiToolStripMenuItem.Text = "Slip Gaji"
        '
        'DaftarUlangTahunToolStripMenuItem
        '
        Me.DaftarUlangTahunToolStripMenuItem.Name = "DaftarUlangTahunToolStripMenuItem"
        Me.DaftarUlangTahunToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.DaftarUlangTahunToolStripMenuItem.Text = "Daftar Ulang Tahun"
        '
        'BukuBesarTamuInapToolStripMenuItem
        '
        Me.BukuBesarTamuInapToolStripMenuItem.Name = "BukuBesarTamuInapToolStripMenuItem"
        Me.BukuBesarTamuInapToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.BukuBesarTamuInapToolStripMenuItem.Text = "Buku Besar Tamu Inap"
        '
        'DaftarExpiredToolStripMenuItem
        '
        Me.DaftarExpiredToolStripMenuItem.Name = "DaftarExpiredToolStripMenuItem"
        Me.DaftarExpiredToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.DaftarExpiredToolStripMenuItem.Text = "Daftar Expired"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.ManagemenAksesToolStripMenuItem, Me.DaftarUserToolStripMenuItem, Me.ImportExcelToolStripMenuItem, Me.ClearTempFolderToolStripMenuItem, Me.SinkronDataCabangToolStripMenuItem, Me.UpdateVersiToolStripMenuItem, Me.SettingReportToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(47, 20)
        Me.ToolsMenu.Text = "&Tools"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'ManagemenAksesToolStripMenuItem
        '
        Me.ManagemenAksesToolStripMenuItem.Name = "ManagemenAksesToolStripMenuItem"
        Me.ManagemenAksesToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ManagemenAksesToolStripMenuItem.Text = "Managemen Akses"
        '
        'DaftarUserToolStripMenuItem
        '
        Me.DaftarUserToolStripMenuItem.Name = "DaftarUserToolStripMenuItem"
        Me.DaftarUserToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.DaftarUserToolStripMenuItem.Text = "Daftar User"
        '
        'ImportExcelToolStripMenuItem
        '
        Me.ImportExcelToolStripMenuItem.Name = "ImportExcelToolStripMenuItem"
        Me.ImportExcelToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ImportExcelToolStripMenuItem.Text = "Import Excel"
        '
        'ClearTempFolderToolStripMenuItem
        '
        Me.ClearTempFolderToolStripMenuItem.Name = "ClearTempFolderToolStripMenuItem"
        Me.ClearTempFolderToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ClearTempFolderToolStripMenuItem.Text = "Clear Temp Folder"
        '
        'SinkronDataCabangToolStripMenuItem
        '
        Me.SinkronDataCabangToolStripMenuItem.Name = "SinkronDataCabangToolStripMenuItem"
        Me.SinkronDataCabangToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.SinkronDataCabangToolStripMenuItem.Text = "Sinkron Data Cabang"
        '
        'UpdateVersiToolStripMenuItem
        '
        Me.UpdateVersiToolStripMenuItem.Name = "UpdateVersiToolStripMenuItem"
        Me.UpdateVersiToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.UpdateVersiToolStripMenuItem.Text = "Update Apps dan Versi"
        '
        'SettingReportToolStripMenuItem
        '
        Me.SettingReportToolStripMenuItem.Name = "SettingReportToolStripMenuItem"
        Me.SettingReportToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.SettingReportToolStripMenuItem.Text = "Setting Report"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(44, 20)
        Me.ViewMenu.Text = "&View"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ToolBarToolStripMenuItem.Text = "&Toolbar"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.StatusBarToolStripMenuItem.Text = "&Status Bar"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(68, 20)
        Me.WindowsMenu.Text = "&Windows"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascade"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile &Vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile &Horizontal"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbinsert, Me.lbcapslock, Me.lbnumlock, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel1, Me.TSLJamTanggal, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel, Me.NamaUser})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 429)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(632, 24)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'lbinsert
        '
        Me.lbinsert.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lbinsert.ForeColor = System.Drawing.Color.Gray
        Me.lbinsert.Name = "lbinsert"
        Me.lbinsert.Size = New System.Drawing.Size(40, 19)
        Me.lbinsert.Text = "Insert"
        '
        'lbcapslock
        '
        Me.lbcapslock.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lbcapslock.ForeColor = System.Drawing.Color.Gray
        Me.lbcapslock.Name = "lbcapslock"
        Me.lbcapslock.Size = New System.Drawing.Size(59, 19)
        Me.lbcapslock.Text = "Capslock"
        '
        'lbnumlock
        '
        Me.lbnumlock.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lbnumlock.ForeColor = System.Drawing.Color.Gray
        Me.lbnumlock.Name = "lbnumlock"
        Me.lbnumlock.Size = New System.Drawing.Size(60, 19)
        Me.lbnumlock.Text = "Numlock"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(31, 19)
        Me.ToolStripStatusLabel6.Text = "        "
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(31, 19)
        Me.ToolStripStatusLabel4.Text = "Ping"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(32, 19)
        Me.ToolStripStatusLabel5.Text = "0 ms"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(31, 19)
        Me.ToolStripStatusLabel3.Text = "        "
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 19)
        Me.ToolStripStatusLabel1.Text = "Status"
        '
        'TSLJamTanggal
        '
        Me.TSLJamTanggal.Name = "TSLJamTanggal"
        Me.TSLJamTanggal.Size = New System.Drawing.Size(49, 19)
        Me.TSLJamTanggal.Text = "00:00:00"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(31, 19)
        Me.ToolStripStatusLabel2.Text = "        "
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(78, 19)
        Me.ToolStripStatusLabel.Text = "Status Login :"
        '
        'NamaUser
        '
        Me.NamaUser.Name = "NamaUser"
        Me.NamaUser.Size = New System.Drawing.Size(12, 19)
        Me.NamaUser.Text = "-"
        '
        'TimerJam
        '
        Me.TimerJam.Enabled = True
        Me.TimerJam.Interval = 1000
        '
        'TimerKeyboardCheck
        '
        Me.TimerKeyboardCheck.Enabled = True
        Me.TimerKeyboardCheck.Interval = 500
        '
        'BWPing
        '
        Me.BWPing.WorkerReportsProgress = True
        Me.BWPing.WorkerSupportsCancellation = True
        '
        'MDIParent1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 453)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIParent1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Integrated System"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
