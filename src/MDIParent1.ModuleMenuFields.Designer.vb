Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    Friend WithEvents BiayaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaporanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SlipGajiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StokToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KoreksiStokToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StokOpnameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KSGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KartuServisGratisKSGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManagemenAksesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeuanganToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PenerimaanDanaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PembayaranDanaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarUserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarUlangTahunToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrupBarangJasaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbsensiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DashboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KlasifikasiAkunToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChartOfAccountToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AkuntansiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JurnalUmumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TutupBukuBulanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TutupBukuTahunToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnggaranToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KelompokHartaTetapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HartaTetapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DepresiasiHartaTetapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PengafkiranHargaTetapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AkuntasiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExpiredKadaluarsaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarExpiredToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SerialNumberIMEIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KamarHotelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HotelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransaksiHotelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SumberKamarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarAvaibleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarBelumCheckoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BukuBesarTamuInapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MeterListrikToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PoinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
