' Builds the column layouts of the form's shared dtMaster table and the SQL fragments used to list
' records, choosing each layout or clause by the DariMana mode string. BuatTableYangperlu adds
' columns once for the master-data modes. RebuildDT_Sales_dan_pembelian replaces the table
' outright for the sales and purchase modes. QueriJualBeli returns a select on transaction_head
' that ends in "where ", and the filter helpers return clauses starting with " and " that are
' meant to follow a condition there. The refresh button reloads the page number shown in
' lbNoPaginasi.
Imports MySql.Data.MySqlClient
Imports System.Math
Partial Public Class master_satuan
    Inherits System.Windows.Forms.Form

    Public Sub BuatTableYangperlu()
        ' Columns are only ever added once, so calling this again after DariMana changes keeps the
        ' old layout. An unrecognised DariMana adds nothing, which leaves the count at zero so a
        ' later call can still build the table.
        If dtMaster.Columns.Count > 0 Then Exit Sub
        ' VB's Or does not short-circuit, so both comparisons always run; this has no effect here
        ' because both are plain string tests.
        If DariMana = "gudang" Or DariMana = "kasbank" Then
            dtMaster.Columns.Add("aktif", GetType(Boolean))
            dtMaster.Columns.Add("default_pakai", GetType(Boolean))
            dtMaster.Columns.Add("nama_satuan", GetType(String))
            dtMaster.Columns.Add("keterangan", GetType(String))
            dtMaster.Columns.Add("waktu_input", GetType(DateTime))
            dtMaster.Columns.Add("waktu_edit", GetType(DateTime))
        ElseIf DariMana = "setting_report" Then
            ' Holds the same fields as the gudang/kasbank layout without keterangan, adds idrec,
            ' and puts the columns in a different order.
            dtMaster.Columns.Add("idrec", GetType(Integer))
            dtMaster.Columns.Add("nama_satuan", GetType(String))
            dtMaster.Columns.Add("aktif", GetType(Boolean))
            dtMaster.Columns.Add("default_pakai", GetType(Boolean))
            dtMaster.Columns.Add("waktu_input", GetType(DateTime))
            dtMaster.Columns.Add("waktu_edit", GetType(DateTime))
        ElseIf DariMana = "kartustok" Then
            ' Stock-card layout, with awal, masuk, keluar and akhir held as Double so fractional
            ' quantities fit.
            dtMaster.Columns.Add("id_reftrx", GetType(Integer))
            dtMaster.Columns.Add("idbarang", GetType(Integer))
            dtMaster.Columns.Add("idgudang", GetType(Integer))
            dtMaster.Columns.Add("waktu", GetType(DateTime))
            dtMaster.Columns.Add("kode_barang", GetType(String))
            dtMaster.Columns.Add("nama_barang", GetType(String))
            dtMaster.Columns.Add("kode_transaksi", GetType(String))
            dtMaster.Columns.Add("awal", GetType(Double))
            dtMaster.Columns.Add("masuk", GetType(Double))
            dtMaster.Columns.Add("keluar", GetType(Double))
            dtMaster.Columns.Add("akhir", GetType(Double))
            dtMaster.Columns.Add("satuan", GetType(String))
            dtMaster.Columns.Add("nama_gudang", GetType(String))
            dtMaster.Columns.Add("idrec", GetType(Integer))
        ElseIf DariMana = "serialnumber_imei" Then
            dtMaster.Columns.Add("idrec", GetType(Integer))
            dtMaster.Columns.Add("sn_aktif", GetType(Boolean))
            dtMaster.Columns.Add("kode_barang", GetType(String))
            dtMaster.Columns.Add("nama_barang", GetType(String))
            dtMaster.Columns.Add("sn_imei1", GetType(String))
            dtMaster.Columns.Add("sn_imei2", GetType(String))
            dtMaster.Columns.Add("jenis", GetType(String))
            dtMaster.Columns.Add("waktu_input", GetType(DateTime))
            dtMaster.Columns.Add("waktu_edit", GetType(DateTime))
            dtMaster.Columns.Add("waktu_terpakai", GetType(DateTime))
        ElseIf DariMana = "barangjasa" Then
            dtMaster.Columns.Add("statusbarangjasa", GetType(Integer))
            dtMaster.Columns.Add("idrec", GetType(Integer))
            dtMaster.Columns.Add("aktif", GetType(Boolean))
            dtMaster.Columns.Add("jenis", GetType(String))
            dtMaster.Columns.Add("kodebarang", GetType(String))
            dtMaster.Columns.Add("nama_barang", GetType(String))
            dtMaster.Columns.Add("stok", GetType(Double))
            dtMaster.Columns.Add("satuan", GetType(String))
            dtMaster.Columns.Add("harga_beli", GetType(Double))
            dtMaster.Columns.Add("harga_jual", GetType(Double))
            dtMaster.Columns.Add("harga_jual2", GetType(Double))
            dtMaster.Columns.Add("harga_jual3", GetType(Double))
            dtMaster.Columns.Add("harga_jual4", GetType(Double))
            dtMaster.Columns.Add("harga_jual5", GetType(Double))
            dtMaster.Columns.Add("kategori", GetType(String))
            dtMaster.Columns.Add("keterangan", GetType(String))
            dtMaster.Columns.Add("waktu_input", GetType(DateTime))
            dtMaster.Columns.Add("waktu_edit", GetType(DateTime))
        End If
    End Sub
    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click
        ' CInt throws if the label text is empty or not a whole number, so the label must always
        ' hold a valid page number.
        loadnya1(CInt(lbNoPaginasi.Text))
    End Sub

    ''' <summary>
    ''' Has no As clause, so it returns Object. The checks run in order and a later checked button
    ''' would override an earlier one. If no button is checked, it returns an empty string, which
    ''' means no filter.
    ''' </summary>
    Public Function CekStatusAktifRadioButton()
        Dim str As String = ""
        If rbAktif.Checked Then str = " and aktif = 1 "
        If rbTidakAktif.Checked Then str = " and aktif = 0 "
        If rbSemuaAktifTidakAktif.Checked Then str = " "
        Return str
    End Function
    Public Sub RebuildDT_Sales_dan_pembelian()
        ' Unlike BuatTableYangperlu, this always starts from a fresh DataTable, dropping any
        ' earlier columns and rows, so it can be called on every mode switch.
        dtMaster = New DataTable
        dtMaster.Columns.Add("idrec", GetType(Integer))
        dtMaster.Columns.Add("kode_nota", GetType(String))
        dtMaster.Columns.Add("lunas", GetType(Boolean))
        dtMaster.Columns.Add("is_ppn", GetType(Boolean))
        ' Hotel mode inserts its extra columns before waktu, so the column order differs between
        ' modes.
        If DariMana = "transaksihotel" Then
            dtMaster.Columns.Add("is_ksg", GetType(Boolean))
            dtMaster.Columns.Add("id_jeniskendaraan", GetType(Boolean))
            dtMaster.Columns.Add("is_kolom1", GetType(Boolean))
            dtMaster.Columns.Add("sumber", GetType(String))
            dtMaster.Columns.Add("petugas", GetType(String))
        End If
        dtMaster.Columns.Add("waktu", GetType(String))
        dtMaster.Columns.Add("id_suppcust", GetType(Integer))
        dtMaster.Columns.Add("grand_total_after", GetType(Double))
        dtMaster.Columns.Add("kurangbayar", GetType(Double))
        ' The listed sales and purchase modes get user, note, payment and customer columns. Every
        ' other mode falls back to the generic nama/kode pair.
        If DariMana = "salesinvoice" Or DariMana = "salesorder" Or DariMana = "transaksihotel" Or DariMana = "buyinvoice" Or DariMana = "buyorder" Or DariMana = "salesretur" Or DariMana = "buyretur" Then
            dtMaster.Columns.Add("kode_user", GetType(String))
            dtMaster.Columns.Add("keterangan1", GetType(String))
            dtMaster.Columns.Add("waktu_input", GetType(String))
            dtMaster.Columns.Add("waktu_edit", GetType(String))
            dtMaster.Columns.Add("totalbayar", GetType(Double))
            dtMaster.Columns.Add("nama_customer", GetType(String))
            If DariMana = "buyinvoice" Or DariMana = "buyretur" Then
                dtMaster.Columns.Add("nota_supplier", GetType(String))
            End If
        Else
            dtMaster.Columns.Add("nama", GetType(String))
            dtMaster.Columns.Add("kode", GetType(String))
        End If
    End Sub

    Public Function QueriJualBeli()
        Dim str As String = ""
        ' keterangan3 is exposed under the alias nota_supplier for the purchase layouts.
        str += " select idrec,lunas,kode_nota,waktu,grand_total_after,keterangan1,keterangan3 as nota_supplier"
        If Modul_Hotel Then
            ' sumber is looked up in m_satuan by the head's id_tipekendaraan, limited to active
            ' rows with status 17, and petugas is looked up in m_supp_cust with status 3.
            str += ",is_kolom1,id_jeniskendaraan,is_ksg,is_ppn,(SELECT nama_satuan FROM m_satuan WHERE aktif=1 AND status=17 and idrec=transaksi_head.id_tipekendaraan) as sumber"
            str += ",(SELECT nama FROM m_supp_cust WHERE status=3 and idrec=transaksi_head.id_petugas) as petugas"
        End If
        str += " ,(SELECT username9 FROM `login` WHERE idrec=transaksi_head.`kode_user`) AS kode_user"
        ' totalterima sums status-1 money rows that do not have jangan_jumlah set, and ifnull
        ' turns "no rows" into 0 instead of NULL. totalkeluar sums status-2 rows without the
        ' jangan_jumlah filter.
        str += " ,(SELECT ifnull(SUM(nominal),0) FROM `transaksi_uang` WHERE jangan_jumlah=0 and `status`=1 AND id_reftrx=transaksi_head.idrec) as totalterima"
        str += " ,(SELECT ifnull(SUM(nominal),0) FROM `transaksi_uang` WHERE `status`=2 AND id_reftrx=transaksi_head.idrec) as totalkeluar"
        ' WaktuInputEdit_var is spliced in verbatim as column text.
        str += " ," & WaktuInputEdit_var & ",id_suppcust,(SELECT nama FROM `m_supp_cust` WHERE idrec=transaksi_head.`id_suppcust`) AS nama_customer "
        str += " ,(SELECT kode FROM `m_supp_cust` WHERE idrec=transaksi_head.`id_suppcust`) AS kode_customer "
        ' The query deliberately ends with "where ", so the caller must append a condition before
        ' any " and ..." fragment from the other helpers.
        str += " from transaksi_head where "
        ' The whole query is lowercased, including the text taken from WaktuInputEdit_var, so any
        ' quoted literal in it loses its case.
        str = str.ToLower
        Return str
    End Function
    Public Function QueriApakahFilterPPNHotel()
        Dim str As String = ""
        ' The tax filter applies only to hotel transactions, or to the sales-detail history when
        ' the hotel module is on. Every other mode gets an empty string. The column is qualified
        ' with transaksi_head so the clause stays unambiguous when other tables are joined.
        If DariMana = "transaksihotel" Or (DariMana = "history_jual_detail" And Modul_Hotel) Then
            If rbSemuaTax.Checked Then str = " "
            If rbTaxOnly.Checked Then str = " and transaksi_head.is_ppn=1 "
            If rbNonTax.Checked Then str = " and transaksi_head.is_ppn=0 "
        End If
        Return str
    End Function
End Class
