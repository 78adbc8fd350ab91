' Partial form that drives a record grid's toolbar: text search, paging, Excel export, print
' preview, marking a default row, room checkout, launching payment entry and a right-click menu.
' Nearly every branch is chosen by the DariMana string, so one form serves many lists. Actions
' follow a shared order. InisiasiBarisAwal records the selected cell, CekBarisDipilih guards
' against no selection, SQL runs through DataExecuteDML, then perluRefreshnya123 or loadnya1
' reloads and PilihBarisTerakhir runs last. Paging buttons keep Current_Page and Nilainya in step
' before passing a page number to loadnya1. Edits to check_manual queue UPDATE statements in
' Daftar_Check_manual (indexed by y), which tsbDefault_Click later runs and clears.
Partial Public Class master_satuan
    Inherits System.Windows.Forms.Form

    Private Sub ToolStripComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' Any change of the search-field choice hands both toolstrip controls to FocusToolstrip.
        FocusToolstrip(ToolStripComboBox1, ToolStripTextBox1)

    End Sub


    ''' <summary>
    ''' Returns True when a cell should be shown blank. That needs all of these: the list is one of
    ''' four grouped lists, the row and the row above share kode_nota, the column is named in
    ''' KriteriMergerCell, and both values have the same text.
    ''' </summary>
    Private Function IsTheSameCellValue(ByVal column As Integer, ByVal row As Integer) As Boolean

        Select Case DariMana
            ' These four lists fall through to the checks below; every other list never merges.
            Case "buku_besar_tamu_inap", "hotel_belum_checkout", "history_jual_detail", "history_beli_detail"
            Case Else
                Return False
        End Select

        ' Mono formats cells while loadnya1 unbinds the grid, when the columns are already gone.
        If Not DataGridView1.Columns.Contains("lunas") OrElse Not DataGridView1.Columns.Contains("kode_nota") Then Return False
        Dim tipeKolom = DataGridView1.Columns("lunas").GetType
        ' Exit Function here returns the Boolean default False, so no merging happens while lunas
        ' is shown as a checkbox column.
        If tipeKolom.Name = "DataGridViewCheckBoxColumn" Then Exit Function
        Dim cell1 As DataGridViewCell = DataGridView1("kode_nota", row)
        Dim cell2 As DataGridViewCell = DataGridView1(column, row)
        Dim row2 As Integer = 0
        row2 = row - 1
        ' Row 0 is clamped to compare with itself; CellFormatting skips row 0 before calling here.
        If (row2 < 0) Then row2 = 0
        Dim cell11 As DataGridViewCell = DataGridView1("kode_nota", row2)
        Dim cell22 As DataGridViewCell = DataGridView1(column, row2)
        If cell1.Value.ToString = cell11.Value.ToString Then
        Else
            Return False
        End If
        ' A missing value on either side disables merging for that cell.
        If cell2.Value Is Nothing OrElse cell22.Value Is Nothing Then
            Return False
        End If


        Dim namaKolom = DataGridView1.Columns(column).Name

        If KriteriMergerCell.Contains(namaKolom) = True Then
        Else
            Return False
        End If

        ' Example: rows 4 and 5 both have kode_nota "A1", and column "nama" is listed in
        ' KriteriMergerCell with equal text in both rows, so row 5's "nama" cell is displayed
        ' empty.
        Return cell2.Value.ToString = cell22.Value.ToString


    End Function

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        Select Case DariMana
            Case "buku_besar_tamu_inap", "hotel_belum_checkout", "history_jual_detail", "history_beli_detail"
            Case Else
                Exit Sub
        End Select

        ' The first row has no row above it, so its values always show.
        If e.RowIndex = 0 Then
            Exit Sub
        End If

        If IsTheSameCellValue(e.ColumnIndex, e.RowIndex) = True Then
            ' Only the displayed text is replaced. FormattingApplied tells the grid not to format
            ' it further, and the bound value stays unchanged.
            e.Value = ""
            e.FormattingApplied = True
        End If
    End Sub

    Private Sub DataGridView1_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles DataGridView1.DataBindingComplete
        ' Recoloring runs after every rebind, so each reload or page change repaints the rows.
        UbahWarna()

    End Sub
    Private Sub DataGridView1_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try
            ' Row headers show a 1-based number, so grid row 0 is drawn as "1".
            Dim RowIdx As String = (e.RowIndex + 1).ToString
            Dim textSize As SizeF = e.Graphics.MeasureString(RowIdx, Me.Font)

            ' Header width only grows: text measuring 30 px needs 50 px, so a 41 px header is
            ' widened to 50, while a wider one is left alone.
            If DataGridView1.RowHeadersWidth < textSize.Width + 20 Then
                DataGridView1.RowHeadersWidth = textSize.Width + 20
            End If
            Dim brush As Brush = SystemBrushes.ControlText
            ' The number sits 15 px in from the row's left edge and is centered vertically within
            ' the row height.
            e.Graphics.DrawString(RowIdx, Me.Font, brush, CSng(e.RowBounds.Location.X + 15), CSng(e.RowBounds.Location.Y + ((e.RowBounds.Height - textSize.Height) / 2)))
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripTextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ToolStripTextBox1.KeyDown
        If e.KeyData = Keys.Enter Then
            ' Enter restarts the search at page 1 rather than the page currently shown.
            loadnya1(1)
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles cbWaktu.CheckedChanged
        If cbWaktu.Checked = True Then
            FungsiWaktu(True)
        Else
            FungsiWaktu(False)
        End If
    End Sub

    ''' <summary>
    ''' Builds two statements that run together. Every row of the given status is cleared first,
    ''' then default_pakai is set on the chosen idrec only if that row has the same status. For
    ''' example, status 3 and idrec 12 leave row 12 as the only flagged status-3 row. No As clause
    ''' is given, so the result is typed Object.
    ''' </summary>
    Public Function queriUbahDefault(ByVal idStatus As Integer, ByVal idrecSelect As Integer)
        Dim queri = ""
        queri += "update m_satuan SET default_pakai=0 WHERE `status`=" & idStatus & ";"
        queri += "update m_satuan SET default_pakai=1 WHERE idrec=" & idrecSelect & " AND `status`=" & idStatus & ";"
        Return queri
    End Function
    Private Sub tsbDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDefault.Click

        ' Committing the edit first raises CellEndEdit, so a pending check_manual change is queued
        ' before the queue is read below.
        DataGridView1.EndEdit()
        InisiasiBarisAwal()

        If DataGridView1.Rows.Count <= 0 Then Exit Sub


        If CekBarisDipilih() = False Then Exit Sub
        Dim IDRecipt As String = DataGridView1.CurrentRow.Cells("idrec").Value
        If IDRecipt = "" Then
            msgboxError("Tidak ada data yang dipilih")
        Else
            Dim queri = ""
            Dim tsk = ""
            ' An unlisted DariMana leaves queri empty and tsk blank.
            Select Case DariMana
                Case "gudang"
                    queri = queriUbahDefault(3, CInt(IDRecipt))
                    tsk = "Gudang"
                Case "kasbank"
                    queri = queriUbahDefault(4, CInt(IDRecipt))
                    tsk = "Kas Bank"
                Case "setting_report"
                    ' Default is scoped to status 15 rows that share the selected row's
                    ' keterangan. The subquery is wrapped in derived table r because MySQL rejects
                    ' reading the table being updated directly in a subquery.
                    queri = "update m_satuan set default_pakai=0 where `status`=15 and keterangan=(select keterangan from (select keterangan from m_satuan where idrec=" & CInt(IDRecipt) & ") r);update m_satuan set default_pakai=1 where idrec=" & CInt(IDRecipt) & ";"
                    tsk = "Report"
                Case "bayardana", "terimadana"
                    ' Skips empty slots, since CellEndEdit always leaves spare empty elements at
                    ' the end of the array.
                    For i As Integer = 0 To Daftar_Check_manual.Length - 1
                        If Not Daftar_Check_manual(i) = "" Then
                            queri += Daftar_Check_manual(i)
                        End If
                    Next
                    ' The queue and y are reset before the statements execute, so they are
                    ' discarded whatever DataExecuteDML returns.
                    y = 0
                    ReDim Daftar_Check_manual(1 - 1)
            End Select

            ' A positive count of affected rows is treated as success; zero shows nothing and
            ' skips the refresh.
            Dim JmlDMLBerhasil = DataExecuteDML(queri, False)
            If JmlDMLBerhasil > 0 Then
                If DariMana = "bayardana" Or DariMana = "terimadana" Then
                    msgboxInfo("Data Check sudah dirubah, tabel akan refresh")
                Else
                    msgboxInfo("Default " & tsk & " di Rubah ke " & DataGridView1.CurrentRow.Cells("nama_satuan").Value)
                End If
                PerluRefresh = True
                perluRefreshnya123()
            End If

            PilihBarisTerakhir()
        End If
    End Sub
    ''' <summary>
    ''' The four navigation buttons are always switched together.
    ''' </summary>
    Public Sub PrevNextFirstLast_TrueSemua(ByVal NilaiBool As Boolean)
        tsbLast.Enabled = NilaiBool
        tsbNext.Enabled = NilaiBool
        tsbFirst.Enabled = NilaiBool
        tsbPrev.Enabled = NilaiBool
    End Sub
    ''' <summary>
    ''' The label texts are compared with implicit numeric conversion. The checks run in order and
    ''' the last one wins: page 5 of 5 is disabled by the first test, then re-enabled by the third.
    ''' So only a total of 1 leaves the buttons off.
    ''' </summary>
    Public Sub Paginasi_cek_disable_tombol()
        If lbNoPaginasi.Text = lbTotalPaginasi.Text Then
            PrevNextFirstLast_TrueSemua(False)
        End If

        If lbTotalPaginasi.Text = 1 And lbNoPaginasi.Text = 1 Then
            PrevNextFirstLast_TrueSemua(False)
        End If
        If lbTotalPaginasi.Text <> 1 And lbNoPaginasi.Text >= 1 Then
            PrevNextFirstLast_TrueSemua(True)
        End If
    End Sub
    Private Sub tsbFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFirst.Click
        Try
            Current_Page = 1
            Nilainya = Current_Page
            loadnya1(Nilainya)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub tsbPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrev.Click
        ' Never goes below page 1; on page 1 nothing reloads.
        If Current_Page > 1 Then
            Current_Page = Current_Page - 1
            Nilainya = Current_Page
            loadnya1(Nilainya)
        End If
    End Sub
    Private Sub tsbNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNext.Click
        If Current_Page <= CInt(lbTotalPaginasi.Text) Then
            Current_Page = Current_Page + 1
            ' Going past the end clamps Current_Page back to the total and returns without
            ' loading. With 3 pages on page 3, the value becomes 4, then resets to 3.
            If Current_Page > CInt(lbTotalPaginasi.Text) Then
                Current_Page = lbTotalPaginasi.Text
                Exit Sub
            End If
            Nilainya = Current_Page
            loadnya1(Nilainya)
        End If

    End Sub
    Private Sub tsbLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbLast.Click
        Try
            ' Last_Page_Boolean is True only while loadnya1 runs. It is reset only when loadnya1
            ' returns normally, because the Catch skips the reset.
            Last_Page_Boolean = True
            Nilainya = lbTotalPaginasi.Text
            Current_Page = Nilainya
            loadnya1(Nilainya)
            Last_Page_Boolean = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridView1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        ' Handling the event with an empty body stops the grid's default data-error dialog.
        Try

        Catch ex As Exception

        End Try
    End Sub
    Public Sub InisiasiBarisAwal()
        Try
            ' With no current row the exception is swallowed, and BarisDipilih and KolomDipilih
            ' keep their earlier values.
            BarisDipilih = DataGridView1.CurrentRow.Index
            KolomDipilih = DataGridView1.CurrentCell.ColumnIndex
        Catch ex As Exception
        End Try
    End Sub
    Private Sub tsbLihat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbLihat.Click
        InisiasiBarisAwal()
        If CekBarisDipilih() = False Then Exit Sub

        ' For the not-yet-checked-out hotel list, this button checks the room out; every other
        ' list opens the edit form.
        If DariMana = "hotel_belum_checkout" Then
            Dim idRecipt As String = ""
            Try
                idRecipt = DataGridView1.CurrentRow.Cells("idrec").Value
            Catch ex As Exception
                msgboxError("Tidak ada data yang dipilih!")
                Exit Sub
            End Try
            If idRecipt = "" Then
                msgboxError("Tidak ada data yang dipilih")
                Exit Sub
            End If

            Dim diSet As Boolean
            Dim queriUpdateCheckout = ""
            ' The yyyy/MM/dd strings sort in date order. If the server's day is past the planned
            ' tanggal_out, checkout is stamped at tanggal_out 12:00:00. Otherwise it uses the
            ' local clock, Date.Now, rather than JamServer.
            If Format(JamServer, "yyyy/MM/dd") > Format(CDate(DataGridView1.CurrentRow.Cells("tanggal_out").Value), "yyyy/MM/dd") Then
                diSet = True
                queriUpdateCheckout = "update transaksi_detail set selesai_checkout=1 ,tanggal_checkout='" & Format(CDate(DataGridView1.CurrentRow.Cells("tanggal_out").Value), "yyyy/MM/dd") & " 12:00:00' where idrec=" & idRecipt
            Else
                diSet = False
                queriUpdateCheckout = "update transaksi_detail set selesai_checkout=1 ,tanggal_checkout='" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "' where idrec=" & idRecipt
            End If
            Dim JmlDMLBerhasil = DataExecuteDML(queriUpdateCheckout, False)
            If JmlDMLBerhasil > 0 Then
                Dim muncul = ""
                If diSet = True Then
                    muncul += "Data Kamar Sudah Checkout dan di SET KE TANGGAL OUT KARENA OVER DATE"
                Else
                    muncul += "Data Kamar Sudah Checkout"
                End If
                muncul += vbNewLine & "Jangan Lupa Checkout Cookies Wifi KamarCheck Nota tagihan Kamar apakah ada perubahan harga"
                msgboxInfo(muncul)

                ' Reloads the page number shown in the label, so the list stays on the same page.
                loadnya1(lbNoPaginasi.Text)
            Else
                msgboxError("Data Kamar GAGAL Checkout")
            End If
        Else
            LakukanEditForm(True)
        End If

        PilihBarisTerakhir()

    End Sub

    ''' <summary>
    ''' Shows the error itself, so callers only need to exit on False.
    ''' </summary>
    Public Function CekBarisDipilih()
        If Not IsNothing(DataGridView1.CurrentRow) Then
            Return True
        Else
            msgboxError("Tidak ada data yang dipilih")
            Return False
        End If
    End Function
    Public Sub Bayar()
        If CekBarisDipilih() = False Then Exit Sub


        ' Only these eight lists can take a payment; for any other list the call does nothing.
        If DariMana = "daftar_cicilan" Or DariMana = "salesinvoice" Or DariMana = "transaksihotel" _
        Or DariMana = "buyinvoice" Or DariMana = "daftar_piutang" Or DariMana = "daftar_hutang" _
        Or DariMana = "salesretur" Or DariMana = "buyretur" Then
            If DataGridView1.CurrentRow.Cells("lunas").Value = True Then
                msgboxError("Nota ini sudah Lunas")
                Exit Sub
            End If

            Dim tambah_trxdana1 As New tambah_trxdana

            ' Sales-side lists open the dialog as "terimadana", purchase-side lists as
            ' "bayardana".
            If DariMana = "daftar_cicilan" Or DariMana = "salesinvoice" Or DariMana = "transaksihotel" Or DariMana = "daftar_piutang" Or DariMana = "salesretur" Then
                tambah_trxdana1.Darimana = "terimadana"
            ElseIf DariMana = "buyinvoice" Or DariMana = "daftar_hutang" Or DariMana = "buyretur" Then
                tambah_trxdana1.Darimana = "bayardana"
            End If

            If DariMana = "daftar_cicilan" Then
                ' Instalments prefill total_harus_cicil as the shown amount, while
                ' NominalJumlahKurang below always takes kurangbayar.
                tambah_trxdana1.CicilanKeBrapa = DataGridView1.CurrentRow.Cells("cicilan_ke").Value
                tambah_trxdana1.ChargeCicilan = CDbl(DataGridView1.CurrentRow.Cells("charge_rupiah").Value)
                ' "#,0.###" adds group separators and keeps up to three decimals, e.g. 1500000.5
                ' shows as 1,500,000.5 with comma grouping.
                tambah_trxdana1.TextBox3.Text = Format(antiNullNumber(DataGridView1.CurrentRow.Cells("total_harus_cicil").Value), "#,0.###")
            Else
                tambah_trxdana1.TextBox3.Text = Format(antiNullNumber(DataGridView1.CurrentRow.Cells("kurangbayar").Value), "#,0.###")
            End If

            tambah_trxdana1.NominalJumlahKurang = antiNullNumber(DataGridView1.CurrentRow.Cells("kurangbayar").Value)

            tambah_trxdana1.dariBayarJualBeli = True
            tambah_trxdana1.idNotadariBayarJualBeli = DataGridView1.CurrentRow.Cells("idrec").Value
            tambah_trxdana1.KodeNota = antiNullString(DataGridView1.CurrentRow.Cells("kode_nota").Value)

            ' These dialog fields are hidden because the payment is tied to this nota.
            tambah_trxdana1.cbJenis.Visible = False
            tambah_trxdana1.CheckBoxBiaya.Visible = False
            tambah_trxdana1.checkboxPegawai.Visible = False
            tambah_trxdana1.cbNamaPegawai.Visible = False

            ' The dialog is modal, so the refresh below runs only after it closes.
            tambah_trxdana1.ShowDialog()
            perluRefreshnya123()
        End If

    End Sub
    Private Sub tsbBayar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBayar.Click
        InisiasiBarisAwal()

        Bayar()

        ' perluRefreshnya123 also runs inside Bayar when a payment dialog was shown, so it
        ' executes twice on that path.
        perluRefreshnya123()
        PilihBarisTerakhir()

    End Sub

    Private Sub tsbExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExcel.Click
        exportExcelStandard(DataGridView1)

    End Sub
    Private Sub tsbPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrintPreview.Click

        Dim ReportViewerForm1 As New ReportViewerForm


        ' DataTable.Copy gives the viewer its own snapshot, so reloading this grid does not alter
        ' an open preview.
        ReportViewerForm1.dtReportLuar = dtMaster.Copy
        ReportViewerForm1.DariMana = DariMana
        ' only the preview takes the hotel report's key; the list keeps its own
        If DariMana = "history_jual_detail" And Modul_Hotel = True Then
            ReportViewerForm1.DariMana = "history_jual_detail_hotel"
        End If

        ReportViewerForm1.ParamTanggal1 = DateTimePicker1.Value
        ReportViewerForm1.ParamTanggal2 = DateTimePicker2.Value


        ReportViewerForm1.WindowState = FormWindowState.Maximized
        ReportViewerForm1.Show()

    End Sub
    Private Sub DateTimePicker2_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker2.KeyDown, DateTimePicker1.KeyDown
        ' The Select has only Case Else, so Enter in either date picker always reloads the current
        ' page.
        Select Case DariMana
            Case Else
                If e.KeyData = Keys.Enter Then
                    loadnya1(lbNoPaginasi.Text)
                End If
        End Select
    End Sub
    Public Function queriUpdateCek(ByVal ceknya As Integer, ByVal idrec1 As Integer)
        Dim queri = ""
        ' A checked cell converts to -1 in Visual Basic, so Math.Abs stores it as 1; unchecked
        ' stays 0.
        queri += "update transaksi_uang set check_manual=" & Math.Abs(ceknya) & " where idrec=" & idrec1 & ";"
        Return queri
    End Function
    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        Select Case DariMana
            Case "bayardana", "terimadana"
                ' Each finished edit queues one UPDATE for the current row at slot y; editing the
                ' same row twice queues two statements, which run in order.
                Daftar_Check_manual(y) = queriUpdateCek(DataGridView1.CurrentRow.Cells("check_manual").Value, DataGridView1.CurrentRow.Cells("idrec").Value)
                ' The new upper bound is Length + 1, so the array grows by two each time. From
                ' length 1 it becomes length 3 with y = 1, leaving empty slots that
                ' tsbDefault_Click skips.
                ReDim Preserve Daftar_Check_manual(Daftar_Check_manual.Length + 1)
                y += 1
            Case Else
                Exit Sub
        End Select


    End Sub
    Private Sub DataGridView1_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded

    End Sub
    Private Sub DataGridView1_MouseClick(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseClick

        ' Sets TerimaDanaUntukKlik and reveals the menu items that fit the list. Items are made
        ' visible here but never hidden, so they stay shown on later clicks.
        Select Case DariMana
            Case "transaksihotel", "salesinvoice", "salesretur", "buyretur"
                TerimaDanaUntukKlik = 1
                If DariMana = "salesretur" Or DariMana = "buyretur" Then
                    TerimaDanaUntukKlik = 3
                End If
                ContextMenuStrip1.Items("LihatDetilPembayaranToolStripMenuItem").Visible = True
            Case "buyinvoice"
                TerimaDanaUntukKlik = 2
                ContextMenuStrip1.Items("LihatDetilPembayaranToolStripMenuItem").Visible = True
            Case "hotel_belum_checkout", "buku_besar_tamu_inap", "history_jual_detail", "daftar_piutang"
                TerimaDanaUntukKlik = 1
                OpenLihatNotaDanDetilbayar()
            Case "history_beli_detail", "daftar_hutang"
                TerimaDanaUntukKlik = 2
                OpenLihatNotaDanDetilbayar()
            Case "bayardana", "terimadana", "kartustok"
                ContextMenuStrip1.Items("LihatNotaToolStripMenuItem").Visible = True
            Case "barangjasa"
                ContextMenuStrip1.Items("LihatMutasiStokToolStripMenuItem").Visible = True
                ContextMenuStrip1.Items("LihatStokSatuanToolStripMenuItem").Visible = True
                If Modul_SNIMEI = True Then
                    ContextMenuStrip1.Items("LihatIMEISNToolStripMenuItem").Visible = True
                End If
            ' Lists not named above get no context menu.
            Case Else
                Exit Sub
        End Select

        ' The menu opens only on a right click, at the mouse position within the grid.
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Show(CType(sender, Control), e.Location)
        End If



    End Sub

    Public Sub OpenLihatNotaDanDetilbayar()
        ContextMenuStrip1.Items("LihatNotaToolStripMenuItem").Visible = True
        ContextMenuStrip1.Items("LihatDetilPembayaranToolStripMenuItem").Visible = True
    End Sub
    Public Sub menuLihatKartuStok(ByVal IDBarangYangDipilih As String)
        If DataGridView1.Rows.Count = 0 Then
            msgboxError("Tidak ada data yang dipilih")
            Exit Sub
        End If
        ' The string is compared numerically with -1, which marks no item chosen.
        If IDBarangYangDipilih = -1 Then
            msgboxError("Tidak ada data yang dipilih")
            Exit Sub
        End If

        ' Opens a separate instance of this same form in stock-card mode, filtered to one item.
        Dim m = New master_satuan

        m.ComboBox2.Text = "SEMUA"
        m.DariMana = "kartustok"
        ' Start date is day 1 of the current month, built as a "yyyy/MM/01" string and converted
        ' to a Date.
        m.DateTimePicker1.Value = Format(Date.Now, "yyyy") & "/" & Format(DateTime.Now, "MM") & "/01"
        m.DateTimePicker2.Value = Format(Date.Now.AddMonths(1), "yyyy") & "/" & Format(Date.Now.AddMonths(1), "MM") & "/01"
        ' First day of next month minus one day gives the current month's last day, e.g. 28 for
        ' February in a non-leap year.
        m.DateTimePicker2.Value = m.DateTimePicker2.Value.AddDays(-1)

        m.ToolStripComboBox1.Text = "ID Barang"
        m.rbSama.Checked = True
        ' The exact-match filter on ID Barang is set and its controls hidden before loadnya1(1),
        ' so the first load is already filtered.
        m.ToolStripTextBox1.Text = IDBarangYangDipilih
        m.ToolStripTextBox1.Visible = False
        m.ToolStripComboBox1.Visible = False
        m.ToolStrip1.Visible = True
        m.loadnya1(1)
        m.WindowState = FormWindowState.Maximized
        m.StartPosition = FormStartPosition.CenterScreen
        m.ShowDialog()

    End Sub

End Class
