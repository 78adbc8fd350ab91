Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' kode_menu opsi per user (daftar_menu SINGLE_MENU) -> variabel sesi yang diisi dari
    ''' login_detail.edit (1 = nyala), sama dengan yang diisi ManagementAkses.LoadProfileUser1 untuk
    ''' user yang sedang login.
    ''' </summary>
    Private Shared ReadOnly VariabelProtolan As New Dictionary(Of String, Action(Of Boolean)) From {
        {"cbDisableEditCheckout", Sub(v) Hotel_Var_DisableEditCheckout = v},
        {"cb_disable_jual_stok_tidak_mencukupi", Sub(v) Umum_Var_disable_jual_stok_tidak_mencukupi = v},
        {"cb_disable_edit_harga", Sub(v) Umum_Var_disable_edit_harga = v},
        {"cb_disable_edit_level_harga", Sub(v) Umum_Var_disable_edit_level_harga = v},
        {"cb_lihat_labaprofit_dijual", Sub(v) Umum_var_bisalihatprofit_dipenjualan = v},
        {"cb_pos_kolom_jenis", Sub(v) var_cb_pos_kolom_jenis = v},
        {"cb_pos_kolom_diskon", Sub(v) var_cb_pos_kolom_diskon = v},
        {"cb_pos_kolom_diskon_qty", Sub(v) var_cb_pos_kolom_diskon_qty = v},
        {"cb_pos_kolom_diskon_global", Sub(v) var_cb_pos_kolom_diskon_global = v},
        {"cb_pos_kolom_kodebarang", Sub(v) var_cb_pos_kolom_kodebarang = v},
        {"cb_pos_kolom_barcode", Sub(v) var_cb_pos_kolom_barcode = v},
        {"cb_pos_kolom_gudang", Sub(v) var_cb_pos_kolom_gudang = v},
        {"cb_tanya_mode_print", Sub(v) var_cb_tanya_mode_print = v},
        {"cb_history_kolom_barcode", Sub(v) var_cb_history_kolom_barcode = v},
        {"cb_history_kolom_kodebarang", Sub(v) var_cb_history_kolom_kodebarang = v},
        {"cb_history_kolom_jenis", Sub(v) var_cb_history_kolom_jenis = v},
        {"cb_history_kolom_diskon", Sub(v) var_cb_history_kolom_diskon = v},
        {"cb_daftarbarang_hbeli", Sub(v) var_cb_daftarbarang_hbeli = v},
        {"cb_daftarbarang_hjual1", Sub(v) var_cb_daftarbarang_hjual1 = v},
        {"cb_daftarbarang_hjual2", Sub(v) var_cb_daftarbarang_hjual2 = v},
        {"cb_daftarbarang_hjual3", Sub(v) var_cb_daftarbarang_hjual3 = v},
        {"cb_daftarbarang_hjual4", Sub(v) var_cb_daftarbarang_hjual4 = v},
        {"cb_daftarbarang_hjual5", Sub(v) var_cb_daftarbarang_hjual5 = v},
        {"cb_daftarbarang_labaprofit", Sub(v) var_cb_daftarbarang_labaprofit = v},
        {"cb_tampil_checkupdate_hbeli_pembelian", Sub(v) Umum_Var_cb_tampil_check_hbeli_di_pembelian = v},
        {"cb_tampil_checkupdate_hjual_pembelian", Sub(v) Umum_Var_cb_tampil_check_hjual_di_pembelian = v},
        {"cb_tampil_hjual_pembelian", Sub(v) Umum_Var_cb_tampil_hjual_pembelian = v},
        {"cb_tampil_hjual2_pembelian", Sub(v) Umum_Var_cb_tampil_hjual2_pembelian = v},
        {"cb_tampil_hjual3_pembelian", Sub(v) Umum_Var_cb_tampil_hjual3_pembelian = v},
        {"cb_tampil_hjual4_pembelian", Sub(v) Umum_Var_cb_tampil_hjual4_pembelian = v},
        {"cb_tampil_hjual5_pembelian", Sub(v) Umum_Var_cb_tampil_hjual5_pembelian = v},
        {"cb_gudang_tampil", Sub(v) Umum_Var_gudang_tampil = v}}

    ''' <summary>
    ''' Opsi user yang login. Opsi tanpa baris dianggap mati. Untuk cb_gudang_tampil, tag berisi id
    ''' gudang yang boleh dilihat (dipisah koma) dan menjadi varString_IDGudang; tanpa id yang sah
    ''' hasilnya "0", tidak ada gudang.
    ''' </summary>
    Sub LoadModule_FungsiProtolan()
        ' The option rows for idlogin, the logged-in user, are loaded into
        ' DaftarModulProtolan_Datatable, and every lookup below reads this one table by kode_menu.
        LoadTable(QueriModulProtolan(idlogin, ""), DaftarModulProtolan_Datatable)
        ' On a failed load nothing below runs, so every option variable and varString_IDGudang
        ' keep whatever they held before this call.
        If Not SuksesKoneksi Then Exit Sub
        ' Every dictionary entry is written on each call, so an option with no row is set to False
        ' rather than left as it was. An empty table turns all 32 options off.
        For Each opsi In VariabelProtolan
            ' The key goes inside single quotes in the filter. Each key is a fixed literal in
            ' VariabelProtolan with no quote in it.
            Dim baris() As DataRow = DaftarModulProtolan_Datatable.Select("kode_menu='" & opsi.Key & "'")
            ' AndAlso reads baris(0) only when a row was found, and only that first row counts.
            ' Example: edit 1 gives True, edit 2 gives False and no row gives False.
            opsi.Value.Invoke(baris.Any AndAlso antiNullNumber(baris(0)("edit")) = 1)
        Next
        ' Umum_Var_gudang_tampil was just written by the loop from the cb_gudang_tampil row. It is
        ' True only when that row exists, so the (0) index below finds a row.
        If Umum_Var_gudang_tampil Then
            Dim idGudang As New List(Of String)
            ' Pieces are trimmed of spaces only, not of quotes. Example: tag "3, 7,x" keeps 3 and
            ' 7, while a piece written as '7' in quotes fails to parse and is dropped.
            For Each bagian As String In antiNullString(DaftarModulProtolan_Datatable.Select("kode_menu='cb_gudang_tampil'")(0)("tag")).Split(","c)
                Dim id As Long
                ' Only the Long re-printed by ToString is kept, so the list holds plain digits
                ' with an optional sign. Example: " 007" becomes "7".
                If Long.TryParse(bagian.Trim(), id) Then idGudang.Add(id.ToString())
            Next
            ' Example: ids 3 and 7 give "3,7". When no id parsed, the result is "0", so any IN
            ' (...) list built from it still has one entry.
            varString_IDGudang = If(idGudang.Count = 0, "0", String.Join(",", idGudang))
        Else
            'tanpa batasan gudang: semua gudang (daftar stok memakai varString_IDGudang di IN (...))
            varString_IDGudang = HasilDataScalar("select ifnull(group_concat(idrec),0) from m_satuan where `status`=3")
        End If
    End Sub

End Class
