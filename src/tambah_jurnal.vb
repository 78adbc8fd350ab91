''' <summary>
''' Form for creating or editing a general journal entry: a header (number, date, description,
''' totals) plus debit/credit lines kept in the in-memory table dtTabelJurnal and shown in
''' DataGridView1. On load it fills the account list dtAkun and, when StatusEdit is set, reloads the
''' header and lines of journal idEdit; otherwise it starts blank with a generated number. Lines are
''' added through PanggilData then MasukanData, removed by urutan, and every change reruns
''' HitungTotalDGV. Saving writes the header first, then uses its id to build the detail statement
''' from InsertDetil, whose placeholder xx11xx is replaced with that id before it runs.
''' </summary>
Public Class tambah_jurnal
    ''' <summary>
    ''' Set by the caller before the form loads; true means the form loads and updates journal
    ''' idEdit instead of inserting a new one.
    ''' </summary>
    Public StatusEdit As Boolean
    ''' <summary>
    ''' Id of the journal header; on a new entry it is 0 until a save succeeds, then it holds the
    ''' inserted id.
    ''' </summary>
    Public idEdit As Integer
    Dim PesanSukses As String
    Dim pesanGagal As String
    Public Darimana As String
    Dim StatusKolom As Integer
    ''' <summary>
    ''' Active accounts loaded on form load; each row has idrec, kode_akun and nama_akun, and all
    ''' account lookups filter this table.
    ''' </summary>
    Dim dtAkun As DataTable = New DataTable
    Dim dtTabelJurnal As DataTable = New DataTable
    Dim queriDetil As String = ""

    ''' <summary>
    ''' Resets the header for a new entry, generating a fresh journal number from the picker's
    ''' current date.
    ''' </summary>
    Sub clearData()
        TextBox2.Text = ""
        ComboBox1.Text = "Jurnal Umum"
        TextBox1.Text = NoJurnalUmum(DateTimePicker1.Value)
    End Sub
    ''' <summary>
    ''' Columns are added only on the first call, so the table keeps its schema when rebound;
    ''' setting DataSource to Nothing first makes the grid rebuild its columns from the table.
    ''' </summary>
    Sub BuatTableJurnal()
        If dtTabelJurnal.Columns.Count = 0 Then
            dtTabelJurnal.Columns.Add("urutan", GetType(Integer))
            dtTabelJurnal.Columns.Add("idrec_akun", GetType(Integer))
            dtTabelJurnal.Columns.Add("kode_akun", GetType(String))
            dtTabelJurnal.Columns.Add("nama_akun", GetType(String))
            dtTabelJurnal.Columns.Add("debit", GetType(Double))
            dtTabelJurnal.Columns.Add("kredit", GetType(Double))
            dtTabelJurnal.Columns.Add("keterangan", GetType(String))
        End If
        DataGridView1.DataSource = Nothing
        DataGridView1.DataSource = dtTabelJurnal

    End Sub
    ''' <summary>
    ''' Sums the debit and kredit columns of all rows into the two total boxes; a row whose value
    ''' cannot be read is skipped rather than stopping the sum. Example: debits 1000 and 234.5 give
    ''' "1,234.5".
    ''' </summary>
    Sub HitungTotalDGV()
        Dim totD As Double = 0
        Dim totK As Double = 0
        For i As Integer = 0 To dtTabelJurnal.Rows.Count - 1
            Try
                totD = totD + antiNullNumber(dtTabelJurnal(i).Item("debit"))
            Catch ex As Exception

            End Try
            Try
                totK = totK + antiNullNumber(dtTabelJurnal(i).Item("kredit"))
            Catch ex As Exception

            End Try
        Next
        TextBox3.Text = Format(totD, "#,0.###")
        TextBox4.Text = Format(totK, "#,0.###")
    End Sub
    ''' <summary>
    ''' Clears the line entry fields after a row is added, with debit and kredit back to 0, and
    ''' returns focus to the account code box for the next line.
    ''' </summary>
    Sub BersihTextbox()
        tbidrecjurnal.Text = ""
        tbKodeAkun.Text = ""
        tbNamaAkun.Text = ""
        tbDebit.Text = 0
        tbKredit.Text = 0
        TextBox9.Text = ""
        tbKodeAkun.Focus()
    End Sub
    ''' <summary>
    ''' Adds one journal line from the entry boxes; tbidrecjurnal is filled only by PanggilData, so
    ''' an account must be picked through it first.
    ''' </summary>
    Sub MasukanData()
        Dim nr As DataRow = dtTabelJurnal.NewRow
        ' urutan is one more than the highest urutan in the table, so it stays unique after rows
        ' are deleted. It is the key clearData uses to delete a row.
        Dim urutanTerakhir As Object = dtTabelJurnal.Compute("MAX(urutan)", "")
        ' Example: an empty table gives DBNull, so the first row gets 0; with urutan 0, 1 and 3
        ' left the new row gets 4.
        nr("urutan") = If(IsDBNull(urutanTerakhir), 0, CInt(urutanTerakhir) + 1)
        ' Text goes into typed columns. Text that is not numeric is rejected with a message,
        ' and the row is not added.
        If Not IsNumeric(tbidrecjurnal.Text) OrElse Not IsNumeric(tbDebit.Text) OrElse Not IsNumeric(tbKredit.Text) Then
            msgboxError("Data Akun atau nilai tidak valid")
            Exit Sub
        End If
        nr("idrec_akun") = CInt(tbidrecjurnal.Text)
        nr("kode_akun") = tbKodeAkun.Text
        nr("nama_akun") = tbNamaAkun.Text
        nr("debit") = CDbl(tbDebit.Text)
        nr("kredit") = CDbl(tbKredit.Text)
        nr("keterangan") = TextBox9.Text
        dtTabelJurnal.Rows.Add(nr)
        HitungTotalDGV()
        BersihTextbox()
    End Sub
    ''' <summary>
    ''' Maps a stored tipe code to its display name, used to fill ComboBox1 when editing. Codes 0 to
    ''' 22 are named, for example 4 gives "Retur Penjualan"; any other code gives an empty string.
    ''' </summary>
    Function CekStatusTipe(Kodetipe As Integer)
        Dim hasil As String = ""

        If Kodetipe = 0 Then
            ' Eksekusi blok jika ekspresi bernilai True
            hasil = "Jurnal Umum"

        ElseIf Kodetipe = 1 Then
            hasil = "Penjualan"
        ElseIf Kodetipe = 2 Then
            hasil = "Pembelian"
        ElseIf Kodetipe = 3 Then
            hasil = "Pengiriman"
        ElseIf Kodetipe = 4 Then
            hasil = "Retur Penjualan"
        ElseIf Kodetipe = 5 Then
            hasil = "Penerimaan Pembelian"
        ElseIf Kodetipe = 6 Then
            hasil = "Retur Pembelian"
        ElseIf Kodetipe = 7 Then
            hasil = "Pembayaran"
        ElseIf Kodetipe = 8 Then
            hasil = "Penerimaan Pembayaran"
        ElseIf Kodetipe = 9 Then
            hasil = "Produksi"
        ElseIf Kodetipe = 10 Then
            hasil = "Konsinyasi"
        ElseIf Kodetipe = 11 Then
            hasil = "Penyesuaian Kas"
        ElseIf Kodetipe = 12 Then
            hasil = "Penyesuaian Stock"
        ElseIf Kodetipe = 13 Then
            hasil = "Cek/BG"
        ElseIf Kodetipe = 14 Then
            hasil = "Nota Potong"
        ElseIf Kodetipe = 15 Then
            hasil = "Saldo Awal"
        ElseIf Kodetipe = 16 Then
            hasil = "Tutup Buku Bulan"
        ElseIf Kodetipe = 17 Then
            hasil = "Tutup Buku Tahun"
        ElseIf Kodetipe = 18 Then
            hasil = "Harta Tetap"
        ElseIf Kodetipe = 19 Then
            hasil = "Revaluasi Kurs"
        ElseIf Kodetipe = 20 Then
            hasil = "Mutasi Kas"
        ElseIf Kodetipe = 21 Then
            hasil = "Bahan Produksi"
        ElseIf Kodetipe = 22 Then
            hasil = "Hasil Produksi"
        End If
        Return hasil
    End Function

    Private Sub tambah_jurnal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Shared styling and tab-order helpers run before the data is loaded.
        TabOrdernya(Me)
        UbahDgv(DataGridView1)
        PesanSukses = "Jurnal Umum Berhasil disimpan"
        pesanGagal = "Jurnal Umum GAGAL disimpan"
        UbahProfileForm(Me)
        UbahTombolSimpan(btSimpan)
        UbahTombolBatal(btTutup)
        ToolStripButton1.Image = Image.FromFile(Application.StartupPath & "\skin\edit.png")
        ToolStripButton3.Image = Image.FromFile(Application.StartupPath & "\skin\delete.png")
        dtAkun = New DataTable
        Dim sqle As String = ""
        ' Accounts are read from m_satuan rows with status 14 that are active; keterangan serves
        ' as the account code and nama_satuan as its name, sorted by name.
        sqle += "select idrec,keterangan as kode_akun , nama_satuan as nama_akun from m_satuan where `status`=14 and aktif=1 order by nama_satuan asc"
        LoadTable(sqle, dtAkun)
        If dtAkun.Rows.Count > 0 Then
            ' Autocomplete on the code and name boxes is set up only when at least one account was
            ' loaded.
            IsiTextboxBarangAuto(tbKodeAkun, dtAkun, "kode_akun")
            IsiTextboxBarangAuto(tbNamaAkun, dtAkun, "nama_akun")
        End If
        ' The table must be bound before PerbaikiGridview, which looks grid columns up by name.
        BuatTableJurnal()
        PerbaikiGridview()

        If StatusEdit = True Then
            Dim sqle2 As String = ""
            sqle2 += "select tipe,kode_jurnal,waktu,keterangan,tot_debit,tot_kredit "
            sqle2 += " from transaksi_jurnal where idrec=" & idEdit
            Dim dt As DataTable = New DataTable
            LoadTable(sqle2, dt)
            ' If the header query failed the form stays open with empty fields; dt(0) below
            ' expects the header row to exist.
            If SuksesKoneksi = False Then
                Exit Sub
            End If
            TextBox3.Text = Format(antiNullNumber(dt(0).Item("tot_debit")), "#,0.###")
            TextBox4.Text = Format(antiNullNumber(dt(0).Item("tot_kredit")), "#,0.###")
            TextBox2.Text = dt(0).Item("keterangan")
            TextBox1.Text = dt(0).Item("kode_jurnal")
            ' Setting the date here does not regenerate the journal number, because the
            ' ValueChanged handler checks StatusEdit.
            DateTimePicker1.Value = dt(0).Item("waktu")
            ComboBox1.Text = CekStatusTipe(dt(0).Item("tipe"))
            ' DetilLoad
            Dim sqlDetil As String = ""
            sqlDetil += " SELECT id_akun as idrec_akun"
            ' no_urut is read back as urutan, so loaded lines keep unique keys for deletion and
            ' MasukanData continues numbering above the highest one.
            sqlDetil += " ,no_urut AS urutan"
            sqlDetil += " ,(SELECT nama_satuan FROM m_satuan WHERE idrec=transaksi_jurnal_detail.`id_akun`) AS nama_akun"
            sqlDetil += " ,(SELECT keterangan FROM m_satuan WHERE idrec=transaksi_jurnal_detail.`id_akun`) AS kode_akun"
            sqlDetil += " ,debit,kredit,keterangan"
            sqlDetil += " FROM `transaksi_jurnal_detail`"
            sqlDetil += " WHERE idrec_jurnal=" & idEdit & " ORDER BY no_urut ASC"
            ' Rows load into the existing dtTabelJurnal, whose columns were already created by
            ' BuatTableJurnal.
            LoadTable(sqlDetil, dtTabelJurnal)
            If SuksesKoneksi = False Then
                Exit Sub
            End If
            DataGridView1.DataSource = dtTabelJurnal
        Else
            clearData()
        End If

    End Sub

    ''' <summary>
    ''' Hides the two key columns and sets headers and number formatting; every grid column is then
    ''' sized to its displayed cells.
    ''' </summary>
    Sub PerbaikiGridview()
        DataGridView1.Columns("urutan").Visible = False
        DataGridView1.Columns("idrec_akun").HeaderText = "idrec_akun"
        DataGridView1.Columns("idrec_akun").Visible = False
        DataGridView1.Columns("kode_akun").HeaderText = "Kode Akun"
        DataGridView1.Columns("nama_akun").HeaderText = "Nama Akun"

        DataGridView1.Columns("debit").HeaderText = "Debit"
        DataGridView1.Columns("debit").DefaultCellStyle.Format = "#,0.###"
        DataGridView1.Columns("debit").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView1.Columns("kredit").HeaderText = "Kredit"
        DataGridView1.Columns("kredit").DefaultCellStyle.Format = "#,0.###"
        DataGridView1.Columns("kredit").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns("keterangan").HeaderText = "Keterangan"

        For c1 As Integer = 0 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(c1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        Next

    End Sub
    ''' <summary>
    ''' Prepares text for a single-quoted SQL literal by doubling backslashes and single quotes, for
    ''' example O'Brien becomes O''Brien; Nothing is returned unchanged.
    ''' </summary>
    Private Function AmanSql(ByVal teks As String) As String
        If teks Is Nothing Then Return teks
        Return teks.Replace("\", "\\").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Builds, as one string, a delete of the journal's existing lines followed by a single
    ''' multi-row insert of the current table. The header id appears as xx11xx in each values tuple
    ''' and is substituted by the caller; the delete uses idEdit directly, which the caller sets
    ''' before calling on new entries.
    ''' </summary>
    Function InsertDetil()
        Dim queri As String = ""
        ' The old detail lines are always deleted. With no rows nothing is inserted.
        queri += "delete from transaksi_jurnal_detail where idrec_jurnal=" & idEdit & ";"
        If dtTabelJurnal.Rows.Count > 0 Then
            queri += "insert into `transaksi_jurnal_detail` (idrec_jurnal,id_akun,no_urut,keterangan,debit,kredit)"
            queri += " values "
            For c1 As Integer = 0 To dtTabelJurnal.Rows.Count - 1
                ' no_urut is written as the row's position in the table rather than its urutan, so
                ' stored order numbers are 0, 1, 2 and so on after each save.
                queri += " (xx11xx," & dtTabelJurnal(c1).Item("idrec_akun") & "," & c1 & ",'" & AmanSql(dtTabelJurnal(c1).Item("keterangan").ToString()) & "'," & dtTabelJurnal(c1).Item("debit") & "," & dtTabelJurnal(c1).Item("kredit") & ")"
                If c1 = dtTabelJurnal.Rows.Count - 1 Then
                    queri += " ;"
                Else
                    queri += " , "
                End If
            Next
        End If

        Return queri
    End Function
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles btSimpan.Click
        Dim tipe As Integer
        Dim querilaporan As String = ""
        ' An empty journal number is saved as "0".
        If TextBox1.Text = "" Then TextBox1.Text = 0
        tipe = 0
        ' tipe stays 0 unless the combo text equals "JURNAL UMUM".
        If ComboBox1.Text = "JURNAL UMUM" Then tipe = 1
        If StatusEdit = True Then
            ' An edit updates totals, description, date and edit time only; tipe and kode_jurnal
            ' are left as stored.
            querilaporan = QueriUpdate("transaksi_jurnal", "tot_debit=" & CDbl(TextBox3.Text) & ",tot_kredit=" & CDbl(TextBox4.Text) & ",keterangan='" & AmanSql(TextBox2.Text.Trim()) & "',waktu='" & Format(DateTimePicker1.Value, "yyyy/MM/dd HH:mm:ss") & "',waktu_edit='" & Format(JamServer, "yyyy/MM/dd HH:mm:ss") & "'", "idrec=" & idEdit)
        Else
            querilaporan = QueriInsert("transaksi_jurnal", "tipe,tot_debit,tot_kredit,kode_jurnal,keterangan,waktu,waktu_input,id_user", tipe & "," & CDbl(TextBox3.Text) & "," & CDbl(TextBox4.Text) & ",'" & AmanSql(TextBox1.Text.Trim()) & "','" & AmanSql(TextBox2.Text.Trim()) & "','" & Format(DateTimePicker1.Value, "yyyy/MM/dd HH:mm:ss") & "','" & Format(JamServer, "yyyy/MM/dd HH:mm:ss") & "',(select idrec from login where username9='" & AmanSql(userlogin1) & "')", False)
            ' Appending LAST_INSERT_ID makes the call return the new header id, which is then used
            ' for the detail lines.
            querilaporan = querilaporan & "select LAST_INSERT_ID();"
        End If
        Dim idx As Integer = DataExecuteDML(querilaporan, False)
        ' A result above zero is taken as success of the header write; on insert it is also the
        ' new id.
        If idx > 0 Then
            If StatusEdit = False Then
                idEdit = idx
            End If
            queriDetil = InsertDetil()
            If StatusEdit = False Then
                queriDetil = queriDetil.Replace("xx11xx", idx)
            Else
                queriDetil = queriDetil.Replace("xx11xx", idEdit)
            End If

            If Not queriDetil = "" Then
                DataExecuteDML(queriDetil, False)
            End If
            ' If the detail statement fails, the form stays open without the success message,
            ' while the header write has already been executed.
            If Not SuksesKoneksi Then Exit Sub

            msgboxInfo(PesanSukses)
            ' Tells the calling screen that its list should be reloaded after this form closes.
            PerluRefresh = True
            Me.Close()
        Else
            msgboxError(pesanGagal)
        End If
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles btTutup.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Opens the search dialog in account mode; the chosen id comes back in CariItemVarPOS and is
    ''' looked up in dtAkun before filling the entry fields.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Dim f As cariItem = New cariItem
        f.Darimana = "akun"
        f.ShowDialog()
        If Not (CariItemVarPOS = "") Then
            Dim drc() As DataRow = dtAkun.Select("idrec=" & CariItemVarPOS, "")
            If drc.Length > 0 Then
                PanggilData("", "", drc(0).Item("idrec"))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes every row whose urutan text equals strTest; an empty key does nothing. Select()
    ''' returns a separate array, so rows can be deleted while looping, and AcceptChanges then
    ''' removes them so row counts and indexes used elsewhere skip them.
    ''' </summary>
    Protected Sub clearData(NamaTable As DataTable, ByVal strTest As String)
        If Not strTest = String.Empty Then
            For Each drc As DataRow In NamaTable.Select()
                If drc("urutan").ToString = strTest Then drc.Delete()
            Next
            NamaTable.AcceptChanges()
        End If
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        ' Any error here, for example when no row is selected, is ignored and nothing is deleted.
        Try
            Dim confirm As DialogResult = MessageBox.Show("Yakin " & DataGridView1.CurrentRow.Cells("nama_akun").Value & " Data Dihapus?", "Konfirmasi", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If confirm = DialogResult.Yes Then
                clearData(dtTabelJurnal, DataGridView1.CurrentRow.Cells("urutan").Value)
                HitungTotalDGV()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBox1.Leave

    End Sub
    ''' <summary>
    ''' Finds an account by code first, then by name, then by idrec, using only the first non-empty
    ''' criterion; quotes are doubled because the value sits inside a DataTable filter literal. A
    ''' match fills the entry fields, resets both amounts to 0 and moves focus to the debit box.
    ''' </summary>
    Sub PanggilData(ByVal darikode As String, ByVal dariNama As String, Optional ByVal dariIDREC As String = "")
        Dim drc() As DataRow
        If Not (darikode = "") Then
            drc = dtAkun.Select("kode_akun='" & darikode.Replace("'", "''") & "'", "")
        Else
            If Not (dariNama = "") Then
                drc = dtAkun.Select("nama_akun='" & dariNama.Replace("'", "''") & "'", "")
            Else
                drc = dtAkun.Select("idrec='" & dariIDREC & "'", "")
            End If

        End If
        If drc.Length > 0 Then
            tbidrecjurnal.Text = drc(0).Item("idrec")
            tbKodeAkun.Text = drc(0).Item("kode_akun")
            tbNamaAkun.Text = drc(0).Item("nama_akun")
            tbDebit.Text = 0
            tbKredit.Text = 0
            tbDebit.Focus()
        Else
            msgboxError("Tidak ada Data Akun yang dimaksud")
        End If
    End Sub

    Private Sub TextBox5_KeyDown(sender As Object, e As KeyEventArgs) Handles tbKodeAkun.KeyDown
        If e.KeyData = Keys.Enter Then
            If Not (tbKodeAkun.Text = "") Then
                PanggilData(tbKodeAkun.Text, "")
            End If
        End If
    End Sub

    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        ' Only a new, unsaved entry gets its number regenerated when the date changes.
        If StatusEdit = False And idEdit = 0 Then
            TextBox1.Text = NoJurnalUmum(DateTimePicker1.Value)
        End If

    End Sub

    Private Sub TextBox6_KeyDown(sender As Object, e As KeyEventArgs) Handles tbNamaAkun.KeyDown
        If e.KeyData = Keys.Enter Then
            If Not (tbNamaAkun.Text = "") Then
                PanggilData("", tbNamaAkun.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in either amount box adds the line, but only when both account code and name
    ''' are filled.
    ''' </summary>
    Private Sub tbDebit_KeyDown(sender As Object, e As KeyEventArgs) Handles tbDebit.KeyDown, tbKredit.KeyDown
        If e.KeyData = Keys.Enter Then
            If Not (tbKodeAkun.Text = "") And Not (tbNamaAkun.Text = "") Then
                MasukanData()
            End If
        End If
    End Sub
    ''' <summary>
    ''' After a grid edit, a non-numeric debit or kredit becomes 0 before the totals are recomputed.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        If Not IsNumeric(DataGridView1.CurrentRow.Cells("debit").Value) Then
            DataGridView1.CurrentRow.Cells("debit").Value = 0
        End If
        If Not IsNumeric(DataGridView1.CurrentRow.Cells("kredit").Value) Then
            DataGridView1.CurrentRow.Cells("kredit").Value = 0
        End If
        HitungTotalDGV()
    End Sub

End Class
