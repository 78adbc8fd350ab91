' Prepares the access-management form when it loads. It styles the form, buttons and grids, then
' applies module flags: the hotel tab is removed without the hotel module, and POS options are
' hidden without POS. It also fills the warehouse checklist from the database, renames the
' price-level checkboxes with the configured labels, and loads users and a profile.
' CBDisableDuluSemua unchecks the listed permission checkboxes.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Partial Public Class ManagementAkses
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigning 0 to Checked works through VB's implicit conversion of 0 to False.
    ''' </summary>
    Sub CBDisableDuluSemua()
        cbDisableEditCheckout.Checked = 0
        cb_disable_jual_stok_tidak_mencukupi.Checked = 0
        cb_disable_edit_harga.Checked = 0
        cb_disable_edit_level_harga.Checked = 0
        cb_lihat_labaprofit_dijual.Checked = 0
        cb_tanya_mode_print.Checked = 0
        cb_tampil_checkupdate_hbeli_pembelian.Checked = 0
        cb_tampil_checkupdate_hjual_pembelian.Checked = 0
        cb_tampil_hjual_pembelian.Checked = 0
        cb_tampil_hjual2_pembelian.Checked = 0
        cb_tampil_hjual3_pembelian.Checked = 0
        cb_tampil_hjual4_pembelian.Checked = 0
        cb_tampil_hjual5_pembelian.Checked = 0
        cb_gudang_tampil.Checked = 0


        cb_pos_kolom_jenis.Checked = 0
        cb_pos_kolom_diskon.Checked = 0
        cb_pos_kolom_diskon_qty.Checked = 0
        cb_pos_kolom_diskon_global.Checked = 0
        cb_pos_kolom_kodebarang.Checked = 0
        cb_pos_kolom_barcode.Checked = 0

        cb_history_kolom_jenis.Checked = 0
        cb_history_kolom_diskon.Checked = 0
        cb_history_kolom_kodebarang.Checked = 0
        cb_history_kolom_barcode.Checked = 0
        cb_daftarbarang_hbeli.Checked = 0
        cb_daftarbarang_hjual1.Checked = 0
        cb_daftarbarang_hjual2.Checked = 0
        cb_daftarbarang_hjual3.Checked = 0
        cb_daftarbarang_hjual4.Checked = 0
        cb_daftarbarang_hjual5.Checked = 0
        cb_daftarbarang_labaprofit.Checked = 0
    End Sub
    Sub TampilChekListGudang()
        ' Warehouse names come from m_satuan rows matching the status and active filters.
        Dim sqlstring As String = "select idrec,nama_satuan from m_satuan where status=3 and aktif=1"
        dtGudang = New DataTable
        LoadTable(sqlstring, dtGudang)
        ' SuksesKoneksi is checked after LoadTable, so a failed query returns before any item is
        ' added.
        If Not SuksesKoneksi Then Exit Sub
        If dtGudang.Rows.Count > 0 Then
            Dim i As Integer = 0
            For i = 0 To dtGudang.Rows.Count - 1
                ' Items are appended without clearing the list first, and they keep the query's
                ' row order.
                checklistBoxGudang.Items.Add(dtGudang.Rows(i)("nama_satuan"))
            Next
        End If


    End Sub
    Private Sub ManagementAkses_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UbahProfileForm(Me)
        TabOrdernya(Me)
        loadPertama = True
        If Not Modul_Hotel Then
            ' The tab page is removed from TabControl1 rather than hidden, so it cannot be shown
            ' again on this form instance.
            TabControl1.Controls.Remove(TabPageHotel)
        End If
        UbahTombolSimpan(btSimpan)

        UbahTombolBatal(btTutup)

        UbahDgv(dgvMaster)
        UbahDgv(dgvTransaksi)
        UbahDgv(dgvLaporan)
        UbahDgv(dgvTool)
        TampilChekListGudang()
        cb_daftarbarang_hjual1.Text = NamaLabelHJual1
        cb_daftarbarang_hjual2.Text = NamaLabelHJual2
        cb_daftarbarang_hjual3.Text = NamaLabelHJual3
        cb_daftarbarang_hjual4.Text = NamaLabelHJual4
        cb_daftarbarang_hjual5.Text = NamaLabelHJual5
        ' For example, if NamaLabelHJual1 is "Retail", the caption reads "Tampil Kolom Retail di
        ' Pembelian".
        cb_tampil_hjual_pembelian.Text = "Tampil Kolom " + NamaLabelHJual1 + " di Pembelian"
        cb_tampil_hjual2_pembelian.Text = "Tampil Kolom " + NamaLabelHJual2 + " di Pembelian"
        cb_tampil_hjual3_pembelian.Text = "Tampil Kolom " + NamaLabelHJual3 + " di Pembelian"
        cb_tampil_hjual4_pembelian.Text = "Tampil Kolom " + NamaLabelHJual4 + " di Pembelian"
        cb_tampil_hjual5_pembelian.Text = "Tampil Kolom " + NamaLabelHJual5 + " di Pembelian"
        ' Users and the profile load only after the styling, checklist and captions above are in
        ' place.
        loadUser()
        LoadProfileUser1()
        GroupBox1.Visible = Modul_Ada_POS
        cb_tanya_mode_print.Visible = Modul_Ada_POS
    End Sub

    Private Sub btTutup_Click(sender As Object, e As EventArgs) Handles btTutup.Click
        Me.Close()
    End Sub
End Class
