Partial Public Class master_satuan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queri daftar laporan untuk DariMana (dipanggil loadnya1 bila queri master dan transaksi kosong); "" bila bukan laporan.
    ''' Label pencarian/urutan di peta menunjuk ekspresi SQL mentah; saldo berjalan dihitung per baris di SQL.
    ''' </summary>
    Private Function QueriDaftarLaporan() As String
        ' Quoted start date in yyyy-MM-dd form, compared as a literal by the stock recap and hotel
        ' guest queries. Building it once keeps both using the same DateTimePicker1 format.
        Dim t1 As String = "'" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "'"
        ' Joins the unit (alias s) of the detail row with urutan=1 for item b, so every query
        ' using this must alias m_barang (or m_satuan for hotel) as b. limit 0,1 keeps a single
        ' row if several details share urutan 1.
        Dim satuanKecil As String = " left join m_satuan s on s.idrec=(select u.idrec_satuan from m_barang_detail u where u.idrec_barang=b.idrec and u.urutan=1 limit 0,1)"
        ' Customer/supplier join (alias c); only usable where transaksi_head is already in the
        ' FROM clause.
        Dim cust As String = " left join m_supp_cust c on c.idrec=transaksi_head.id_suppcust"
        ' An unmatched DariMana falls through to the empty return at the end.
        Select Case DariMana
            Case "kartustok"
                ' awal = saldo barang (dalam lingkup gudang yang disaring) sebelum baris ini
                Dim awal As String = "(select ifnull(sum(p.masuk-p.keluar),0) from kartu_stok p where p.idbarang=k.idbarang" & SaringGudang("p.idgudang") &
                    " and (p.waktu<k.waktu or (p.waktu=k.waktu and p.idrec<k.idrec)))"
                ' awal is embedded twice, so the start and end balances come from the same
                ' subquery. Example: two rows at the same waktu, idrec 5 masuk 10 and idrec 6
                ' keluar 3. Row 6 gets awal 10 and akhir 7, because idrec breaks the tie.
                ' kode_nota repeats kode_transaksi so nota lookups can read it while the grid
                ' hides it.
                Return Laporan("select k.idrec,k.idtransaksi as id_reftrx,k.idbarang,k.idgudang,k.waktu,b.kodebarang as kode_barang,b.nama_barang,ifnull(transaksi_head.kode_nota,'') as kode_transaksi,ifnull(transaksi_head.kode_nota,'') as kode_nota," &
                               awal & " as awal,k.masuk,k.keluar," & awal & "+k.masuk-k.keluar as akhir,s.nama_satuan as satuan,g.nama_satuan as nama_gudang" &
                               " from kartu_stok k join m_barang b on b.idrec=k.idbarang left join transaksi_head on transaksi_head.idrec=k.idtransaksi left join m_satuan g on g.idrec=k.idgudang" & satuanKecil,
                               "1" & SaringGudang("k.idgudang"), "Waktu=k.waktu|Kode Barang=b.kodebarang|Nama Barang=b.nama_barang|Barcode=b.barcode|Transaksi=transaksi_head.kode_nota|ID Barang=k.idbarang")
            ' Stock is grouped per item and warehouse, so one item in two warehouses yields two
            ' rows.
            Case "daftar_rekapstok"
                ' awal = sebelum tanggal 1, masuk/keluar = dalam periode (tanpa periode: semua), akhir = sampai tanggal 2
                Dim dalam As String = If(cbWaktu.Checked, "date(k.waktu)>=" & t1, "1")
                ' When the period is on, the WHERE keeps rows up to date 2 and dalam marks rows
                ' from date 1. Example with dates 10 to 20: masuk 4 on the 5th counts as awal 4,
                ' keluar 1 on the 15th counts as keluar 1, and akhir is 3. Rows after the 20th are
                ' excluded. When the period is off, dalam is "1", so awal is 0 and everything
                ' lands in masuk/keluar.
                Return Laporan("select b.idrec,b.statusbarangjasa as status1,k.idgudang,b.kodebarang,b.nama_barang,b.barcode,s.nama_satuan,g.nama_satuan as nama_gudang" &
                               ",sum(if(" & dalam & ",0,k.masuk-k.keluar)) as awal,sum(if(" & dalam & ",k.masuk,0)) as masuk,sum(if(" & dalam & ",k.keluar,0)) as keluar,sum(k.masuk-k.keluar) as akhir" &
                               " from kartu_stok k join m_barang b on b.idrec=k.idbarang left join m_satuan g on g.idrec=k.idgudang" & satuanKecil,
                               "1" & SaringGudang("k.idgudang") & If(cbWaktu.Checked, " and date(k.waktu)<='" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "'", ""),
                               "Kode Barang=b.kodebarang|Nama Barang=b.nama_barang|Barcode=b.barcode", " group by k.idbarang,k.idgudang")
            ' Both lists share the same stock subquery and differ only in the comparison.
            Case "daftar_minstok", "daftar_overstok"
                ' Total stock per item over the warehouses allowed by SaringGudang, with 0 when
                ' the item has no card rows.
                Dim stok As String = "(select ifnull(sum(k.masuk-k.keluar),0) from kartu_stok k where k.idbarang=b.idrec" & SaringGudang("k.idgudang") & ")"
                ' Only active stock items (statusbarangjasa=1) are listed. Overstock also needs
                ' max_stok>0, so items with no maximum set are never flagged. Min stock has no
                ' such guard: an item with min_stok 0 and stock 0 is not listed, because 0<0 is
                ' false.
                Return Laporan("select b.idrec as idbarang,b.kodebarang as kode,b.nama_barang as nama,b.min_stok,b.max_stok," & stok & " as stok_total from m_barang b",
                               "b.statusbarangjasa=1 and b.aktif=1 and " & If(DariMana = "daftar_minstok", stok & "<b.min_stok", "b.max_stok>0 and " & stok & ">b.max_stok"),
                               "Nama Barang=b.nama_barang|Kode Barang=b.kodebarang")
            ' Both lists return the same rows; fast or slow moving is decided only by the sort
            ' chosen through the label map.
            Case "daftar_fastmoving", "daftar_slowmoving"
                ' jumlah terjual (satuan dasar) per barang; hotel: kamar (m_satuan) dari nota hotel
                Dim hari As String = If(cbWaktu.Checked, CStr(DateDiff(DateInterval.Day, DateTimePicker1.Value.Date, DateTimePicker2.Value.Date) + 1), "(datediff(max(transaksi_head.waktu),min(transaksi_head.waktu))+1)")
                ' hari counts days inclusively. With the period on it is one number, e.g. the 1st
                ' to the 10th gives 9+1=10. Without the period it is each item's own first-to-last
                ' sale span plus one, so a single day of sales divides by 1. Sales are converted
                ' to the base quantity as qty*qty_satuan.
                Return Laporan("select d.idbarang," & If(Modul_Hotel, "b.nama_satuan as nama", "b.kodebarang as kode,b.nama_barang as nama,s.nama_satuan as satuan") &
                               ",sum(d.qty*d.qty_satuan) as totaljual,sum(d.qty*d.qty_satuan)/" & hari & " as rata_jual_perhari,min(transaksi_head.waktu) as startjual,max(transaksi_head.waktu) as endjual" &
                               " from transaksi_detail d join transaksi_head on transaksi_head.idrec=d.idnota join " & If(Modul_Hotel, "m_satuan", "m_barang") & " b on b.idrec=d.idbarang" & satuanKecil,
                               "transaksi_head.jenis=" & If(Modul_Hotel, 7, 1) & Periode("transaksi_head.waktu"),
                               "Kode Barang=b.kodebarang|Nama Barang=b.nama_barang|Nama Hotel=b.nama_satuan|Rata2=rata_jual_perhari", " group by d.idbarang")
            ' Grouping per item, expiry and manufacture date treats each batch as one row. having
            ' sum>0 drops batches fully taken out, e.g. +10 then -10.
            Case "daftar_expired"
                ' sisa per batch: pengambilan penjualan tercatat sebagai baris qty negatif
                Return Laporan("select min(e.idrec) as idrec,b.kodebarang as kode_barang,b.nama_barang,sum(e.qty) as qty,e.manufaktur_date,e.expired_date,min(e.waktu_input) as waktu_input,max(e.waktu_edit) as waktu_edit" &
                               " from m_expired_serialnumber e join m_barang b on b.idrec=e.idbarang", "e.expired_date is not null",
                               "Kode Barang=b.kodebarang|Nama Barang=b.nama_barang|Barcode=b.barcode|Waktu Exp=e.expired_date", " group by e.idbarang,e.expired_date,e.manufaktur_date having sum(e.qty)>0")
            ' Sales and purchases share one column builder. The label map lists both customer and
            ' supplier labels on c, so either wording filters the same column.
            Case "history_jual_detail", "history_beli_detail"
                RebuildDT_history_jual_detail()
                ' Sales use jenis 1,5 (plus 7 for hotel); purchases use jenis 2,6.
                Dim jual As Boolean = DariMana = "history_jual_detail"
                Dim kode As String = If(jual, "'JUAL','RJ AWAL','RJ GANTI'", "'BELI','RB AWAL','RB GANTI'")
                ' elt picks the 1st, 2nd or 3rd code in kode. A normal note gives JUAL/BELI. Jenis
                ' 5/6 gives the AWAL code, or the GANTI code when status_retur=2. The hotel room
                ' name comes from m_satuan (km) only for jenis 7.
                Dim kolom As String = "select d.idrec,transaksi_head.idrec as id_reftrx,transaksi_head.waktu,transaksi_head.kode_nota,transaksi_head.lunas,ifnull(transaksi_head.is_ppn,0) as is_ppn" &
                    ",transaksi_head.id_suppcust,c.kode as kode_customer,c.nama as nama_customer,d.idbarang,if(transaksi_head.jenis=7,km.nama_satuan,b.nama_barang) as nama_barang,d.qty,d.qty_satuan,st.nama_satuan as satuan,d.harga,d.hbeli" &
                    ",d.qty*d.harga as tot_before_diskon,d.qty*d.harga-d.grand_total as total_diskon,d.grand_total,l.username9 as kode_user" &
                    ",elt(if(transaksi_head.jenis in (5,6),if(d.status_retur=2,3,2),1)," & kode & ") as darimana"
                ' jenis, kode barang dan sales tidak ditata tampilan hotel
                If Not Modul_Hotel Then kolom &= ",if(b.statusbarangjasa=2,'JASA','ITEM') as jenis,b.kodebarang as kode_barang,sl.nama as sales"
                ' Profit columns exist only for sales and only when the profit-view flag is on, so
                ' the grid's column set changes with these flags.
                If jual And Umum_var_bisalihatprofit_dipenjualan Then kolom &= ",d.qty*d.hbeli as total_beli,d.grand_total-d.qty*d.hbeli as total_profit"
                ' Purchases always get plate and KM; sales get them only in the motor workshop
                ' module.
                If Not jual Or Modul_BengkelMotor Then kolom &= ",transaksi_head.plat_nomer,transaksi_head.km_sekarang"
                If jual And Modul_Expedisi Then kolom &= ",a.nama as armada,sp.nama as sopir"
                ' Hotel reuses aliases a and sp (detail staff 1 and 2) as petugas1/petugas2, the
                ' same joins expedition sales read as armada/sopir.
                If Modul_Hotel Then kolom &= ",d.selesai_checkout,transaksi_head.id_jeniskendaraan,sb.nama_satuan as sumber,d.tanggal_in,d.tanggal_out,d.tanggal_checkout,a.nama as petugas1,sp.nama as petugas2"
                ' An explicit order (time, note, detail urutan) keeps lines of one note together,
                ' and bypasses UrutanDaftar.
                Return Laporan(kolom & " from transaksi_detail d join transaksi_head on transaksi_head.idrec=d.idnota" & cust & " left join m_barang b on b.idrec=d.idbarang" &
                               " left join m_satuan km on km.idrec=d.idbarang left join m_satuan st on st.idrec=d.idsatuan left join m_satuan sb on sb.idrec=transaksi_head.id_tipekendaraan" &
                               " left join `login` l on l.idrec=transaksi_head.kode_user left join m_supp_cust sl on sl.idrec=transaksi_head.id_petugas" &
                               " left join m_supp_cust a on a.idrec=d.id_petugas1 left join m_supp_cust sp on sp.idrec=d.id_petugas2",
                               "transaksi_head.jenis in (" & If(jual, If(Modul_Hotel, "1,5,7", "1,5"), "2,6") & ")" & QueriApakahFilterPPNHotel(),
                               "Waktu=transaksi_head.waktu|Nama Customer=c.nama|Kode Customer=c.kode|Nama Supplier=c.nama|Kode Supplier=c.kode|Plat Nomer=transaksi_head.plat_nomer" &
                               "|Kode Barang=b.kodebarang|Nama Barang=b.nama_barang|Nama Kamar=km.nama_satuan|Kode Nota=transaksi_head.kode_nota|User=l.username9|Sales=sl.nama" &
                               "|Sumber=sb.nama_satuan|Petugas 1=a.nama|Petugas 2=sp.nama", "", "transaksi_head.waktu,transaksi_head.idrec,d.urutan")
            ' A fresh table is created because the kas bank columns vary with the active accounts,
            ' so columns from an earlier list must not carry over.
            Case "daftar_omzet_kasir"
                ' per hari per user: nota jual, omzet, modal, laba dan penerimaan per kas bank
                dtMaster = New DataTable
                ' Cost of one note, summed from its detail lines at hbeli; 0 for a note without
                ' lines.
                Dim modal As String = "(select ifnull(sum(e.qty*e.hbeli),0) from transaksi_detail e where e.idnota=transaksi_head.idrec)"
                ' nota_error sums a boolean, so it counts sales notes with no detail rows. laba is
                ' total minus cost per note, summed. KolomKasBank formats the payment expression
                ' once per kas bank, replacing {0} with each account's idrec, to give one receipt
                ' column per account.
                Return Laporan("select cast(date(transaksi_head.waktu) as char) as waktu,l.username9,transaksi_head.kode_user,count(*) as count_nota,sum(transaksi_head.grand_total_after) as total_nota" &
                               ",sum(not exists(select 1 from transaksi_detail e where e.idnota=transaksi_head.idrec)) as nota_error,sum(" & modal & ") as modal,sum(transaksi_head.grand_total_after-" & modal & ") as laba" &
                               KolomKasBank("sum(" & QueriBayar("1", "transaksi_head.idrec and idkasbank={0}", True) & ")") &
                               " from transaksi_head left join `login` l on l.idrec=transaksi_head.kode_user", "transaksi_head.jenis=1",
                               "Waktu=transaksi_head.waktu|Username=l.username9", " group by date(transaksi_head.waktu),transaksi_head.kode_user")
            ' Lists active stock items with no sales (jenis 1) or purchases (jenis 2) in the
            ' period. The period is placed inside the NOT EXISTS, so it limits the transactions
            ' searched, not the items.
            Case "daftar_barangtidakterjual", "daftar_barangtidakterbeli"
                Return Laporan("select b.idrec,b.kodebarang as kode,b.nama_barang as nama,s.nama_satuan as satuan from m_barang b" & satuanKecil,
                               "b.statusbarangjasa=1 and b.aktif=1 and not exists(select 1 from transaksi_detail d join transaksi_head on transaksi_head.idrec=d.idnota where d.idbarang=b.idrec and transaksi_head.jenis=" &
                               If(DariMana = "daftar_barangtidakterjual", 1, 2) & Periode("transaksi_head.waktu") & ")", "Nama Barang=b.nama_barang|Kode Barang=b.kodebarang")
            ' The >'0000-00-00' test leaves out zero or empty birth dates.
            Case "daftar_ulangtahun"
                ' urut menurut ulang tahun berikutnya dari hari ini
                Dim bulanHari As String = "date_format(c.tgl_lahir,'%m%d')"
                ' The sort expression is two keys: whether the birthday's month-day is already
                ' past this year, then the month-day itself. Example with today 0615: 0701 gives
                ' (0,0701) and 0301 gives (1,0301), so July comes before March.
                Return Laporan("select c.idrec,c.kode,c.nama,c.plat_nomer,c.tgl_lahir from m_supp_cust c", "c.`status`=1 and c.aktif=1 and c.tgl_lahir>'0000-00-00'",
                               "Tgl Lhr=" & bulanHari & "<date_format(curdate(),'%m%d')," & bulanHari & "|Nama Customer=c.nama|Kode Customer=c.kode|Plat Nomer=c.plat_nomer")
            ' Missing settings give 0 through ifnull, so the next service equals the last visit's
            ' date and KM.
            Case "daftar_servis_mendatang"
                ' kedatangan terakhir per plat (nota jual) + setting KM_SERVIS_MENDATANG / BULAN_SERVIS_MENDATANG
                Dim mendatang As String = "date_add(transaksi_head.waktu,interval (select ifnull(max(cast(isi as signed)),0) from setting where nama='BULAN_SERVIS_MENDATANG') month)"
                ' The NOT EXISTS keeps only the latest sales note per non-empty plate, breaking
                ' equal times by the higher idrec. The Waktu label sorts and filters by the
                ' computed due date, not the note date.
                Return Laporan("select transaksi_head.idrec,c.nama as nama_customer,transaksi_head.plat_nomer,transaksi_head.waktu,transaksi_head.km_sekarang" &
                               ",transaksi_head.km_sekarang+(select ifnull(max(cast(isi as decimal(20,3))),0) from setting where nama='KM_SERVIS_MENDATANG') as km_mendatang," & mendatang & " as waktu_mendatang" &
                               " from transaksi_head" & cust, "transaksi_head.jenis=1 and ifnull(transaksi_head.plat_nomer,'')<>'' and not exists(select 1 from transaksi_head t where t.jenis=1 and t.plat_nomer=transaksi_head.plat_nomer" &
                               " and (t.waktu>transaksi_head.waktu or (t.waktu=transaksi_head.waktu and t.idrec>transaksi_head.idrec)))",
                               "Waktu=" & mendatang & "|Nama Customer=c.nama|Plat Nomer=transaksi_head.plat_nomer")
            ' The payment subquery is repeated in the select and the filter so both show the same
            ' amount.
            Case "daftar_piutang", "daftar_hutang"
                ' nota jual/hotel (beli) yang belum terbayar penuh; idrec = id_reftrx = nota (Bayar, Lihat Nota)
                RebuildDT_Sales_dan_pembelian()
                Dim piutang As Boolean = DariMana = "daftar_piutang"
                ' Payment direction is 1 for receivables and 2 for payables, matching jenis 1,7
                ' versus 2 below.
                Dim bayar As String = QueriBayar(If(piutang, "1", "2"), "transaksi_head.idrec", True)
                ' Only changes the search labels so they read Customer or Supplier; both point at
                ' c.
                Dim pihak As String = If(piutang, "Customer", "Supplier")
                ' Only notes with a positive remainder appear. Example: grand total 1,000,000 with
                ' 400,000 paid shows kurangbayar 600,000, and a fully paid note disappears.
                Return Laporan("select transaksi_head.idrec,transaksi_head.idrec as id_reftrx,transaksi_head.kode_nota,transaksi_head.lunas,ifnull(transaksi_head.is_ppn,0) as is_ppn,transaksi_head.waktu" &
                               ",transaksi_head.id_suppcust,c.kode,c.nama,transaksi_head.grand_total_after," & bayar & " as total_bayar,transaksi_head.grand_total_after-" & bayar & " as kurangbayar from transaksi_head" & cust,
                               "transaksi_head.jenis in (" & If(piutang, "1,7", "2") & ") and transaksi_head.grand_total_after-" & bayar & ">0",
                               "Nama " & pihak & "=c.nama|Kode " & pihak & "=c.kode", "", "transaksi_head.waktu,transaksi_head.idrec")
            Case "daftar_cicilan"
                ' nota jual cicilan: cicilan berikut = terakhir dibayar + 1, jatuh tempo bulan ke-(cicilan-1) dari nota
                Dim ke As String = "(select ifnull(max(u.cicilan_ke),0) from transaksi_uang u where u.id_reftrx=transaksi_head.idrec and u.`status`=1)"
                ' Base installment; returned rows all have cicilan_bulan>0, so the divisor is
                ' positive. Example: 1,200,000 over 12 gives 100,000.
                Dim pokok As String = "transaksi_head.grand_total_after/transaksi_head.cicilan_bulan"
                ' Remaining balance; the filter below keeps only notes where it is above 0.
                Dim kurang As String = "transaksi_head.grand_total_after-" & QueriBayar("1", "transaksi_head.idrec", True)
                dtMaster = New DataTable
                ' The table is started with lunas typed as Boolean; the other columns come from
                ' the query.
                dtMaster.Columns.Add("lunas", GetType(Boolean))
                ' With 2% and a base of 100,000, charge_rupiah is 2,000 and total_harus_cicil is
                ' 102,000. waktu_cicil adds ke months to the note date: nothing paid gives the
                ' note date, and ke=2 gives the third installment two months later.
                Return Laporan("select transaksi_head.idrec,transaksi_head.lunas,transaksi_head.kode_nota,c.kode as kode_customer,c.nama as nama_customer,transaksi_head.waktu as waktu_nota" &
                               "," & pokok & " as rupiah_cicilan,transaksi_head.cicilan_bulan as total_cicilan," & ke & " as bayar_cicilan_ke," & ke & "+1 as cicilan_ke,transaksi_head.cicilan_persen as charge_persen" &
                               "," & pokok & "*transaksi_head.cicilan_persen/100 as charge_rupiah," & pokok & "*(1+transaksi_head.cicilan_persen/100) as total_harus_cicil," & kurang & " as kurangbayar" &
                               ",date_add(transaksi_head.waktu,interval " & ke & " month) as waktu_cicil,(select max(u.waktu) from transaksi_uang u where u.id_reftrx=transaksi_head.idrec and u.`status`=1) as waktu_bayar from transaksi_head" & cust,
                               "transaksi_head.jenis=1 and transaksi_head.cicilan_bulan>0 and " & kurang & ">0", "Nama Customer=c.nama|Kode Customer=c.kode", "", "transaksi_head.waktu,transaksi_head.idrec")
            Case "laporan_kas", "laporan_bukubesar"
                ' saldo berjalan dalam lingkup kas bank yang disaring; status 2 keluar, lainnya masuk
                Dim nilai As String = "if(u.`status`=2,-u.nominal,u.nominal)"
                ' The running balance adds every earlier money row by time, then idrec, under the
                ' same kas filter as the outer query. The opening balance therefore includes rows
                ' before any period filter. Example: earlier +500 and -200 give saldo_sebelum 300,
                ' and a status-2 row of 50 gives akhir 250.
                Dim saldo As String = "(select ifnull(sum(if(p.`status`=2,-p.nominal,p.nominal)),0) from transaksi_uang p where (p.waktu<u.waktu or (p.waktu=u.waktu and p.idrec<u.idrec))" & SaringKas("p.idkasbank") & ")"
                Dim kolom As String
                If DariMana = "laporan_kas" Then
                    ' Item, armada and sopir are filled only through the detail join below, which
                    ' requires kolom2=30; other rows leave them null.
                    kolom = "select u.idrec,u.idkasbank,u.idbiaya,u.waktu,u.kode_trx,k.nama_satuan as kasbank,bi.nama_satuan as nama_biaya,u.keterangan,transaksi_head.kode_nota" &
                        ",b.nama_barang as nama_item,a.nama as armada1,a.kota as armada2,sp.nama as sopir," & saldo & " as saldo_sebelum,if(u.`status`=2,0,u.nominal) as masuk" &
                        ",if(u.`status`=2,u.nominal,0) as keluar," & saldo & "+" & nilai & " as akhir"
                Else
                    ' buku besar: tiga kolom teks, lalu satu kolom per kas bank dan saldo
                    dtMaster = New DataTable
                    ' Each kas bank column shows the row's signed amount only for its own account
                    ' and 0 for the others. With no active account, only the text columns and
                    ' saldo remain.
                    kolom = "select u.waktu,u.kode_trx,u.keterangan" & KolomKasBank("if(u.idkasbank={0}," & nilai & ",0)") & "," & saldo & "+" & nilai & " as saldo,u.idrec"
                End If
                ' The fixed order by time then idrec matches the order the saldo subquery counts
                ' in, so each row's balance follows the row above.
                Return Laporan(kolom & " from transaksi_uang u left join m_satuan k on k.idrec=u.idkasbank left join m_satuan bi on bi.idrec=u.idbiaya left join transaksi_head on transaksi_head.idrec=u.id_reftrx" &
                               " left join transaksi_detail d on d.idrec=u.kolom1 and u.kolom2=30 left join m_barang b on b.idrec=d.idbarang" &
                               " left join m_supp_cust a on a.idrec=d.id_petugas1 left join m_supp_cust sp on sp.idrec=d.id_petugas2",
                               "1" & SaringKas("u.idkasbank"), "Waktu=u.waktu|Kode Trx=u.kode_trx|Keterangan=u.keterangan", "", "u.waktu,u.idrec")
            ' Without the period, every hotel detail row is listed.
            Case "buku_besar_tamu_inap"
                ' kamar yang ditempati pada tanggal DateTimePicker1 (in s.d. out)
                Dim bayar As String = QueriBayar("1", "transaksi_head.idrec", True)
                ' The between test is inclusive, so a guest is shown on both the check-in and
                ' check-out date. totalterima uses the payment query, and totalkeluar separately
                ' sums status-2 money rows for the note.
                Return Laporan("select d.idrec,transaksi_head.idrec as id_reftrx,d.urutan,transaksi_head.lunas,(select ifnull(max(u.check_manual),0) from transaksi_uang u where u.id_reftrx=transaksi_head.idrec) as check_manual" &
                               ",ifnull(d.selesai_checkin,0) as selesai_checkin,d.selesai_checkout,d.selesai_checkout as checkout,d.tanggal_in,d.tanggal_out,d.tanggal_checkout,transaksi_head.kode_nota" &
                               ",d.idbarang as idkamar,c.kode as kode_customer,c.nama as nama_customer,km.nama_satuan as nama_kamar,d.qty as hari,d.harga,d.diskon_persen1 as diskon_persen,d.diskon_persen_nominal_1 as diskon_rupiah" &
                               ",d.grand_total as total,transaksi_head.grand_total_after as total_nota," & bayar & " as totalterima" &
                               ",(select ifnull(sum(u.nominal),0) from transaksi_uang u where u.`status`=2 and u.id_reftrx=transaksi_head.idrec) as totalkeluar,transaksi_head.grand_total_after-" & bayar & " as kurangbayar" &
                               ",transaksi_head.keterangan1,sb.nama_satuan as sumber,(select max(u.waktu) from transaksi_uang u where u.`status`=1 and u.id_reftrx=transaksi_head.idrec) as tanggal_lunas,p1.nama as petugas1,p2.nama as petugas2" &
                               " from transaksi_detail d join transaksi_head on transaksi_head.idrec=d.idnota" & cust & " left join m_satuan km on km.idrec=d.idbarang left join m_satuan sb on sb.idrec=transaksi_head.id_tipekendaraan" &
                               " left join m_supp_cust p1 on p1.idrec=d.id_petugas1 left join m_supp_cust p2 on p2.idrec=d.id_petugas2",
                               "transaksi_head.jenis=7" & If(cbWaktu.Checked, " and " & t1 & " between d.tanggal_in and d.tanggal_out", ""),
                               "Nama Kamar=km.nama_satuan|Nama Customer=c.nama", "", "transaksi_head.idrec,d.urutan")
            ' Armada records are m_supp_cust rows with status 4, and their plate is stored in
            ' kota.
            Case "warning_stnk", "warning_kir"
                ' jatuh tempo: STNK setahun, KIR enam bulan dari tanggal armada (tanggal_masuk / tanggal_keluar)
                Dim tanggal As String = If(DariMana = "warning_stnk", "c.tanggal_masuk", "c.tanggal_keluar")
                ' STNK is due one year after tanggal_masuk; KIR is due six months after
                ' tanggal_keluar. Rows with a null date are left out.
                Dim tempo As String = "date_add(" & tanggal & ",interval " & If(DariMana = "warning_stnk", "1 year", "6 month") & ")"
                Return Laporan("select c.idrec,c.kode,c.nama,c.kota as plat_nomer," & tanggal & " as tanggal_armada," & tempo & " as waktu from m_supp_cust c",
                               "c.`status`=4 and c.aktif=1 and " & tanggal & " is not null", "Nama=c.nama|Kode=c.kode|No Plat=c.kota|Waktu=" & tempo)
        End Select
        ' An empty string tells the caller this DariMana is not a report.
        Return ""
    End Function

    ''' <summary>
    ''' isi + " where " + syarat + pencarian/waktu (SaringDaftar) + kelompok + urutan (urut, kosong: UrutanDaftar).
    ''' </summary>
    Private Function Laporan(ByVal isi As String, ByVal syarat As String, ByVal peta As String, Optional ByVal kelompok As String = "", Optional ByVal urut As String = "") As String
        ' Callers pass "1" as syarat when they have no fixed condition, so filters starting with "
        ' and " still attach to the WHERE. Search terms go into WHERE before grouping. kelompok
        ' may carry GROUP BY and HAVING, which must come before the ORDER BY added last.
        Return isi & " where " & syarat & SaringDaftar(peta) & kelompok & If(urut = "", UrutanDaftar(peta), " order by " & urut)
    End Function

    ''' <summary>
    ''' " and date(kolom) between tanggal 1 dan 2" bila cbWaktu dicentang (syarat periode di dalam agregat).
    ''' </summary>
    Private Function Periode(ByVal kolom As String) As String
        If Not cbWaktu.Checked Then Return ""
        ' date() drops the time part and both ends are inclusive, so a note at 23:59 on date 2 is
        ' counted.
        Return " and date(" & kolom & ") between '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' and '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "'"
    End Function

    ''' <summary>
    ''' Gudang yang boleh dilihat dan gudang pilihan ComboBox2 (SEMUA = tanpa saringan).
    ''' </summary>
    Private Function SaringGudang(ByVal kolom As String) As String
        ' Limits rows to the warehouses the user may see when that restriction is on.
        Dim hasil As String = If(Umum_Var_gudang_tampil, " and " & kolom & " in (" & varString_IDGudang & ")", "")
        ' The chosen warehouse is resolved by name among m_satuan status 3. If no name matches,
        ' the subquery is null and the comparison removes every row.
        If ComboBox2.Text <> "" And ComboBox2.Text <> "SEMUA" Then hasil &= " and " & kolom & "=(select idrec from m_satuan where `status`=3 and nama_satuan=" & SqlTeks(ComboBox2.Text) & " limit 0,1)"
        Return hasil
    End Function

    ''' <summary>
    ''' Kas bank pilihan cbKasBankFilter (SEMUA / tidak diisi = tanpa saringan).
    ''' </summary>
    Private Function SaringKas(ByVal kolom As String) As String
        ' An empty or SEMUA selection leaves the kas bank unfiltered.
        If cbKasBankFilter.Text = "" Or cbKasBankFilter.Text = "SEMUA" Then Return ""
        ' Uses the combo's selected id, not its displayed text.
        Return " and " & kolom & "=" & SqlAngka(cbKasBankFilter.SelectedValue)
    End Function

    ''' <summary>
    ''' Mengisi dtHasilKB (kas bank aktif, disaring cbKasBankFilter) dan mengembalikan satu kolom per kas bank:
    ''' ",rumus as `nama_satuan`" dengan {0} = idrec kas bank.
    ''' </summary>
    Private Function KolomKasBank(ByVal rumus As String) As String
        ' dtHasilKB is reloaded on every call, so it always matches the columns just returned.
        LoadTable("select idrec,nama_satuan from m_satuan where `status`=4 and aktif=1" & SaringKas("idrec") & " order by nama_satuan", dtHasilKB)
        Dim hasil As String = ""
        For Each r As DataRow In dtHasilKB.Rows
            ' Names are wrapped in backticks with inner backticks doubled, so any account name is
            ' a valid column alias; e.g. a`b becomes `a``b`.
            hasil &= "," & String.Format(rumus, r("idrec")) & " as `" & r("nama_satuan").ToString.Replace("`", "``") & "`"
        Next
        Return hasil
    End Function

    ''' <summary>
    ''' Dipanggil loadnya1 setelah daftar dimuat dan ditampilkan: total kurang bayar/cicilan di status bar (daftar kosong: 0).
    ''' </summary>
    Private Sub OlahHasilDaftar()
        ' Lihat Nota membaca kode nota kartu stok sebagai kode_nota; grid menampilkannya sebagai Kode Trx
        If DariMana = "kartustok" Then DataGridView1.Columns("kode_nota").Visible = False
        ' Only these three lists have a kurangbayar column to total. The result is shown with
        ' thousands separators and up to three decimals, e.g. 1234567.5 shows as 1,234,567.5.
        If DariMana = "daftar_cicilan" Or DariMana = "daftar_piutang" Or DariMana = "daftar_hutang" Then ToolStripStatusLabel6.Text = Format(antiNullNumber(dtMaster.Compute("sum(kurangbayar)", "")), "#,0.###")
    End Sub

End Class
