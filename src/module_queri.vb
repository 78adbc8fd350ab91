''' <summary>
''' Builds MySQL query text for notes and their lines, hotel room lines, item and promo lookups,
''' payment checks, user options and the daily cash report. Nothing here runs SQL; each function
''' returns text for the caller to execute. A shared helper emits one-row scalar subqueries that
''' fetch a column by idrec, and these can be nested to follow a chain of ids. QueriBayar emits the
''' payment-sum subquery that is reused for gross paid, net paid and outstanding amounts.
''' QueriTransaksiHead returns only a select list with no SELECT or FROM.
''' </summary>
Module module_queri

    ' Pembayaran nota (jual/retur jual/hotel status 1, beli/retur beli status 2); totalbayar dikurangi kembalian POS
    Public Function QueriBayar(ByVal statusSql As String, ByVal idNotaSql As String, ByVal bersih As Boolean) As String
        ' Sums nominal of the note's transaksi_uang rows whose status equals statusSql, skipping
        ' rows with jangan_jumlah set. statusSql is SQL text, so it can be a literal or a per-row
        ' expression such as the IF in QueriTransaksiHead.
        Dim sql As String = "(SELECT IFNULL(SUM(IF(`status`=" & statusSql & " AND jangan_jumlah=0,nominal,0))"
        ' Net mode subtracts POS change, but only when statusSql evaluates to 1. Example: 100000
        ' paid with a 20000 KEMBALIAN POS row on a status-1 note gives 80000; for status 2 the
        ' second SUM is 0.
        If bersih Then sql &= "-SUM(IF(" & statusSql & "=1 AND `status`=2 AND keterangan='KEMBALIAN POS',nominal,0))"
        ' IFNULL wraps the whole difference, so a note with no payment rows yields 0 rather than
        ' NULL. The parentheses let the result be embedded in a select list or in arithmetic.
        Return sql & ",0) FROM transaksi_uang WHERE id_reftrx=" & idNotaSql & ")"
    End Function

    ''' <summary>
    ''' Yields NULL when nothing matches, and LIMIT 0,1 keeps it scalar. idSql is pasted in as SQL,
    ''' so it can itself be another NamaDari subquery.
    ''' </summary>
    Private Function NamaDari(ByVal kolom As String, ByVal tabel As String, ByVal idSql As String) As String
        Return "(SELECT " & kolom & " FROM " & tabel & " WHERE idrec=" & idSql & " LIMIT 0,1)"
    End Function

    ' Daftar kolom transaksi_head (dibungkus QueriCari oleh pemanggil)
    Public Function QueriTransaksiHead(ByVal jenis As String) As String
        ' Evaluated per row: jenis 2, 6 and 9 map to payment status 2 and every other jenis maps
        ' to 1.
        Dim st As String = "IF(transaksi_head.jenis IN (2,6,9),2,1)"
        Dim cust As String = "transaksi_head.id_suppcust"
        Dim sql As String = "idrec,jenis,kode_nota,waktu,id_suppcust,id_petugas,id_teknisi,id_tipekendaraan,id_jeniskendaraan,id_cabang,total"
        ' The % is stripped from the stored text before casting, so '10%' becomes 10.000. The raw
        ' text stays available as diskon_teks.
        sql &= ",CAST(REPLACE(IFNULL(diskon_persen,''),'%','') AS DECIMAL(20,3)) AS diskon_persen,diskon_persen AS diskon_teks,diskon_persen_nominal,grand_total_after,keterangan1,keterangan3 AS nota_supplier"
        sql &= ",plat_nomer,no_rangka,no_mesin,km_sekarang,IFNULL(is_ksg,0) AS is_ksg,ksg_ke,IFNULL(is_ppn,0) AS is_ppn,lunas,jatuh_tempo,tanggal_jatuh_tempo"
        sql &= "," & NamaDari("kode", "m_supp_cust", cust) & " AS kode_customer," & NamaDari("nama", "m_supp_cust", cust) & " AS nama_customer"
        ' Each alias is its own subquery, so alamat is fetched twice per row.
        sql &= "," & NamaDari("alamat", "m_supp_cust", cust) & " AS alamat_customer," & NamaDari("alamat", "m_supp_cust", cust) & " AS alamat"
        sql &= "," & NamaDari("kota", "m_supp_cust", cust) & " AS kota_customer," & NamaDari("email", "m_supp_cust", cust) & " AS email"
        sql &= "," & NamaDari("username9", "login", "transaksi_head.kode_user") & " AS kode_user," & NamaDari("username9", "login", "transaksi_head.kode_user") & " AS user"
        sql &= "," & NamaDari("nama", "m_supp_cust", "transaksi_head.id_petugas") & " AS petugas," & NamaDari("nama", "m_supp_cust", "transaksi_head.id_teknisi") & " AS teknisi"
        sql &= "," & NamaDari("nama_satuan", "m_satuan", "transaksi_head.id_tipekendaraan") & " AS tipe_kendaraan," & NamaDari("nama_satuan", "m_satuan", "transaksi_head.id_jeniskendaraan") & " AS jenis_kendaraan"
        sql &= "," & NamaDari("nama_satuan", "m_satuan", "transaksi_head.id_tipekendaraan") & " AS sumber"
        ' Splits the note's detail grand_total between services (statusbarangjasa 2) and goods
        ' (1). Lines whose item is missing or has any other status fall into neither total.
        sql &= ",(SELECT IFNULL(SUM(d.grand_total),0) FROM transaksi_detail d,m_barang b WHERE d.idnota=transaksi_head.idrec AND b.idrec=d.idbarang AND b.statusbarangjasa=2) AS total_jasa"
        sql &= ",(SELECT IFNULL(SUM(d.grand_total),0) FROM transaksi_detail d,m_barang b WHERE d.idnota=transaksi_head.idrec AND b.idrec=d.idbarang AND b.statusbarangjasa=1) AS total_item"
        ' bayar is the gross payment sum, and totalbayar is net of POS change.
        sql &= "," & QueriBayar(st, "transaksi_head.idrec", False) & " AS bayar," & QueriBayar(st, "transaksi_head.idrec", True) & " AS totalbayar"
        ' Example: grand_total_after 150000 with 80000 net paid gives kurangbayar 70000.
        ' Overpayment gives a negative value.
        sql &= ",grand_total_after-" & QueriBayar(st, "transaksi_head.idrec", True) & " AS kurangbayar"
        Return sql
    End Function

    ' Baris nota: kolom tabel edit transakiForm, pos_bengkel_detail_item dan transaksi_detail_koreksi
    Public Function QueriTransaksiDetail(ByVal jenis As String, ByVal idNota As Integer) As String
        Dim brg As String = "transaksi_detail.idbarang"
        Dim armada As String = "transaksi_detail.id_petugas1"
        ' total_qty_satuan converts qty into the smallest unit; for example, 3 boxes of 12 gives
        ' 36.
        Dim sql As String = "SELECT idrec,idnota,urutan,idbarang,idsatuan,qty_satuan,idgudang,qty,harga,qty*qty_satuan AS total_qty_satuan,qty*harga AS tot_before_disc"
        ' A % sign is added only when the percent is nonzero and differs from the rupiah amount.
        ' For example, 10 and 5000 shows '10%', while 5000 and 5000 shows 5000.
        sql &= ",IF(diskon_persen1<>0 AND diskon_persen_nominal_1<>diskon_persen1,CONCAT(diskon_persen1,'%'),diskon_persen1) AS diskon,diskon_persen_nominal_1 AS diskon_rupiah,diskon_qty,diskon_qty_nominal AS diskon_rupiah_qty,diskon_rupiah AS diskon_rupiah_global"
        ' Profit is the line total minus qty times the purchase price hbeli.
        sql &= ",grand_total AS total,hbeli AS harga_beli,qty*hbeli AS total_beli,grand_total-qty*hbeli AS total_profit,komisi,hasil_komisi,is_ksg,level_harga,IFNULL(is_promo,0) AS is_promo"
        ' Labels status_retur 1 as AWAL and 2 as GANTI, and anything else as empty. kode_nota is
        ' the code of the note in idnota_retur, not of this line's own note.
        sql &= ",status_retur,IF(status_retur=1,'AWAL',IF(status_retur=2,'GANTI','')) AS status_retur_text,idnota_retur," & NamaDari("kode_nota", "transaksi_head", "transaksi_detail.idnota_retur") & " AS kode_nota"
        ' keterangan1 and keterangan2 are returned both raw and cast to numbers.
        sql &= ",keterangan1,keterangan2,CAST(keterangan1 AS DECIMAL(20,3)) AS stok_awal,CAST(keterangan2 AS DECIMAL(20,3)) AS stok_akhir"
        sql &= ",id_serialnumber," & NamaDari("sn_imei1", "m_expired_serialnumber", "transaksi_detail.id_serialnumber") & " AS serial_number"
        sql &= ",harga_m AS harga_jual,harga_m2 AS harga_jual2,harga_m3 AS harga_jual3,harga_m4 AS harga_jual4,harga_m5 AS harga_jual5,0 AS update_harga_beli,0 AS update_harga_jual"
        sql &= "," & NamaDari("kodebarang", "m_barang", brg) & " AS kodebarang," & NamaDari("nama_barang", "m_barang", brg) & " AS nama_barang," & NamaDari("barcode", "m_barang", brg) & " AS barcode"
        sql &= ",(SELECT IF(statusbarangjasa=1,'ITEM','JASA') FROM m_barang WHERE idrec=" & brg & ") AS jenis"
        sql &= "," & NamaDari("nama_satuan", "m_satuan", "transaksi_detail.idsatuan") & " AS satuan"
        ' satuan_kecil is the name of the item's unit whose detail row has urutan 1.
        sql &= "," & NamaDari("nama_satuan", "m_satuan", "(SELECT idrec_satuan FROM m_barang_detail WHERE idrec_barang=" & brg & " AND urutan=1 LIMIT 0,1)") & " AS satuan_kecil"
        ' The warehouse name is also read from m_satuan, keyed by idgudang.
        sql &= "," & NamaDari("nama_satuan", "m_satuan", "transaksi_detail.idgudang") & " AS gudang"
        ' id_petugas1 and id_petugas2 appear under several aliases so that each consumer finds its
        ' own column name.
        sql &= ",DATE(tanggal_checkout) AS tanggal_expedisi,id_petugas1 AS id_platnomer,id_petugas2 AS id_sopir"
        ' The plate number is the kota column of the m_supp_cust row in id_petugas1, matching
        ' queri_platNomer.
        sql &= ",id_petugas1 AS armada,id_petugas2 AS sopir," & NamaDari("kota", "m_supp_cust", armada) & " AS plat_nomer"
        ' Two-step lookup: first the id_jeniskendaraan of that m_supp_cust row, then its name in
        ' m_satuan.
        sql &= "," & NamaDari("nama_satuan", "m_satuan", NamaDari("id_jeniskendaraan", "m_supp_cust", armada)) & " AS jenis_armada"
        sql &= " FROM transaksi_detail WHERE idnota=" & idNota & " ORDER BY urutan ASC"
        Return sql
    End Function

    ' Baris kamar hotel; markup = harga/total diambil dari harga_m/total_m
    Public Function QueriTransaksiDetailHotel(ByVal idNota As Integer, ByVal markup As Boolean) As String
        ' The day count is qty cast to a signed integer. The room name is read from m_satuan using
        ' idbarang.
        Dim sql As String = "SELECT urutan,tanggal_in,tanggal_out,CAST(qty AS SIGNED) AS hari,idbarang AS idkamar," & NamaDari("nama_satuan", "m_satuan", "transaksi_detail.idbarang") & " AS nama_kamar"
        ' harga_m and total_m are also returned raw at the end whatever markup is, so callers get
        ' both price sets.
        sql &= ",keterangan1 AS catatan," & If(markup, "harga_m", "harga") & " AS harga,diskon_persen1 AS diskon_persen,diskon_persen_nominal_1 AS diskon_rupiah," & If(markup, "total_m", "grand_total") & " AS total"
        ' NULL check-in and check-out flags read as 0.
        sql &= ",IFNULL(selesai_checkin,0) AS checkin,tanggal_checkin,IFNULL(selesai_checkout,0) AS checkout,tanggal_checkout,id_petugas1,id_petugas2"
        sql &= ",harga_m,total_m,hotel_denda_time,hotel_denda_nominal FROM transaksi_detail WHERE idnota=" & idNota & " ORDER BY urutan ASC"
        Return sql
    End Function

    ''' <summary>
    ''' Returns exactly the same text as QueriTransaksiDetailHotel.
    ''' </summary>
    Public Function QueriTransaksiDetailHotel_UntukPrintMU(ByVal idNota As Integer, ByVal markup As Boolean) As String
        Return QueriTransaksiDetailHotel(idNota, markup)
    End Function

    ' Cari item per satuan (m_barang_detail); whereOrder = kondisi + order by atas kolom alias
    Public Function queri_barangMaster(ByVal whereOrder As String, ByVal detailSatuan As Boolean, ByVal levelHarga As Integer) As String
        ' Out-of-range levels fall back to 1, so 0 and 7 both select harga_jual.
        If levelHarga < 1 Or levelHarga > 5 Then levelHarga = 1
        ' A per-unit barcode wins over the item barcode unless it is NULL or empty.
        Dim sql As String = "SELECT * FROM (SELECT m_barang.idrec,m_barang.nama_barang,m_barang.kodebarang,IFNULL(NULLIF(d.barcode,''),m_barang.barcode) AS barcode,m_barang.keterangan"
        sql &= ",IFNULL(m_barang.komisi,0) AS komisi,d.urutan,d.harga_beli,d.idrec_satuan,d.qty_satuan"
        ' Level 1 maps to column harga_jual and levels 2 to 5 map to harga_jual2 to harga_jual5.
        ' The chosen column is aliased harga_jual; for example, level 3 uses d.harga_jual3.
        sql &= ",d.harga_jual" & If(levelHarga = 1, "", levelHarga.ToString) & " AS harga_jual,d.harga_jual2,d.harga_jual3,d.harga_jual4,d.harga_jual5"
        sql &= "," & NamaDari("nama_satuan", "m_satuan", "d.idrec_satuan") & " AS satuan"
        sql &= "," & NamaDari("nama_satuan", "m_satuan", "(SELECT idrec_satuan FROM m_barang_detail WHERE idrec_barang=m_barang.idrec AND urutan=1 LIMIT 0,1)") & " AS satuan_kecil"
        sql &= "," & NamaDari("nama_satuan", "m_satuan", "m_barang.id_kategori") & " AS kategori"
        sql &= ",m_barang.statusbarangjasa,IF(m_barang.statusbarangjasa=1,'ITEM','JASA') AS jenis,IF(m_barang.statusbarangjasa=1,'ITEM','JASA') AS jenisitemjasa"
        ' Stock is masuk minus keluar in the smallest unit, divided by this unit's qty_satuan. For
        ' example, 120 pieces seen as boxes of 12 gives 10.
        sql &= ",(SELECT IFNULL(SUM(masuk)-SUM(keluar),0) FROM kartu_stok WHERE idbarang=m_barang.idrec"
        ' When the flag is on, only warehouses in varString_IDGudang are counted.
        If Umum_Var_gudang_tampil Then sql &= " AND idgudang IN (" & varString_IDGudang & ")"
        ' Only active items are listed. The derived table hasilx lets whereOrder filter and sort
        ' on the aliases, and whereOrder must be non-empty because it follows WHERE directly.
        sql &= ")/d.qty_satuan AS stok FROM m_barang_detail d,m_barang WHERE m_barang.idrec=d.idrec_barang AND m_barang.aktif=1) AS hasilx WHERE " & whereOrder
        Return sql
    End Function

    ' Promo m_barang_program yang berlaku pada waktu (semua = tanpa batas tanggal)
    Public Function queri_promo_semua(ByVal semua As Boolean, ByVal waktu As Date) As String
        Dim sql As String = "SELECT idbarang,idsatuan,urutan,kriteria,qty_kriteria,kriteria2,qty_kriteria2,start_date,end_date,hjual1,hjual2,hjual3,hjual4,hjual5 FROM m_barang_program"
        ' Only dates are compared, so a promo is valid on both its start and end day.
        If Not semua Then sql &= " WHERE DATE(start_date)<='" & Format(waktu, "yyyy-MM-dd") & "' AND DATE(end_date)>='" & Format(waktu, "yyyy-MM-dd") & "'"
        Return sql & " ORDER BY idbarang,idsatuan,urutan"
    End Function

    Public Function queri_jasaExpedisi() As String
        ' A service's price is the harga_jual of its urutan-1 unit, or 0 when that unit is
        ' missing.
        Return "SELECT idrec,kodebarang,nama_barang,IFNULL((SELECT harga_jual FROM m_barang_detail WHERE idrec_barang=m_barang.idrec AND urutan=1 LIMIT 0,1),0) AS harga FROM m_barang WHERE aktif=1 AND statusbarangjasa=2 ORDER BY nama_barang ASC"
    End Function

    Public Function queri_platNomer() As String
        ' Lists status-4 rows sorted by kota, the column that other queries here read as the plate
        ' number.
        Return "SELECT idrec,kota,nama,id_jabatan FROM m_supp_cust WHERE `status`=4 AND aktif=1 ORDER BY kota ASC"
    End Function

    Public Function Queri_cek_Armada(ByVal tanggal As Date, ByVal idArmada As Integer, ByVal idNota As Integer, ByVal idJasa As Integer) As String
        ' Counts lines on this note with the same service, the same id_petugas1 and the same
        ' checkout date. A nonzero count means that combination already exists.
        Return "SELECT COUNT(idrec) FROM transaksi_detail WHERE idnota=" & idNota & " AND idbarang=" & idJasa & " AND id_petugas1=" & idArmada & " AND DATE(tanggal_checkout)='" & Format(tanggal, "yyyy-MM-dd") & "'"
    End Function

    Public Function Queri_CekPembayaran(ByVal penjualan As Boolean, ByVal idNota As Integer) As String
        ' The same subquery text feeds both columns, so totalbayar and kurangbayar agree.
        Dim bayar As String = QueriBayar(If(penjualan, "1", "2"), idNota.ToString, True)
        Return "SELECT " & bayar & " AS totalbayar,grand_total_after-" & bayar & " AS kurangbayar FROM transaksi_head WHERE idrec=" & idNota
    End Function

    Public Function QueriDefaultGudangPakai() As String
        ' With no ORDER BY, which row comes back is not fixed when several match.
        Return "SELECT idrec,nama_satuan FROM m_satuan WHERE `status`=3 AND default_pakai=1 LIMIT 0,1"
    End Function

    ' Jadikan m_supp_cust id satu-satunya default_nota untuk statusnya (1 customer, 3 sales)
    Public Function queriDefault(ByVal status As Integer, ByVal id As Integer) As String
        ' The statements must run in this order as one batch: clear every row of the status, then
        ' set id. That leaves one flagged row when id has that status.
        Return "UPDATE m_supp_cust SET default_nota=0 WHERE `status`=" & status & ";UPDATE m_supp_cust SET default_nota=1 WHERE idrec=" & id & ";"
    End Function

    ' Opsi per user (daftar_menu SINGLE_MENU + login_detail): kode_menu, edit, tag
    Public Function QueriModulProtolan(ByVal idUser As Integer, ByVal filter As String) As String
        ' filter is appended verbatim, so it must be empty or begin with a clause such as AND.
        Return "SELECT daftar_menu.nama,daftar_menu.kode_menu,login_detail.edit,login_detail.tag FROM daftar_menu,login_detail" &
            " WHERE login_detail.id_daftarmenu=daftar_menu.idrec AND daftar_menu.keterangan='SINGLE_MENU' AND login_detail.id_user=" & idUser & " " & filter
    End Function

    ''' <summary>
    ''' Same report, with the plate, driver and item columns included.
    ''' </summary>
    Public Function q_lap_kas_harian_bat(ByVal t1 As Date, ByVal t2 As Date, ByVal filterKasbank As String) As String
        Return QueriKasHarian(t1, t2, filterKasbank, True)
    End Function

    ''' <summary>
    ''' Same report without the expedition columns.
    ''' </summary>
    Public Function q_lap_kas_harian_normal(ByVal t1 As Date, ByVal t2 As Date, ByVal filterKasbank As String) As String
        Return QueriKasHarian(t1, t2, filterKasbank, False)
    End Function

    ' Baris pertama = SALDO SEBELUM (saldo sebelum t1), lalu mutasi transaksi_uang t1..t2 (status 2 keluar, lainnya masuk)
    Private Function QueriKasHarian(ByVal t1 As Date, ByVal t2 As Date, ByVal filterKasbank As String, ByVal expedisi As Boolean) As String
        ' t1 is quoted once and used both as the cutoff for the opening balance and as the start
        ' of the range.
        Dim awal As String = "'" & Format(t1, "yyyy-MM-dd") & "'"
        Dim detil As String = "transaksi_uang.kolom1"
        Dim sql As String = "SELECT waktu,keterangan,saldo_sebelum,masuk,keluar,nama_biaya,kode_trx,id_reftrx,kode_referensi" & If(expedisi, ",plat_nomer,sopir,nama_item", "")
        ' The opening balance is the signed sum of everything before t1, with status 2 counted
        ' negative; 500000 in and 200000 out gives 300000. urut 0 keeps it first.
        sql &= " FROM (SELECT 0 AS urut,0 AS idrec,CAST(" & awal & " AS DATETIME) AS waktu,'SALDO SEBELUM' AS keterangan,IFNULL(SUM(IF(`status`=2,-nominal,nominal)),0) AS saldo_sebelum"
        ' Empty expedition columns keep both UNION ALL branches the same width. The outer SELECT
        ' drops those columns when expedisi is false.
        sql &= ",0 AS masuk,0 AS keluar,'' AS nama_biaya,'' AS kode_trx,0 AS id_reftrx,'' AS kode_referensi,'' AS plat_nomer,'' AS sopir,'' AS nama_item"
        ' filterKasbank is appended to both branches, so it must start with AND or be empty.
        sql &= " FROM transaksi_uang WHERE DATE(waktu)<" & awal & filterKasbank
        ' Movement rows carry saldo_sebelum 0 and put nominal in keluar for status 2, otherwise in
        ' masuk.
        sql &= " UNION ALL SELECT 1,idrec,waktu,keterangan,0,IF(`status`=2,0,nominal),IF(`status`=2,nominal,0)," & NamaDari("nama_satuan", "m_satuan", "transaksi_uang.idbiaya")
        sql &= ",kode_trx,id_reftrx," & NamaDari("kode_nota", "transaksi_head", "transaksi_uang.id_reftrx")
        ' Follows kolom1 to a transaksi_detail row, then its id_petugas1 to a plate (kota) and its
        ' id_petugas2 to a driver name.
        sql &= "," & NamaDari("kota", "m_supp_cust", NamaDari("id_petugas1", "transaksi_detail", detil)) & "," & NamaDari("nama", "m_supp_cust", NamaDari("id_petugas2", "transaksi_detail", detil))
        sql &= "," & NamaDari("nama_barang", "m_barang", NamaDari("idbarang", "transaksi_detail", detil))
        ' Both dates are inclusive. Sorting by idrec after waktu fixes the order of movements with
        ' the same time.
        sql &= " FROM transaksi_uang WHERE DATE(waktu) BETWEEN " & awal & " AND '" & Format(t2, "yyyy-MM-dd") & "'" & filterKasbank & ") AS kas ORDER BY urut,waktu,idrec"
        Return sql
    End Function

End Module
