Partial Public Class master_satuan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queri daftar transaksi untuk DariMana (dipanggil loadnya1 bila QueriDaftarMaster kosong); "" bila bukan daftar transaksi.
    ''' Kolom = yang dipakai DisplayDGV, rebuild_*, Edit/Lihat/Hapus/Bayar dan menu klik kanan. Terbayar = QueriBayar (tanpa kembalian POS dan charge).
    ''' </summary>
    Private Function QueriDaftarTransaksi() As String
        ' transaksi_head.jenis: urutan di larik = kode jenis
        Dim jenis As Integer = Array.IndexOf({"", "salesinvoice", "buyinvoice", "koreksistok", "stokopname", "salesretur", "buyretur", "transaksihotel", "meter_listrik_kamar", "buyorder", "salesorder"}, DariMana)
        ' Correlated lookup into m_supp_cust: {0} is the column to show and {1} the transaksi_head
        ' column holding the id, so String.Format(nama, "kode", "id_suppcust") becomes a subquery
        ' returning the nota's customer or supplier code. The jenis above is the position of
        ' DariMana in the array, so "salesinvoice" gives 1 and "transaksihotel" 7. A DariMana not
        ' in the array gives -1, but only branches that never read jenis handle such values.
        Dim nama As String = "(select {0} from m_supp_cust where idrec=transaksi_head.{1})"
        ' {0} is the table and {1} its user-id column, so the same template serves
        ' transaksi_head.kode_user and transaksi_uang.`user`.
        Dim user As String = "(select username9 from `login` where idrec={0}.{1})"
        ' Name lookup into m_satuan, reused below for the source, room, cash account and cost
        ' columns.
        Dim satuan As String = "(select nama_satuan from m_satuan where idrec={0}.{1})"
        Select Case DariMana
            Case "salesinvoice", "salesorder", "buyorder", "buyinvoice", "salesretur", "buyretur", "transaksihotel"
                RebuildDT_Sales_dan_pembelian()
                ' Both calls run before the query string is returned; NotaRusakDetil gets the
                ' jenis code and the date range from the two pickers.
                NotaRusakDetil(jenis, DateTimePicker1.Value, DateTimePicker2.Value)
                ' The first argument is "2" for buyinvoice (2), buyretur (6) and buyorder (9), and
                ' "1" for the sales-side kinds. The returned subquery is pasted twice, as
                ' totalbayar and as the amount subtracted from grand_total_after, so a nota of
                ' 500000 with 200000 paid shows kurangbayar 300000.
                Dim bayar As String = QueriBayar(If(jenis = 2 Or jenis = 6 Or jenis = 9, "2", "1"), "transaksi_head.idrec", True)
                Dim cust As String = String.Format(nama, "nama", "id_suppcust"), kode As String = String.Format(nama, "kode", "id_suppcust")
                Dim petugas As String = String.Format(nama, "nama", "id_petugas"), sumber As String = String.Format(satuan, "transaksi_head", "id_tipekendaraan")
                ' {0} is the joined column and {1} the master table; group_concat joins the values
                ' of every detail row of the nota. These expressions appear only in the filter map
                ' passed to Daftar, not as columns.
                Dim barang As String = "(select group_concat({0}) from transaksi_detail d join {1} b on b.idrec=d.idbarang where d.idnota=transaksi_head.idrec)"
                ' Minimum over the nota's detail rows with null read as 0, so a single room whose
                ' flag is still 0 or null pulls the result to 0.
                Dim kamar As String = "(select min(ifnull(d.{0},0)) from transaksi_detail d where d.idnota=transaksi_head.idrec)"
                ' These aliases are the names the grid and action code read, so renaming one needs
                ' matching changes wherever that column is read.
                Dim kolom As String = "idrec,kode_nota,lunas,ifnull(is_ppn,0) as is_ppn,waktu,id_suppcust," & kode & " as kode_customer," & cust & " as nama_customer,grand_total_after," &
                    bayar & " as totalbayar,grand_total_after-" & bayar & " as kurangbayar," & String.Format(user, "transaksi_head", "kode_user") & " as kode_user,keterangan1"
                ' Only buyinvoice and buyretur expose keterangan3 as nota_supplier.
                If jenis = 2 Or jenis = 6 Then kolom &= ",keterangan3 as nota_supplier"
                ' hotel: C.In/C.Out = semua kamar nota sudah check in/out, MU = id_jeniskendaraan
                If jenis = 7 Then kolom &= "," & String.Format(kamar, "selesai_checkin") & " as is_kolom1," & String.Format(kamar, "selesai_checkout") & " as is_ksg,id_jeniskendaraan," & sumber & " as sumber," & petugas & " as petugas"
                ' The filter map is "Label=expression" pairs joined by "|". Several labels share
                ' one expression (Nama Customer and Nama Supplier, Staff and Penerima), so
                ' whichever label a screen offers resolves to the same SQL. The jenis condition is
                ' followed by whatever QueriApakahFilterPPNHotel appends.
                Return Daftar(kolom, "transaksi_head", "jenis=" & jenis & QueriApakahFilterPPNHotel(),
                              "Waktu=waktu|Kode Nota=kode_nota|Nama Customer=" & cust & "|Nama Supplier=" & cust & "|Kode Customer=" & kode & "|Keterangan=keterangan1|Nota Supplier=keterangan3" &
                              "|User=" & String.Format(user, "transaksi_head", "kode_user") & "|Staff=" & petugas & "|Penerima=" & petugas & "|Sumber=" & sumber &
                              "|Kode Barang=" & String.Format(barang, "b.kodebarang", "m_barang") & "|Nama Barang=" & String.Format(barang, "b.nama_barang", "m_barang") & "|Nama Kamar=" & String.Format(barang, "b.nama_satuan", "m_satuan"))
            Case "koreksistok", "stokopname"
                ' jenis is 3 for koreksistok and 4 for stokopname; Kode Koreksi and Kode Opname
                ' both map to kode_nota, so either screen's label works.
                Return Daftar("idrec,waktu,kode_nota,grand_total_after," & String.Format(user, "transaksi_head", "kode_user") & " as kode_user,keterangan1", "transaksi_head", "jenis=" & jenis,
                              "Waktu=waktu|Kode Koreksi=kode_nota|Kode Opname=kode_nota|Keterangan=keterangan1")
            Case "meter_listrik_kamar"
                ' kWh di grand_total_after, kamar di id_jeniskendaraan; sebelum = catatan kamar itu sebelumnya
                Dim kamar As String = String.Format(satuan, "transaksi_head", "id_jeniskendaraan")
                ' {0} picks the column of the previous reading of the same room: the newest row
                ' with an earlier waktu, or with the same waktu and a smaller idrec, so two
                ' readings at one timestamp still have an order. A room's first reading has no
                ' match, so kwh_sebelum, waktu_sebelum and selisih come back null.
                Dim sebelum As String = "(select p.{0} from transaksi_head p where p.jenis=8 and p.id_jeniskendaraan=transaksi_head.id_jeniskendaraan" &
                    " and (p.waktu<transaksi_head.waktu or (p.waktu=transaksi_head.waktu and p.idrec<transaksi_head.idrec)) order by p.waktu desc,p.idrec desc limit 0,1)"
                ' Example: readings of 1200 then 1350 for one room give the second row kwh_sebelum
                ' 1200 and selisih 150.
                Return Daftar("idrec,jenis,waktu,kode_nota," & kamar & " as nama_kamar," & String.Format(sebelum, "grand_total_after") & " as kwh_sebelum," & String.Format(sebelum, "waktu") & " as waktu_sebelum" &
                              ",grand_total_after,grand_total_after-" & String.Format(sebelum, "grand_total_after") & " as selisih,keterangan1," & String.Format(user, "transaksi_head", "kode_user") & " as kode_user",
                              "transaksi_head", "jenis=8", "Waktu=waktu|Kode Meter=kode_nota|Nama Kamar=" & kamar & "|Keterangan=keterangan1")
            Case "hotel_belum_checkout"
                ' satu baris per kamar yang belum checkout (idrec = transaksi_detail, id_reftrx = nota)
                Dim bayar As String = QueriBayar("1", "transaksi_head.idrec", True)
                ' Expressions use the aliases k, c and d from the joins in the query below, since
                ' this branch writes its own SELECT instead of calling Daftar.
                Dim peta As String = "Nama Kamar=k.nama_satuan|Nama Customer=c.nama|Waktu=transaksi_head.waktu|Check In=d.tanggal_in|Check Out=d.tanggal_out"
                ' Left joins keep a detail row whose nota has no customer or whose room row is
                ' missing, and ifnull(d.selesai_checkout,0)=0 also counts null as not checked out.
                ' Payment totals belong to the nota, so a nota with two open rooms shows the same
                ' totalbayar on both rows. check_manual is 0 when the nota has no payment rows.
                Return "select d.urutan,d.idrec,transaksi_head.idrec as id_reftrx,transaksi_head.lunas,(select ifnull(max(u.check_manual),0) from transaksi_uang u where u.id_reftrx=transaksi_head.idrec) as check_manual" &
                    ",ifnull(d.selesai_checkin,0) as selesai_checkin,d.selesai_checkout,d.tanggal_in,d.tanggal_out,d.tanggal_checkout,transaksi_head.kode_nota,d.idbarang as idkamar,c.kode as kode_customer,c.nama as nama_customer" &
                    ",d.keterangan1 as catatan,k.nama_satuan as nama_kamar,d.qty as hari,d.harga,d.diskon_persen_nominal_1 as diskon_rupiah,d.diskon_persen1 as diskon_persen,d.grand_total as total" &
                    ",transaksi_head.grand_total_after as total_nota," & bayar & " as totalbayar,transaksi_head.grand_total_after-" & bayar & " as kurangbayar" &
                    " from transaksi_detail d join transaksi_head on transaksi_head.idrec=d.idnota left join m_supp_cust c on c.idrec=transaksi_head.id_suppcust left join m_satuan k on k.idrec=d.idbarang" &
                    " where transaksi_head.jenis=7 and ifnull(d.selesai_checkout,0)=0" & SaringDaftar(peta) & UrutanDaftar(peta)
            Case "terimadana", "bayardana"
                ' pihak: customer/supplier nota, else pegawai; kolom expedisi hanya yang ditampilkan DisplayDGV
                Dim uang As String = "(select {0} from transaksi_head h{1} where h.idrec=transaksi_uang.id_reftrx)"
                ' uang above looks up through transaksi_uang.id_reftrx into transaksi_head aliased
                ' h; its {1} is an optional join fragment, left empty for the plain kode_nota
                ' lookup.
                Dim biaya As String = String.Format(satuan, "transaksi_uang", "idbiaya"), kas As String = String.Format(satuan, "transaksi_uang", "idkasbank")
                ' nama_customer tries the referenced nota's customer through the join fragment and
                ' falls back to the id_pegawai name when that returns null.
                Dim kolom As String = "idrec,id_reftrx,ifnull(check_manual,0) as check_manual,kode_trx,waktu,nominal,keterangan,`user`," & String.Format(user, "transaksi_uang", "`user`") & " as kode_user," &
                    kas & " as nama_satuan," & biaya & " as nama_biaya," & String.Format(uang, "h.kode_nota", "") & " as kode_nota,ifnull(" & String.Format(uang, "c.nama", " join m_supp_cust c on c.idrec=h.id_suppcust") &
                    ",(select nama from m_supp_cust where idrec=transaksi_uang.id_pegawai)) as nama_customer,nomer_kartu,nama_kartu"
                If DariMana = "bayardana" And Modul_Expedisi Then
                    ' kolom1 holds a transaksi_detail idrec; {2} picks which detail column joins
                    ' to {1}, so idbarang reaches m_barang while id_petugas1 and id_petugas2 each
                    ' reach m_supp_cust.
                    Dim trip As String = "(select {0} from transaksi_detail d join {1} x on x.idrec=d.{2} where d.idrec=transaksi_uang.kolom1)"
                    kolom &= "," & String.Format(trip, "x.nama_barang", "m_barang", "idbarang") & " as nama_item," & String.Format(trip, "x.kota", "m_supp_cust", "id_petugas1") & " as armada," & String.Format(trip, "x.nama", "m_supp_cust", "id_petugas2") & " as sopir"
                End If
                ' status 1 selects terimadana rows and 2 bayardana rows; SaringKas adds its
                ' condition on idkasbank after that.
                Return Daftar(kolom, "transaksi_uang", "`status`=" & If(DariMana = "terimadana", 1, 2) & SaringKas("idkasbank"),
                              "Waktu=waktu|Kode Trx=kode_trx|Nama Kas=" & kas & "|Nama Biaya=" & biaya & "|Kode Nota=" & String.Format(uang, "h.kode_nota", "") & "|Keterangan=keterangan|Nomer ID=nomer_kartu|Nama ID=nama_kartu")
            Case "jurnal_umum"
                ' The where condition "1" is always true, so no journal row is excluded by kind.
                Return Daftar("idrec,waktu,kode_jurnal,keterangan,tot_debit,tot_kredit", "transaksi_jurnal", "1", "No Jurnal=kode_jurnal|Keterangan=keterangan|Waktu=waktu")
            Case "abensi_petugas_checkbox"
                ' pegawai aktif + satu kolom centang per hari rentang waktu, bernama dd/MM (tahun di TahunVar), dibaca Simpan (LakukanEditForm)
                dtMaster = New DataTable
                ' dtMaster is replaced by a fresh table whose columns match the aliases of the
                ' SELECT built below, with one Boolean column added per day in the loop.
                dtMaster.Columns.Add("idrec", GetType(Integer))
                dtMaster.Columns.Add("kode", GetType(String))
                dtMaster.Columns.Add("nama", GetType(String))
                ' Column names carry only day and month, so the year of the start date is kept in
                ' TahunVar.
                TahunVar = Format(DateTimePicker1.Value, "yyyy")
                Dim kolom As String = "select idrec,kode,nama"
                ' DateDiff counts whole days and the loop runs from 0 to that count inclusive, so
                ' days 1 to 7 of a month give seven columns. An end date before the start gives a
                ' negative count and no day columns.
                For i As Integer = 0 To DateDiff(DateInterval.Day, DateTimePicker1.Value.Date, DateTimePicker2.Value.Date)
                    Dim hari As Date = DateTimePicker1.Value.Date.AddDays(i)
                    ' The escaped slash keeps a literal "/" in the name whatever the culture's
                    ' date separator.
                    dtMaster.Columns.Add(hari.ToString("dd\/MM"), GetType(Boolean))
                    ' exists yields 1 or 0 per employee and day. The alias is backtick-quoted
                    ' because it contains "/", and it must equal the DataTable column name added
                    ' just above.
                    kolom &= ",exists(select 1 from transaksi_absensi a where a.id_pegawai=m_supp_cust.idrec and date(a.waktu)='" & Format(hari, "yyyy-MM-dd") & "') as `" & hari.ToString("dd\/MM") & "`"
                Next
                ' Filter and sort use the same two-label map, appended after the fixed
                ' active-employee condition.
                Return kolom & " from m_supp_cust where `status`=3 and aktif=1" & SaringDaftar("Nama=nama|Kode=kode") & UrutanDaftar("Nama=nama|Kode=kode")
        End Select
        Return ""
    End Function

End Class
