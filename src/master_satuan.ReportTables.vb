' These methods rebuild the shared dtMaster field as a new, empty DataTable with a fixed column
' layout for one report: payments received, rooms not yet checked out, the hotel ledger or
' sales-history detail. Whichever rebuild ran last decides the schema that later loading and grid
' code must match. RebuildDT_history_jual_detail adds some columns only when DariMana and certain
' module or permission flags allow it. CekBarangRusak loads into dtBarangRusak the item records
' whose unit detail rows are duplicated, missing or null. The rest restore the grid selection and
' manage a status-bar "Tampilkan Semua" checkbox that switches the paging buttons and reloads from
' page 1.
Imports MySql.Data.MySqlClient

Partial Public Class master_satuan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigns a new table rather than clearing the old one, so any earlier reference to dtMaster
    ''' keeps its old rows and columns; column names and types here must match what the loading
    ''' query returns.
    ''' </summary>
    Sub rebuild_dt_terimabayardana()
        dtMaster = New DataTable
        dtMaster.Columns.Add("idrec", GetType(Integer))
        dtMaster.Columns.Add("id_reftrx", GetType(Integer))
        dtMaster.Columns.Add("check_manual", GetType(Boolean))
        dtMaster.Columns.Add("kode_trx", GetType(String))
        dtMaster.Columns.Add("waktu", GetType(DateTime))
        dtMaster.Columns.Add("nominal", GetType(Double))

        dtMaster.Columns.Add("keterangan", GetType(String))
        dtMaster.Columns.Add("user", GetType(String))
        dtMaster.Columns.Add("kode_user", GetType(String))
        dtMaster.Columns.Add("nama_satuan", GetType(String))


        dtMaster.Columns.Add("nama_biaya", GetType(String))
        dtMaster.Columns.Add("nama_customer", GetType(String))
        dtMaster.Columns.Add("waktu_input", GetType(DateTime))
        dtMaster.Columns.Add("waktu_edit", GetType(DateTime))
    End Sub

    ''' <summary>
    ''' Holds money columns totalterima, totalkeluar and kurangbayar beside the nota totals; this
    ''' method only declares them and fills no values.
    ''' </summary>
    Sub rebuild_dt_kamar_belum_checkout()
        dtMaster = New DataTable
        dtMaster.Columns.Add("urutan", GetType(Integer))
        dtMaster.Columns.Add("idrec", GetType(Integer))

        dtMaster.Columns.Add("lunas", GetType(Boolean))
        dtMaster.Columns.Add("check_manual", GetType(Boolean))
        dtMaster.Columns.Add("selesai_checkin", GetType(Boolean))
        dtMaster.Columns.Add("selesai_checkout", GetType(Boolean))
        dtMaster.Columns.Add("tanggal_in", GetType(DateTime))
        dtMaster.Columns.Add("tanggal_out", GetType(DateTime))


        dtMaster.Columns.Add("checkout", GetType(Integer))
        dtMaster.Columns.Add("tanggal_checkout", GetType(DateTime))
        dtMaster.Columns.Add("kode_nota", GetType(String))
        dtMaster.Columns.Add("idkamar", GetType(String))
        dtMaster.Columns.Add("kode_customer", GetType(String))
        dtMaster.Columns.Add("nama_customer", GetType(String))
        dtMaster.Columns.Add("catatan", GetType(String))
        dtMaster.Columns.Add("nama_kamar", GetType(String))
        dtMaster.Columns.Add("hari", GetType(Double))

        dtMaster.Columns.Add("harga", GetType(Double))
        dtMaster.Columns.Add("diskon_rupiah", GetType(Double))
        dtMaster.Columns.Add("diskon_persen", GetType(Double))
        dtMaster.Columns.Add("total", GetType(Double))
        dtMaster.Columns.Add("total_nota", GetType(Double))

        dtMaster.Columns.Add("totalterima", GetType(Double))
        dtMaster.Columns.Add("totalkeluar", GetType(Double))
        dtMaster.Columns.Add("kurangbayar", GetType(Double))
    End Sub

    ''' <summary>
    ''' hari is an Integer column here, whereas rebuild_dt_kamar_belum_checkout declares a column of
    ''' the same name as Double.
    ''' </summary>
    Sub rebuild_dt_bukubesar_hotel()
        dtMaster = New DataTable
        dtMaster.Columns.Add("idrec", GetType(Integer))
        dtMaster.Columns.Add("id_reftrx", GetType(Integer))

        dtMaster.Columns.Add("tanggal_in", GetType(DateTime))
        dtMaster.Columns.Add("tanggal_out", GetType(DateTime))
        dtMaster.Columns.Add("nama_customer", GetType(String))
        dtMaster.Columns.Add("nama_kamar", GetType(String))

        dtMaster.Columns.Add("hari", GetType(Integer))
        dtMaster.Columns.Add("harga", GetType(Double))
        dtMaster.Columns.Add("total", GetType(Double))
        dtMaster.Columns.Add("total_nota", GetType(Double))
        dtMaster.Columns.Add("totalterima", GetType(Double))


        dtMaster.Columns.Add("kurangbayar", GetType(Double))
        dtMaster.Columns.Add("lunas", GetType(Boolean))
        dtMaster.Columns.Add("check_manual", GetType(Boolean))
        dtMaster.Columns.Add("selesai_checkin", GetType(Boolean))
        dtMaster.Columns.Add("selesai_checkout", GetType(Boolean))
        dtMaster.Columns.Add("keterangan1", GetType(String))
        dtMaster.Columns.Add("sumber", GetType(String))

        dtMaster.Columns.Add("kode_nota", GetType(String))
        dtMaster.Columns.Add("tanggal_lunas", GetType(DateTime))
        dtMaster.Columns.Add("petugas1", GetType(String))
        dtMaster.Columns.Add("petugas2", GetType(String))
    End Sub

    Sub RebuildDT_history_jual_detail()
        dtMaster = New DataTable
        dtMaster.Columns.Add("idrec", GetType(Integer))
        dtMaster.Columns.Add("id_reftrx", GetType(Integer))
        dtMaster.Columns.Add("waktu", GetType(String))
        dtMaster.Columns.Add("kode_nota", GetType(String))
        dtMaster.Columns.Add("lunas", GetType(Boolean))

        dtMaster.Columns.Add("is_ppn", GetType(Boolean))

        ' And evaluates both conditions; the hotel-only columns are added only for the
        ' history_jual_detail caller with Modul_Hotel on.
        If DariMana = "history_jual_detail" And Modul_Hotel = True Then
            dtMaster.Columns.Add("selesai_checkout", GetType(Boolean))
            dtMaster.Columns.Add("id_jeniskendaraan", GetType(Boolean))
            dtMaster.Columns.Add("sumber", GetType(String))
            dtMaster.Columns.Add("tanggal_in", GetType(DateTime))
            dtMaster.Columns.Add("tanggal_out", GetType(DateTime))
        End If

        dtMaster.Columns.Add("qty", GetType(Double))
        dtMaster.Columns.Add("harga", GetType(Double))
        dtMaster.Columns.Add("tot_before_diskon", GetType(Double))
        dtMaster.Columns.Add("total_diskon", GetType(Double))
        dtMaster.Columns.Add("grand_total", GetType(Double))

        dtMaster.Columns.Add("nama_customer", GetType(String))
        dtMaster.Columns.Add("kode_customer", GetType(String))

        dtMaster.Columns.Add("nama_barang", GetType(String))
        ' total_beli and total_profit exist only when the caller is history_jual_detail and
        ' Umum_var_bisalihatprofit_dipenjualan is True, so code reading them must first check that
        ' the columns exist.
        If DariMana = "history_jual_detail" And Umum_var_bisalihatprofit_dipenjualan = True Then
            dtMaster.Columns.Add("total_beli", GetType(Double))
            dtMaster.Columns.Add("total_profit", GetType(Double))
        End If


        dtMaster.Columns.Add("kode_user", GetType(String))
        dtMaster.Columns.Add("darimana", GetType(String))

        dtMaster.Columns.Add("sales", GetType(String))
    End Sub

    Sub PilihBarisTerakhir()
        Try
            ' An empty grid has no cell to select, so return before indexing.
            If DataGridView1.Rows.Count = 0 Then Exit Sub
            ' Restores the selection from KolomDipilih and BarisDipilih; if either is out of range
            ' the exception is swallowed by the empty Catch and the current cell stays as it was.
            DataGridView1.CurrentCell = DataGridView1.Item(KolomDipilih, BarisDipilih)
        Catch ex As Exception

        End Try
    End Sub

    Sub CekBarangRusak()
        Dim SqlStr As String
        SqlStr = ""
        ' First branch: each item and unit pair that has more than one row in m_barang_detail,
        ' with its row count in c.
        SqlStr += "  SELECT idrec_barang, idrec_satuan, COUNT(*) c"
        SqlStr += " FROM `m_barang_detail`"
        SqlStr += " GROUP BY idrec_barang, idrec_satuan"
        SqlStr += " HAVING COUNT(*) > 1"
        SqlStr += "   UNION "
        ' Second branch: items that have no detail row at all, reported with idrec_satuan and c
        ' both set to 1.
        SqlStr += " SELECT idrec as idrec_barang,1 AS idrec_satuan ,1 AS c FROM m_barang "
        SqlStr += " WHERE idrec NOT IN (SELECT idrec_barang FROM m_barang_detail)"
        SqlStr += "   UNION "
        ' Third branch: detail rows whose unit is NULL; UNION also drops identical rows across the
        ' three branches.
        SqlStr += "   SELECT idrec_barang,1 AS idrec_satuan ,1 AS c "
        SqlStr += " FROM m_barang_detail WHERE ISNULL(idrec_satuan)"

        LoadTable(SqlStr, dtBarangRusak)
        If Not SuksesKoneksi Then Exit Sub
    End Sub

    Public Sub CentangLihatSemua()
        CheckBoxPage.Text = "Tampilkan Semua"
        CheckBoxPage.ForeColor = Color.Red
        CheckBoxPage.CheckState = CheckState.Unchecked
        CheckBoxPage.Checked = False
        Dim Chkhost As New ToolStripControlHost(CheckBoxPage)
        ' Inserts at index 11, so StatusStrip1 must already hold at least 11 items or the insert
        ' throws.
        StatusStrip1.Items.Insert(11, Chkhost)
    End Sub

    Sub EnableCheckboxSemua(ByVal Nilainya As Boolean)
        tsbFirst.Enabled = Nilainya
        tsbPrev.Enabled = Nilainya
        tsbLast.Enabled = Nilainya
        tsbNext.Enabled = Nilainya

        ' Reloads from page 1 on every toggle, whether paging was just enabled or disabled.
        loadnya1(1)
    End Sub

    Private Sub CheckBox(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles CheckBoxPage.CheckedChanged
        Try
            ' Unchecked means the paged view, so the first, previous, next and last buttons are
            ' enabled; checked disables them.
            If CheckBoxPage.Checked = False Then
                EnableCheckboxSemua(True)
            Else
                EnableCheckboxSemua(False)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
