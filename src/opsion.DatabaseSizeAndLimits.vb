' Reports how much space the current MySQL schema takes and shows the saved code limits on the
' options form. LoadSizeDatabaseTabelnya reads per-table sizes into a DataTable, sums them by
' table-name prefix and writes megabyte totals to five text boxes. BagianLimiter maps four limit
' values onto checkbox and numeric-input pairs.
Imports MySql.Data.MySqlClient
Partial Public Class opsion
    Inherits System.Windows.Forms.Form

    Sub LoadSizeDatabaseTabelnya()

        'load ukuran database sebelum optimasi

        Dim dt As New DataTable()
        Dim str = ""
        ' One row per table of schema NamaDB: data plus index bytes divided by 1024 twice gives
        ' megabytes, rounded to two decimals, largest first.
        str = str & "SELECT table_name ,"
        str = str & " ROUND(((data_length + index_length) / 1024 / 1024), 2) AS 'total_size'"
        str = str & "    FROM information_schema.TABLES"
        str = str & " WHERE table_schema = '" & MySqlHelper.EscapeString(NamaDB) & "'"
        str = str & " ORDER BY (data_length + index_length) DESC;"

        LoadTable(str, dt)

        ' LoadTable signals failure through SuksesKoneksi, so stop before summing an unfilled
        ' table.
        If Not SuksesKoneksi Then
            Exit Sub
        End If

        Dim ukuran_database_total As Double = dt.Compute("sum(total_size)", "")
        ' m_foto tables also match the m_ prefix, so this master sum includes the photo sum.
        Dim ukuran_database_master As Double = dt.Compute("sum(total_size)", "table_name like 'm_%'")
        Dim ukuran_database_master_foto As Double = dt.Compute("sum(total_size)", "table_name like 'm_foto%'")
        Dim ukuran_database_transaksi As Double = dt.Compute("sum(total_size)", "table_name like 'transaksi_%'")
        ' Photo tables sit inside master, so subtracting master removes them once; total 10,
        ' master 4, foto 1, transaksi 3 leaves 3.
        Dim ukuran_database_lainnya As Double = ukuran_database_total - ukuran_database_master - ukuran_database_transaksi

        TextBox9.Text = Format(ukuran_database_total, "#,0.###")

        ' Master shown without photos: the example above gives 3 here and 1 in TextBox13.
        TextBox10.Text = Format(ukuran_database_master - ukuran_database_master_foto, "#,0.###")

        TextBox13.Text = Format(ukuran_database_master_foto, "#,0.###")

        TextBox11.Text = Format(ukuran_database_transaksi, "#,0.###")

        TextBox12.Text = Format(ukuran_database_lainnya, "#,0.###")


    End Sub

    Sub BagianLimiter()

        ' A positive limit checks the box, enables the input and loads the value; zero or below
        ' unchecks it, resets the input to 0 and disables it, as for the other three limits.
        If var_limit_kode_customer > 0 Then
            cbLimitKodeCustomer.Checked = True
            nud_limit_kodecustomer.Enabled = True
            nud_limit_kodecustomer.Value = var_limit_kode_customer
        Else
            cbLimitKodeCustomer.Checked = False
            nud_limit_kodecustomer.Value = 0
            nud_limit_kodecustomer.Enabled = False
        End If

        If var_limit_kode_supplier > 0 Then
            nud_limit_kodesupplier.Enabled = True
            cbLimitKodeSupplier.Checked = True
            nud_limit_kodesupplier.Value = var_limit_kode_supplier
        Else
            cbLimitKodeSupplier.Checked = False
            nud_limit_kodesupplier.Value = 0
            nud_limit_kodesupplier.Enabled = False
        End If

        If var_limit_kode_pegawai > 0 Then
            nud_limit_kodepegawai.Enabled = True
            cbLimitKodePegawai.Checked = True
            nud_limit_kodepegawai.Value = var_limit_kode_pegawai
        Else
            cbLimitKodePegawai.Checked = False
            nud_limit_kodepegawai.Value = 0
            nud_limit_kodepegawai.Enabled = False
        End If

        If var_limit_kode_barang > 0 Then
            nud_limit_kodebarang.Enabled = True
            cbLimitKodeBarang.Checked = True
            nud_limit_kodebarang.Value = var_limit_kode_barang
        Else
            cbLimitKodeBarang.Checked = False
            nud_limit_kodebarang.Value = 0
            nud_limit_kodebarang.Enabled = False
        End If

    End Sub

End Class
