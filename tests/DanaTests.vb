''' <summary>Money, journal and expedition windows as their lists and menu open them.</summary>
Public Class DanaTests
    Inherits TesJendela

    ''' <summary>
    ''' A shared flag, so the master rows are seeded only once across test instances.
    ''' </summary>
    Private Shared siap As Boolean
    ''' <summary>
    ''' The fixed trip date. The expedition test expects its note code to start with JL310503 and
    ''' its due date to be 2031-05-15.
    ''' </summary>
    Private Shared ReadOnly Tanggal As New Date(2031, 5, 3)

    Public Sub New()
        SiapDatabase()
        If siap Then Return
        ' Master rows: a status-4 account with komisi 2 (the card), a status-8 row, a status-7
        ' cost, and two status-14 accounts whose keterangan holds codes 1-DNA and 3-DNA. The
        ' card's komisi 2 yields charges of 2%, for example 3000 on 150000.
        Sql("insert into m_satuan (nama_satuan,keterangan,status,aktif,komisi) values ('DNA KARTU','',4,1,2),('DNA JENIS','',8,1,0),('DNA BBM','',7,1,0),('DNA KAS','1-DNA',14,1,0),('DNA MODAL','3-DNA',14,1,0)")
        ' A customer, an employee, and two staff whose id_jabatan points at the status-2 SOPIR
        ' row.
        Sql("insert into m_supp_cust (kode,nama,kota,status,aktif,id_jabatan) values ('DNAC','DNA CUSTOMER','',1,1,0),('DNAP','DNA PEGAWAI','',3,1,0)" &
            ",('DNAS1','DNA SOPIR 1','',3,1,(select idrec from m_satuan where nama_satuan='SOPIR' and status=2))" &
            ",('DNAS2','DNA SOPIR 2','',3,1,(select idrec from m_satuan where nama_satuan='SOPIR' and status=2))")
        ' Fleet rows are status 4 in m_supp_cust. kota holds the plate that the combobox and
        ' queries use, and id_jabatan holds the idrec of a driver: ARMADA 1 points at DNAS1.
        Sql("insert into m_supp_cust (kode,nama,kota,status,aktif,id_jabatan) select 'DNAA1','ARMADA 1','B 1 DNA',4,1,idrec from m_supp_cust where kode='DNAS1'")
        Sql("insert into m_supp_cust (kode,nama,kota,status,aktif,id_jabatan) select 'DNAA2','ARMADA 2','B 2 DNA',4,1,idrec from m_supp_cust where kode='DNAS2'")
        ' A service (statusbarangjasa 2) used as the route, with a PCS selling price of 1500000
        ' that comes into the trip when the route is picked.
        Dim rute = Sql("insert into m_barang (kodebarang,nama_barang,statusbarangjasa,aktif,komisi,waktu_input) values ('DNA-RUTE','DNA JKT-BDG',2,1,0,now())")
        Sql("insert into m_barang_detail (idrec_barang,idrec_satuan,urutan,qty_satuan,harga_beli,harga_jual) values (" & rute & ",(select idrec from m_satuan where nama_satuan='PCS' and status=1),1,1,0,1500000)")
        siap = True
    End Sub

    ''' <summary>
    ''' syarat is pasted into the WHERE clause as raw SQL. The first column of the result is read as
    ''' the idrec.
    ''' </summary>
    Private Shared Function Id(tabel As String, syarat As String) As Integer
        Return CInt(Skalar("select idrec from " & tabel & " where " & syarat))
    End Function

    ''' <summary>Fills one trip: customer, route (its price comes with it), fleet; the driver as the fleet proposed it (sopir "") or picked.</summary>
    Private Shared Sub Trip(f As formTransaksiExpedisi, tgl As Date, armada As String, sopir As String)
        f.DateTimePicker1.Value = tgl
        f.cbNamaCust.SelectedIndex = f.cbNamaCust.FindStringExact("DNA CUSTOMER")
        f.cbNamaJasa.SelectedIndex = f.cbNamaJasa.FindStringExact("DNA JKT-BDG")
        f.cbArmada.SelectedIndex = f.cbArmada.FindStringExact(armada)
        ' With an empty sopir the driver combobox keeps whatever the form put there after the
        ' fleet was chosen.
        If sopir <> "" Then f.cbSopir.SelectedIndex = f.cbSopir.FindStringExact(sopir)
    End Sub

    <Fact>
    Public Sub TerimaDanaDariDaftar()
        Dim utama = BukaUtama()
        ' This overload of BukaDaftar takes the menu item itself rather than its name.
        Dim daftar = BukaDaftar(utama, utama.PenerimaanDanaToolStripMenuItem1)
        Dim kode As String = ""
        Dim pesan = Tangkap(Sub() Dalam(Of tambah_trxdana)(Sub() daftar.tsbTambah.PerformClick(),
                                                       Sub(f)
                                                           f.TextBox3.Text = "100000"
                                                           f.CheckBoxBiaya.Checked = True
                                                           f.cbJenis.SelectedIndex = f.cbJenis.FindStringExact("DNA JENIS")
                                                           f.checkboxPegawai.Checked = True
                                                           f.cbNamaPegawai.SelectedIndex = f.cbNamaPegawai.FindStringExact("DNA PEGAWAI")
                                                           f.TextBox2.Text = "DNA TERIMA"
                                                           ' The code is read from the form before saving, and
                                                           ' the queries below find the saved row by it.
                                                           kode = f.TextBox1.Text
                                                           f.btSimpan.PerformClick()
                                                       End Sub))
        Assert.Equal({"Terima Dana Tersimpan"}, pesan)
        Assert.StartsWith("TD", kode)
        ' The cash account is CASH because the account combobox was left untouched, and the cost
        ' type and employee are the ones picked. Status 1, the amount and the note must all match.
        Assert.Equal("CASH/DNA JENIS/DNA PEGAWAI", Skalar("select concat(k.nama_satuan,'/',j.nama_satuan,'/',p.nama) from transaksi_uang t join m_satuan k on k.idrec=t.idkasbank join m_satuan j on j.idrec=t.idbiaya join m_supp_cust p on p.idrec=t.id_pegawai" &
                                                           " where t.kode_trx='" & kode & "' and t.status=1 and t.nominal=100000 and t.keterangan='DNA TERIMA'"))
        ' After saving, the list shows the new receipt exactly once.
        Assert.Equal(1, daftar.DataGridView1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Convert.ToString(r.Cells("kode_trx").Value) = kode))
    End Sub

    <Fact>
    Public Sub TripExpedisiMasukNotaSetengahBulanDenganBiaya()
        Dim utama = BukaUtama(modul:="MODUL EXPEDISI")
        Dim sopir = ""
        Dim pesan = Tangkap(Sub() Dalam(Of formTransaksiExpedisi)(Sub() utama.InputDataExpedisiToolStripMenuItem.PerformClick(),
                                                              Sub(f)
                                                                  ' First trip: the fleet B 1 DNA with the driver left
                                                                  ' as proposed. The next line records that driver,
                                                                  ' which must be DNA SOPIR 1, the row that fleet's
                                                                  ' id_jabatan points at.
                                                                  Trip(f, Tanggal, "B 1 DNA", "")
                                                                  sopir = f.cbSopir.Text
                                                                  ' A cost row is added through the search window, and
                                                                  ' 250000 is written into the first row of the cost
                                                                  ' grid.
                                                                  Dalam(Of cariItem)(Sub() f.ToolStripButton1.PerformClick(),
                                                                                     Sub(c)
                                                                                         c.TextBox1.Text = "DNA BBM"
                                                                                         c.btCari.PerformClick()
                                                                                         c.btSimpan.PerformClick()
                                                                                     End Sub)
                                                                  f.dgv_biaya_expedisi.Rows(0).Cells("jumlah_biaya").Value = 250000
                                                                  f.btSimpanBaru.PerformClick()
                                                                  ' The second trip is ten days later (2031-05-13),
                                                                  ' with the other fleet and driver picked.
                                                                  Trip(f, Tanggal.AddDays(10), "B 2 DNA", "DNA SOPIR 2")
                                                                  f.btSimpanBaru.PerformClick()
                                                                  ' The third trip repeats the first trip's date,
                                                                  ' customer and fleet. Saving it raises the duplicate
                                                                  ' question, which is the third message expected.
                                                                  Trip(f, Tanggal, "B 1 DNA", "DNA SOPIR 1")
                                                                  f.BtSimpanTutup.PerformClick()
                                                              End Sub))
        Assert.Equal("DNA SOPIR 1", sopir)
        ' Exactly one sales note must exist for the customer on 2031-05-03, otherwise the scalar
        ' lookup would pick an arbitrary row.
        Dim nota = Id("transaksi_head", "jenis=1 and id_suppcust=" & Id("m_supp_cust", "kode='DNAC'") & " and date(waktu)='2031-05-03'")
        Dim kode = Skalar("select kode_nota from transaksi_head where idrec=" & nota)
        ' The code starts with JL and the trip date as yymmdd: 2031-05-03 gives 310503.
        Assert.StartsWith("JL310503", kode)
        Assert.Equal({"Rincian Sukses tersimpan di kode nota " & kode, "Rincian Sukses tersimpan di kode nota " & kode,
                      "Data Armada di Tanggal dan Rute dan Customer dan Armada ini sudah ada, Apakah yakin mau posting ?"}, pesan)
        ' Two trips of 1500000 give 3000000, so the repeated third trip added nothing. Both trips,
        ' on the 3rd and the 13th, share one note whose due date is the 15th.
        Assert.Equal("3000000.000|2031-05-15", Skalar("select concat_ws('|',grand_total_after,date_format(tanggal_jatuh_tempo,'%Y-%m-%d')) from transaksi_head where idrec=" & nota))
        ' The detail rows keep the fleet in id_petugas1 and the driver in id_petugas2, listed in
        ' insert order.
        Assert.Equal("B 1 DNA/DNA SOPIR 1,B 2 DNA/DNA SOPIR 2", Skalar("select group_concat(a.kota,'/',s.nama order by d.idrec) from transaksi_detail d join m_supp_cust a on a.idrec=d.id_petugas1 join m_supp_cust s on s.idrec=d.id_petugas2 where d.idnota=" & nota))
        ' The trip cost becomes an outgoing money row (status 2) tied to the note. kolom1 holds
        ' the detail idrec, kolom2 is 30, and its uuid equals the detail's keterangan2; the detail
        ' is the one for fleet B 1 DNA.
        Assert.Equal("1", Skalar("select count(*) from transaksi_uang u join transaksi_detail d on d.idrec=u.kolom1 and d.keterangan2=u.uuid join m_satuan b on b.idrec=u.idbiaya" &
                                 " where u.status=2 and u.kolom2=30 and u.nominal=250000 and b.nama_satuan='DNA BBM' and u.id_reftrx=" & nota & " and d.id_petugas1=" & Id("m_supp_cust", "kota='B 1 DNA'")))
    End Sub

    <Fact>
    Public Sub JurnalUmumDebitKreditTersimpan()
        Dim utama = BukaUtama()
        Dim daftar = BukaDaftar(utama, utama.JurnalUmumToolStripMenuItem)
        Dim kode = ""
        Dim pesan = Tangkap(Sub() Dalam(Of tambah_jurnal)(Sub() daftar.tsbTambah.PerformClick(),
                                                      Sub(f)
                                                          f.TextBox2.Text = "DNA SETORAN MODAL"
                                                          ' The debit account is looked up by its code, 1-DNA,
                                                          ' which is kept in DNA KAS's keterangan. The credit
                                                          ' account is looked up by its name. Tekan is applied
                                                          ' to each box after it is filled.
                                                          f.tbKodeAkun.Text = "1-DNA"
                                                          Tekan(f.tbKodeAkun)
                                                          f.tbDebit.Text = "500000"
                                                          Tekan(f.tbDebit)
                                                          f.tbNamaAkun.Text = "DNA MODAL"
                                                          Tekan(f.tbNamaAkun)
                                                          f.tbKredit.Text = "500000"
                                                          Tekan(f.tbKredit)
                                                          kode = f.TextBox1.Text
                                                          f.btSimpan.PerformClick()
                                                      End Sub))
        Assert.Equal({"Jurnal Umum Berhasil disimpan"}, pesan)
        Assert.StartsWith("JU", kode)
        ' The journal head must carry equal totals of 500000 on both sides, along with the entered
        ' text.
        Dim j = Id("transaksi_jurnal", "kode_jurnal='" & kode & "' and tot_debit=500000 and tot_kredit=500000 and keterangan='DNA SETORAN MODAL'")
        ' The two lines come back in no_urut order: DNA KAS debit 500000, then DNA MODAL credit
        ' 500000.
        Assert.Equal("DNA KAS:500000.000:0.000,DNA MODAL:0.000:500000.000", Skalar("select group_concat(s.nama_satuan,':',d.debit,':',d.kredit order by d.no_urut) from transaksi_jurnal_detail d join m_satuan s on s.idrec=d.id_akun where d.idrec_jurnal=" & j))
    End Sub

    <Fact>
    Public Sub BayarDanaDikaitkanKeTripLewatBrowseDataNota()
        ' A trip note dated 2031-06-20 whose detail has an empty keterangan2, fleet DNAA2 and
        ' driver DNAS2. The payment is linked to it through the note browser.
        Dim nota = Sql("insert into transaksi_head (kode_nota,waktu,jenis,id_suppcust,total,grand_total_after) select 'DNA-EXP','2031-06-20',1,idrec,1500000,1500000 from m_supp_cust where kode='DNAC'")
        Dim detil = Sql("insert into transaksi_detail (idnota,urutan,idbarang,qty,harga,grand_total,keterangan2,tanggal_checkout,id_petugas1,id_petugas2) values (" & nota & ",1," & Id("m_barang", "kodebarang='DNA-RUTE'") & ",1,1500000,1500000,'','2031-06-20'," & Id("m_supp_cust", "kode='DNAA2'") & "," & Id("m_supp_cust", "kode='DNAS2'") & ")")
        Dim utama = BukaUtama(modul:="MODUL EXPEDISI")
        Dim daftar = BukaDaftar(utama, utama.PembayaranDanaToolStripMenuItem)
        Dim rute = ""
        Dim pesan = Tangkap(Sub() Dalam(Of tambah_trxdana)(Sub() daftar.tsbTambah.PerformClick(),
                                                       Sub(f)
                                                           ' The browser is limited to that single day and to
                                                           ' the note code, so the search should list only this
                                                           ' trip before it is chosen.
                                                           Dalam(Of cariItem)(Sub() f.Button1.PerformClick(),
                                                                              Sub(c)
                                                                                  c.DateTimePicker1.Value = New Date(2031, 6, 20)
                                                                                  c.DateTimePicker2.Value = New Date(2031, 6, 20)
                                                                                  c.TextBox1.Text = "DNA-EXP"
                                                                                  c.btCari.PerformClick()
                                                                                  c.btSimpan.PerformClick()
                                                                              End Sub)
                                                           ' After a trip is chosen, the form shows the
                                                           ' detail's route, fleet plate and driver.
                                                           rute = f.tbNamaRute.Text & "/" & f.tbArmada.Text & "/" & f.tbSopir.Text
                                                           f.TextBox3.Text = "75000"
                                                           f.btSimpan.PerformClick()
                                                       End Sub))
        Assert.Equal({"Bayar Dana Tersimpan"}, pesan)
        Assert.Equal("DNA JKT-BDG/B 2 DNA/DNA SOPIR 2", rute)
        Dim uuid = Skalar("select keterangan2 from transaksi_detail where idrec=" & detil)
        ' Saving the payment gives the detail a 10-character uuid in keterangan2, which was empty
        ' before.
        Assert.Equal(10, uuid.Length)
        ' The payment row uses the same link as a trip cost: status 2, kolom2 30, kolom1 = the
        ' detail idrec, and the detail's uuid.
        Assert.Equal("1", Skalar("select count(*) from transaksi_uang where status=2 and nominal=75000 and kolom2=30 and kolom1=" & detil & " and uuid='" & uuid & "'"))
    End Sub

    <Fact>
    Public Sub BayarPiutangSebagianDenganKartuLaluLunas()
        Dim nota = Sql("insert into transaksi_head (kode_nota,waktu,jenis,id_suppcust,total,grand_total_after,lunas) select 'DNA-PIU',now(),1,idrec,400000,400000,0 from m_supp_cust where kode='DNAC'")
        Dim utama = BukaUtama()
        Dim daftar = BukaDaftar(utama, utama.DaftarPiutangToolStripMenuItem)
        Dim tagihan As New List(Of String), lunas As New List(Of String)
        ' Two rounds on the same note: first 150000 by card, then the amount the form proposes,
        ' paid with the default account.
        For Each kartu In {True, False}
            PilihBaris(daftar, nota)
            Tangkap(Sub() Dalam(Of tambah_trxdana)(Sub() daftar.tsbBayar.PerformClick(),
                                                   Sub(f)
                                                       ' The amount the form proposes is recorded before
                                                       ' any change. It is 400,000 at first, then the
                                                       ' 250,000 still owed (400000 − 150000), written with
                                                       ' thousands separators.
                                                       tagihan.Add(f.TextBox3.Text)
                                                       If kartu Then
                                                           f.ComboBox1.SelectedIndex = f.ComboBox1.FindStringExact("DNA KARTU")
                                                           f.TextBox3.Text = "150000"
                                                       End If
                                                       f.btSimpan.PerformClick()
                                                   End Sub))
            ' lunas is read after each round: 0 after the part payment, 1 once the rest is paid.
            lunas.Add(Skalar("select lunas from transaksi_head where idrec=" & nota))
        Next
        Assert.Equal({"400,000", "250,000"}, tagihan)
        Assert.Equal({"0", "1"}, lunas)
        Assert.Equal("150000.000,250000.000", Skalar("select group_concat(nominal order by idrec) from transaksi_uang where status=1 and id_reftrx=" & nota))
        ' The card's komisi 2 gives an automatic payout of 2% of 150000, which is 3000. Its
        ' keterangan is "AUTO CHARGE" followed by the note code.
        Assert.Equal("3000.000", Skalar("select nominal from transaksi_uang where status=2 and keterangan='AUTO CHARGE DNA-PIU' and id_reftrx=" & nota))
    End Sub

    <Fact>
    Public Sub BayarCicilanDenganCharge()
        ' 300000 in 3 monthly installments at 2.5%.
        Dim nota = Sql("insert into transaksi_head (kode_nota,waktu,jenis,id_suppcust,total,grand_total_after,lunas,cicilan_bulan,cicilan_persen) select 'DNA-CCL',now(),1,idrec,300000,300000,0,3,2.5 from m_supp_cust where kode='DNAC'")
        Dim utama = BukaUtama()
        Dim daftar = BukaDaftar(utama, utama.DaftarCicilanToolStripMenuItem)
        PilihBaris(daftar, nota)
        Dim tagihan = ""
        Dim pesan = Tangkap(Sub() Dalam(Of tambah_trxdana)(Sub() daftar.tsbBayar.PerformClick(),
                                                       Sub(f)
                                                           tagihan = f.TextBox3.Text
                                                           f.btSimpan.PerformClick()
                                                       End Sub))
        Assert.Equal({"Terima Dana Tersimpan"}, pesan)
        ' The proposed installment is 300000 / 3 = 100000, plus 2.5% of it (2500), giving 102,500.
        Assert.Equal("102,500", tagihan)
        ' Installment 1 is saved as two receipts: the 2500 charge with jangan_jumlah 1, then the
        ' 100000 principal with 0.
        Assert.Equal("1:1:2500.000,1:0:100000.000", Skalar("select group_concat(cicilan_ke,':',jangan_jumlah,':',nominal order by idrec) from transaksi_uang where status=1 and id_reftrx=" & nota))
        Assert.Equal("0", Skalar("select lunas from transaksi_head where idrec=" & nota))
        PilihBaris(daftar, nota)
        ' After one installment the note is still open, and its row now shows installment 2 as
        ' next.
        Assert.Equal(2, CInt(daftar.DataGridView1.CurrentRow.Cells("cicilan_ke").Value))
    End Sub

    <Fact>
    Public Sub EditTerimaDanaMemostingUlangChargeDanMelunasi()
        Dim kartu = Id("m_satuan", "nama_satuan='DNA KARTU'")
        Dim nota = Sql("insert into transaksi_head (kode_nota,waktu,jenis,id_suppcust,total,grand_total_after,lunas) select 'DNA-EDT',now(),1,idrec,400000,400000,0 from m_supp_cust where kode='DNAC'")
        ' Fixture: a 150000 card receipt and its 3000 auto charge, tied to a 400000 note.
        Dim u = Sql("insert into transaksi_uang (kode_trx,waktu,status,nominal,idkasbank,id_reftrx,keterangan) values ('DNA-TD',now(),1,150000," & kartu & "," & nota & ",'')")
        Sql("insert into transaksi_uang (kode_trx,waktu,status,nominal,idkasbank,id_reftrx,keterangan) values ('DNA-BD',now(),2,3000," & kartu & "," & nota & ",'AUTO CHARGE DNA-EDT')")
        Dim utama = BukaUtama()
        Dim daftar = BukaDaftar(utama, utama.PenerimaanDanaToolStripMenuItem1)
        PilihBaris(daftar, u)
        Dim kas = ""
        Tangkap(Sub() Dalam(Of tambah_trxdana)(Sub() daftar.tsbEdit.PerformClick(),
                                               Sub(f)
                                                   ' The edit form opens with the receipt's own
                                                   ' account, the card.
                                                   kas = f.ComboBox1.Text
                                                   f.TextBox3.Text = "400000"
                                                   f.btSimpan.PerformClick()
                                               End Sub))
        Assert.Equal("DNA KARTU", kas)
        ' After the edit there is exactly one receipt of 400000 and one charge of 8000 (2% of
        ' 400000). The old 3000 charge did not stay beside the new one.
        Assert.Equal("1:400000.000:" & kartu & ",2:8000.000:" & kartu, Skalar("select group_concat(status,':',nominal,':',idkasbank order by status) from transaksi_uang where id_reftrx=" & nota))
        ' The edited receipt covers the whole 400000, so the note becomes lunas.
        Assert.Equal("1", Skalar("select lunas from transaksi_head where idrec=" & nota))
    End Sub
End Class
