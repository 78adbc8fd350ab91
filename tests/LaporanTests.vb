''' <summary>Report lists of master_satuan: opened from the MDIParent1 menu as the admin, their figures checked
''' against notes saved through transakiForm (the list's Tambah) and payments saved through the list's Bayar (tambah_trxdana).</summary>
Public Class LaporanTests
    Inherits TesJendela

    ''' <summary>
    ''' Each test instance logs in again, so every test starts with its own main window.
    ''' </summary>
    Private ReadOnly utama As MDIParent1
    ''' <summary>
    ''' Shared ids seeded once per run; an idrec is never 0, so pelanggan = 0 means the seeding has
    ''' not run yet.
    ''' </summary>
    Private Shared pelanggan, pemasok, sales, kas As Integer

    Public Sub New()
        SiapDatabase()
        If pelanggan = 0 Then
            pelanggan = Sql("insert into m_supp_cust (kode,nama,alamat,status,aktif,level_harga) values ('LAPC','LAP PELANGGAN','JL LAP',1,1,1)")
            pemasok = Sql("insert into m_supp_cust (kode,nama,alamat,status,aktif) values ('LAPS','LAP PEMASOK','JL LAP',2,1)")
            ' The SALES row comes with the schema and is not inserted here.
            sales = CInt(Skalar("select idrec from m_supp_cust where kode='SALES' and status=3"))
            ' The kas/bank account that payments go into and that the kas report filters on.
            kas = Sql("insert into m_satuan (nama_satuan,status,aktif,komisi) values ('LAP BANK',4,1,0)")
            ' A second warehouse, used only by the per-warehouse stock test.
            Sql("insert into m_satuan (nama_satuan,status,aktif) values ('LAP GUDANG 2',3,1)")
        End If
        utama = BukaUtama()
    End Sub

    ''' <summary>An item with one PCS unit (bought at 4000, sold at 10000) and no stock.</summary>
    Private Shared Function Barang(kode As String) As Integer
        ' Item names are "BARANG " plus the kode, and the tests search by that kode.
        Dim id = Sql("insert into m_barang (kodebarang,nama_barang,statusbarangjasa,aktif,komisi) values ('" & kode & "','BARANG " & kode & "',1,1,0)")
        ' Buy price 4000 and sell price 10000 at every level, so, for example, 3 sold come to
        ' 30000 in sales with 12000 in cost.
        Sql("insert into m_barang_detail (idrec_barang,idrec_satuan,urutan,qty_satuan,harga_beli,harga_jual,harga_jual2,harga_jual3,harga_jual4,harga_jual5) values (" & id &
            ",(select idrec from m_satuan where nama_satuan='PCS' and status=1),1,1,4000,10000,10000,10000,10000,10000)")
        Return id
    End Function

    ''' <summary>A note from the list's Tambah (salesinvoice or buyinvoice), dated hari days from now: one line kode x qty.</summary>
    Private Sub Nota(menu As ToolStripMenuItem, idSuppCust As Integer, kode As String, qty As Double, hari As Integer)
        ' A fresh list is opened for each note and closed at the end, so BukaDaftar's Last()
        ' lookup never picks a stale list.
        Dim daftar = BukaDaftar(utama, menu)
        Dim pesan = Tangkap(Sub() Dalam(Of transakiForm)(Sub() daftar.tsbTambah.PerformClick(),
                                                         Sub(f)
                                                             ' Negative hari dates the note in the past, which
                                                             ' lets a test put a movement outside the default
                                                             ' range.
                                                             f.DateTimePicker1.Value = Date.Now.AddDays(hari)
                                                             f.cbKodeCustomer.SelectedValue = idSuppCust
                                                             f.cbKodeSales.SelectedValue = sales
                                                             f.tbkodebarangbarcode.Text = kode
                                                             ' Enter on the barcode box adds the item line, then
                                                             ' Enter on qty sets its quantity.
                                                             Tekan(f.tbkodebarangbarcode)
                                                             f.tbqty.Text = qty
                                                             Tekan(f.tbqty)
                                                             ' Saving and closing ends the modal, so Dalam finds
                                                             ' the form already closed.
                                                             f.SimpanDanTutupToolStripMenuItem.PerformClick()
                                                         End Sub))
        Assert.Equal(1, pesan.Count)
        daftar.Close()
    End Sub

    ''' <summary>Search column + exact text, then Refresh, as the user filters the list; no message may appear.</summary>
    Private Shared Sub Cari(daftar As master_satuan, kolom As String, teks As String)
        daftar.ToolStripComboBox1.Text = kolom
        ' rbSama makes the filter an exact match on the text.
        daftar.rbSama.Checked = True
        daftar.ToolStripTextBox1.Text = teks
        Assert.Empty(Tangkap(Sub() daftar.tsbRefresh.PerformClick()))
    End Sub

    ''' <summary>The grid rows as "a|b|c" of the given columns (numbers invariant), sorted.</summary>
    Private Shared Function Baris(daftar As master_satuan, ParamArray kolom() As String) As String()
        ' Decimal cells are turned into Double so that 20000.000 prints as "20000"; rows are
        ' sorted, so grid order never affects a check.
        Return daftar.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(
            Function(r) String.Join("|", kolom.Select(Function(k) Convert.ToString(If(TypeOf r.Cells(k).Value Is Decimal, CDbl(r.Cells(k).Value), r.Cells(k).Value), Globalization.CultureInfo.InvariantCulture)))).OrderBy(Function(s) s).ToArray()
    End Function

    <Fact>
    Public Sub KartuStokAwalMasukKeluarAkhirDanRentangTanggal()
        Barang("LAPK1")
        ' Purchase of 10 two days ago, then a sale of 4 today.
        Nota(utama.PembelianToolStripMenuItem1, pemasok, "LAPK1", 10, -2)
        Nota(utama.SalesInvoiceToolStripMenuItem, pelanggan, "LAPK1", 4, 0)
        Dim kartu = BukaDaftar(utama, utama.KartuStokToolStripMenuItem1)
        Cari(kartu, "Kode Barang", "LAPK1")
        ' today only: the sale, its awal carried over from the purchase before the range
        Assert.Equal({"JL|10|0|4|6|PCS|NORMAL"}, Baris(kartu, "kode_transaksi", "awal", "masuk", "keluar", "akhir", "satuan", "nama_gudang").Select(Function(s) s.Substring(0, 2) & s.Substring(s.IndexOf("|"))))
        ' With the date filter off, the purchase appears too and its row starts from awal 0.
        kartu.cbWaktu.Checked = False
        Assert.Empty(Tangkap(Sub() kartu.tsbRefresh.PerformClick()))
        ' The purchase takes the balance from 0 to 10, and the sale takes it from 10 to 6.
        Assert.Equal({"BL|0|10|0|10", "JL|10|0|4|6"}, Baris(kartu, "kode_transaksi", "awal", "masuk", "keluar", "akhir").Select(Function(s) s.Substring(0, 2) & s.Substring(s.IndexOf("|"))))
        ' right-click Lihat Nota on the sale's row opens that note, read-only
        Dim jual = kartu.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("kode_transaksi").Value).StartsWith("JL"))
        ' Lihat Nota acts on the current row, so a cell on the sale row is selected.
        kartu.DataGridView1.CurrentCell = jual.Cells("kode_barang")
        ' Both start at values the check would reject, so passing proves the form was read.
        Dim dibuka = 0, ubah = True
        Tangkap(Sub() Dalam(Of transakiForm)(Sub() kartu.LihatNotaToolStripMenuItem.PerformClick(), Sub(f)
                                                                                                     dibuka = f.idEdit
                                                                                                     ubah = f.ToolStrip1.Enabled
                                                                                                 End Sub))
        ' The note opened is the one named by the row's id_reftrx.
        Assert.Equal(CInt(jual.Cells("id_reftrx").Value), dibuka)
        ' A disabled toolbar shows the note was opened read-only.
        Assert.False(ubah)
        Assert.False(kartu.DataGridView1.Columns("kode_nota").Visible)
    End Sub

    <Fact>
    Public Sub RekapStokPerGudangDanPilihanGudang()
        Dim a = Barang("LAPR1")
        ' Purchase of 10 three days ago and a sale of 3 today in the default warehouse.
        Nota(utama.PembelianToolStripMenuItem1, pemasok, "LAPR1", 10, -3)
        Nota(utama.SalesInvoiceToolStripMenuItem, pelanggan, "LAPR1", 3, 0)
        ' A stock row with no note (idtransaksi 0) puts 5 into LAP GUDANG 2 yesterday.
        Sql("insert into kartu_stok (idtransaksi,masuk,keluar,idbarang,waktu,idgudang) values (0,5,0," & a & ",now()-interval 1 day,(select idrec from m_satuan where status=3 and nama_satuan='LAP GUDANG 2'))")
        Dim rekap = BukaDaftar(utama, utama.RekapStokToolStripMenuItem)
        Cari(rekap, "Kode Barang", "LAPR1")
        Dim kolom = {"nama_gudang", "awal", "masuk", "keluar", "akhir"}
        ' One row per warehouse: NORMAL carries 10 and loses the 3 sold (7 left), and LAP GUDANG 2
        ' carries its 5.
        Assert.Equal({"LAP GUDANG 2|5|0|0|5", "NORMAL|10|0|3|7"}, Baris(rekap, kolom))
        ' Choosing a warehouse narrows the recap to that one row.
        rekap.ComboBox2.Text = "LAP GUDANG 2"
        Assert.Empty(Tangkap(Sub() rekap.tsbRefresh.PerformClick()))
        Assert.Equal({"LAP GUDANG 2|5|0|0|5"}, Baris(rekap, kolom))
    End Sub

    <Fact>
    Public Sub PiutangTurunSaatDibayarDanMasukLaporanKas()
        Barang("LAPP1")
        ' A customer of its own, so its single note is the only row the search finds.
        Dim pembeli = Sql("insert into m_supp_cust (kode,nama,status,aktif,level_harga) values ('LAPPIU','LAP PIUTANG',1,1,1)")
        ' Two units at 10000 make a 20000 receivable.
        Nota(utama.SalesInvoiceToolStripMenuItem, pembeli, "LAPP1", 2, 0)
        Dim piutang = BukaDaftar(utama, utama.DaftarPiutangToolStripMenuItem)
        Cari(piutang, "Nama Customer", "LAP PIUTANG")
        Dim kolom = {"kode", "grand_total_after", "total_bayar", "kurangbayar"}
        Assert.Equal({"LAPPIU|20000|0|20000"}, Baris(piutang, kolom))
        ' The status label total uses the same #,0.### format, so the check does not depend on the
        ' culture's grouping.
        Assert.Equal(Format(20000, "#,0.###"), piutang.ToolStripStatusLabel6.Text)
        For Each bayar In {15000, 5000}
            ' Bayar pays the selected note, so row 0 is made current before each payment.
            piutang.DataGridView1.CurrentCell = piutang.DataGridView1.Rows(0).Cells("kode_nota")
            Dim pesan = Tangkap(Sub() Dalam(Of tambah_trxdana)(Sub() piutang.tsbBayar.PerformClick(),
                                                               Sub(f)
                                                                   ' Payments go into LAP BANK, which the kas report
                                                                   ' reads later.
                                                                   f.ComboBox1.SelectedValue = kas
                                                                   f.TextBox3.Text = bayar
                                                                   f.btSimpan.PerformClick()
                                                               End Sub))
            Assert.Equal(1, pesan.Count)
            ' After the first payment, 20000 − 15000 = 5000 is still owed.
            If bayar = 15000 Then Assert.Equal({"LAPPIU|20000|15000|5000"}, Baris(piutang, kolom))
        Next
        ' Once fully paid, the note drops out of the receivables list.
        Assert.Empty(Baris(piutang, kolom))
        Assert.Equal("1", Skalar("select lunas from transaksi_head where id_suppcust=" & pembeli))

        Dim lapKas = BukaDaftar(utama, utama.LaporanKasToolStripMenuItem)
        lapKas.cbKasBankFilter.SelectedValue = kas
        Assert.Empty(Tangkap(Sub() lapKas.tsbRefresh.PerformClick()))
        ' The running balance per payment: 0 + 15000 = 15000, then 15000 + 5000 = 20000.
        Assert.Equal({"LAP BANK|0|15000|0|15000", "LAP BANK|15000|5000|0|20000"}, Baris(lapKas, "kasbank", "saldo_sebelum", "masuk", "keluar", "akhir"))
    End Sub

    <Fact>
    Public Sub HutangKosongTanpaNotaTerbuka()
        ' A supplier with no notes, so the payables search finds nothing.
        Sql("insert into m_supp_cust (kode,nama,status,aktif) values ('LAPNOL','LAP TANPA HUTANG',2,1)")
        Dim hutang = BukaDaftar(utama, utama.DaftarHutangToolStripMenuItem)
        Cari(hutang, "Nama Supplier", "LAP TANPA HUTANG")
        Assert.Equal(0, hutang.DataGridView1.Rows.Count)
        ' With no rows, the total label and the row count both read "0".
        Assert.Equal("0", hutang.ToolStripStatusLabel6.Text)
        Assert.Equal("0", hutang.tslCountData.Text)
    End Sub

    ' sales and purchase history lines and the cashier's day (notes, turnover, cost, profit), on a day of their own
    <Fact>
    Public Sub HistoriJualBeliDanOmzetKasirDariNota()
        Barang("LAPH1")
        ' The purchase is 41 days back and the sale 40 days back, so the cashier day below holds
        ' this sale alone.
        Nota(utama.PembelianToolStripMenuItem1, pemasok, "LAPH1", 10, -41)
        Nota(utama.SalesInvoiceToolStripMenuItem, pelanggan, "LAPH1", 3, -40)
        ' Each menu is paired with the one line its history should show.
        For Each h In {New With {.menu = utama.DaftarHistoryPenjualanToolStripMenuItem, .isi = "JUAL|LAP PELANGGAN|3|10000|30000"},
                       New With {.menu = utama.DaftarHisotryPembelianToolStripMenuItem, .isi = "BELI|LAP PEMASOK|10|4000|40000"}}
            Dim histori = BukaDaftar(utama, h.menu)
            histori.cbWaktu.Checked = False
            Cari(histori, "Kode Barang", "LAPH1")
            ' The sale is 3 × 10000 = 30000 and the purchase 10 × 4000 = 40000.
            Assert.Equal({h.isi}, Baris(histori, "darimana", "nama_customer", "qty", "harga", "grand_total"))
        Next
        Dim omzet = BukaDaftar(utama, utama.DaftarOmzetKasirToolStripMenuItem)
        omzet.DateTimePicker1.Value = Date.Now.AddDays(-40)
        omzet.DateTimePicker2.Value = Date.Now.AddDays(-40)
        Cari(omzet, "Username", "admin")
        ' Cost is 3 × 4000 = 12000 and profit 30000 − 12000 = 18000; with one note, the TOTAL row
        ' repeats admin's figures.
        Assert.Equal({"admin|1|30000|12000|18000", "TOTAL|1|30000|12000|18000"}, Baris(omzet, "username9", "count_nota", "total_nota", "modal", "laba"))
    End Sub

    ' after its Print Preview the hotel sales history still opens the bill by Lihat Nota and lists again: an empty period shows no rows
    <Fact>
    Public Sub HistoriJualHotelDimuatUlangSetelahPrintPreview()
        ' Room and source rows are written directly, with the same statuses Kamar uses in the
        ' hotel tests.
        Dim kamar = Sql("insert into m_satuan (nama_satuan,status,aktif) values ('LAP KAMAR H',16,1)")
        Sql("insert into m_satuan (nama_satuan,status,aktif) values ('LAP SUMBER H',17,1)")
        Dim nota = Sql("insert into transaksi_head (kode_nota,waktu,jenis,id_suppcust,grand_total_after,waktu_input) values ('LAPHTLH',now()-interval 60 day,7," & pelanggan & ",300000,now())")
        Sql("insert into transaksi_detail (idnota,urutan,idbarang,qty,harga,grand_total) values (" & nota & ",1," & kamar & ",1,300000,300000)")
        ' This is a login with the HOTEL module, and the menu item is given by name through the
        ' reflection overload.
        Dim histori = BukaDaftar(BukaUtama(modul:="HOTEL"), "DaftarHistoryPenjualanToolStripMenuItem")
        histori.DateTimePicker1.Value = Date.Now.AddDays(-60)
        histori.DateTimePicker2.Value = Date.Now.AddDays(-60)
        Assert.Empty(Tangkap(Sub() histori.tsbRefresh.PerformClick()))
        Assert.Equal({"LAPHTLH"}, Baris(histori, "kode_nota"))
        ' Print Preview opens a report window, and the newest one is taken.
        Tangkap(Sub() histori.tsbPrintPreview.PerformClick())
        Dim pratinjau = Application.OpenForms.OfType(Of ReportViewerForm)().Last()
        ' DariMana names the hotel sales detail report, and its data holds the one bill.
        Assert.Equal("history_jual_detail_hotel|1", pratinjau.DariMana & "|" & pratinjau.dtReportLuar.Rows.Count)
        histori.DataGridView1.CurrentCell = histori.DataGridView1.Rows(0).Cells("kode_nota")
        Dim dibuka = ""
        ' From the hotel history, Lihat Nota opens transakiFormHotel, and its kode box shows the
        ' bill.
        Tangkap(Sub() Dalam(Of transakiFormHotel)(Sub() histori.LihatNotaToolStripMenuItem.PerformClick(), Sub(f) dibuka = f.TextBox1.Text))
        Assert.Equal("LAPHTLH", dibuka)
        ' A span of two days before the bill shows that a refresh after the preview still filters
        ' by date.
        histori.DateTimePicker1.Value = Date.Now.AddDays(-62)
        histori.DateTimePicker2.Value = Date.Now.AddDays(-61)
        Assert.Empty(Tangkap(Sub() histori.tsbRefresh.PerformClick()))
        Assert.Equal(0, histori.DataGridView1.Rows.Count)
    End Sub

    ' stock under its minimum, over its maximum, sold this year, never sold or bought
    <Fact>
    Public Sub StokMinOverFastMovingDanTidakTerjual()
        ' Barang's returned idrec feeds the update directly: LAPM1 gets minimum 5 and LAPM2 gets
        ' maximum 2.
        Sql("update m_barang set min_stok=5 where idrec=" & Barang("LAPM1"))
        Sql("update m_barang set max_stok=2 where idrec=" & Barang("LAPM2"))
        ' LAPM1 is bought 3, below its minimum, and LAPM2 is bought 10 and sold 4, leaving 6,
        ' above its maximum.
        Nota(utama.PembelianToolStripMenuItem1, pemasok, "LAPM1", 3, -1)
        Nota(utama.PembelianToolStripMenuItem1, pemasok, "LAPM2", 10, -1)
        Nota(utama.SalesInvoiceToolStripMenuItem, pelanggan, "LAPM2", 4, 0)
        Dim daftar = Function(menu As ToolStripMenuItem, kode As String)
                         Dim d = BukaDaftar(utama, menu)
                         Cari(d, "Kode Barang", kode)
                         Return d
                     End Function
        Assert.Equal({"LAPM1|5|3"}, Baris(daftar(utama.DaftarMinStokToolStripMenuItem, "LAPM1"), "kode", "min_stok", "stok_total"))
        Assert.Empty(Baris(daftar(utama.DaftarMinStokToolStripMenuItem, "LAPM2"), "kode"))
        Assert.Equal({"LAPM2|2|6"}, Baris(daftar(utama.DaftarOverStokToolStripMenuItem, "LAPM2"), "kode", "max_stok", "stok_total"))
        ' LAPM2's sale of 4 is the total sold that fast moving reports.
        Assert.Equal({"LAPM2|4"}, Baris(daftar(utama.DaftarFastMovingToolStripMenuItem, "LAPM2"), "kode", "totaljual"))
        ' LAPM1 was bought but never sold, so it appears among unsold items, and it does not
        ' appear among items never bought.
        Assert.Equal({"LAPM1"}, Baris(daftar(utama.DaftarBarangTidakTerjualToolStripMenuItem, "LAPM1"), "kode"))
        Assert.Empty(Baris(daftar(utama.DaftarBarangTidakTerjualToolStripMenuItem, "LAPM2"), "kode"))
        Assert.Empty(Baris(daftar(utama.DaftarBarangTidakTerbeliToolStripMenuItem, "LAPM1"), "kode"))
    End Sub

    ' what is left of an expiry batch, birthdays, the next service of a plate's last visit, STNK/KIR due within three months
    <Fact>
    Public Sub ExpiredUlangTahunServisDanJatuhTempoArmada()
        Dim id = Barang("LAPE1")
        ' Two movements on one batch, +5 and −2, leave 3.
        Sql("insert into m_expired_serialnumber (idbarang,qty,manufaktur_date,expired_date,waktu_input) values (" & id & ",5,'2026-01-01','2027-06-30',now()),(" & id & ",-2,'2026-01-01','2027-06-30',now())")
        Dim expired = BukaDaftar(utama, utama.DaftarExpiredToolStripMenuItem)
        ' The date filter is off so that the batch is listed whatever its expiry.
        expired.cbWaktu.Checked = False
        Cari(expired, "Kode Barang", "LAPE1")
        Assert.Equal({"LAPE1|3"}, Baris(expired, "kode_barang", "qty"))

        Sql("insert into m_supp_cust (kode,nama,status,aktif,tgl_lahir) values ('LAPU1','LAP ULTAH',1,1,'1990-05-17')")
        Dim ultah = BukaDaftar(utama, utama.DaftarUlangTahunToolStripMenuItem)
        Cari(ultah, "Kode Customer", "LAPU1")
        Assert.Equal(#5/17/1990#, CDate(ultah.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single().Cells("tgl_lahir").Value))

        ' Two visits for one plate at 1000 and 1500 km; the list keeps only the later one.
        Sql("insert into transaksi_head (kode_nota,waktu,jenis,id_suppcust,plat_nomer,km_sekarang,waktu_input) values ('LAPSV1','2026-01-05',1," & pelanggan & ",'B 9 LAP',1000,now()),('LAPSV2','2026-03-10',1," & pelanggan & ",'B 9 LAP',1500,now())")
        Dim servis = BukaDaftar(utama, utama.DaftarRutinServisToolStripMenuItem)
        Cari(servis, "Plat Nomer", "B 9 LAP")
        Dim terakhir = servis.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single()
        ' The next service is set 2000 km on from the later visit's 1500, and the expected date is
        ' two months after that visit.
        Assert.Equal(3500.0, CDbl(terakhir.Cells("km_mendatang").Value))
        Assert.Equal(#5/10/2026#, CDate(terakhir.Cells("waktu_mendatang").Value))

        ' One month ahead, which falls inside the warning window for the first fleet row.
        Dim tanggal = Date.Today.AddMonths(1)
        ' Both fleet rows keep the plate in kota; armada 1's two dates are set so both lists
        ' expect a due date of tanggal, and armada 2's are shifted so that neither list shows it.
        Sql("insert into m_supp_cust (kode,nama,kota,status,aktif,tanggal_masuk,tanggal_keluar) values " &
            "('LAPA1','LAP ARMADA 1','B 1 LAP',4,1,'" & tanggal.AddYears(-1).ToString("yyyy-MM-dd") & "','" & tanggal.AddMonths(-6).ToString("yyyy-MM-dd") & "')," &
            "('LAPA2','LAP ARMADA 2','B 2 LAP',4,1,'" & tanggal.AddMonths(-6).ToString("yyyy-MM-dd") & "','" & tanggal.AddMonths(-12).ToString("yyyy-MM-dd") & "')")
        For Each menu In {utama.STNKToolStripMenuItem, utama.KIRToolStripMenuItem}
            Dim warning = BukaDaftar(utama, menu)
            ' Checked limits each list to what falls due within its window.
            warning.cbWaktu.Checked = True
            Cari(warning, "Nama", "LAP ARMADA 1")
            Assert.Equal(tanggal, CDate(warning.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single().Cells("waktu").Value))
            Cari(warning, "Nama", "LAP ARMADA 2")
            Assert.Equal(0, warning.DataGridView1.Rows.Count)
        Next
    End Sub

    ' the ledger's column per kas bank with its running balance; the rooms occupied on the chosen day with what is still owed
    <Fact>
    Public Sub BukuBesarKasDanTamuInap()
        Dim bb = Sql("insert into m_satuan (nama_satuan,status,aktif,komisi) values ('LAP BB',4,1,0)")
        ' Money in (100000) one minute before money out (30000), both on the new account.
        Sql("insert into transaksi_uang (kode_trx,waktu,`status`,nominal,idkasbank,waktu_input,keterangan) values ('LAPBB1',now()-interval 1 minute,1,100000," & bb & ",now(),'LAP MASUK'),('LAPBB2',now(),2,30000," & bb & ",now(),'LAP KELUAR')")
        Dim buku = BukaDaftar(utama, utama.LapBukuBesarMenuitem)
        buku.cbKasBankFilter.SelectedValue = bb
        Assert.Empty(Tangkap(Sub() buku.tsbRefresh.PerformClick()))
        ' The column named after the account holds the signed amount, and saldo runs 100000 then
        ' 100000 − 30000 = 70000.
        Assert.Equal({"LAPBB1|100000|100000", "LAPBB2|-30000|70000"}, Baris(buku, "kode_trx", "LAP BB", "saldo"))

        Dim kamar = Sql("insert into m_satuan (nama_satuan,status,aktif) values ('LAP KAMAR',16,1)")
        Dim nota = Sql("insert into transaksi_head (kode_nota,waktu,jenis,id_suppcust,grand_total_after,waktu_input) values ('LAPHTL',now(),7," & pelanggan & ",500000,now())")
        ' A stay from yesterday to tomorrow: 2 nights at 250000 make 500000.
        Sql("insert into transaksi_detail (idnota,urutan,idbarang,qty,harga,grand_total,tanggal_in,tanggal_out) values (" & nota & ",1," & kamar & ",2,250000,500000,curdate()-interval 1 day,curdate()+interval 1 day)")
        ' The payment is tied to the bill through id_reftrx, leaving 500000 − 200000 = 300000
        ' owed.
        Sql("insert into transaksi_uang (kode_trx,waktu,`status`,nominal,idkasbank,waktu_input,id_reftrx) values ('LAPHTL1',now(),1,200000," & bb & ",now()," & nota & ")")
        Dim tamu = BukaDaftar(BukaUtama(modul:="HOTEL"), "BukuBesarTamuInapToolStripMenuItem")
        Cari(tamu, "Nama Kamar", "LAP KAMAR")
        Assert.Equal({"LAP KAMAR|2|500000|200000|300000"}, Baris(tamu, "nama_kamar", "hari", "total", "totalterima", "kurangbayar"))
        ' Three days ahead is after the stay's out date, so no room is occupied.
        tamu.DateTimePicker1.Value = Date.Now.AddDays(3)
        Assert.Empty(Tangkap(Sub() tamu.tsbRefresh.PerformClick()))
        Assert.Equal(0, tamu.DataGridView1.Rows.Count)
    End Sub

End Class
