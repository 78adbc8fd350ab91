''' <summary>
''' This form lists the items of the note chosen through idNotaPilihan, plus the cost names from
''' m_satuan whose status is 7. It lets the user attach a named cost and an amount to the selected
''' item. Each add appends a row to dtBiayaExpedisi, and this form runs no insert query itself.
''' idNotaPilihan must be set before the form loads, because Load builds the item query from it.
''' Each cost carries the item's keterangan2 as its uuid, so every cost added for the same item
''' shares one key.
''' </summary>
Public Class tambah_trxbiaya_expedisi

    ''' <summary>
    ''' This is read only when Load builds the item query, so changing it later does not refresh the
    ''' grid.
    ''' </summary>
    Public Property idNotaPilihan As Integer

    Private Sub tambah_trxbiaya_expedisi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call TabOrdernya(Me)
        UbahProfileForm(Me)
        UbahTombolSimpan(btSimpan)
        UbahTombolBatal(btTutup)

        LoadReference_dataTransaksi()

        loadNamaBiaya()

        bersihkan()

        ' With no item rows there is nothing to attach a cost to, so saving stays disabled.
        If (DataGridView1.Rows.Count <= 0) Then
            btSimpan.Enabled = False
        End If

    End Sub

    Sub loadNamaBiaya()
        Dim sqlx As String
        Dim dt As DataTable
        sqlx = ""
        sqlx = sqlx & "select idrec,nama_satuan from m_satuan where aktif=1 and `status`=7 order by nama_satuan asc"

        dt = New DataTable
        LoadTable(sqlx, dt)

        ' If the query fails, the combo box keeps its previous data source.
        If (SuksesKoneksi = False) Then
            Exit Sub
        End If

        cbNamaBiaya.DataSource = dt
        cbNamaBiaya.ValueMember = "idrec"
        cbNamaBiaya.DisplayMember = "nama_satuan"
    End Sub

    Sub LoadReference_dataTransaksi()
        Dim sqlx As String
        Dim dt As DataTable
        sqlx = ""
        sqlx = sqlx & "SELECT * FROM ("

        sqlx = sqlx & " SELECT idbarang,idrec,idnota,tanggal_checkout,keterangan2"
        sqlx = sqlx & ",(SELECT nama_barang FROM m_barang WHERE idrec=transaksi_detail.`idbarang`) AS nama_barang"
        sqlx = sqlx & " FROM transaksi_detail"
        sqlx = sqlx & " WHERE idnota=" & idNotaPilihan & ") AS hasilx ORDER BY nama_barang ASC"

        dt = New DataTable
        LoadTable(sqlx, dt)

        If (SuksesKoneksi = False) Then
            Exit Sub
        End If

        DataGridView1.DataSource = dt

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles btSimpan.Click
        Dim dr2 As DataRow

        If (cbNamaBiaya.SelectedValue = Nothing) Then
            msgboxError("Biaya harap disii")
            Exit Sub
        End If

        If (IsNumeric(TextBox3.Text) = False) Then
            msgboxError("Harap isi nominal")
            Exit Sub
        End If

        If (antiNullString(DataGridView1.CurrentRow.Cells("idrec").Value) = "") Then
            msgboxError("Harap pilih Item di Tabel")
            Exit Sub
        End If

        Dim uuid_baris As String = ""
        ' The new key is written back into the grid cell, so later costs for this item reuse it
        ' instead of generating another.
        If (antiNullString(DataGridView1.CurrentRow.Cells("keterangan2").Value) = "") Then
            uuid_baris = UUID_Random()
            uuid_baris = uuid_baris.Substring(1, 10)

            DataGridView1.CurrentRow.Cells("keterangan2").Value = uuid_baris

        Else
            uuid_baris = DataGridView1.CurrentRow.Cells("keterangan2").Value

        End If

        '------------[temp]----------
        dr2 = dtBiayaExpedisi.NewRow
        dr2.Item("idref") = DataGridView1.CurrentRow.Cells("idrec").Value
        dr2.Item("idbarang") = DataGridView1.CurrentRow.Cells("idbarang").Value
        dr2.Item("idbiaya") = cbNamaBiaya.SelectedValue
        dr2.Item("nama_ref") = DataGridView1.CurrentRow.Cells("nama_barang").Value
        dr2.Item("nama_biaya") = cbNamaBiaya.Text
        ' The text may already carry group separators from the Leave formatting; IsNumeric and
        ' CDbl both accept them in the current culture.
        dr2.Item("jumlah_biaya") = CDbl(TextBox3.Text)
        dr2.Item("keterangan") = TextBox2.Text.Trim
        dr2.Item("uuid") = uuid_baris
        dr2.Item("waktu") = DataGridView1.CurrentRow.Cells("tanggal_checkout").Value
        dtBiayaExpedisi.Rows.Add(dr2)
        '----------------------------

        bersihkan()


    End Sub

    ''' <summary>
    ''' This clears only the inputs; the grid's current row stays selected, so several costs can be
    ''' added to one item in a row.
    ''' </summary>
    Sub bersihkan()
        cbNamaBiaya.SelectedIndex = -1
        TextBox2.Text = ""
        TextBox3.Text = 0

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles btTutup.Click
        Me.Close()
    End Sub

    Private Sub TextBox3_Leave(sender As Object, e As EventArgs) Handles TextBox3.Leave
        Try
            Dim jumlah_uang As Double = CDbl(TextBox3.Text)
            ' For example, 1234567.5 shows as "1,234,567.5" where the group separator is a comma;
            ' non-numeric text makes CDbl throw and is left as typed.
            TextBox3.Text = Format(jumlah_uang, "#,0.###")

        Catch ex As Exception

        End Try
    End Sub

End Class
