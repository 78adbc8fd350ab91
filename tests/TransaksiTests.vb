''' <summary>Sales, purchase and stock documents: transakiForm as its list opens it
''' (master_satuan with DariMana set, Tambah; Edit = PanggilTransaksi of the row), the admin logged in.</summary>
Public Class TransaksiTests
    Inherits TesJendela

    ''' <summary>
    ''' Main MDI window opened by BukaUtama; every test reaches its menus and list windows through
    ''' it.
    ''' </summary>
    Private ReadOnly utama As MDIParent1
    ''' <summary>
    ''' Shared ids reused by every test instance: the customer, the supplier and the existing sales
    ''' person that Kepala puts in each note header.
    ''' </summary>
    Private Shared pelanggan, pemasok, sales As Integer

    Public Sub New()
        ' SiapDatabase runs before the seeding below, so the inserts and the SALES lookup go
        ' against the database it sets up.
        SiapDatabase()
        ' The fields are Shared, so this guard lets only the first instance in the process insert
        ' the two partners; later instances reuse the ids already stored.
        If pelanggan = 0 Then
            ' Status 1 marks the customer; level_harga 1 is given here, and JualDuaBaris checks
            ' that its alamat 'JL TRX' is copied into the form.
            pelanggan = Sql("insert into m_supp_cust (kode,nama,alamat,status,aktif,level_harga) values ('TRXC','TRX PELANGGAN','JL TRX',1,1,1)")
            ' Status 2 marks the supplier used for purchases; Sql returns the new row's id, as the
            ' later lookups by id assume.
            pemasok = Sql("insert into m_supp_cust (kode,nama,alamat,status,aktif) values ('TRXS','TRX PEMASOK','JL PASOK',2,1)")
            ' The sales person is not inserted but looked up by kode 'SALES' and status 3, so that
            ' row must already exist in the prepared database.
            sales = CInt(Skalar("select idrec from m_supp_cust where kode='SALES' and status=3"))
        End If
        utama = BukaUtama()
    End Sub

    ''' <summary>An item with one PCS unit (buy hbeli, sell hjual) and stok in the default warehouse since yesterday.</summary>
    Private Shared Function Barang(kode As String, hbeli As Double, hjual As Double, stok As Double) As Integer
        ' Each item is a goods item (statusbarangjasa 1), active, with zero commission; the name
        ' is built as 'BARANG ' plus the code.
        Dim id = Sql("insert into m_barang (kodebarang,nama_barang,statusbarangjasa,aktif,komisi) values ('" & kode & "','BARANG " & kode & "',1,1,0)")
        ' A single unit row: PCS, urutan 1, qty_satuan 1, so one typed quantity equals one stock
        ' unit; all five sell price levels get hjual, so the customer's price level cannot change
        ' the price.
        Sql("insert into m_barang_detail (idrec_barang,idrec_satuan,urutan,qty_satuan,harga_beli,harga_jual,harga_jual2,harga_jual3,harga_jual4,harga_jual5) values (" & id &
            ",(select idrec from m_satuan where nama_satuan='PCS' and status=1),1,1," & hbeli & "," & hjual & "," & hjual & "," & hjual & "," & hjual & "," & hjual & ")")
        ' Opening stock is a kartu_stok row with idtransaksi 0, dated a day back so it lies before
        ' any note made now, in the m_satuan row with status 3 and default_pakai 1.
        Sql("insert into kartu_stok (idtransaksi,masuk,keluar,idbarang,waktu,idgudang) values (0," & stok & ",0," & id & ",now()-interval 1 day,(select idrec from m_satuan where status=3 and default_pakai=1))")
        Return id
    End Function

    ''' <summary>
    ''' Stock is summed over every kartu_stok row of the item, in all warehouses; Barang always
    ''' writes one row, so the sum is never empty for items made here.
    ''' </summary>
    Private Shared Function Stok(idBarang As Integer) As Double
        Return CDbl(Skalar("select sum(masuk)-sum(keluar) from kartu_stok where idbarang=" & idBarang))
    End Function

    ''' <summary>
    ''' Finds the note a test just saved by taking the largest idnota among detail lines holding the
    ''' item, which works because each test uses fresh item codes; 0 means no line was saved.
    ''' </summary>
    Private Shared Function NotaDari(idBarang As Integer) As Integer
        Return CInt(Skalar("select ifnull(max(idnota),0) from transaksi_detail where idbarang=" & idBarang))
    End Function

    ''' <summary>A new note from the list's Tambah, filled by isi.</summary>
    Private Function NotaBaru(menu As ToolStripMenuItem, isi As Action(Of transakiForm)) As List(Of String)
        ' BukaDaftar opens the list window for the given menu; the new form comes from its Tambah
        ' button, as a user would start one.
        Dim daftar = BukaDaftar(utama, menu)
        ' Dalam waits for a transakiForm after the click and runs isi on it; Tangkap returns the
        ' messages shown meanwhile, and the tests count them.
        Return Tangkap(Sub() Dalam(Of transakiForm)(Sub() daftar.tsbTambah.PerformClick(), isi))
    End Function

    ''' <summary>Types the code, Enter, the quantity, Enter: one line, as the user adds it.</summary>
    Private Shared Sub Ketik(f As transakiForm, kode As String, qty As Double)
        ' Entering the code and pressing Enter goes through the form's own key handling, which
        ' adds the grid line; only then is the quantity field used.
        f.tbkodebarangbarcode.Text = kode
        Tekan(f.tbkodebarangbarcode, Keys.Enter)
        ' The Double is converted to text by the implicit Visual Basic conversion, so a negative
        ' quantity such as -2 is typed as "-2".
        f.tbqty.Text = qty
        Tekan(f.tbqty, Keys.Enter)
    End Sub

    Private Shared Sub Kepala(f As transakiForm, idSuppCust As Integer)
        ' Setting SelectedValue picks the partner by id, so the header fields, such as the address
        ' checked in the first test, are loaded from that row.
        f.cbKodeCustomer.SelectedValue = idSuppCust
        f.cbKodeSales.SelectedValue = sales
    End Sub

    <Fact>
    Public Sub JualDuaBarisBukaLagiUbahDanCetak()
        ' a sells at 10000 and b at 2500, both with stock 20, so the totals below are 2×10000 +
        ' 4×2500 = 30000.
        Dim a = Barang("TRXJ1", 4000, 10000, 20), b = Barang("TRXJ2", 1000, 2500, 20)
        Dim daftar = BukaDaftar(utama, utama.SalesInvoiceToolStripMenuItem)
        Dim pesan = Tangkap(Sub() Dalam(Of transakiForm)(Sub() daftar.tsbTambah.PerformClick(),
                                                         Sub(f)
                                                             Kepala(f, pelanggan)
                                                             Assert.Equal("JL TRX", f.tbAlamatCustomer.Text)
                                                             Ketik(f, "TRXJ1", 2)
                                                             Ketik(f, "TRXJ2", 4)
                                                             f.tbdiskonpersen.Text = "10%"
                                                             f.SimpanDanTutupToolStripMenuItem.PerformClick()
                                                         End Sub))
        ' Must follow the save above; the saved note is found through item a's detail line.
        Dim id = NotaDari(a)
        ' Exactly one message is expected from the save; more would mean a warning appeared.
        Assert.Equal(1, pesan.Count)
        Assert.Equal("1|" & pelanggan & "|30000.000|3000.000|27000.000", Skalar("select concat_ws('|',jenis,id_suppcust,total,diskon_persen_nominal,grand_total_after) from transaksi_head where idrec=" & id))
        ' Lines are in entry order: 2 × 10000 = 20000 and 4 × 2500 = 10000, neither with is_ksg
        ' set.
        Assert.Equal("2.000:20000.000:0,4.000:10000.000:0", Skalar("select group_concat(concat_ws(':',qty,grand_total,is_ksg) order by urutan) from transaksi_detail where idnota=" & id))
        ' Stock 20 less the 2 sold leaves 18, and 20 less 4 leaves 16 for b; the sale wrote its
        ' own kartu_stok rows.
        Assert.Equal(18, Stok(a))
        Assert.Equal(16, Stok(b))

        ' Reopens the saved note the way the list's edit does, through PanggilTransaksi with the
        ' note id.
        pesan = Tangkap(Sub() Dalam(Of transakiForm)(Sub() daftar.PanggilTransaksi("salesinvoice", True, id, False),
                                                     Sub(f)
                                                         Assert.Equal(pelanggan, f.cbKodeCustomer.SelectedValue)
                                                         ' Row 0 is item a; raising its quantity from 2 to 3
                                                         ' makes the total 30000 + 10000 = 40000 and, still
                                                         ' with 10% off, 36000.
                                                         Isi(f.DataGridView1, 0, "qty", 3)
                                                         ' Saving on standby keeps the form open, so the
                                                         ' preview below prints the stored note.
                                                         f.SimpanStandbyToolStripMenuItem.PerformClick()
                                                         f.PreviewNotaJualToolStripMenuItem.PerformClick()
                                                     End Sub))
        Assert.Equal(1, pesan.Count)
        Assert.Equal("40000.000|36000.000", Skalar("select concat_ws('|',total,grand_total_after) from transaksi_head where idrec=" & id))
        ' Still two lines after the edit, so saving an existing note rewrites its lines rather
        ' than adding new ones.
        Assert.Equal("2", Skalar("select count(*) from transaksi_detail where idnota=" & id))
        ' The stock card now reflects 3 sold: 20 − 3 = 17.
        Assert.Equal(17, Stok(a))
        ' Single also asserts that exactly one report window was opened by the preview.
        Dim cetak = Application.OpenForms.OfType(Of ReportViewerForm)().Single()
        Dim doc = DirectCast(cetak.CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' The report's item table holds one row per note line, two here.
        Assert.Equal(2, doc.Database.Tables("pos_bengkel_detail_item").DataTable.Rows.Count)
    End Sub

    ' with sales beyond stock refused: a quantity typed above the stock is lowered to it, and the line and note totals follow
    <Fact>
    Public Sub JualMelebihiStokDiturunkanBesertaTotal()
        ' Only 5 in stock, priced 3000, so any quantity above 5 must be lowered.
        Barang("TRXST", 1000, 3000, 5)
        Dim pesan As List(Of String) = Nothing, baris = ""
        ' A shared global setting; the Finally block restores it so later tests keep the default
        ' behaviour.
        Umum_Var_disable_jual_stok_tidak_mencukupi = True
        Try
            pesan = NotaBaru(utama.SalesInvoiceToolStripMenuItem, Sub(f)
                                                                      Kepala(f, pelanggan)
                                                                      Ketik(f, "TRXST", 2)
                                                                      ' Editing the grid cell to 8 is what triggers the
                                                                      ' stock check; the first typed 2 is within stock.
                                                                      Isi(f.DataGridView1, 0, "qty", 8)
                                                                      Dim r = f.DataGridView1.Rows(0)
                                                                      ' Read inside the form, before it closes, so the
                                                                      ' values are the grid and footer as the user sees
                                                                      ' them.
                                                                      baris = String.Join("|", r.Cells("qty").Value, r.Cells("total_qty_satuan").Value, r.Cells("total").Value, f.tbFooterGrandTotal.Text)
                                                                  End Sub)
        Finally
            Umum_Var_disable_jual_stok_tidak_mencukupi = False
        End Try
        Assert.StartsWith("Stok Tidak Mencukupi", pesan.Single())
        ' 8 is lowered to 5, the unit total also becomes 5, the line total 5 × 3000 = 15000 and
        ' the footer shows it formatted as "15,000".
        Assert.Equal("5|5|15000|15,000", baris)
    End Sub

    <Fact>
    Public Sub BeliMemperbaruiHargaBeli()
        ' Stock 0 and buy price 4000; the purchase should raise stock and replace the buy price.
        Dim a = Barang("TRXB1", 4000, 6000, 0)
        Dim pesan = NotaBaru(utama.PembelianToolStripMenuItem1,
                             Sub(f)
                                 Kepala(f, pemasok)
                                 f.tbInvNoSupplier.Text = "INV-TRX"
                                 Ketik(f, "TRXB1", 5)
                                 Isi(f.DataGridView1, 0, "harga", 4500)
                                 ' With this flag ticked, saving also writes the line price into
                                 ' the item's buy price.
                                 Isi(f.DataGridView1, 0, "update_harga_beli", True)
                                 f.SimpanDanTutupToolStripMenuItem.PerformClick()
                             End Sub)
        Dim id = NotaDari(a)
        Assert.Equal(1, pesan.Count)
        ' Purchases use jenis 2; 5 × 4500 = 22500.
        Assert.Equal("2|" & pemasok & "|22500.000|INV-TRX", Skalar("select concat_ws('|',jenis,id_suppcust,grand_total_after,keterangan3) from transaksi_head where idrec=" & id))
        Assert.Equal("5.000|4500.000", Skalar("select concat_ws('|',qty,harga) from transaksi_detail where idnota=" & id))
        ' A purchase enters stock: one kartu_stok row with masuk 5.
        Assert.Equal("5.000", Skalar("select masuk from kartu_stok where idtransaksi=" & id))
        ' Only harga_beli changes to 4500; harga_jual keeps 6000.
        Assert.Equal("4500.000|6000.000", Skalar("select concat_ws('|',harga_beli,harga_jual) from m_barang_detail where idrec_barang=" & a))
    End Sub

    <Fact>
    Public Sub ReturJualDibatasiYangTerjual()
        Dim a = Barang("TRXR1", 4000, 10000, 10)
        ' A sale of 3 at 10000 is inserted directly with no kartu_stok row, so the stock stays 10
        ' until the return.
        Dim jual = Sql("insert into transaksi_head (kode_nota,waktu,jenis,id_suppcust,total,grand_total_after) values ('JLTRXR',now(),1," & pelanggan & ",30000,30000)")
        Sql("insert into transaksi_detail (idnota,urutan,idbarang,idsatuan,qty_satuan,idgudang,qty,harga,grand_total,level_harga) values (" & jual & ",1," & a &
            ",(select idrec from m_satuan where nama_satuan='PCS' and status=1),1,(select idrec from m_satuan where status=3 and default_pakai=1),3,10000,30000,1)")
        Dim pesan = NotaBaru(utama.SalesReturToolStripMenuItem,
                             Sub(f)
                                 Kepala(f, pelanggan)
                                 ' The return is tied to the sale by picking it in the cariItem
                                 ' search window, which fills the grid with the sold line.
                                 Tangkap(Sub() Dalam(Of cariItem)(Sub() f.ToolStripButton1.PerformClick(),
                                                                  Sub(c)
                                                                      c.btCari.PerformClick()
                                                                      c.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("kode_nota").Value) = "JLTRXR").Cells("chkPilih").Value = True
                                                                      c.btSimpan.PerformClick()
                                                                  End Sub))
                                 ' Typing 5 is held to the 3 sold on that note, as the next
                                 ' assertion shows.
                                 Isi(f.DataGridView1, 0, "qty", 5)
                                 Assert.Equal(3.0, CDbl(f.DataGridView1.Rows(0).Cells("qty").Value))
                                 f.SimpanDanTutupToolStripMenuItem.PerformClick()
                             End Sub)
        ' The return's lines point back to the sale through idnota_retur.
        Dim retur = CInt(Skalar("select idnota from transaksi_detail where idnota_retur=" & jual))
        Assert.Equal(1, pesan.Count)
        ' Returns use jenis 5 and store a negative total: −3 × 10000 = −30000.
        Assert.Equal("5|-30000.000", Skalar("select concat_ws('|',jenis,grand_total_after) from transaksi_head where idrec=" & retur))
        ' status_retur 1 marks the line as a return of the sale.
        Assert.Equal("3.000|1", Skalar("select concat_ws('|',qty,status_retur) from transaksi_detail where idnota=" & retur))
        ' Returned goods come back into stock: 10 + 3 = 13.
        Assert.Equal(13, Stok(a))
    End Sub

    <Fact>
    Public Sub OrderJualTanpaKartuStok()
        Dim a = Barang("TRXO1", 4000, 10000, 10)
        Dim pesan = NotaBaru(utama.SalesOrderToolStripMenuItem,
                             Sub(f)
                                 Kepala(f, pelanggan)
                                 Ketik(f, "TRXO1", 4)
                                 f.SimpanDanTutupToolStripMenuItem.PerformClick()
                             End Sub)
        Dim id = NotaDari(a)
        Assert.Equal(1, pesan.Count)
        ' Sales orders use jenis 10; 4 × 10000 = 40000.
        Assert.Equal("10|40000.000", Skalar("select concat_ws('|',jenis,grand_total_after) from transaksi_head where idrec=" & id))
        Assert.Equal("4.000", Skalar("select qty from transaksi_detail where idnota=" & id))
        ' An order writes no stock card rows, so the stock stays at 10.
        Assert.Equal("0", Skalar("select count(*) from kartu_stok where idtransaksi=" & id))
        Assert.Equal(10, Stok(a))
    End Sub

    <Fact>
    Public Sub KoreksiStokDenganQty()
        Dim a = Barang("TRXK1", 4000, 10000, 10), b = Barang("TRXK2", 4000, 10000, 10)
        Dim pesan = NotaBaru(utama.KoreksiStokToolStripMenuItem,
                             Sub(f)
                                 ' A correction needs no partner; positive quantities add stock
                                 ' and negative ones remove it.
                                 Ketik(f, "TRXK1", 3)
                                 Ketik(f, "TRXK2", -2)
                                 f.SimpanStandbyToolStripMenuItem.PerformClick()
                                 ' Printed after a standby save, so the report reads the stored
                                 ' lines.
                                 f.tsbPrintNotaStok.PerformClick()
                             End Sub)
        Dim id = NotaDari(a)
        Assert.Equal(1, pesan.Count)
        Assert.Equal("3", Skalar("select jenis from transaksi_head where idrec=" & id))
        ' keterangan1 holds the stock before and keterangan2 the stock after: 10 + 3 = 13 and 10 −
        ' 2 = 8.
        Assert.Equal("3.000:10:13,-2.000:10:8", Skalar("select group_concat(concat_ws(':',qty,keterangan1,keterangan2) order by urutan) from transaksi_detail where idnota=" & id))
        Assert.Equal(13, Stok(a))
        Assert.Equal(8, Stok(b))
        Dim cetak = Application.OpenForms.OfType(Of ReportViewerForm)().Single()
        Dim doc = DirectCast(cetak.CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' Correction notes are printed from the transaksi_detail_koreksi table, one row per line.
        Assert.Equal(2, doc.Database.Tables("transaksi_detail_koreksi").DataTable.Rows.Count)
    End Sub

    <Fact>
    Public Sub OpnameDenganStokAkhir()
        Dim a = Barang("TRXS1", 4000, 10000, 10)
        Dim pesan = NotaBaru(utama.StokOpnameToolStripMenuItem,
                             Sub(f)
                                 ' In this mode the typed quantity is the counted final stock, not
                                 ' a change.
                                 f.rbStokAkhirKoreksi.Checked = True
                                 Ketik(f, "TRXS1", 7)
                                 f.SimpanDanTutupToolStripMenuItem.PerformClick()
                             End Sub)
        Dim id = NotaDari(a)
        Assert.Equal(1, pesan.Count)
        Assert.Equal("4", Skalar("select jenis from transaksi_head where idrec=" & id))
        ' From stock 10 and a count of 7 the stored quantity is 7 − 10 = −3.
        Assert.Equal("-3.000", Skalar("select qty from transaksi_detail where idnota=" & id))
        ' A negative quantity is written to kartu_stok as keluar 3.
        Assert.Equal("3.000", Skalar("select keluar from kartu_stok where idtransaksi=" & id))
        Assert.Equal(7, Stok(a))
    End Sub

    <Fact>
    Public Sub JualExpedisiDenganBiayaPerjalanan()
        Dim a = Barang("TRXE1", 4000, 10000, 10)
        ' Status 4 marks the fleet entry; its kota field holds the vehicle plate.
        Dim armada = Sql("insert into m_supp_cust (kode,nama,kota,status,aktif) values ('TRXA','TRX TRUK','B 1 TRX',4,1)")
        ' The driver is a status 3 partner whose id_jabatan is looked up from the position
        ' 'SOPIR'; if none exists the subquery gives null.
        Dim sopir = Sql("insert into m_supp_cust (kode,nama,status,aktif,id_jabatan) values ('TRXP','TRX SOPIR',3,1,(select idrec from m_satuan where `status`=2 and nama_satuan='SOPIR' limit 1))")
        ' On null, a SOPIR position (m_satuan status 2) is created and assigned, so the driver
        ' check in the form can match.
        If Skalar("select count(*) from m_supp_cust where idrec=" & sopir & " and id_jabatan is not null") = "0" Then
            DataExecuteDML("update m_supp_cust set id_jabatan=" & Sql("insert into m_satuan (nama_satuan,status,aktif) values ('SOPIR',2,1)") & " where idrec=" & sopir)
        End If
        ' Expense types are m_satuan rows with status 7.
        Dim biaya = Sql("insert into m_satuan (nama_satuan,status,aktif) values ('TRX SOLAR',7,1)")
        ' A shared flag that switches on the shipping fields; reset in Finally for the tests that
        ' follow.
        Modul_Expedisi = True
        Try
            Dim daftar = BukaDaftar(utama, utama.SalesInvoiceToolStripMenuItem)
            Dim pesan = Tangkap(Sub() Dalam(Of transakiForm)(Sub() daftar.tsbTambah.PerformClick(),
                                                             Sub(f)
                                                                 Kepala(f, pelanggan)
                                                                 Ketik(f, "TRXE1", 1)
                                                                 ' Fleet is filled before driver, which makes the
                                                                 ' form ask for the driver once, the first of the
                                                                 ' three messages.
                                                                 Isi(f.DataGridView1, 0, "armada", armada)
                                                                 Isi(f.DataGridView1, 0, "sopir", sopir)
                                                                 ' The note must be saved before an expense can be
                                                                 ' added to it.
                                                                 f.SimpanStandbyToolStripMenuItem.PerformClick()
                                                                 Tangkap(Sub() Dalam(Of tambah_trxbiaya_expedisi)(Sub() f.tsbTambahBiaya.PerformClick(),
                                                                                                                  Sub(b)
                                                                                                                      b.cbNamaBiaya.SelectedValue = biaya
                                                                                                                      b.TextBox3.Text = 150000
                                                                                                                      b.btSimpan.PerformClick()
                                                                                                                  End Sub))
                                                                 ' The expense total in the form shows the 150000
                                                                 ' just added, formatted.
                                                                 Assert.Equal("150,000", f.tbTotalBiaya.Text)
                                                                 f.SimpanDanTutupToolStripMenuItem.PerformClick()
                                                             End Sub))
            Dim id = NotaDari(a)
            Assert.Equal(3, pesan.Count) ' Harap isi Sopir (armada entered first), then two saves
            Assert.Equal(armada & "|" & sopir, Skalar("select concat_ws('|',id_petugas1,id_petugas2) from transaksi_detail where idnota=" & id))
            ' Expenses are kept in transaksi_uang with kolom2 30 and kolom1 holding the detail
            ' line id, which links them to the note.
            Assert.Equal("150000.000|" & biaya, Skalar("select concat_ws('|',u.nominal,u.idbiaya) from transaksi_uang u join transaksi_detail d on d.idrec=u.kolom1 where u.kolom2=30 and d.idnota=" & id))
        Finally
            Modul_Expedisi = False
        End Try
    End Sub

End Class
