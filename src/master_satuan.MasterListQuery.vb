Partial Public Class master_satuan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Memuat halaman Page daftar DariMana ke dtMaster/DataGridView1. Queri dari QueriDaftarMaster,
    ''' QueriDaftarTransaksi atau QueriDaftarLaporan; paginasi seperti cariItem.PanggilPaginasi.
    ''' </summary>
    Public Sub loadnya1(Optional ByVal Page As Integer = 1)
        ' Pages start at 1, so a lower value becomes 1, and "Tampilkan Semua" always loads page 1
        ' because every row is on that single page.
        If Page < 1 Or CheckBoxPage.Checked Then Page = 1
        BuatTableYangperlu()
        ' The three builders are tried in turn (master, transaction, then report), and each
        ' returns an empty string when it does not handle DariMana, so the first one that knows
        ' the list wins.
        Dim queri As String = QueriDaftarMaster()
        If queri = "" Then queri = QueriDaftarTransaksi()
        If queri = "" Then queri = QueriDaftarLaporan()

        ' The grid is unbound and its columns are cleared so that a list with a different column
        ' set can rebuild its own columns from dtMaster.
        DataGridView1.DataSource = Nothing
        DataGridView1.Columns.Clear()
        ' This stays 1 when no builder matched or when all rows are shown, so the labels still
        ' read page 1 of 1.
        Dim jumlahHalaman As Integer = 1
        If queri <> "" Then
            ' pernyataan awal "set @...;" ikut dijalankan tetapi tidak dihitung; ; lain dibuang karena queri dibungkus
            Dim awalan As String = ""
            ' Trailing semicolons are trimmed first so that LastIndexOf finds the separator after
            ' the last "set @" statement, e.g. "set @a:=1; select x;" gives the prefix "set
            ' @a:=1;" and the query " select x".
            queri = queri.Trim.TrimEnd(";"c)
            If queri.ToLower.Contains("set @") Then
                awalan = queri.Substring(0, queri.LastIndexOf(";") + 1)
                queri = queri.Substring(awalan.Length)
            Else
                ' Without a prefix, every semicolon is dropped because the query must fit inside
                ' the count subquery and still accept an appended limit.
                queri = queri.Replace(";", "")
            End If
            ' "Tampilkan Semua" (CheckBoxPage) memuat semua baris tanpa limit
            If Not CheckBoxPage.Checked Then
                Dim dt As New DataTable
                ' The prefix runs again before the count so that any variables the query reads are
                ' set, and the query is wrapped as the derived table hasilx so that its own order
                ' by and joins do not change the count.
                LoadTable(awalan & "select count(*) from (" & queri & ") as hasilx", dt)
                ' On a failed load this leaves the grid unbound and the page labels unchanged.
                If Not SuksesKoneksi Or dt.Rows.Count = 0 Then Exit Sub
                ' At least one page is kept even for zero rows, so the offset computed below is
                ' never negative.
                jumlahHalaman = Math.Max(1, JumlahPaginasi(antiNullNumber(dt(0)(0))))
                ' Last_Page_Boolean jumps to the last page, and a page beyond the total is clamped
                ' to it.
                If Last_Page_Boolean Or Page > jumlahHalaman Then Page = jumlahHalaman
                ' For example, page 3 with PaginasiData = 50 appends " limit 100,50".
                queri &= " limit " & (Page - 1) * PaginasiData & "," & PaginasiData
            End If
            LoadTable(awalan & queri, dtMaster)
            If Not SuksesKoneksi Then Exit Sub
        End If
        ' The labels and Current_Page are set before Paginasi_cek_disable_tombol, which works from
        ' this state.
        lbTotalPaginasi.Text = jumlahHalaman
        lbNoPaginasi.Text = Page
        Current_Page = Page
        Paginasi_cek_disable_tombol()

        DataGridView1.DataSource = dtMaster
        DisplayDGV()
        ' This counts the rows on the current page only, not the total behind the count query.
        tslCountData.Text = Format(DataGridView1.RowCount, "#,0.###")
        OlahHasilDaftar()
    End Sub

    ''' <summary>
    ''' peta = "Label=kolom|Label2=kolom2" (label ToolStripComboBox1/ComboBox1/cborder -> kolom atau ekspresi SQL).
    ''' Waktu Input/Waktu Edit berlaku untuk semua daftar. Kosong bila label tidak ada.
    ''' </summary>
    Private Function KolomDari(ByVal peta As String, ByVal label As String) As String
        ' The shared time entries are appended after peta, and the first match returns, so a list
        ' that maps "Waktu Input" itself takes precedence.
        For Each isi As String In (peta & "|Waktu Input=waktu_input|Waktu Edit=waktu_edit").Split("|"c)
            Dim p As Integer = isi.IndexOf("=")
            ' The entry is split at its first "=", so an expression may itself contain "=", e.g.
            ' "Jenis=(select ... where i.idrec=m_satuan.id_induk)" maps "Jenis" to the whole
            ' subquery; entries with no label or no "=" are skipped.
            If p > 0 AndAlso isi.Substring(0, p) = label Then Return isi.Substring(p + 1)
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Syarat tambahan " and ..." dari pencarian (ToolStripComboBox1/ToolStripTextBox1, rbMengandung..rbSama)
    ''' dan rentang waktu (cbWaktu, ComboBox1, DateTimePicker1/2).
    ''' </summary>
    Private Function SaringDaftar(ByVal peta As String) As String
        Dim hasil As String = ""
        Dim kolom As String = KolomDari(peta, ToolStripComboBox1.Text)
        ' A search is added only when the chosen label maps to a column and the box has text.
        If kolom <> "" And ToolStripTextBox1.Text <> "" Then
            ' rbAwalan gives 2, rbAkhiran gives 3 and rbSama gives 4; anything else, including
            ' rbMengandung, gives 1. The pattern CariSearch builds is escaped with
            ' MySqlHelper.EscapeString before it is quoted.
            Dim mode As Integer = If(rbAwalan.Checked, 2, If(rbAkhiran.Checked, 3, If(rbSama.Checked, 4, 1)))
            hasil &= " and " & kolom & " like '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(CariSearch(mode, ToolStripTextBox1.Text)) & "'"
        End If
        kolom = KolomDari(peta, ComboBox1.Text)
        If cbWaktu.Checked And kolom <> "" Then
            ' Taking date() of the column drops the time, so both end days are included; the same
            ' day in both pickers matches every row of that day.
            hasil &= " and date(" & kolom & ") between '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' and '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "'"
        End If
        Return hasil
    End Function

    ''' <summary>
    ''' " order by kolom asc|desc" dari cborder/ComboBox4; tanpa pilihan memakai kolom pertama peta.
    ''' </summary>
    Private Function UrutanDaftar(ByVal peta As String) As String
        Dim kolom As String = KolomDari(peta, cborder.Text)
        ' With no mapped sort label, the label of the first peta entry is used, e.g.
        ' "Nama=nama_satuan|..." sorts by nama_satuan.
        If kolom = "" Then kolom = KolomDari(peta, peta.Substring(0, peta.IndexOf("=")))
        ' Any ComboBox4 text other than DESC (case ignored) sorts ascending.
        Return " order by " & kolom & If(ComboBox4.Text.ToUpper = "DESC", " desc", " asc")
    End Function

    ''' <summary>
    ''' select kolom + waktu_input/waktu_edit (GMT) from tabel where syarat + pencarian + urutan.
    ''' </summary>
    Private Function Daftar(ByVal kolom As String, ByVal tabel As String, ByVal syarat As String, ByVal peta As String) As String
        ' Search and date filters each begin with " and", so syarat must be a complete condition;
        ' callers pass "1" when they have none.
        Return "select " & kolom & "," & WaktuInputEdit_var & " from " & tabel & " where " & syarat & SaringDaftar(peta) & UrutanDaftar(peta)
    End Function

    Private Function QueriDaftarMaster() As String
        ' This default map serves the simple lists on m_satuan; other cases pass their own map.
        Dim peta As String = "Nama=nama_satuan|Keterangan=keterangan"
        ' This correlated subquery gives the parent record's name through id_induk.
        Dim induk As String = "(select i.nama_satuan from m_satuan i where i.idrec=m_satuan.id_induk)"
        ' Kriteria 3 (Panel3): barang/jasa
        Dim barangJasa As String = If(rbBarang.Checked, " and statusbarangjasa=1", If(rbJasa.Checked, " and statusbarangjasa=2", ""))
        ' One table, m_satuan, holds many kinds of record that are told apart by `status`; an
        ' unknown DariMana falls through to the empty result.
        Select Case DariMana
            Case "satuan" : Return Daftar("idrec,nama_satuan,keterangan", "m_satuan", "`status`=1", peta)
            Case "jabatan" : Return Daftar("idrec,nama_satuan,keterangan", "m_satuan", "`status`=2", peta)
            Case "gudang" : Return Daftar("idrec,aktif,default_pakai,nama_satuan,keterangan", "m_satuan", "`status`=3", peta)
            Case "kasbank"
                ' saldo: bayar (status 2) keluar, lainnya masuk
                Return Daftar("idrec,aktif,default_pakai,nama_satuan,komisi,keterangan,(select ifnull(sum(if(u.`status`=2,-u.nominal,u.nominal)),0) from transaksi_uang u where u.idkasbank=m_satuan.idrec) as total", "m_satuan", "`status`=4", peta)
            Case "tipekendaraan" : Return Daftar("idrec,nama_satuan,komisi," & induk & " as nama_induk,keterangan", "m_satuan", "`status`=5", "Nama=nama_satuan|Induk Kategori=" & induk)
            Case "jeniskendaraan" : Return Daftar("idrec,nama_satuan,komisi,keterangan", "m_satuan", "`status`=6", peta)
            ' Both status 7 (KELUAR) and status 8 (MASUK) appear in one list, labelled per row.
            Case "biaya" : Return Daftar("idrec,if(`status`=7,'KELUAR','MASUK') as jenisakun,nama_satuan,komisi,keterangan", "m_satuan", "`status` in (7,8)", peta)
            Case "master_grup_barangjasa" : Return Daftar("idrec,nama_satuan,keterangan", "m_satuan", "`status`=11", peta)
            Case "klasfikasi_akuntansi" : Return Daftar("idrec,id_induk,komisi,nama_satuan," & induk & " as jenis,keterangan", "m_satuan", "`status`=13", "Nama=nama_satuan|Jenis=" & induk)
            Case "coa_chartofaccount"
                ' kode akun di keterangan; klasifikasi = induk (13), jenis = induk klasifikasi (biaya)
                Dim jenis As String = "(select j.nama_satuan from m_satuan i,m_satuan j where i.idrec=m_satuan.id_induk and j.idrec=i.id_induk)"
                Return Daftar("idrec,id_induk,komisi,keterangan as kode,nama_satuan," & jenis & " as jenis," & induk & " as klasifikasi", "m_satuan", "`status`=14", "Nama=nama_satuan|Kode=keterangan|Klasifikasi=" & induk & "|Jenis=" & jenis)
            Case "setting_report" : Return Daftar("idrec,nama_satuan,aktif,default_pakai,keterangan", "m_satuan", "`status`=15", "Path=nama_satuan|Kode=keterangan")
            Case "kamarhotel" : Return Daftar("idrec,nama_satuan,keterangan", "m_satuan", "`status`=16", peta)
            Case "sumberkamarhotel" : Return Daftar("idrec,nama_satuan,keterangan", "m_satuan", "`status`=17", peta)
            Case "masterksg"
                ' induk KSG: status 9 dengan id_induk = model; fasilitas: status 9 dengan id_induk = induk KSG
                Return Daftar("idrec,aktif,`status`,komisi,nama_satuan,(select group_concat(f.nama_satuan order by f.idrec separator ', ') from m_satuan f where f.`status`=9 and f.id_induk=m_satuan.idrec) as fasilitas,keterangan",
                              "m_satuan", "`status`=9 and id_induk not in (select k.idrec from m_satuan k where k.`status`=9)", peta)
            ' The login table has no kind filter, so the condition is the constant 1.
            Case "daftar_user" : Return Daftar("idrec,aktif,username9,password9,keterangan", "`login`", "1", "Username=username9|Keterangan=keterangan")
            Case "customer", "supplier", "pegawai", "daftar_armada"
                Dim jabatan As String = "(select nama_satuan from m_satuan where idrec=m_supp_cust.id_jabatan)"
                Dim kolom As String = "idrec,aktif,kode,nama,alamat,kota,handphone,plat_nomer,no_rangka,no_mesin," & jabatan & " as nama_satuan" &
                    ",(select max(waktu) from transaksi_head where id_suppcust=m_supp_cust.idrec) as waktu_transaksi"
                ' armada: plat di kota, sopir (pegawai) di id_jabatan, STNK/KIR di tanggal_masuk/tanggal_keluar
                If DariMana = "daftar_armada" Then kolom &= ",(select s.nama from m_supp_cust s where s.idrec=m_supp_cust.id_jabatan) as sopir,(select nama_satuan from m_satuan where idrec=m_supp_cust.id_jeniskendaraan) as jenis_armada,tanggal_masuk,tanggal_keluar"
                If DariMana = "customer" And Modul_Poin_Var_Sistem_aktif Then kolom &= ",(select ifnull(sum(poin),0) from transaksi_poin where id_suppcust=m_supp_cust.idrec) as poin"
                ' The position in the array becomes the status code: customer 1, supplier 2,
                ' pegawai 3, daftar_armada 4.
                Dim status As Integer = Array.IndexOf({"customer", "supplier", "pegawai", "daftar_armada"}, DariMana) + 1
                ' For status 4, the "No Plat" search uses kota, while the other kinds use
                ' plat_nomer.
                Return Daftar(kolom, "m_supp_cust", "`status`=" & status & CekStatusAktifRadioButton(),
                              If(status = 4, "No Plat=kota|", "No Plat=plat_nomer|") & "Kode=kode|Nama=nama|Alamat=alamat|Kota=kota|Telp1=telp1|Telp2=telp2|Telp3=telp3|Handphone=handphone|Email=email|NPWP=npwp" &
                              "|Keterangan1=keterangan1|Keterangan2=keterangan2|Keterangan3=keterangan3|No Rangka=no_rangka|No Mesin=no_mesin|Jabatan=" & jabatan)
            Case "barangjasa"
                CekBarangRusak()
                ' Tampilkan Rinci Satuan: satu baris per satuan (stok dalam satuan itu), tanpa: satuan urutan 1
                Dim rinci As Boolean = cbSatuanMerger.Checked
                ' When leaving detail mode, the detail-only columns left in the reused dtMaster by
                ' an earlier detailed load are removed.
                If Not rinci And dtMaster.Columns.Contains("satuan_kecil") Then dtMaster.Columns.Remove("qty_satuan") : dtMaster.Columns.Remove("satuan_kecil")
                Dim kategori As String = "(select nama_satuan from m_satuan where idrec=m_barang.id_kategori)"
                Dim barcode As String = "ifnull(nullif(d.barcode,''),m_barang.barcode)"
                Dim kolom As String = "m_barang.idrec,statusbarangjasa,aktif,if(statusbarangjasa=1,'ITEM','JASA') as jenis,kodebarang," & barcode & " as barcode,nama_barang" &
                    ",(select ifnull(sum(masuk)-sum(keluar),0) from kartu_stok where idbarang=m_barang.idrec" & If(Umum_Var_gudang_tampil, " and idgudang in (" & varString_IDGudang & ")", "") & ")" & If(rinci, "/d.qty_satuan", "") & " as stok" &
                    ",(select nama_satuan from m_satuan where idrec=d.idrec_satuan) as satuan,d.harga_beli,d.harga_jual,d.harga_jual2,d.harga_jual3,d.harga_jual4,d.harga_jual5," & kategori & " as kategori,m_barang.keterangan"
                If rinci Then kolom &= ",d.qty_satuan,(select nama_satuan from m_satuan where idrec=(select u.idrec_satuan from m_barang_detail u where u.idrec_barang=m_barang.idrec and u.urutan=1 limit 0,1)) as satuan_kecil"
                Return Daftar(kolom, "m_barang left join m_barang_detail d on d.idrec_barang=m_barang.idrec" & If(rinci, "", " and d.urutan=1"), "1" & CekStatusAktifRadioButton() & barangJasa,
                              "Kode=kodebarang|Nama=nama_barang|Barcode=" & barcode & "|Kategori=" & kategori & "|Keterangan=m_barang.keterangan|Keterangan 2=keterangan_2|Keterangan 3=keterangan_3|Keterangan 4=keterangan_4")
            Case "expired_kadaluarsa", "serialnumber_imei"
                ' batch expired: baris tanggal expired dengan qty masuk; SN/IMEI: baris tanpa tanggal expired
                Dim barang As String = "(select {0} from m_barang where idrec=m_expired_serialnumber.idbarang)"
                Dim kolom As String = "idrec," & String.Format(barang, "kodebarang") & " as kode_barang," & String.Format(barang, "nama_barang") & " as nama_barang"
                Dim syarat As String = "idbarang in (select idrec from m_barang where 1" & CekStatusAktifRadioButton() & barangJasa & ")"
                peta = "Kode Barang=" & String.Format(barang, "kodebarang") & "|Nama Barang=" & String.Format(barang, "nama_barang") & "|Barcode=" & String.Format(barang, "barcode")
                If DariMana = "expired_kadaluarsa" Then
                    ' A batch row is one with an expiry date and positive qty.
                    Return Daftar(kolom & ",qty,manufaktur_date,expired_date", "m_expired_serialnumber", syarat & " and expired_date is not null and qty>0", peta & "|Waktu Exp=expired_date")
                End If
                ' A serial/IMEI row has no expiry date, and jenis shows the kode_nota of the
                ' transaction that used it.
                Return Daftar(kolom & ",idbarang,sn_aktif,sn_imei1,sn_imei2,(select kode_nota from transaksi_head where idrec=m_expired_serialnumber.idnota_sn) as jenis," & waktuTerpakai_var,
                              "m_expired_serialnumber", syarat & " and expired_date is null", peta & "|SN IMEI=sn_imei1|Waktu Terpakai=waktu_terpakai")
        End Select
        ' An empty result tells loadnya1 to try the transaction and report builders.
        Return ""
    End Function

End Class
