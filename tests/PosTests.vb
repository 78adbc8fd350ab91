''' <summary>Transaksi &gt; POS and POS (Tanpa Harga), as the admin: the window as TampilkanPOS opens it, paid through bayarPOS.</summary>
Public Class PosTests
    Inherits TesJendela

    ''' <summary>
    ''' The main window opened for this test, from which every POS window is launched.
    ''' </summary>
    Private ReadOnly utama As MDIParent1

    Public Sub New()
        ' xUnit constructs the class afresh for each test, so every test gets a prepared database
        ' and its own main window.
        SiapDatabase()
        utama = BukaUtama()
    End Sub

    ''' <summary>An item of the test's own: one PCS unit at harga (bought at half), opening stock 10.</summary>
    Private Shared Function Barang(kode As String, harga As Double) As Integer
        ' Inserts an active goods item, not a service, with no commission; its id comes back from
        ' last_insert_id in the same call.
        Dim id = CInt(Skalar("insert into m_barang (kodebarang,nama_barang,statusbarangjasa,aktif,komisi,waktu_input) values ('" & kode & "','BARANG " & kode & "',1,1,0,now());select last_insert_id();"))
        ' The PCS detail row is unit 1 with qty_satuan 1, all five sale prices at harga and the
        ' buy price at half, for example 10000 sells and 5000 buys, with the code doubling as
        ' barcode. Stock is 10 in the default warehouse, dated a day back so it comes before any
        ' sale.
        Skalar("insert into m_barang_detail (idrec_barang,idrec_satuan,urutan,qty_satuan,harga_beli,harga_jual,harga_jual2,harga_jual3,harga_jual4,harga_jual5,barcode) values (" & id & ",(select idrec from m_satuan where nama_satuan='PCS' and status=1),1,1," & harga / 2 & "," & harga & "," & harga & "," & harga & "," & harga & "," & harga & ",'" & kode & "');" &
               "insert into kartu_stok (idtransaksi,awal,masuk,keluar,akhir,idbarang,waktu,idgudang) values (0,0,10,0,0," & id & ",now()-interval 1 day,(select idrec from m_satuan where status=3 and default_pakai=1));select 1;")
        Return id
    End Function

    Private Function BukaPOS(Optional tanpaHarga As Boolean = False) As pos
        ' The POSSJ menu item opens the no-price variant of the same pos form.
        Tangkap(Sub() If tanpaHarga Then utama.POSSJToolStripMenuItem.PerformClick() Else utama.POSToolStripMenuItem.PerformClick())
        ' Last picks the most recently opened pos window in case an earlier one is still open.
        Dim p = Application.OpenForms.OfType(Of pos)().Last()
        ' Default customer and salesperson are set first so scanned lines and payment have both
        ' filled in.
        p.btDefaultCust.PerformClick()
        p.btDefaultSales.PerformClick()
        Return p
    End Function

    ''' <summary>Scans the code, types the quantity (and line discount, or picks the unit from the list) and presses Enter, as the cashier does.</summary>
    Private Shared Function Scan(p As pos, kode As String, qty As Double, Optional diskon As String = "", Optional jawab As DialogResult = DialogResult.None, Optional satuan As String = "") As List(Of String)
        ' Enter on the code field looks the item up. Quantity, an optional discount and an
        ' optional unit chosen by its list text are then filled in, and Enter on the quantity
        ' commits the line. jawab answers any question raised on the way.
        Return Tangkap(Sub()
                           p.tbkodebarangbarcode.Text = kode
                           Tekan(p.tbkodebarangbarcode, Keys.Enter)
                           p.tbqty.Text = qty
                           If diskon <> "" Then p.tbdiskon.Text = diskon
                           If satuan <> "" Then p.cbsatuan.SelectedIndex = p.cbsatuan.Items.IndexOf(satuan)
                           Tekan(p.tbqty, Keys.Enter)
                       End Sub, jawab)
    End Function

    ''' <summary>F10, then in bayarPOS the cash typed into the default account's row and Simpan; the print question is answered No.</summary>
    Private Shared Function Bayar(p As pos, tunai As Double, Optional diskon As String = "") As List(Of String)
        ' The note discount is typed before the cash because typing it recomputes the total the
        ' cash is checked against; No declines the print question that follows saving.
        Return Tangkap(Sub() Dalam(Of bayarPOS)(Sub() Tekan(p, Keys.F10), Sub(f)
                                                                              If diskon <> "" Then f.tbdiskon.Text = diskon
                                                                              KetikSel(f.DataGridView1, "nominal", tunai)
                                                                              f.btSimpan.PerformClick()
                                                                          End Sub), DialogResult.No)
    End Function

    ''' <summary>Types nilai into the first row's cell kolom and leaves it, as the user does.</summary>
    Private Shared Sub KetikSel(dgv As DataGridView, kolom As String, nilai As Object)
        dgv.CurrentCell = dgv.Rows(0).Cells(kolom)
        ' BeginEdit with True selects the cell's text, so the assignment replaces it, and EndEdit
        ' commits it as a finished user edit rather than a direct cell value.
        dgv.BeginEdit(True)
        dgv.EditingControl.Text = nilai
        dgv.EndEdit()
    End Sub

    Private Shared Function NotaDari(idBarang As Integer) As String
        ' Every test uses item codes of its own, so the highest note id holding the item is the
        ' note that test just saved; returned as text for splicing into SQL.
        Return Skalar("select max(idnota) from transaksi_detail where idbarang=" & idBarang)
    End Function

    <Fact>
    Public Sub JualTunaiDuaBarang()
        Dim a = Barang("POSA1", 10000)
        Dim b = Barang("POSB1", 2500)
        Dim p = BukaPOS()
        Assert.Empty(Scan(p, "POSA1", 1))
        Assert.Empty(Scan(p, "POSB1", 2))
        ' 1 × 10000 + 2 × 2500 = 15000, shown with a thousands separator.
        Assert.Equal("15,000", p.LabelNominalAtas.Text)

        Dim pesan = Bayar(p, 100000)
        Dim nota = NotaDari(a)
        ' The first message after payment must mention the saved note's code.
        Assert.Contains(Skalar("select kode_nota from transaksi_head where idrec=" & nota), pesan(0))
        ' Both items share one note.
        Assert.Equal(nota, NotaDari(b))
        Assert.Equal("15000.000", Skalar("select grand_total_after from transaksi_head where jenis=1 and idrec=" & nota))
        Assert.Equal("1.000", Skalar("select keluar from kartu_stok where idbarang=" & a & " and idtransaksi=" & nota))
        Assert.Equal("2.000", Skalar("select keluar from kartu_stok where idbarang=" & b & " and idtransaksi=" & nota))
        ' Status 1 records the whole 100000 handed over and status 2 the change, 100000 − 15000 =
        ' 85000.
        Assert.Equal("100000.000", Skalar("select nominal from transaksi_uang where status=1 and id_reftrx=" & nota))
        Assert.Equal("85000.000", Skalar("select nominal from transaksi_uang where status=2 and keterangan='KEMBALIAN POS' and id_reftrx=" & nota))
        ' A successful payment empties the grid for the next customer.
        Assert.Equal(0, p.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub DiskonPersenDanRupiahPerBaris()
        Dim a = Barang("POSA2", 10000)
        Dim b = Barang("POSB2", 2500)
        Dim p = BukaPOS()
        ' 10% of 10000 gives 1000 off, so the line is 9000.
        Scan(p, "POSA2", 1, "10%")
        ' A plain number is rupiah off each unit: 2 × (2500 − 500) = 4000, so the total is 9000 +
        ' 4000 = 13000.
        Scan(p, "POSB2", 2, "500")
        Assert.Equal("13,000", p.LabelNominalAtas.Text)

        Bayar(p, 13000)
        Dim nota = NotaDari(a)
        Assert.Equal("9000.000 1000.000", Skalar("select concat(grand_total,' ',diskon_persen_nominal_1) from transaksi_detail where idbarang=" & a))
        ' diskon_persen_nominal_1 keeps the per-unit 500, not the 1000 taken off the line.
        Assert.Equal("4000.000 500.000", Skalar("select concat(grand_total,' ',diskon_persen_nominal_1) from transaksi_detail where idbarang=" & b))
        Assert.Equal("13000.000", Skalar("select grand_total_after from transaksi_head where idrec=" & nota))

        ' A 10% on the whole note, typed before the cash, which computes the discount again.
        Scan(p, "POSA2", 1)
        Bayar(p, 10000, "10%")
        ' The percent is stored as typed text, 10% of 10000 as 1000, leaving 9000.
        Assert.Equal("10% 1000.000 9000.000", Skalar("select concat_ws(' ',diskon_persen,diskon_persen_nominal,grand_total_after) from transaksi_head where idrec=" & NotaDari(a)))
    End Sub

    <Fact>
    Public Sub HargaPromoDariJumlah()
        Dim a = Barang("POSP1", 10000)
        ' The promo applies from quantity 3 upward in PCS, valid from yesterday to tomorrow, at
        ' 8000 for every price level. The promo module's menu row is switched on in the same call.
        Skalar("insert into m_barang_program (idbarang,idsatuan,urutan,kriteria,qty_kriteria,start_date,end_date,hjual1,hjual2,hjual3,hjual4,hjual5) values (" & a &
               ",(select idrec from m_satuan where nama_satuan='PCS' and status=1),1,'>=',3,now()-interval 1 day,now()+interval 1 day,8000,8000,8000,8000,8000);" &
               "update daftar_menu set aktif=1 where nama='MODUL PROMO';select 1;")
        ' Reloads module settings so the main window and POS see the promo module now active.
        utama.LoadModuleFunsgi()
        Try
            Dim p = BukaPOS()
            ' Scanning 3 meets the >= 3 criterion, so POS asks to switch to the promo price and
            ' the test answers Yes.
            Dim pesan = Scan(p, "POSP1", 3, jawab:=DialogResult.Yes)
            Assert.Equal({"Ada Promo barang dan satuan ini, rubah ke PROMO ?"}, pesan)
            ' 3 × 8000 = 24000 instead of 30000.
            Assert.Equal("24,000", p.LabelNominalAtas.Text)
            Bayar(p, 24000)
            Assert.Equal("8000.000 1", Skalar("select concat(harga,' ',is_promo) from transaksi_detail where idbarang=" & a))
            Finally
            ' Switches the module off and reloads, even on failure, so later tests sell at normal
            ' prices.
            Skalar("update daftar_menu set aktif=0 where nama='MODUL PROMO';select 1;")
            utama.LoadModuleFunsgi()
        End Try
    End Sub

    <Fact>
    Public Sub TunaiKurangDariTotalDitolak()
        Dim a = Barang("POSK1", 10000)
        Dim p = BukaPOS()
        Scan(p, "POSK1", 1)
        Dim pesan = Bayar(p, 5000)
        ' Cash of 5000 against a 10000 total is refused with a two-line message joined by vbCrLf.
        Assert.Contains("Pembayaran Kurang untuk Tunai Cash" & vbCrLf & "Harap Isi Nominal Yang benar !", pesan)
        ' ifnull turns the missing note into an empty string, proving nothing was saved.
        Assert.Equal("", Skalar("select ifnull(max(idnota),'') from transaksi_detail where idbarang=" & a))
        ' The refused line stays in the grid.
        Assert.Equal(1, p.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub NotaDitundaLaluDipanggil()
        Dim a = Barang("POST1", 4000)
        Dim p = BukaPOS()
        Scan(p, "POST1", 2)
        ' F5 holds the open note and clears the grid.
        Dim pesan = Tangkap(Sub() Tekan(p, Keys.F5))
        Dim tunda = NotaDari(a)
        ' A held note is stored as a head of jenis 10, and its detail rows are what NotaDari
        ' finds.
        Dim kode = Skalar("select kode_nota from transaksi_head where jenis=10 and idrec=" & tunda)
        Assert.Equal({"Nota " & kode & " Ditunda"}, pesan)
        ' Holding writes no stock card rows, so stock only moves once the note is paid.
        Assert.Equal("0", Skalar("select count(*) from kartu_stok where idtransaksi=" & tunda))
        Assert.Equal(0, p.DataGridView1.Rows.Count)

        ' F6 lists held notes; the row is chosen by its code and No answers the question raised
        ' after loading.
        Tangkap(Sub() Dalam(Of cariItem)(Sub() Tekan(p, Keys.F6), Sub(f)
                                                                      f.DataGridView1.CurrentCell = f.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("kode_nota").Value) = kode).Cells("kode_nota")
                                                                      f.btSimpan.PerformClick()
                                                                  End Sub), DialogResult.No)
        Assert.Equal(1, p.DataGridView1.Rows.Count)
        ' The recalled line keeps code, quantity and total: 2 × 4000 = 8000.
        Assert.Equal("POST1 2 8000", p.DataGridView1.Rows(0).Cells("kodebarang").Value & " " & p.DataGridView1.Rows(0).Cells("qty").Value & " " & p.DataGridView1.Rows(0).Cells("total").Value)
        ' Recalling deletes the held head, so it cannot be recalled twice.
        Assert.Equal("0", Skalar("select count(*) from transaksi_head where idrec=" & tunda))

        Bayar(p, 8000)
        ' Only the payment writes the 2 units out of stock.
        Assert.Equal("2.000", Skalar("select keluar from kartu_stok where idbarang=" & a & " and idtransaksi=" & NotaDari(a)))
    End Sub

    <Fact>
    Public Sub ReturMengembalikanStok()
        Dim a = Barang("POSR1", 5000)
        Dim p = BukaPOS()
        Scan(p, "POSR1", 2)
        Bayar(p, 10000)
        Dim jual = NotaDari(a)
        Dim kode = Skalar("select kode_nota from transaksi_head where idrec=" & jual)
        ' 10 opening units minus the 2 sold leaves 8.
        Assert.Equal("8.000", Skalar("select sum(masuk)-sum(keluar) from kartu_stok where idbarang=" & a))

        ' The return button opens the transaction form in sales-return mode. Customer and
        ' salesperson are copied from the POS so the sale's note can be looked up for them.
        Tangkap(Sub() Dalam(Of transakiForm)(Sub() p.btRetur.PerformClick(),
                                             Sub(f)
                                                 Assert.Equal("salesretur", f.DariMana)
                                                 f.cbKodeCustomer.SelectedValue = p.cbKodeCust.SelectedValue
                                                 f.cbKodeSales.SelectedValue = p.cbKodeSales.SelectedValue
                                                 Tangkap(Sub() Dalam(Of cariItem)(Sub() f.ToolStripButton1.PerformClick(),
                                                                                  Sub(c)
                                                                                      c.btCari.PerformClick()
                                                                                      ' Ticks chkPilih on the sale's row, found by code,
                                                                                      ' so its lines are brought into the return.
                                                                                      c.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("kode_nota").Value) = kode).Cells("chkPilih").Value = True
                                                                                      c.btSimpan.PerformClick()
                                                                                  End Sub), DialogResult.No)
                                                 ' Returns both sold units.
                                                 KetikSel(f.DataGridView1, "qty", 2)
                                                 f.SimpanDanTutupToolStripMenuItem.PerformClick()
                                             End Sub), DialogResult.No)
        ' The return's detail rows point back at the sale through idnota_retur.
        Dim retur = Skalar("select idnota from transaksi_detail where idnota_retur=" & jual)
        Assert.Equal("5", Skalar("select jenis from transaksi_head where idrec=" & retur))
        Assert.Equal("2.000", Skalar("select masuk from kartu_stok where idtransaksi=" & retur))
        ' The 2 units come back in, restoring 8 to the original 10.
        Assert.Equal("10.000", Skalar("select sum(masuk)-sum(keluar) from kartu_stok where idbarang=" & a))
    End Sub

    <Fact>
    Public Sub POSTanpaHarga()
        Dim a = Barang("POSS1", 10000)
        Dim p = BukaPOS(tanpaHarga:=True)
        ' The price field is read-only in this variant, so the total stays 0 whatever the item's
        ' price.
        Assert.True(p.tbharga.ReadOnly)
        Scan(p, "POSS1", 3)
        Assert.Equal("0", p.LabelNominalAtas.Text)
        ' Paying 0 is accepted because the total is 0.
        Bayar(p, 0)
        Dim nota = NotaDari(a)
        Assert.Equal("0.000 0.000", Skalar("select concat(harga,' ',hbeli) from transaksi_detail where idnota=" & nota))
        Assert.Equal("3.000", Skalar("select keluar from kartu_stok where idbarang=" & a & " and idtransaksi=" & nota))
    End Sub

    ' a unit picked from the unit list: price and the quantity taken off stock both follow it (a BOX of 12)
    <Fact>
    Public Sub SatuanDipilihDariDaftarMengurangiStokSatuanItu()
        Dim a = Barang("POSX1", 1000)
        Skalar("insert into m_satuan (nama_satuan,status,aktif) values ('BOX',1,1);insert into m_barang_detail (idrec_barang,idrec_satuan,urutan,qty_satuan,harga_beli,harga_jual,harga_jual2,harga_jual3,harga_jual4,harga_jual5,barcode) values (" & a &
               ",last_insert_id(),2,12,6000,12000,12000,12000,12000,12000,'POSX1B');insert into kartu_stok (idtransaksi,masuk,keluar,idbarang,waktu,idgudang) values (0,40,0," & a & ",now()-interval 1 day,(select idrec from m_satuan where status=3 and default_pakai=1));select 1;")
        Dim p = BukaPOS()
        ' Scanning the PCS code and then choosing BOX from the list switches the line's unit.
        Scan(p, "POSX1", 1, satuan:="BOX")
        Assert.Equal("12,000", p.LabelNominalAtas.Text)
        Bayar(p, 12000)
        Dim nota = NotaDari(a)
        ' The saved line records 12 PCS per box, and stock goes out 1 × 12 = 12.
        Assert.Equal("12.000", Skalar("select qty_satuan from transaksi_detail where idnota=" & nota))
        Assert.Equal("12.000", Skalar("select keluar from kartu_stok where idbarang=" & a & " and idtransaksi=" & nota))
    End Sub

    ' the customer lookup's Buat Baru: the new customer, once chosen, stands in the POS
    <Fact>
    Public Sub CustomerBaruDariCariDipilih()
        Dim p = BukaPOS()
        ' BuatCustomerLaluPilih works on the lookup opened by the POS customer search button.
        Tangkap(Sub() Dalam(Of cariItem)(Sub() p.btCariCustomer.PerformClick(), Sub(c) BuatCustomerLaluPilih(c, "POSCB", "POS CUST BARU")))
        ' The POS customer combo then shows the new code.
        Assert.Equal("POSCB", p.cbKodeCust.Text)
    End Sub

    ' Delete removes the chosen line after the question, F12 clears the note
    <Fact>
    Public Sub HapusBarisLaluBersihkanNota()
        Barang("POSH1", 10000)
        Barang("POSH2", 2500)
        Dim p = BukaPOS()
        Scan(p, "POSH1", 1)
        Scan(p, "POSH2", 2)
        ' Selects the first line, POSH1, for deletion.
        p.DataGridView1.CurrentCell = p.DataGridView1.Rows(0).Cells("nama_barang")
        ' Delete asks for confirmation naming the item; Yes removes it.
        Assert.Equal({"Yakin BARANG POSH1 Data Dihapus?"}, Tangkap(Sub() Tekan(p, Keys.Delete), DialogResult.Yes))
        Assert.Equal("BARANG POSH2", Assert.Single(p.DataGridView1.Rows.Cast(Of DataGridViewRow)()).Cells("nama_barang").Value)
        ' Only 2 × 2500 = 5000 remains.
        Assert.Equal("5,000", p.LabelNominalAtas.Text)
        ' Answering No to F12's question keeps the note; only Yes clears it.
        Tangkap(Sub() Tekan(p, Keys.F12), DialogResult.No)
        Assert.Equal(1, p.DataGridView1.Rows.Count)
        Tangkap(Sub() Tekan(p, Keys.F12), DialogResult.Yes)
        Assert.Equal(0, p.DataGridView1.Rows.Count)
    End Sub

    ' F9 reprints a sale only with the cashier's password
    <Fact>
    Public Sub CetakUlangHanyaDenganPassword()
        Dim a = Barang("POSU1", 10000)
        Dim p = BukaPOS()
        Scan(p, "POSU1", 1)
        Bayar(p, 10000)
        Dim kode = Skalar("select kode_nota from transaksi_head where idrec=" & NotaDari(a))
        ' The receipt print goes to this temp file. It is deleted first so that finding it later
        ' proves this reprint wrote it.
        Dim cetak = IO.Path.Combine(IO.Path.GetTempPath(), "CR_StrukPOS_GENERAL_print.txt")
        IO.File.Delete(cetak)
        Dim pesan = Tangkap(Sub() Dalam(Of formTanyaPrint)(Sub() Tekan(p, Keys.F9),
                                                           Sub(f)
                                                               f.tbNota.Text = kode
                                                               f.TbPassword.Text = "salah"
                                                               f.btStruk_Nota.PerformClick()
                                                               ' A wrong password produces no print.
                                                               Assert.False(IO.File.Exists(cetak))
                                                               f.TbPassword.Text = "admin"
                                                               f.btStruk_Nota.PerformClick()
                                                           End Sub))
        Assert.Equal({"Verifikasi Password Salah"}, pesan)
        ' The reprinted receipt holds the note code between tabs.
        Assert.Contains(vbTab & kode & vbTab, IO.File.ReadAllText(cetak))
    End Sub
End Class
