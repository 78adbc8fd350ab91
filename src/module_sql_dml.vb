''' <summary>
''' Turns values into MySQL literal text and assembles the write statements for notes: the head
''' insert, hotel detail rows, points, deletion of a sale with its money, stock and serial rows, and
''' FIFO consumption of expiry batches. The Sql helpers carry values into the statements, so empty
''' or DBNull input becomes 0, NULL or an empty quoted string rather than broken syntax. Many
''' returned strings hold several semicolon-separated statements whose order matters, so they must
''' run as one batch.
''' </summary>
Module module_sql_dml

    ' Nilai untuk teks SQL: angka invarian (kosong = 0), teks di-escape, tanggal dalam petik (kosong = NULL)
    Friend Function SqlAngka(ByVal nilai As Object) As String
        ' Nothing, DBNull and empty text give 0. Other values go through CDbl, so non-numeric text
        ' throws. Output always uses a dot as decimal separator, so 1234,5 read under an
        ' Indonesian locale prints as 1234.5.
        If nilai Is Nothing OrElse IsDBNull(nilai) OrElse nilai.ToString = "" Then Return "0"
        Return CDbl(nilai).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Friend Function SqlTeks(ByVal nilai As Object) As String
        ' DBNull becomes '', and other values are converted to text, then escaped with
        ' MySqlHelper.EscapeString before quoting.
        Return "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(IsDBNull(nilai), "", Convert.ToString(nilai))) & "'"
    End Function

    Friend Function SqlTanggal(ByVal nilai As Object, ByVal formatnya As String) As String
        ' Empty input gives an unquoted NULL. formatnya decides whether the time part is kept.
        If nilai Is Nothing OrElse IsDBNull(nilai) OrElse nilai.ToString = "" Then Return "NULL"
        Return "'" & Format(CDate(nilai), formatnya) & "'"
    End Function

    Public Function QueriInsertHeadPOS(ByVal jenis As Integer, ByVal idSales As Integer, ByVal kodeNota As String, ByVal total As Double, ByVal diskon As String, ByVal diskonNominal As Double, ByVal idCustomer As Integer, ByVal hariJatuhTempo As Integer, ByVal grandTotalAfter As Double, ByVal tanggalSurat As String, ByVal idTipeKendaraan As Integer, ByVal idTeknisi As Integer, ByVal noPlat As String, ByVal noRangka As String, ByVal kmSekarang As Double, ByVal noMesin As String, ByVal idJenisKendaraan As Integer, ByVal isKSG As Integer, ByVal pakePembayaran As Integer, ByVal jmlCicilan As Integer, ByVal persenCicilan As Double, ByVal ksgKe As Integer) As String
        ' pakePembayaran 1 = tunai (langsung lunas)
        Dim waktu As String = SqlTanggal(JamServer, "yyyy-MM-dd HH:mm:ss")
        ' The same server-time literal fills both waktu and waktu_input, and kode_user comes from
        ' idlogin.
        Dim sql As String = "insert into `transaksi_head` (kode_nota,waktu,jenis,kode_user,id_petugas,id_suppcust,total,diskon_persen,diskon_persen_nominal,grand_total_after,lunas,jatuh_tempo,tanggal_jatuh_tempo"
        sql &= ",id_tipekendaraan,id_teknisi,plat_nomer,no_rangka,km_sekarang,no_mesin,id_jeniskendaraan,is_ksg,cicilan_bulan,cicilan_persen,ksg_ke,waktu_input) values ("
        ' Text and decimal arguments go through the helpers, while integer arguments are
        ' concatenated directly.
        sql &= SqlTeks(kodeNota) & "," & waktu & "," & jenis & "," & idlogin & "," & idSales & "," & idCustomer & "," & SqlAngka(total) & "," & SqlTeks(diskon) & "," & SqlAngka(diskonNominal) & "," & SqlAngka(grandTotalAfter)
        ' pakePembayaran is stored in lunas, and tanggalSurat is stored in tanggal_jatuh_tempo as
        ' quoted text, unchanged.
        sql &= "," & pakePembayaran & "," & hariJatuhTempo & "," & SqlTeks(tanggalSurat) & "," & idTipeKendaraan & "," & idTeknisi & "," & SqlTeks(noPlat) & "," & SqlTeks(noRangka) & "," & SqlAngka(kmSekarang) & "," & SqlTeks(noMesin)
        sql &= "," & idJenisKendaraan & "," & isKSG & "," & jmlCicilan & "," & SqlAngka(persenCicilan) & "," & ksgKe & "," & waktu & ");"
        ' LAST_INSERT_ID returns the new idrec only if it runs on the same connection as the
        ' insert.
        sql &= "SELECT LAST_INSERT_ID();"
        Return sql
    End Function

    ' Baris kamar hotel yang urutannya ada di daftar "1,2,3," -> satu insert transaksi_detail, idnota = xx11xx
    Public Function BuatQueriDetilHotel(ByVal dt As DataTable, ByVal dgv As DataGridView, ByVal urutanDipilih As String) As String
        ' A trailing comma adds an empty entry that matches no row.
        Dim dipilih() As String = urutanDipilih.Split(","c)
        Dim nilai As String = ""
        For Each r As DataRow In dt.Rows
            ' Matching compares text, so '1' matches urutan 1 but '01' does not.
            If Array.IndexOf(dipilih, Convert.ToString(r("urutan"))) < 0 Then Continue For
            If nilai <> "" Then nilai &= ","
            ' qty_satuan is fixed at 1, and qty carries the number of days.
            nilai &= "(xx11xx," & SqlAngka(r("urutan")) & "," & SqlAngka(r("idkamar")) & ",1," & SqlAngka(r("hari")) & "," & SqlAngka(r("harga")) & "," & SqlAngka(r("harga_m"))
            nilai &= "," & SqlAngka(r("diskon_persen")) & "," & SqlAngka(r("diskon_rupiah")) & "," & SqlAngka(r("total")) & "," & SqlAngka(r("total_m")) & "," & SqlTeks(r("catatan"))
            nilai &= "," & SqlTanggal(r("tanggal_in"), "yyyy-MM-dd") & "," & SqlTanggal(r("tanggal_out"), "yyyy-MM-dd")
            nilai &= "," & SqlAngka(r("checkin")) & "," & SqlTanggal(r("tanggal_checkin"), "yyyy-MM-dd HH:mm:ss") & "," & SqlAngka(r("checkout")) & "," & SqlTanggal(r("tanggal_checkout"), "yyyy-MM-dd HH:mm:ss")
            nilai &= "," & SqlAngka(r("id_petugas1")) & "," & SqlAngka(r("id_petugas2")) & "," & SqlAngka(r("hotel_denda_time")) & "," & SqlAngka(r("hotel_denda_nominal")) & ",now())"
        Next
        ' With no selected rows, an empty string is returned instead of an insert with no values.
        If nilai = "" Then Return ""
        Return "insert into `transaksi_detail` (idnota,urutan,idbarang,qty_satuan,qty,harga,harga_m,diskon_persen1,diskon_persen_nominal_1,grand_total,total_m,keterangan1" &
            ",tanggal_in,tanggal_out,selesai_checkin,tanggal_checkin,selesai_checkout,tanggal_checkout,id_petugas1,id_petugas2,hotel_denda_time,hotel_denda_nominal,waktu_input) values " & nilai & ";"
    End Function

    ' Poin nota disimpan di transaksi_poin (satu baris per nota, negatif untuk retur jual)
    Public Function SimpanPoin(ByVal idCustomer As Integer, ByVal idNota As Integer, ByVal poin As Double) As String
        ' Deleting first keeps one row per note on re-save. jenis 5 negates the points, so 12
        ' becomes -12, and a missing note inserts nothing.
        Return "delete from transaksi_poin where idnota=" & idNota & ";" &
            "insert into transaksi_poin (idnota,id_suppcust,poin,waktu_input) select idrec," & idCustomer & ",IF(jenis=5,-1,1)*" & SqlAngka(poin) & ",now() from transaksi_head where idrec=" & idNota & ";"
    End Function

    Public Function HapusPenjualan(ByVal idNota As String) As String
        ' CInt throws on a non-numeric id.
        Dim id As Integer = CInt(idNota)
        ' Serials are restored first because that statement reads transaksi_detail. The head row
        ' goes last.
        Return delete_kembalikan_SN_Imei(id) &
            "delete from transaksi_uang where id_reftrx=" & id & ";" &
            "delete from transaksi_poin where idnota=" & id & ";" &
            "delete from kartu_stok where idtransaksi=" & id & ";" &
            "delete from transaksi_detail where idnota=" & id & ";" &
            "delete from transaksi_head where idrec=" & id & ";"
    End Function

    ' Baris potong expired nota = baris qty negatif dengan idnota_sn nota (lihat PotongStokExpiredFIFO)
    Public Function delete_kembalikan_expired_barang(ByVal idNota As Integer) As String
        ' Positive-qty rows tied to the note are kept.
        Return "delete from m_expired_serialnumber where idnota_sn=" & idNota & " and qty<0;"
    End Function

    ' Batal retur (sn_aktif=1 oleh nota ini) -> kembali terjual di nota jual asalnya; batal jual -> tersedia lagi
    Public Function delete_kembalikan_SN_Imei(ByVal idNota As Integer) As String
        ' Order matters. The first statement moves serials active on this note to the latest other
        ' note that used them, or to NULL if none, with sn_aktif 0. Those rows no longer match the
        ' second statement, which re-frees serials sold here. Negative-qty rows are skipped.
        Return "update m_expired_serialnumber set sn_aktif=0,idnota_sn=(select d.idnota from transaksi_detail d where d.id_serialnumber=m_expired_serialnumber.idrec and d.idnota<>" & idNota & " order by d.idrec desc limit 1) where idnota_sn=" & idNota & " and sn_aktif=1;" &
            "update m_expired_serialnumber set sn_aktif=1,idnota_sn=NULL,waktu_terpakai=NULL where idnota_sn=" & idNota & " and sn_aktif=0 and ifnull(qty,0)>=0;"
    End Function

    ' Biaya expedisi nota: transaksi_uang kolom2=30 milik nota atau milik baris detailnya
    Public Function DeleteRincianDetilBiaya(ByVal idNota As Integer) As String
        ' Must run before the note's detail rows are deleted, because the kolom1 match reads them.
        Return "delete from transaksi_uang where kolom2=30 and (id_reftrx=" & idNota & " or kolom1 in (select idrec from transaksi_detail where idnota=" & idNota & "));"
    End Function

    ' status 0 = terjual (jual), 1 = kembali (retur jual)
    Public Function UpdatePakaiSN(ByVal status As Integer, ByVal x As Integer, ByVal idNotaPlaceholder As String, ByVal idSerial As Object) As String
        ' idNotaPlaceholder goes in as raw SQL text, and waktu_terpakai is stamped only for status
        ' 0.
        Return "update m_expired_serialnumber set sn_aktif=" & status & ",idnota_sn=" & idNotaPlaceholder & If(status = 0, ",waktu_terpakai=now()", "") & " where idrec=" & SqlAngka(idSerial) & ";"
    End Function

    ' Potong qty (dikali qty_satuan satuannya) dari batch expired, expired paling awal dulu:
    ' tiap batch yang terpakai dapat baris qty negatif (sn_aktif=0, idnota_sn=xx11xx)
    Public Function PotongStokExpiredFIFO(ByVal idbarang As Object, ByVal qty As Object, ByVal a As Object, ByVal satuan As String, ByVal b As Object) As String
        Dim id As String = SqlAngka(idbarang)
        ' Demand in smallest units is qty times the conversion of the named status-1 unit, or
        ' times 1 when no conversion is found.
        Dim sql As String = "SET @qty_fifo:=" & SqlAngka(qty) & "*IFNULL((select qty_satuan from m_barang_detail where idrec_barang=" & id
        sql &= " and idrec_satuan=(select idrec from m_satuan where nama_satuan=" & SqlTeks(satuan) & " and `status`=1 limit 0,1) limit 0,1),1);"
        sql &= "insert into m_expired_serialnumber (idbarang,manufaktur_date,expired_date,qty,sn_aktif,idnota_sn,waktu_terpakai,waktu_input)"
        ' Each batch used gets a negative row for the amount taken, keeping that batch's dates.
        sql &= " select " & id & ",manufaktur_date,expired_date,-LEAST(sisa,@qty_fifo-(kumulatif-sisa)),0,xx11xx,now(),now() from ("
        ' The window SUM gives each batch a running total in expiry order, counting itself.
        sql &= "select manufaktur_date,expired_date,sisa,SUM(sisa) OVER (ORDER BY expired_date,manufaktur_date) AS kumulatif from ("
        ' A batch is a date pair with positive remaining qty; rows with no expiry date are
        ' ignored.
        sql &= "select manufaktur_date,expired_date,SUM(qty) AS sisa from m_expired_serialnumber where idbarang=" & id & " and expired_date is not null"
        ' A batch is used while the stock before it is below demand. With batches 5, 10, 8 and
        ' demand 12, the totals are 5, 15, 23, giving -5 and -7. Demand beyond all stock empties
        ' every batch.
        sql &= " group by expired_date,manufaktur_date having SUM(qty)>0) AS batch) AS urut where kumulatif-sisa<@qty_fifo;"
        Return sql
    End Function

End Module
