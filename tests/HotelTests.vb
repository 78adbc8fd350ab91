''' <summary>Hotel module: bills, check-in/out, split, print, meter, available rooms, fines, mark-up, clash.</summary>
Public Class HotelTests
    Inherits TesJendela

    Private Shared sumber As Boolean

    Public Sub New()
        ' Must run before any Sql call, since it builds the database and writes the ip.dll line
        ' the program's connection reads.
        SiapDatabase()
        If sumber Then Return
        ' The one source row that NotaBaru picks by exact name and that Kamar joins its price row
        ' to.
        Sql("insert into m_satuan (nama_satuan,status,aktif) values ('HTL SUMBER',17,1)")
        ' HTLC is the customer kode that NotaBaru types, so it must exist before any bill is made.
        Sql("insert into m_supp_cust (kode,nama,alamat,status,aktif) values ('HTLP','HTL PETUGAS','-',3,1),('HTLC','HTL TAMU','JL HOTEL',1,1)")
        sumber = True
    End Sub

    ''' <summary>A room (m_satuan status 16) priced 200000 a night from HTL SUMBER.</summary>
    Private Shared Function Kamar(nama As String) As Integer
        ' Room names are fixed literals from the tests; Sql returns the new idrec through
        ' last_insert_id, and the caller uses it to look rows up later.
        Dim id = Sql("insert into m_satuan (nama_satuan,status,aktif) values ('" & nama & "',16,1)")
        ' harga1 of 200000 is the nightly price the totals below assume, for example two nights
        ' come to 400000 per room.
        Sql("insert into m_satuan_detail (idsatuan,idsumber,harga1,harga2,harga3) select " & id & ",idrec,200000,150000,100000 from m_satuan where nama_satuan='HTL SUMBER' and status=17")
        Return id
    End Function

    ''' <summary>New bill for HTLC from HTL SUMBER, masuk..keluar, with the rooms typed in.</summary>
    Private Shared Sub NotaBaru(f As transakiFormHotel, masuk As Date, keluar As Date, ParamArray kamar() As String)
        ' Enter on the kode box runs the customer lookup, so the kode has to be typed first.
        f.TextBox2.Text = "HTLC"
        Tekan(f.TextBox2)
        f.cbSumber.SelectedIndex = f.cbSumber.FindStringExact("HTL SUMBER")
        ' Both dates are set before any room is typed, because the tests expect the clash check
        ' and the night count (qty 2 for a two-day span) to use them as each room is added.
        f.dtpTanggalIn.Value = masuk
        f.dtpTanggalOut.Value = keluar
        ' Each Enter on the item box adds one grid row, so the rows follow the order of kamar.
        For Each k In kamar
            f.tbnamabarang.Text = k
            Tekan(f.tbnamabarang)
        Next
    End Sub

    <Fact>
    Public Sub InapDuaKamarCheckinCheckoutSplitDanPrint()
        ' Each test uses its own rooms and its own day offset (100 to 700), so bills from other
        ' tests in the shared database never overlap these dates.
        Dim k1 = Kamar("HTL-101"), k2 = Kamar("HTL-102")
        Dim masuk = Date.Today.AddDays(100)
        ' The HOTEL module is switched on only for this login, which is enough to show the hotel
        ' menu items.
        Dim utama = BukaUtama(modul:="HOTEL")
        Dim daftar = BukaDaftar(utama, utama.TransaksiHotelToolStripMenuItem)

        ' Tangkap collects every message box shown while the modal form is open; Dalam waits for
        ' the form, fills it and closes it.
        Dim pesan = Tangkap(Sub() Dalam(Of transakiFormHotel)(Sub() daftar.tsbTambah.PerformClick(),
                                                        Sub(f)
                                                            NotaBaru(f, masuk, masuk.AddDays(2), "HTL-101", "HTL-102")
                                                            ' ToolStripButton6 saves the bill; the queries below
                                                            ' read back what it wrote.
                                                            f.ToolStripButton6.PerformClick()
                                                        End Sub))
        ' The new bill's id is found through its first room and arrival date, which only this test
        ' uses.
        Dim nota = CInt(Skalar("select idnota from transaksi_detail where idbarang=" & k1 & " and tanggal_in='" & masuk.ToString("yyyy-MM-dd") & "'"))
        Assert.Single(pesan)
        ' Two rooms times two nights times 200000 gives 800000; the column comes back with three
        ' decimals.
        Assert.Equal("800000.000", Skalar("select grand_total_after from transaksi_head where jenis=7 and idrec=" & nota))
        ' Each room line keeps qty 2 (nights) and 2 × 200000 = 400000.
        Assert.Equal("2", Skalar("select count(*) from transaksi_detail where qty=2 and grand_total=400000 and idnota=" & nota))

        ' Edit opens the bill whose row is selected, so the row must be picked first.
        PilihBaris(daftar, nota)
        pesan = Tangkap(Sub() Dalam(Of transakiFormHotel)(Sub() daftar.tsbEdit.PerformClick(),
                                                   Sub(f)
                                                       ' Isi fires OnCellEndEdit after each cell, so
                                                       ' check-in and check-out go through the form's own
                                                       ' edit handling on both rows.
                                                       For b = 0 To 1
                                                           Isi(f.DataGridView1, b, "checkin", 1)
                                                           Isi(f.DataGridView1, b, "checkout", 1)
                                                       Next
                                                       Dalam(Of formSplitBill)(Sub() f.SplitNotaBillToolStripMenuItem.PerformClick(),
                                                                               Sub(s)
                                                                                   ' Row 1 is HTL-102, the second room typed, which is
                                                                                   ' the one moved to a new bill.
                                                                                   s.DataGridView1.Rows(1).Cells("chkpilih").Value = True
                                                                                   s.btSimpan.PerformClick()
                                                                               End Sub)
                                                   End Sub))
        Assert.Equal(2, pesan.Count)
        ' After the split, HTL-102 must sit on a different bill from HTL-101.
        Dim nota2 = CInt(Skalar("select idnota from transaksi_detail where idbarang=" & k2 & " and tanggal_in='" & masuk.ToString("yyyy-MM-dd") & "'"))
        Assert.NotEqual(nota, nota2)
        ' The split-off bill keeps the same jenis as the bill it came from.
        Assert.Equal("7", Skalar("select jenis from transaksi_head where idrec=" & nota2))
        ' group_concat over the original bill returns only k1, so the moved room left it
        ' completely.
        Assert.Equal(CStr(k1), Skalar("select group_concat(idbarang) from transaksi_detail where idnota=" & nota))
        ' Both rows kept their check-in and check-out flags and a checkout time, including the row
        ' that moved.
        Assert.Equal("2", Skalar("select count(*) from transaksi_detail where selesai_checkin=1 and selesai_checkout=1 and tanggal_checkout is not null and idbarang in (" & k1 & "," & k2 & ")"))

        PilihBaris(daftar, nota)
        ' ToolStripButton2 prints; the report window is opened without a modal wait, so it is
        ' found among the open forms afterwards.
        Tangkap(Sub() Dalam(Of transakiFormHotel)(Sub() daftar.tsbEdit.PerformClick(), Sub(f) f.ToolStripButton2.PerformClick()))
        Dim cetak = Application.OpenForms.OfType(Of ReportViewerForm)().Single()
        Dim doc = DirectCast(cetak.CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' One detail row in the print matches the single room left on the original bill.
        Assert.Equal(1, doc.Database.Tables("nota_hotel_detil").DataTable.Rows.Count)
    End Sub

    <Fact>
    Public Sub MeterListrikKamarTersimpan()
        Dim k = Kamar("HTL-601")
        Dim utama = BukaUtama(modul:="HOTEL")
        ' The meter list opens from its own menu item in the HOTEL module.
        Dim daftar = BukaDaftar(utama, utama.MeterListrikToolStripMenuItem)
        Dim pesan = Tangkap(Sub() Dalam(Of tambah_meter_listrik)(Sub() daftar.tsbTambah.PerformClick(),
                                                           Sub(m)
                                                               ' The room is chosen by its exact name in the combo,
                                                               ' so it must have been inserted by Kamar first.
                                                               m.cbnamaKamar.SelectedIndex = m.cbnamaKamar.FindStringExact("HTL-601")
                                                               m.tbKwhMeter.Text = "123.5"
                                                               m.btSimpan.PerformClick()
                                                           End Sub))
        Assert.Equal({"Meter Listrik Tersimpan"}, pesan)
        ' The meter reading is stored as the grand_total_after of a jenis 8 head whose kode starts
        ' with ML, with the room id in id_jeniskendaraan.
        Assert.Equal("123.500", Skalar("select grand_total_after from transaksi_head where jenis=8 and kode_nota like 'ML%' and id_jeniskendaraan=" & k))
    End Sub

    <Fact>
    Public Sub DaftarKamarAvailable()
        Dim k = Kamar("HTL-201")
        Dim masuk = Date.Today.AddDays(200)
        ' The bill is written straight to the database so that only the availability search is
        ' exercised.
        Dim nota = Sql("insert into transaksi_head (kode_nota,waktu,jenis) values ('HTL-AV',now(),7)")
        ' This stay runs from masuk to masuk+2 and is not checked out.
        Sql("insert into transaksi_detail (idnota,urutan,idbarang,qty,tanggal_in,tanggal_out,selesai_checkout) values (" & nota & ",0," & k & ",2,'" & masuk.ToString("yyyy-MM-dd") & "','" & masuk.AddDays(2).ToString("yyyy-MM-dd") & "',0)")
        Dim utama = BukaUtama(modul:="HOTEL")
        utama.DaftarAvaibleToolStripMenuItem.PerformClick()
        Dim f = utama.MdiChildren.OfType(Of formAvaibleKamar)().Single()
        ' The lambda returns True when HTL-201 is among the rooms listed as free for the span.
        Dim kosong = Function(dari As Date, sampai As Date)
                         f.dtpMasuk.Value = dari
                         f.dtpKeluar.Value = sampai
                         f.btCari.PerformClick()
                         Return DirectCast(f.DataGridView1.DataSource, DataTable).AsEnumerable().Any(Function(r) r("nama_satuan") = "HTL-201")
                     End Function
        ' The span masuk+1 to masuk+2 lies inside the stay, so the room must not be listed.
        Assert.False(kosong(masuk.AddDays(1), masuk.AddDays(2)))
        ' Arriving on the stay's out date (masuk+2) does not clash, so the room is listed.
        Assert.True(kosong(masuk.AddDays(2), masuk.AddDays(3)))
    End Sub

    <Fact>
    Public Sub DendaCheckoutTerlambat()
        Dim k = Kamar("HTL-301")
        Dim masuk = Date.Today.AddDays(300)
        ' Existing fine tiers are cleared so the three below are the only ones the form reads.
        Sql("delete from setting where nama like 'kriteria_denda_hotel%'")
        Sql("insert into setting (nama,isi,isi2) values ('kriteria_denda_hotel_1','>;0','50000'),('kriteria_denda_hotel_2','>;2','100000'),('kriteria_denda_hotel_3','>;5','FULL')")
        ' Finally removes the tiers even when the form throws, so later tests run with no fine
        ' settings.
        Try
            Dim utama = BukaUtama(modul:="HOTEL")
            Dim daftar = BukaDaftar(utama, utama.TransaksiHotelToolStripMenuItem)
            Tangkap(Sub() Dalam(Of transakiFormHotel)(Sub() daftar.tsbTambah.PerformClick(),
                                                 Sub(f)
                                                     NotaBaru(f, masuk, masuk.AddDays(1), "HTL-301")
                                                     Isi(f.DataGridView1, 0, "checkin", 1)
                                                     ' Set directly rather than through Isi; the checkout
                                                     ' Isi that follows fires the end-edit with this time
                                                     ' already in place.
                                                     f.DataGridView1.Rows(0).Cells("tanggal_checkout").Value = Date.Today.AddHours(15.5)
                                                     Isi(f.DataGridView1, 0, "checkout", 1)
                                                     f.ToolStripButton6.PerformClick()
                                                 End Sub))
        Finally
            Sql("delete from setting where nama like 'kriteria_denda_hotel%'")
        End Try
        ' A checkout at 15:30 today must be saved with hotel_denda_time 3 and the 100000 tier's
        ' nominal.
        Dim nota = Skalar("select idnota from transaksi_detail where hotel_denda_time=3 and hotel_denda_nominal=100000 and idbarang=" & k)
        ' One night at 200000 plus the 100000 fine gives 300000.
        Assert.Equal("300000.000", Skalar("select grand_total_after from transaksi_head where idrec=" & nota))
    End Sub

    <Fact>
    Public Sub HargaMarkUp()
        Dim k = Kamar("HTL-401")
        Dim masuk = Date.Today.AddDays(400)
        Dim utama = BukaUtama(modul:="HOTEL")
        Dim daftar = BukaDaftar(utama, utama.TransaksiHotelToolStripMenuItem)
        Tangkap(Sub() Dalam(Of transakiFormHotel)(Sub() daftar.tsbTambah.PerformClick(),
                                             Sub(f)
                                                 ' Mark-up is switched on before the room is added,
                                                 ' so the new row gets the mark-up price column.
                                                 f.cbmarkup.Checked = True
                                                 NotaBaru(f, masuk, masuk.AddDays(2), "HTL-401")
                                                 Isi(f.DataGridView1, 0, "harga_m", 250000)
                                                 ' The form total shows the mark-up price for two
                                                 ' nights, 2 × 250000 = 500000, before saving.
                                                 Assert.Equal(500000, CDbl(f.TextBox6.Text))
                                                 f.ToolStripButton6.PerformClick()
                                             End Sub))
        ' The saved row keeps the mark-up pair (250000, 500000) next to the normal 400000 from
        ' harga1.
        Dim nota = Skalar("select idnota from transaksi_detail where harga_m=250000 and total_m=500000 and grand_total=400000 and idbarang=" & k)
        ' A bill saved with mark-up on carries 1 in the head's id_jeniskendaraan.
        Assert.Equal("1", Skalar("select id_jeniskendaraan from transaksi_head where idrec=" & nota))
    End Sub

    <Fact>
    Public Sub JadwalBentrokDitolak()
        Dim k = Kamar("HTL-501")
        Dim masuk = Date.Today.AddDays(500)
        Dim nota = Sql("insert into transaksi_head (kode_nota,waktu,jenis) values ('HTL-BT',now(),7)")
        ' A stay that arrives on the asked out date comes first, and does not clash; the next one does.
        Sql("insert into transaksi_detail (idnota,urutan,idbarang,qty,tanggal_in,tanggal_out,selesai_checkout) values (" & nota & ",1," & k & ",2,'" & masuk.AddDays(3).ToString("yyyy-MM-dd") & "','" & masuk.AddDays(5).ToString("yyyy-MM-dd") & "',0)")
        ' The earlier stay, masuk to masuk+2, overlaps the requested masuk+1 to masuk+3.
        Sql("insert into transaksi_detail (idnota,urutan,idbarang,qty,tanggal_in,tanggal_out,selesai_checkout) values (" & nota & ",0," & k & ",2,'" & masuk.ToString("yyyy-MM-dd") & "','" & masuk.AddDays(2).ToString("yyyy-MM-dd") & "',0)")
        Dim utama = BukaUtama(modul:="HOTEL")
        Dim daftar = BukaDaftar(utama, utama.TransaksiHotelToolStripMenuItem)
        ' Starts at -1 so the check can tell whether the lambda ever ran.
        Dim baris As Integer = -1
        Dim pesan = Tangkap(Sub() Dalam(Of transakiFormHotel)(Sub() daftar.tsbTambah.PerformClick(),
                                                        Sub(f)
                                                            NotaBaru(f, masuk.AddDays(1), masuk.AddDays(3), "HTL-501")
                                                            baris = f.DataGridView1.Rows.Count
                                                        End Sub))
        Assert.Equal({"Ada Jadwal Kamar ini"}, pesan)
        ' Zero rows: the refused room was never added to the grid.
        Assert.Equal(0, baris)
    End Sub

    ' the middle of three rooms deleted, then a fourth added: every row keeps its own urutan
    <Fact>
    Public Sub HapusKamarTengahLaluTambahUrutanTetapUnik()
        ' Four rooms are made, but only three go on the bill at first; their ids are not needed.
        For Each nama In {"HTL-701", "HTL-702", "HTL-703", "HTL-704"}
            Kamar(nama)
        Next
        Dim masuk = Date.Today.AddDays(700)
        Dim utama = BukaUtama(modul:="HOTEL")
        Dim daftar = BukaDaftar(utama, utama.TransaksiHotelToolStripMenuItem)
        Dim urutan As New List(Of Integer)
        ' DialogResult.Yes answers the delete confirmation, which opens as a message box.
        Dim pesan = Tangkap(Sub() Dalam(Of transakiFormHotel)(Sub() daftar.tsbTambah.PerformClick(),
                                                        Sub(f)
                                                            NotaBaru(f, masuk, masuk.AddDays(1), "HTL-701", "HTL-702", "HTL-703")
                                                            ' The delete button acts on the current cell's row,
                                                            ' so the middle row is selected first.
                                                            f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells("nama_kamar")
                                                            f.ToolStripButton3.PerformClick()
                                                            f.tbnamabarang.Text = "HTL-704"
                                                            Tekan(f.tbnamabarang)
                                                            ' The urutan values are read after the fourth room
                                                            ' is added, while the form is still open.
                                                            urutan.AddRange(f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(r.Cells("urutan").Value)))
                                                        End Sub), DialogResult.Yes)
        Assert.Equal({"Yakin HTL-702 Data Dihapus?"}, pesan)
        Assert.Equal(3, urutan.Count)
        ' A distinct count equal to the row count means that no two rows share an urutan after the
        ' delete left a gap.
        Assert.Equal(3, urutan.Distinct().Count())
    End Sub
End Class
