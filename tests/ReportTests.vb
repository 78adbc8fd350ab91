''' <summary>Reports and prints: what the report stand-ins receive from ReportViewerForm, formReport, CetakStrukPOS and lap_labarugi.</summary>
Public Class ReportTests
    ''' <summary>
    ''' xUnit builds a fresh instance of the class for each test, so SiapDatabase runs again before
    ''' every test here.
    ''' </summary>
    Public Sub New()
        SiapDatabase()
    End Sub

    ''' <summary>A sales note in the shape the save code writes: an item line (2 x 10000, cost 7000, commission 500)
    ''' and a service line (15000, commission 1500); grand total 35000.</summary>
    Private Function Nota(kode As String, waktu As String, Optional kolom As String = "", Optional nilai As String = "") As String
        ' The optional kolom and nilai are pasted as they are after the fixed column list and the
        ' fixed value list. Each must therefore start with a comma, and the two must match in
        ' count, for example ",tanggal_jatuh_tempo" with ",'2013-06-12'". The head total of 35000
        ' is the 20000 item line plus the 15000 service line below.
        Dim id = Skalar("insert into transaksi_head (kode_nota,waktu,jenis,kode_user,id_suppcust,total,diskon_persen,diskon_persen_nominal,grand_total_after,lunas,jatuh_tempo,waktu_input" & kolom &
                        ") values ('" & kode & "','" & waktu & "',1,1,1,35000,'0',0,35000,1,0,NOW()" & nilai & ");select LAST_INSERT_ID();")
        ' The product name is built from the note code (for example "RPT-A5 BARANG"), which lets
        ' later asserts pick out this test's rows. statusbarangjasa 1 marks the item and 2 the
        ' service.
        Dim brg = Skalar("insert into m_barang (kodebarang,nama_barang,statusbarangjasa,aktif,waktu_input) values ('" & kode & "-B','" & kode & " BARANG',1,1,NOW());select LAST_INSERT_ID();")
        Dim jasa = Skalar("insert into m_barang (kodebarang,nama_barang,statusbarangjasa,aktif,waktu_input) values ('" & kode & "-J','" & kode & " JASA',2,1,NOW());select LAST_INSERT_ID();")
        ' The item line is 2 x 10000 = 20000 with hbeli 7000, so its cost is 14000. Its commission
        ' rate is 2.5, and 2.5% of 20000 = 500. The service line has commission rate 10, and 10%
        ' of 15000 = 1500. Unit and warehouse ids are looked up by name, so the PCS and NORMAL
        ' rows must exist.
        Skalar("insert into transaksi_detail (idnota,idbarang,qty,harga,idsatuan,qty_satuan,diskon_persen1,diskon_persen_nominal_1,grand_total,hbeli,idgudang,urutan,komisi,hasil_komisi,is_ksg,level_harga,waktu_input) values " &
               "(" & id & "," & brg & ",2,10000,(select idrec from m_satuan where nama_satuan='PCS'),1,0,0,20000,7000,(select idrec from m_satuan where status=3 and nama_satuan='NORMAL'),1,2.5,500,0,1,NOW())," &
               "(" & id & "," & jasa & ",1,15000,(select idrec from m_satuan where nama_satuan='PCS'),1,0,0,15000,0,(select idrec from m_satuan where status=3 and nama_satuan='NORMAL'),2,10,1500,0,1,NOW())")
        ' The id comes back as the text Skalar returned. Callers paste it into SQL or turn it into
        ' a number with CInt.
        Return id
    End Function

    ''' <summary>
    ''' Expects the viewer's ReportSource to hold a Crystal ReportDocument. A source of any other
    ''' type makes the CType throw.
    ''' </summary>
    Private Shared Function Dokumen(rv As ReportViewerForm) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Return CType(rv.CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
    End Function

    ''' <summary>
    ''' Both pickers get the same date, so the period is one day. btSimpan loads the period's data
    ''' into the form, which the later Button3 or grid steps rely on.
    ''' </summary>
    Private Shared Sub Periode(lap As lap_labarugi, tanggal As Date)
        lap.DateTimePicker1.Value = tanggal
        lap.DateTimePicker2.Value = tanggal
        Tangkap(Sub() lap.btSimpan.PerformClick())
    End Sub

    <Fact>
    Public Sub StrukPosMencetakTotalBayarDanKembalian()
        Dim id = Nota("RPT-STRUK", Format(Date.Now, "yyyy-MM-dd HH:mm:ss"))
        ' Two cash rows are tied to the note through id_reftrx: status 1 is the 50000 paid in, and
        ' status 2 is the 15000 change, since 50000 - 35000 = 15000.
        Skalar("insert into transaksi_uang (kode_trx,waktu,nominal,status,idkasbank,waktu_input,keterangan,user,idbiaya,id_pegawai,id_reftrx) values " &
               "('RPT-TD',NOW(),50000,1,(select idrec from m_satuan where status=4 and nama_satuan='CASH'),NOW(),'TERIMA DANA POS',1,0,0," & id & ")," &
               "('RPT-BD',NOW(),15000,2,(select idrec from m_satuan where status=4 and nama_satuan='CASH'),NOW(),'KEMBALIAN POS',1,0,0," & id & ")")
        ' The file is deleted first, so ReadAllText only sees output from this run. If no print
        ' happens, the read throws and the test fails.
        Dim cetak = IO.Path.Combine(IO.Path.GetTempPath(), "CR_StrukPOS_GENERAL_print.txt")
        IO.File.Delete(cetak)
        ' StatusSukses carries the note's idrec to the print prompt.
        Dim tanya As New formTanyaPrint With {.StatusSukses = CInt(id)}
        Tangkap(Sub() tanya.Show())
        Assert.Empty(Tangkap(Sub() tanya.btStruk_Nota.PerformClick()))
        Dim isi = IO.File.ReadAllText(cetak)
        Assert.Contains("?TotalBayar = 50000", isi)
        Assert.Contains("?pkembali = 15000", isi)
        ' The tabs on both sides check that the note code is printed as a whole tab-separated
        ' field.
        Assert.Contains(vbTab & "RPT-STRUK" & vbTab, isi)
        Assert.Contains("RPT-STRUK JASA", isi)
    End Sub

    <Fact>
    Public Sub NotaBengkelA5MemisahJasaDanBarang()
        Nota("RPT-A5", Format(Date.Now, "yyyy-MM-dd HH:mm:ss"))
        ' Darimana "salesinvoice" is the route that should pick the A5 workshop RDLC.
        Dim a5 As New formReport With {.Darimana = "salesinvoice", .NomerNota = "RPT-A5"}
        Tangkap(Sub() a5.Show())
        Dim lr = a5.ReportViewer1.LocalReport
        Assert.EndsWith("nota_bengkelmotor_a5.rdlc", lr.ReportPath)
        ' The totals are split by statusbarangjasa: 15000 from the service line and 20000 from the
        ' item line, and both are passed as text parameters.
        Assert.Equal("15000", lr.ParameterValues("TotalJasa"))
        Assert.Equal("20000", lr.ParameterValues("TotalItem"))
        ' Only the BARANG line may appear in the item data source, which the Assert.Single that
        ' follows enforces.
        Dim item = CType(lr.DataSources.Single(Function(d) d.Name = "pos_bengkel_detail_item").Value, DataTable)
        Assert.Equal("RPT-A5 BARANG", Assert.Single(item.Rows.Cast(Of DataRow)())("nama_barang"))
        Assert.Equal("RPT-A5", CType(lr.DataSources.Single(Function(d) d.Name = "DataSet1").Value, DataTable).Rows(0)("kode_nota"))
        a5.Dispose()
    End Sub

    <Fact>
    Public Sub NotaBesarMembawaKepalaBarisDanTerbilang()
        ' The due date column is added through Nota's optional arguments. 2013-06-12 is 30 days
        ' after 2013-05-13.
        Dim id = Nota("RPT-BESAR", "2013-05-13 10:00:00", ",tanggal_jatuh_tempo", ",'2013-06-12'")
        ' Nota always writes jatuh_tempo 0, so the 30-day term is set afterwards. It is expected
        ' in pjatuhtempo as "30hari".
        Skalar("update transaksi_head set jatuh_tempo=30 where idrec=" & id)
        Dim rv As New ReportViewerForm With {.DariMana = "salesinvoice-besar", .IdNotaIdRec = CInt(id)}
        Assert.Empty(Tangkap(Sub() rv.Show()))
        Dim doc = Dokumen(rv)
        Assert.EndsWith("GEN_CR_JUAL_LOGO.rpt", doc.FilePath)
        Dim head = doc.Database.Tables("pos_head").DataTable
        Assert.Equal("RPT-BESAR", head.Rows(0)("kode_nota"))
        Assert.Equal(35000.0, CDbl(head.Rows(0)("grand_total_after")))
        Assert.Equal(2, doc.Database.Tables("pos_bengkel_detail_item").DataTable.Rows.Count)
        ' The spelled-out amount is built from grand_total_after, which is 35000.
        Assert.StartsWith("Tiga Puluh Lima Ribu Rupiah", CStr(doc.ParameterValues("pterbilang")))
        Assert.StartsWith("Jatuh Tempo 30hari / ", CStr(doc.ParameterValues("pjatuhtempo")))
        ' The Location formula's text is a quoted path, so it ends with the closing quote after
        ' logo.jpg.
        Assert.EndsWith("logo.jpg'", doc.DataDefinition.FormulaFields("Location").Text)
        rv.Dispose()
    End Sub

    <Fact>
    Public Sub NotaHotelMarkupMembawaHargaMarkupDanDenda()
        ' jenis 7 is the hotel note type used here as well as in the hotel profit test.
        Dim id = Skalar("insert into transaksi_head (kode_nota,waktu,jenis,kode_user,id_suppcust,total,diskon_persen,grand_total_after,jatuh_tempo,waktu_input) values ('RPT-HOTEL',NOW(),7,1,1,300000,'0',300000,0,NOW());select LAST_INSERT_ID();")
        ' The stay runs from 05-01 to 05-03, giving hari = 2. The normal rate is 150000 and the
        ' markup rate harga_m is 160000, so total_m is 2 x 160000 = 320000.
        Skalar("insert into transaksi_detail (idnota,urutan,idbarang,qty_satuan,qty,harga,harga_m,grand_total,total_m,tanggal_in,tanggal_out,waktu_input) values (" & id & ",1,0,1,2,150000,160000,300000,320000,'2013-05-01','2013-05-03',NOW())")
        ' With TransaksiHotelMU the detail's harga is expected to show the markup rate of 160000.
        ' TotalRupiahNota feeds both p_total and the words, and TotalDendaHotel becomes p_denda.
        Dim rv As New ReportViewerForm With {.DariMana = "transaksihotel", .IdNotaIdRec = CInt(id), .TotalRupiahNota = 320000, .TotalDendaHotel = 25000, .TransaksiHotelMU = True}
        Assert.Empty(Tangkap(Sub() rv.Show()))
        Dim doc = Dokumen(rv)
        Assert.Equal("RPT-HOTEL", doc.Database.Tables("nota_hotel").DataTable.Rows(0)("kode_nota"))
        Dim kamar = doc.Database.Tables("nota_hotel_detil").DataTable.Rows(0)
        Assert.Equal(160000.0, CDbl(kamar("harga")))
        Assert.Equal(2.0, CDbl(kamar("hari")))
        Assert.Equal(320000.0, CDbl(doc.ParameterValues("p_total")))
        Assert.Equal(25000.0, CDbl(doc.ParameterValues("p_denda")))
        Assert.StartsWith("Tiga Ratus Dua Puluh Ribu", CStr(doc.ParameterValues("p_terbilang_indo")))
        rv.Dispose()

        ' A whole million has an empty thousands group, which adds no word of its own.
        rv = New ReportViewerForm With {.DariMana = "transaksihotel", .IdNotaIdRec = CInt(id), .TotalRupiahNota = 1000000}
        Tangkap(Sub() rv.Show())
        Assert.StartsWith("Satu Juta Rupiah", CStr(Dokumen(rv).ParameterValues("p_terbilang_indo")))
        rv.Dispose()
    End Sub

    <Fact>
    Public Sub KasHarianDariMenuMembawaSaldoSebelumDanMutasi()
        ' A new cash/bank account row uses status 4, the same status as the CASH account used
        ' elsewhere.
        Dim kas = Skalar("insert into m_satuan (nama_satuan,status,aktif,waktu_input) values ('RPT KAS',4,1,NOW());select LAST_INSERT_ID();")
        ' The 100000 on the 10th falls before the one-day period on the 11th, so it can only show
        ' up as the opening balance. Status 1 is money in and status 2 is money out.
        Skalar("insert into transaksi_uang (kode_trx,waktu,nominal,status,idkasbank,keterangan,id_reftrx) values " &
               "('RPT-K1','2013-05-10 08:00:00',100000,1," & kas & ",'MODAL',0),('RPT-K2','2013-05-11 09:00:00',40000,1," & kas & ",'MASUK',0)," &
               "('RPT-K3','2013-05-11 10:00:00',15000,2," & kas & ",'KELUAR',0)")
        Dim utama = BukaUtama()
        Tangkap(Sub() utama.LaporanKasHarianToolStripMenuItem.PerformClick())
        ' The menu opens the viewer as a new form, and the most recently opened one is taken.
        Dim rv = Application.OpenForms.OfType(Of ReportViewerForm)().Last()
        rv.DateTimePicker1.Value = #5/11/2013#
        rv.DateTimePicker2.Value = #5/11/2013#
        ' Filtering on the new account keeps rows from other accounts out of the expected three
        ' lines.
        rv.cbKasBankFilter.SelectedValue = CInt(kas)
        Assert.Empty(Tangkap(Sub() rv.Button3.PerformClick()))
        Dim doc = Dokumen(rv)
        Assert.EndsWith("cr_lap_kas_harian_normal.rpt", doc.FilePath)
        ' Dates are passed to the report as text in dd/MM/yyyy form.
        Assert.Equal("11/05/2013", doc.ParameterValues("ptanggal1"))
        Dim baris = doc.Database.Tables("laporan_kas_harian_bat").DataTable.Rows.Cast(Of DataRow)().Select(Function(r) $"{r("keterangan")} {CDbl(r("masuk"))} {CDbl(r("keluar"))}")
        ' The rows come out in order: the opening balance built from the earlier day, then the
        ' 40000 in, then the 15000 out.
        Assert.Equal({"SALDO SEBELUM 100000 0", "MASUK 40000 0", "KELUAR 0 15000"}, baris)
        rv.Dispose()
        utama.Dispose()
    End Sub

    <Fact>
    Public Sub LabaRugiNormalSamaDenganJualKurangModal()
        ' This note is dated on the single day of the period set below.
        Nota("RPT-LR", "2013-05-14 10:00:00")
        Dim utama = BukaUtama()
        Tangkap(Sub() utama.LabaRugiToolStripMenuItem.PerformClick())
        Dim lap = utama.MdiChildren.OfType(Of lap_labarugi)().Single()
        Periode(lap, #5/14/2013#)
        Assert.Empty(Tangkap(Sub() lap.Button3.PerformClick()))
        Dim rv = Application.OpenForms.OfType(Of ReportViewerForm)().Last()
        Dim doc = Dokumen(rv)
        Assert.EndsWith("cr_laba_rugi_norm.rpt", doc.FilePath)
        ' The item sale is 20000 and the service sale is 15000. The item cost is 2 x 7000 = 14000.
        ' The net profit is 35000 - 14000 = 21000, with no commission taken off in this layout.
        Assert.Equal(20000.0, CDbl(doc.ParameterValues("p_penjualanbarang")))
        Assert.Equal(15000.0, CDbl(doc.ParameterValues("p_penjualanjasa")))
        Assert.Equal(14000.0, CDbl(doc.ParameterValues("p_modalbarang")))
        Assert.Equal(35000.0 - 14000.0, CDbl(doc.ParameterValues("p_lababersih")))
        Assert.Equal("14/05/2013", doc.ParameterValues("ptanggal2"))
        rv.Dispose()
        utama.Dispose()
    End Sub

    <Fact>
    Public Sub LabaRugiBengkelKeLaporanRdlc()
        Nota("RPT-LRB", "2013-05-15 10:00:00")
        Dim utama = BukaUtama()
        ' Modul_BengkelMotor is a shared flag that sends the profit report to the RDLC layout in a
        ' formReport. It is reset in Finally so that other tests get the default layout even after
        ' a failure.
        Modul_BengkelMotor = True
        Try
            Tangkap(Sub() utama.LabaRugiToolStripMenuItem.PerformClick())
            Dim lap = utama.MdiChildren.OfType(Of lap_labarugi)().Single()
            Periode(lap, #5/15/2013#)
            Tangkap(Sub() lap.Button3.PerformClick())
            Dim lr = utama.MdiChildren.OfType(Of formReport)().Single().ReportViewer1.LocalReport
            Assert.EndsWith("labarugi_bengkelmotor.rdlc", lr.ReportPath)
            ' The parameters are formatted text using the current culture's group separator, so
            ' the expected values go through the same Format call.
            Assert.Equal(Format(20000, "#,0.###"), lr.ParameterValues("penjualan_sparepart"))
            Assert.Equal(Format(1500, "#,0.###"), lr.ParameterValues("komisi_jasa"))
            ' The 2000 is the two commissions, 500 + 1500, taken off the sales of 35000 less the
            ' item cost of 14000.
            Assert.Equal(Format(35000 - 14000 - 2000, "#,0.###"), lr.ParameterValues("labarugi"))
        Finally
            Modul_BengkelMotor = False
            utama.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub LabaRugiHotelPrintPreviewMembawaPenjualanKamar()
        ' The hotel note has 3 nights x 150000 = 450000 and no purchase cost. Because of that, the
        ' whole amount is expected both as service sales and as profit.
        Dim id = Skalar("insert into transaksi_head (kode_nota,waktu,jenis,kode_user,id_suppcust,total,diskon_persen,grand_total_after,jatuh_tempo,waktu_input) values ('RPT-LRH','2013-05-16 12:00:00',7,1,1,450000,'0',450000,0,NOW());select LAST_INSERT_ID();")
        Skalar("insert into transaksi_detail (idnota,urutan,idbarang,qty_satuan,qty,harga,grand_total,waktu_input) values (" & id & ",1,0,1,3,150000,450000,NOW())")
        Dim utama = BukaUtama()
        Modul_Hotel = True
        Try
            Tangkap(Sub() utama.LabaRugiToolStripMenuItem.PerformClick())
            Dim lap = utama.MdiChildren.OfType(Of lap_labarugi)().Single()
            Periode(lap, #5/16/2013#)
            Assert.Empty(Tangkap(Sub() lap.Button3.PerformClick()))
            Dim rv = Application.OpenForms.OfType(Of ReportViewerForm)().Last()
            Assert.Equal(450000.0, CDbl(Dokumen(rv).ParameterValues("p_penjualanjasa")))
            Assert.Equal(450000.0, CDbl(Dokumen(rv).ParameterValues("p_labarugi")))
            rv.Dispose()
        Finally
            Modul_Hotel = False
            utama.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SlipGajiMembawaKomisiDanHadirTeknisi()
        ' A technician is a supp/cust row with status 3 and the TEKNISI position.
        Dim tek = Skalar("insert into m_supp_cust (kode,nama,status,aktif,id_jabatan,waktu_input) values ('RPT-TEK','RPT TEKNISI',3,1,(select idrec from m_satuan where nama_satuan='TEKNISI'),NOW());select LAST_INSERT_ID();")
        ' The UANG HADIR option gives this technician 20000 per counted attendance.
        Skalar("insert into m_supp_cust_detail (idsuppcust,`option`,nilai) values (" & tek & ",(select idrec from m_satuan where nama_satuan='UANG HADIR'),20000)")
        ' Two attendance rows on the same day, five minutes apart, are expected to count as 2.
        Skalar("insert into transaksi_absensi (id_pegawai,waktu) values (" & tek & ",'2013-05-17 08:00:00'),(" & tek & ",'2013-05-17 08:05:00')")
        Nota("RPT-SLIP", "2013-05-17 10:00:00", ",id_teknisi", "," & tek)
        Dim utama = BukaUtama()
        Tangkap(Sub() utama.SlipGajiToolStripMenuItem.PerformClick())
        Dim lap = utama.MdiChildren.OfType(Of lap_labarugi)().Single()
        Periode(lap, #5/17/2013#)
        lap.cbNamaTeknisi.SelectedValue = CInt(tek)
        ' Lihat Absensi first: the slip's Print Preview still works after it
        Tangkap(Sub() Dalam(Of master_satuan)(Sub() lap.Button4.PerformClick(), Sub(m) Assert.Equal("abensi_petugas_checkbox", m.DariMana)))
        Tangkap(Sub() lap.Button3.PerformClick())
        Dim lr = utama.MdiChildren.OfType(Of formReport)().Single().ReportViewer1.LocalReport
        Assert.EndsWith("slipgaji_bengkel.rdlc", lr.ReportPath)
        Assert.Equal("RPT TEKNISI", lr.ParameterValues("nama_teknisi"))
        Assert.Equal("2", lr.ParameterValues("jumlah_hadir"))
        Assert.Equal("1500", lr.ParameterValues("komisijasa"))
        Assert.Equal("500", lr.ParameterValues("komisisparepart"))
        ' 2 attendances x 20000 + 1500 service commission + 500 item commission = 42000.
        Assert.Equal("42000", lr.ParameterValues("totalgaji"))
        utama.Dispose()
    End Sub

    <Fact>
    Public Sub RefundKsgDilunaskanKeTanggalDiisiDanDicetak()
        ' The model row has status 5. The KSG row that follows has status 9, points at it through
        ' id_induk, and its komisi of 25000 is the refund amount expected later.
        Dim model = Skalar("insert into m_satuan (nama_satuan,status,aktif,waktu_input) values ('RPT-MODEL',5,1,NOW());select LAST_INSERT_ID();")
        Skalar("insert into m_satuan (nama_satuan,status,aktif,id_induk,komisi) values ('RPT KSG',9,1," & model & ",25000)")
        ' The note is flagged as KSG and linked to the same model, so it shows up in the KSG grid
        ' for that day.
        Dim id = Nota("RPT-KSG", "2013-05-18 10:00:00", ",is_ksg,id_tipekendaraan,plat_nomer", ",1," & model & ",'B 1 RPT'")
        Dim utama = BukaUtama()
        Modul_BengkelMotor = True
        Try
            Tangkap(Sub() utama.KSGToolStripMenuItem.PerformClick())
            Dim lap = utama.MdiChildren.OfType(Of lap_labarugi)().Single()
            Periode(lap, #5/18/2013#)
            Dim baris = lap.DataGridView1.Rows(0)
            Assert.Equal("RPT-KSG", baris.Cells("kode_nota").Value)
            baris.Cells("lunas").Value = True
            baris.Cells("tanggal_lunas").Value = #5/20/2013 9:00:00 AM#
            ' Button2 saves the ticked rows and writes a cash entry for each one.
            Assert.Equal({"Data Refund KSG yang Format Benar sudah di update dan entry auto ke Dana Terima"}, Tangkap(Sub() lap.Button2.PerformClick()))
            ' The refund goes in as transaksi_uang status 3 for the note. It is dated at the
            ' entered paid date, not at the time of saving, and the nominal shows with three
            ' decimals.
            Assert.Equal("25000.000 2013-05-20 09:00:00", Skalar("select concat(nominal,' ',waktu) from transaksi_uang where status=3 and id_reftrx=" & id))
            Tangkap(Sub() lap.Button3.PerformClick())
            Dim lr = utama.MdiChildren.OfType(Of formReport)().Single().ReportViewer1.LocalReport
            Assert.EndsWith("laporan_ksg.rdlc", lr.ReportPath)
            Dim ksg = Assert.Single(CType(lr.DataSources.Single(Function(d) d.Name = "DataSet1").Value, DataTable).Rows.Cast(Of DataRow)())
            Assert.True(CBool(ksg("lunas")))
            Assert.Equal(25000.0, CDbl(ksg("nominal_ksg")))
        Finally
            Modul_BengkelMotor = False
            utama.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PrintPreviewDaftarMembawaBarisDaftar()
        ' A status 1 unit row ensures the list has a known line to look for in the printed data.
        Skalar("insert into m_satuan (nama_satuan,keterangan,status,aktif,waktu_input) values ('RPT-UNIT','UNIT RPT',1,1,NOW())")
        Dim utama = BukaUtama()
        Tangkap(Sub() utama.SatuanToolStripMenuItem.PerformClick())
        Dim daftar = utama.MdiChildren.OfType(Of master_satuan)().Single()
        Assert.Empty(Tangkap(Sub() daftar.tsbPrintPreview.PerformClick()))
        Dim rv = Application.OpenForms.OfType(Of ReportViewerForm)().Last()
        Dim doc = Dokumen(rv)
        Assert.EndsWith("cr_master_satuan.rpt", doc.FilePath)
        ' The menu name is passed to the report as PNAMAMENU.
        Assert.Equal("Satuan", doc.ParameterValues("PNAMAMENU"))
        Assert.Contains(doc.Database.Tables("m_satuan").DataTable.Rows.Cast(Of DataRow)(), Function(r) CStr(r("nama_satuan")) = "RPT-UNIT")
        ' run again, the report is built anew from the same list table
        Assert.Empty(Tangkap(Sub() rv.proses_report()))
        ' A second run must produce a new ReportDocument and not reuse the first one.
        Assert.NotSame(doc, Dokumen(rv))
        rv.Dispose()
        utama.Dispose()
    End Sub

    <Fact>
    Public Sub KunciTanpaBarisReportMemberiPesan()
        ' With default_pakai cleared, no status 15 report row is active for this key. The viewer
        ' then has no source and gives a single message.
        Skalar("update m_satuan set default_pakai=0 where status=15 and keterangan='laporan_kas_harian_normal'")
        Dim utama = BukaUtama()
        Try
            Assert.Equal({"Report tidak ditemukan"}, Tangkap(Sub() utama.LaporanKasHarianToolStripMenuItem.PerformClick()))
            Dim rv = Application.OpenForms.OfType(Of ReportViewerForm)().Last()
            Assert.Null(rv.CrystalReportViewer1.ReportSource)
            rv.Dispose()
            ' a large note for an id with no row: the failed step is shown
            rv = New ReportViewerForm With {.DariMana = "salesinvoice-besar", .IdNotaIdRec = -1}
            Assert.Single(Tangkap(Sub() rv.Show()))
            rv.Dispose()
        Finally
            ' The row is restored in Finally so later tests still find the report even if an
            ' assert fails. ReloadReport comes after the restore.
            Skalar("update m_satuan set default_pakai=1 where status=15 and keterangan='laporan_kas_harian_normal'")
            utama.ReloadReport()
            utama.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RefundKsgPeriodeKosongMemberiPesan()
        Dim utama = BukaUtama()
        Modul_BengkelMotor = True
        Try
            Tangkap(Sub() utama.RefundKSGToolStripMenuItem.PerformClick())
            Dim lap = utama.MdiChildren.OfType(Of lap_labarugi)().Single()
            ' 2002 is a day with no notes, so loading leaves the grid without a data source.
            lap.DateTimePicker1.Value = #2/2/2002#
            lap.DateTimePicker2.Value = #2/2/2002#
            Assert.Equal({"Tidak ada data yang ditampilkan"}, Tangkap(Sub() lap.btSimpan.PerformClick()))
            Assert.Null(lap.DataGridView1.DataSource)
        Finally
            Modul_BengkelMotor = False
            utama.Dispose()
        End Try
    End Sub
End Class
