''' <summary>Transaction lists of master_satuan: each opened from the admin's menu,
''' its rows read, its buttons and right-click items used as the user does.</summary>
Public Class DaftarTransaksiTests
    Inherits TesJendela

    ''' <summary>
    ''' These fields are shared by all test instances. The constructor fills them once, so later
    ''' instances reuse the same customer row and cash-account id.
    ''' </summary>
    Private Shared pelanggan, kas As Integer

    Public Sub New()
        SiapDatabase()
        ' Once the customer exists, further constructions skip the seeding, so the rows below are
        ' inserted only once per run.
        If pelanggan <> 0 Then Return
        ' The value Sql returns is used as the new row's idrec. This customer is the id_suppcust
        ' of every note built below, and its name shows up in the list rows the tests read back.
        pelanggan = Sql("insert into m_supp_cust (kode,nama,alamat,status,aktif) values ('DTC','DT PELANGGAN','-',1,1)")
        Sql("insert into m_satuan (nama_satuan,status,aktif) values ('DT SUMBER',17,1)")
        ' The idrec of the status-4 row named CASH. It is the cash/bank account used for the
        ' seeded money rows and is picked in the payment form.
        kas = CInt(Skalar("select idrec from m_satuan where status=4 and nama_satuan='CASH'"))
    End Sub





    ''' <summary>
    ''' Finds the grid row whose idrec cell equals id. It returns Nothing when the list does not
    ''' show that record, which the tests use to prove a row left the list after a delete or
    ''' checkout.
    ''' </summary>
    Private Shared Function Baris(daftar As master_satuan, id As Integer) As DataGridViewRow
        Return daftar.DataGridView1.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) CInt(r.Cells("idrec").Value) = id)
    End Function

    ''' <summary>The user clicks the row of idrec id (in column kolom, else its first visible cell).</summary>
    Private Shared Sub Pilih(daftar As master_satuan, id As Integer, Optional kolom As String = Nothing)
        ' If the list does not show id, b is Nothing and the next line throws, so callers must
        ' first make sure the row is listed.
        Dim b = Baris(daftar, id)
        ' With no column given, the first visible cell is used, because a DataGridView refuses to
        ' make a hidden cell current.
        daftar.DataGridView1.CurrentCell = If(kolom Is Nothing, b.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible), b.Cells(kolom))
        ' The protected OnMouseClick is invoked through reflection so that the grid raises
        ' MouseClick as a real left click would: one click at point (5,5). Handlers that react to
        ' a click on a row then run.
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(daftar.DataGridView1, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub


    ''' <summary>A sales note of qty of item brg: head, detail, stock card and the FIFO cut of its expiry batches, as the save writes them.</summary>
    Private Shared Function NotaJual(kode As String, brg As Integer, qty As Double) As Integer
        ' The head row is written with a price of 1000 per piece, so qty 3 gives total and
        ' grand_total_after of 3000.
        Dim id = Sql("insert into transaksi_head (kode_nota,waktu,jenis,id_suppcust,total,grand_total_after,kode_user,waktu_input) values ('" & kode & "',now(),1," & pelanggan & "," & qty * 1000 & "," & qty * 1000 & ",1,now())")
        ' One PCS detail line, with qty pieces at 1000 each.
        Sql("insert into transaksi_detail (idnota,urutan,idbarang,idsatuan,qty_satuan,qty,harga,grand_total) values (" & id & ",1," & brg & ",(select idrec from m_satuan where nama_satuan='PCS' and status=1),1," & qty & ",1000," & qty * 1000 & ")")
        ' The stock card gets an outgoing entry of qty in the warehouse that has status 3 and
        ' default_pakai 1, the same warehouse that holds the opening stock.
        Sql("insert into kartu_stok (idtransaksi,keluar,idbarang,waktu,idgudang) values (" & id & "," & qty & "," & brg & ",now(),(select idrec from m_satuan where status=3 and default_pakai=1))")
        ' The SQL that PotongStokExpiredFIFO returns contains the placeholder xx11xx. It is
        ' replaced with the note's idrec before running, so the batch rows it writes belong to
        ' this note; the delete test counts them by idnota_sn.
        DataExecuteDML(PotongStokExpiredFIFO(brg, qty, 0, "PCS", 0).Replace("xx11xx", id), False)
        Return id
    End Function

    ' List side: the saved row is listed and Lihat opens its document
    <Theory>
    <InlineData("SalesOrderToolStripMenuItem", False, "transakiForm", "transaksi_head (kode_nota,waktu,jenis,grand_total_after,kode_user,waktu_input) values ('SODT',now(),10,1000,1,now())")>
    <InlineData("SalesInvoiceToolStripMenuItem", False, "transakiForm", "transaksi_head (kode_nota,waktu,jenis,grand_total_after,kode_user,waktu_input) values ('JLDT',now(),1,1000,1,now())")>
    <InlineData("SalesReturToolStripMenuItem", False, "transakiForm", "transaksi_head (kode_nota,waktu,jenis,grand_total_after,kode_user,waktu_input) values ('RJDT',now(),5,-1000,1,now())")>
    <InlineData("OrderBeliToolStripMenuItem", False, "transakiForm", "transaksi_head (kode_nota,waktu,jenis,grand_total_after,kode_user,waktu_input) values ('PODT',now(),9,1000,1,now())")>
    <InlineData("PembelianToolStripMenuItem1", False, "transakiForm", "transaksi_head (kode_nota,waktu,jenis,grand_total_after,keterangan3,kode_user,waktu_input) values ('BLDT',now(),2,1000,'INV-DT',1,now())")>
    <InlineData("ReturBeliToolStripMenuItem", False, "transakiForm", "transaksi_head (kode_nota,waktu,jenis,grand_total_after,kode_user,waktu_input) values ('RBDT',now(),6,-1000,1,now())")>
    <InlineData("KoreksiStokToolStripMenuItem", False, "transakiForm", "transaksi_head (kode_nota,waktu,jenis,kode_user,waktu_input) values ('KSDT',now(),3,1,now())")>
    <InlineData("StokOpnameToolStripMenuItem", False, "transakiForm", "transaksi_head (kode_nota,waktu,jenis,kode_user,waktu_input) values ('SEDT',now(),4,1,now())")>
    <InlineData("TransaksiHotelToolStripMenuItem", True, "transakiFormHotel", "transaksi_head (kode_nota,waktu,jenis,grand_total_after,kode_user,waktu_input) values ('JHDT',now(),7,1000,1,now())")>
    <InlineData("MeterListrikToolStripMenuItem", True, "tambah_meter_listrik", "transaksi_head (kode_nota,waktu,jenis,grand_total_after,kode_user,waktu_input) values ('MLDT',now(),8,1234,1,now())")>
    <InlineData("PenerimaanDanaToolStripMenuItem1", False, "tambah_trxdana", "transaksi_uang (kode_trx,waktu,`status`,nominal,idkasbank,waktu_input) values ('TDDT',now(),1,1000,(select idrec from m_satuan where status=4 and nama_satuan='CASH'),now())")>
    <InlineData("PembayaranDanaToolStripMenuItem", False, "tambah_trxdana", "transaksi_uang (kode_trx,waktu,`status`,nominal,idkasbank,waktu_input) values ('BDDT',now(),2,1000,(select idrec from m_satuan where status=4 and nama_satuan='CASH'),now())")>
    <InlineData("JurnalUmumToolStripMenuItem", False, "tambah_jurnal", "transaksi_jurnal (tipe,kode_jurnal,keterangan,waktu,tot_debit,tot_kredit,waktu_input) values (1,'JUDT','DT JURNAL',now(),0,0,now())")>
    Public Sub DaftarMemuatBarisDanLihatMembukaDokumennya(menu As String, hotel As Boolean, dokumen As String, isi As String)
        ' isi holds the table, its columns and its values, so each case inserts one record that
        ' the list opened from menu must show.
        Dim id = Sql("insert into " & isi)
        ' The hotel menus are only reached when the main window is opened with the HOTEL module.
        Dim daftar = BukaDaftar(BukaUtama(modul:=If(hotel, "HOTEL", Nothing)), menu)
        Assert.NotNull(Baris(daftar, id))
        Pilih(daftar, id)
        Dim dimuat As Object = Nothing
        ' Lihat is clicked, and only the form whose type name equals dokumen is handled. Its
        ' public field idEdit is read by reflection, because the document forms are different
        ' types matched only as Form.
        Tangkap(Sub() Dalam(Of Form)(Sub() daftar.tsbLihat.PerformClick(), Sub(f) dimuat = f.GetType().GetField("idEdit").GetValue(f), Function(f) f.GetType().Name = dokumen))
        ' The opened document must be the record of the selected row.
        Assert.Equal(id, CInt(dimuat))
    End Sub

    ' Lihat Mutasi Stok
    <Fact>
    Public Sub HapusNotaJualMengembalikanStokDanBatchNotaItuSaja()
        ' Fixture: an item with one PCS unit, an opening stock of 10 dated a day earlier in the
        ' default warehouse, and one expiry batch of 10.
        Dim brg = Sql("insert into m_barang (kodebarang,nama_barang,statusbarangjasa,aktif,komisi) values ('DTHAPUS','BARANG DTHAPUS',1,1,0)")
        Sql("insert into m_barang_detail (idrec_barang,idrec_satuan,urutan,qty_satuan,harga_beli,harga_jual) values (" & brg & ",(select idrec from m_satuan where nama_satuan='PCS' and status=1),1,1,500,1000)")
        Sql("insert into kartu_stok (idtransaksi,masuk,idbarang,waktu,idgudang) values (0,10," & brg & ",now()-interval 1 day,(select idrec from m_satuan where status=3 and default_pakai=1))")
        Sql("insert into m_expired_serialnumber (idbarang,manufaktur_date,expired_date,qty,sn_aktif,waktu_input) values (" & brg & ",'2030-01-01','2033-01-01',10,1,now())")
        ' Note A takes 3 pieces and note B takes 2, both through the same FIFO cut of the single
        ' batch.
        Dim a = NotaJual("JLDT-HAPUS-A", brg, 3), b = NotaJual("JLDT-HAPUS-B", brg, 2)
        ' The query returns "stock on the card|qty left in batches", so both halves can be checked
        ' in one string.
        Dim sisa = "select concat_ws('|',(select sum(masuk)-sum(keluar) from kartu_stok where idbarang=" & brg & "),(select sum(qty) from m_expired_serialnumber where idbarang=" & brg & "))"
        ' Both halves are 10 − 3 − 2 = 5. The values come back as "5.000" because of the decimal
        ' columns.
        Assert.Equal("5.000|5.000", Skalar(sisa))

        Dim utama = BukaUtama()
        Dim daftar = BukaDaftar(utama, "SalesInvoiceToolStripMenuItem")
        Pilih(daftar, a)
        ' Tangkap answers the delete confirmation with Yes. The last message is the one reporting
        ' that the note was deleted.
        Assert.Equal("Data Nota Jual Telah Dihapus", Tangkap(Sub() daftar.tsbHapus.PerformClick(), DialogResult.Yes).Last())
        ' Deleting A gives back its 3 pieces on both sides: 5 + 3 = 8.
        Assert.Equal("8.000|8.000", Skalar(sisa))
        ' A's head and A's batch rows are gone, while B's single batch row stays, giving "0|0|1".
        Assert.Equal("0|0|1", Skalar("select concat_ws('|',(select count(*) from transaksi_head where idrec=" & a & "),(select count(*) from m_expired_serialnumber where idnota_sn=" & a & "),(select count(*) from m_expired_serialnumber where idnota_sn=" & b & "))"))
        ' The list no longer shows the deleted note.
        Assert.Null(Baris(daftar, a))

        ' the item's right-click Lihat Mutasi Stok: its stock card keeps the opening row and note B only
        Dim barang = BukaDaftar(utama, "ItemBarangJasaToolStripMenuItem")
        ' The item list is filtered on Kode = DTHAPUS and refreshed, so the new item is among the
        ' rows Pilih searches.
        barang.ToolStripComboBox1.Text = "Kode"
        barang.ToolStripTextBox1.Text = "DTHAPUS"
        Tangkap(Sub() barang.tsbRefresh.PerformClick())
        Pilih(barang, brg)
        Dim kartu As New List(Of String)
        ' Several master_satuan windows can be open, so the predicate picks the one whose DariMana
        ' is "kartustok". Its kode_transaksi column is collected as text.
        Tangkap(Sub() Dalam(Of master_satuan)(Sub() barang.LihatMutasiStokToolStripMenuItem.PerformClick(),
                                Sub(f) kartu = f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("kode_transaksi").Value)).ToList(),
                                Function(f) f.DariMana = "kartustok"))
        ' The opening row has idtransaksi 0 and so shows an empty code, which sorts ahead of B's.
        ' A's row has been removed.
        Assert.Equal({"", "JLDT-HAPUS-B"}, kartu.OrderBy(Function(k) k))
    End Sub

    ' Lihat Detil Pembayaran: POS change and charge rows are not payments
    <Fact>
    Public Sub BayarSebagianBelumLunasBayarSisanyaLunas()
        ' A sales note with a total of 100000 for the customer.
        Dim nota = Sql("insert into transaksi_head (kode_nota,waktu,jenis,id_suppcust,total,grand_total_after,kode_user,waktu_input) values ('JLDT-BAYAR',now(),1," & pelanggan & ",100000,100000,1,now())")
        ' Three money rows point at the note: a 150000 receipt, a 100000 payout marked KEMBALIAN
        ' POS, and a 5000 receipt marked (CHARGE) with jangan_jumlah 1.
        Sql("insert into transaksi_uang (kode_trx,waktu,`status`,nominal,idkasbank,id_reftrx,keterangan,jangan_jumlah) values ('TDDT-B1',now(),1,150000," & kas & "," & nota & ",'',0)" &
            ",('BDDT-B2',now(),2,100000," & kas & "," & nota & ",'KEMBALIAN POS',0),('TDDT-B3',now(),1,5000," & kas & "," & nota & ",'(CHARGE)',1)")
        Dim daftar = BukaDaftar(BukaUtama(), "SalesInvoiceToolStripMenuItem")
        ' Each payment selects the note again, clicks Bayar, and in the payment form picks the
        ' cash account, enters the amount and saves. Exactly one success message must appear.
        Dim bayar = Sub(nominal As String)
                        Pilih(daftar, nota)
                        Assert.Equal({"Terima Dana Tersimpan"}, Tangkap(Sub() Dalam(Of tambah_trxdana)(Sub() daftar.tsbBayar.PerformClick(),
                                                                                       Sub(f)
                                                                                           f.ComboBox1.SelectedValue = kas
                                                                                           f.TextBox3.Text = nominal
                                                                                           f.btSimpan.PerformClick()
                                                                                       End Sub)))
                    End Sub
        ' The outstanding 50000 matches 100000 − (150000 − 100000): the change is subtracted from
        ' what was received, and the 5000 charge row is not counted. Counting it would give 45000.
        Assert.Equal(50000.0, CDbl(Baris(daftar, nota).Cells("kurangbayar").Value))
        bayar("20000")
        ' After 20000 more, 30000 is still due, so lunas stays 0.
        Assert.Equal("0", Skalar("select lunas from transaksi_head where idrec=" & nota))
        Assert.Equal(30000.0, CDbl(Baris(daftar, nota).Cells("kurangbayar").Value))
        bayar("30000")
        ' The next 30000 brings the remainder to 0, and lunas becomes 1 in the database and in the
        ' refreshed row.
        Assert.Equal("1", Skalar("select lunas from transaksi_head where idrec=" & nota))
        Assert.True(CBool(Baris(daftar, nota).Cells("lunas").Value))
        Assert.Equal(0.0, CDbl(Baris(daftar, nota).Cells("kurangbayar").Value))
        ' Bayar on a paid note only shows this message and opens no payment form.
        Assert.Equal({"Nota ini sudah Lunas"}, Tangkap(Sub() daftar.tsbBayar.PerformClick()))

        Dim jumlah As Integer
        ' The details window is found by its title, which carries the note code, and its single
        ' grid's Rows.Count is read.
        Tangkap(Sub() Dalam(Of Form)(Sub() daftar.LihatDetilPembayaranToolStripMenuItem.PerformClick(), Sub(f) jumlah = f.Controls.OfType(Of DataGridView)().Single().Rows.Count,
                       Function(f) f.Text = "Pembayaran Penjualan JLDT-BAYAR"))
        ' Five money rows now refer to the note: the three seeded and the two paid here.
        Assert.Equal(5, jumlah)
    End Sub

    ' Lihat Nota
    <Fact>
    Public Sub TerimaDanaSimpanCheckDanLihatNotaYangDibayar()
        Dim nota = Sql("insert into transaksi_head (kode_nota,waktu,jenis,id_suppcust,grand_total_after,kode_user,waktu_input) values ('JLDT-CEK',now(),1," & pelanggan & ",1000,1,now())")
        ' A receipt tied to the note through id_reftrx. The list shows the note's code and
        ' customer beside it.
        Dim uang = Sql("insert into transaksi_uang (kode_trx,waktu,`status`,nominal,idkasbank,id_reftrx,waktu_input) values ('TDDT-CEK',now(),1,1000," & kas & "," & nota & ",now())")
        Dim daftar = BukaDaftar(BukaUtama(), "PenerimaanDanaToolStripMenuItem1")
        ' In this list the tsbDefault button is shown; it is the one that saves the check marks.
        Assert.True(daftar.tsbDefault.Available)
        Assert.Equal("JLDT-CEK|DT PELANGGAN", Baris(daftar, uang).Cells("kode_nota").Value & "|" & Baris(daftar, uang).Cells("nama_customer").Value)
        ' The check_manual cell is selected and set to True. Then OnCellEndEdit is invoked by
        ' reflection, as when the user finishes editing, so the list registers the change before
        ' it is saved.
        Pilih(daftar, uang, "check_manual")
        daftar.DataGridView1.CurrentCell.Value = True
        GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(daftar.DataGridView1, {New DataGridViewCellEventArgs(daftar.DataGridView1.CurrentCell.ColumnIndex, daftar.DataGridView1.CurrentCell.RowIndex)})
        Assert.Equal({"Data Check sudah dirubah, tabel akan refresh"}, Tangkap(Sub() daftar.tsbDefault.PerformClick()))
        ' The mark reaches the database as 1 and survives the list refresh.
        Assert.Equal("1", Skalar("select check_manual from transaksi_uang where idrec=" & uang))
        Assert.True(CBool(Baris(daftar, uang).Cells("check_manual").Value))

        Pilih(daftar, uang)
        Dim dibuka As Integer
        ' Lihat Nota on a receipt opens a transakiForm, and its idEdit must be the paid note.
        Tangkap(Sub() Dalam(Of transakiForm)(Sub() daftar.LihatNotaToolStripMenuItem.PerformClick(), Sub(f) dibuka = f.idEdit))
        Assert.Equal(nota, dibuka)
    End Sub

    <Fact>
    Public Sub CheckoutKamarLewatTanggalKeluar()
        ' A room is an m_satuan row with status 16.
        Dim kamar = Sql("insert into m_satuan (nama_satuan,status,aktif) values ('DT-KAMAR',16,1)")
        Dim nota = Sql("insert into transaksi_head (kode_nota,waktu,jenis,id_suppcust,grand_total_after,kode_user,waktu_input) values ('JHDT-OUT',now(),7," & pelanggan & ",200000,1,now())")
        ' The room was checked in two days ago with an out date of yesterday and is not yet
        ' checked out, so it belongs in the not-checked-out list.
        Dim detil = Sql("insert into transaksi_detail (idnota,urutan,idbarang,qty,harga,grand_total,tanggal_in,tanggal_out,selesai_checkin,selesai_checkout) values (" & nota & ",1," & kamar & ",1,200000,200000,curdate()-interval 2 day,curdate()-interval 1 day,1,0)")
        Dim daftar = BukaDaftar(BukaUtama(modul:="HOTEL"), "DaftarBelumCheckoutToolStripMenuItem")
        ' With no payment, the outstanding amount is the full 200000.
        Assert.Equal("DT-KAMAR|DT PELANGGAN|200000", Baris(daftar, detil).Cells("nama_kamar").Value & "|" & Baris(daftar, detil).Cells("nama_customer").Value & "|" & CDbl(Baris(daftar, detil).Cells("kurangbayar").Value))
        Pilih(daftar, detil)
        ' On this list, Lihat checks the room out. Only the start of the single message is
        ' compared.
        Assert.StartsWith("Data Kamar Sudah Checkout dan di SET KE TANGGAL OUT", Tangkap(Sub() daftar.tsbLihat.PerformClick()).Single())
        ' The checkout time is set to the out date at 12:00:00. For example, if today is
        ' 2030-01-10 the expected value is "1|2030-01-09 12:00:00".
        Assert.Equal("1|" & Date.Today.AddDays(-1).ToString("yyyy-MM-dd") & " 12:00:00", Skalar("select concat_ws('|',selesai_checkout,tanggal_checkout) from transaksi_detail where idrec=" & detil))
        ' A checked-out room drops off the list.
        Assert.Null(Baris(daftar, detil))
    End Sub

    <Fact>
    Public Sub AbsensiDicentangTersimpanPerHari()
        ' A staff member (status 3), whose idrec identifies the grid row.
        Dim petugas = Sql("insert into m_supp_cust (kode,nama,status,aktif) values ('DTABS','DT PETUGAS',3,1)")
        Dim daftar = BukaDaftar(BukaUtama(), "AbsensiToolStripMenuItem")
        ' A two-day range gives one column per day, named dd/MM: "03/02" and "04/02".
        daftar.DateTimePicker1.Value = New Date(2032, 2, 3)
        daftar.DateTimePicker2.Value = New Date(2032, 2, 4)
        ' Refreshing this range must show no message.
        Assert.Empty(Tangkap(Sub() daftar.tsbRefresh.PerformClick()))
        ' The 04/02 cell of the staff member's row is ticked, and Edit saves it.
        Pilih(daftar, petugas, "04/02")
        daftar.DataGridView1.CurrentCell.Value = True
        Assert.Equal({"Absensi Tersimpan"}, Tangkap(Sub() daftar.tsbEdit.PerformClick()))
        ' Only one attendance row is written, at midnight of the ticked day.
        Assert.Equal("2032-02-04 00:00:00", Skalar("select group_concat(waktu) from transaksi_absensi where id_pegawai=" & petugas))
        Tangkap(Sub() daftar.tsbRefresh.PerformClick())
        ' After a refresh, only the saved day comes back ticked.
        Assert.Equal("False|True", Baris(daftar, petugas).Cells("03/02").Value & "|" & Baris(daftar, petugas).Cells("04/02").Value)
    End Sub

End Class
