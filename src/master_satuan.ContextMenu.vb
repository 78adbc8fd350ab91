' Context-menu handlers and grid helpers for the master_satuan form, each working on
' DataGridView1's current row. Most handlers first check that the grid has rows and a current row,
' then read a key cell such as kodebarang, kode_nota or idrec. They pass that key to another
' routine or to a new master_satuan opened as a dialog. The form field DariMana decides which note
' views may open and which grids get merged-looking cells when painted. Two public routines paint
' red each grid row whose key appears in dtBarangRusak or dtDetilRusak.
Imports MySql.Data.MySqlClient
Partial Public Class master_satuan
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Opens a second master_satuan as a modal dialog filtered on the selected row's item code,
    ''' which is read from the current row's kodebarang cell. An empty grid, a missing row or an
    ''' empty code stops with an error message before any form is created.
    ''' </summary>
    Public Sub menuLihat_Daftar_SNIMEI(ByVal KodeBarang As String)
        If DataGridView1.Rows.Count = 0 Then
            msgboxError("Tidak ada data yang dipilih")
            Exit Sub
        End If
        Dim inputData = DataGridView1.CurrentRow
        Dim KodeBarange As String
        If Not IsNothing(inputData) Then
            KodeBarange = antiNullString(DataGridView1.CurrentRow.Cells("kodebarang").Value)
        Else
            KodeBarange = ""
            msgboxError("Tidak ada data yang dipilih")
            Exit Sub
        End If
        If KodeBarange = "" Then
            msgboxError("Tidak ada data yang dipilih")
            Exit Sub
        End If
        ' All settings below are applied to the new instance before loadnya1 runs, so they are
        ' already in place when it loads. ToolStripComboBox1 and ToolStripTextBox1 together set up
        ' a "Kode Barang" search for the item code.
        Dim bukaform As New master_satuan
        bukaform.JikabyPassAbaikanPerintahini = True
        bukaform.ComboBox2.Text = "SEMUA"
        bukaform.DariMana = "serialnumber_imei"
        ' Builds the first day of the current month as a year/month/01 string and converts it with
        ' CDate.
        bukaform.DateTimePicker1.Value = CDate(Format(Date.Now, "yyyy") & "/" & Format(Date.Now, "MM") & "/01")
        bukaform.DateTimePicker2.Value = CDate("1990/01/01")
        bukaform.ToolStripComboBox1.Text = "Kode Barang"
        bukaform.ToolStripTextBox1.Text = KodeBarange
        bukaform.ToolStrip1.Visible = True
        bukaform.loadnya1(1)
        bukaform.WindowState = FormWindowState.Maximized
        bukaform.StartPosition = FormStartPosition.CenterScreen
        ' ShowDialog blocks until the new form closes, so this method returns only after that.
        bukaform.ShowDialog()
    End Sub


    ''' <summary>
    ''' Shows payment details for the selected row's kode_nota through LihatPembayaran, then calls
    ''' perluRefreshnya123 after that returns.
    ''' </summary>
    Private Sub LihatDetilPembayaranToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LihatDetilPembayaranToolStripMenuItem.Click
        If DataGridView1.Rows.Count = 0 Then
            msgboxError("Tidak ada data yang dipilih")
            Exit Sub
        End If
        Dim kode_nota As String
        Dim inputData = DataGridView1.CurrentRow
        If Not IsNothing(inputData) Then
            kode_nota = antiNullString(DataGridView1.CurrentRow.Cells("kode_nota").Value)
            LihatPembayaran(TerimaDanaUntukKlik, kode_nota)
            perluRefreshnya123()
        Else
            kode_nota = ""
            msgboxError("Tidak ada data yang dipilih")
            Exit Sub
        End If


    End Sub


    ''' <summary>
    ''' Only the DariMana values listed in the two Case branches get past the Select; any other
    ''' source exits without a message.
    ''' </summary>
    Private Sub LihatNotaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LihatNotaToolStripMenuItem.Click
        Dim oke As String = ""
        If IsNothing(DataGridView1.CurrentRow) Then
            msgboxError("Tidak ada data yang dipilih")
            Exit Sub
        End If
        Dim kode_nota As String

        Select Case DariMana
            Case "buku_besar_tamu_inap", "hotel_belum_checkout", "history_jual_detail", "history_beli_detail", "daftar_piutang", "daftar_hutang"
                ' With modul_hotel on, rows from history_jual_detail or daftar_piutang open
                ' directly as hotel transactions by id_reftrx and skip the code checks below.
                If (DariMana = "history_jual_detail" Or DariMana = "daftar_piutang") And modul_hotel = True Then
                    PanggilTransaksiHotel(True, DataGridView1.CurrentRow.Cells("id_reftrx").Value, True)
                    Exit Sub
                ElseIf (DariMana = "history_beli_detail" Or DariMana = "daftar_hutang") And modul_hotel = True Then
                End If
            Case "bayardana", "terimadana", "history_jual_detail", "history_beli_detail", "daftar_piutang", "daftar_hutang", "kartustok"
                If (DariMana = "history_jual_detail" Or DariMana = "history_beli_detail" Or DariMana = "daftar_hutang") And modul_hotel = False Then
                ElseIf DariMana = "kartustok" Then
                End If
            Case Else
                Exit Sub
        End Select

        ' Dispatch goes by substrings of kode_nota, tested in order, with "JH" first, so a code
        ' containing both "JH" and "JL" opens as a hotel transaction. For example, "KS-001"
        ' reaches koreksistok, and a code with none of the listed markers opens nothing.
        kode_nota = antiNullString(DataGridView1.CurrentRow.Cells("kode_nota").Value)
        If kode_nota.Contains("JH") Then
            PanggilTransaksiHotel(True, DataGridView1.CurrentRow.Cells("id_reftrx").Value, True)
        Else
            If kode_nota.Contains("JL") Or kode_nota.Contains("SO") Or kode_nota.Contains("ST") Or kode_nota.Contains("INV") Or kode_nota.Contains("BL") Or kode_nota.Contains("RJ") Or kode_nota.Contains("RB") Then
                PanggilTransaksi("salesinvoice", True, DataGridView1.CurrentRow.Cells("id_reftrx").Value, True)
            ElseIf kode_nota.Contains("KS") Then
                PanggilTransaksi("koreksistok", True, DataGridView1.CurrentRow.Cells("id_reftrx").Value, True)
            ElseIf kode_nota.Contains("SE") Then
                PanggilTransaksi("stokopname", True, DataGridView1.CurrentRow.Cells("id_reftrx").Value, True)
            End If
        End If
    End Sub



    ''' <summary>
    ''' Opens the stock card for the selected row's idrec, but only when its jenis cell is "ITEM";
    ''' other kinds get a message that services have no stock movement.
    ''' </summary>
    Private Sub LihatMutasiStokToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LihatMutasiStokToolStripMenuItem.Click
        Dim idrec As Integer = -1
        If DataGridView1.Rows.Count = 0 Then
            msgboxError("Tidak ada data yang dipilih")
            Exit Sub
        End If

        Dim inputData = DataGridView1.CurrentRow
        If Not IsNothing(inputData) Then
            idrec = antiNullString(DataGridView1.CurrentRow.Cells("idrec").Value)
        Else
            idrec = -1
            msgboxError("Tidak ada data yang dipilih")
            Exit Sub
        End If

        ' An idrec of -1 ends the handler without opening anything.
        If idrec = -1 Then Exit Sub

        If DataGridView1.CurrentRow.Cells("jenis").Value = "ITEM" Then
            menuLihatKartuStok(idrec)
        Else
            MsgBoxError("Item termasuk Jasa" & vbCrLf &
            "Tidak ada mutasi stok untuk Jasa")
        End If
    End Sub


    ''' <summary>
    ''' For the four listed DariMana sources, hides horizontal borders between vertically repeated
    ''' values so runs of equal cells look merged; other sources paint normally.
    ''' </summary>
    Private Sub DataGridView1_CellPainting(sender As Object, e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DataGridView1.CellPainting
        Select Case DariMana
            Case "buku_besar_tamu_inap", "hotel_belum_checkout", "history_jual_detail", "history_beli_detail"

                ' The bottom border is removed for every painted cell, headers included, so the
                ' only horizontal line left is each cell's top border, set below.
                e.AdvancedBorderStyle.Bottom = DataGridViewAdvancedCellBorderStyle.None
                ' Row 0 and header cells (index -1) keep their default top border because there is
                ' no row above to compare.
                If e.RowIndex < 1 OrElse e.ColumnIndex < 0 Then
                    Exit Sub
                End If

                ' Example: if IsTheSameCellValue returns True for rows 4 and 5 of a column but
                ' False for row 3, only row 3 draws a top line and the three cells read as one
                ' block.
                If IsTheSameCellValue(e.ColumnIndex, e.RowIndex) Then
                    e.AdvancedBorderStyle.Top = DataGridViewAdvancedCellBorderStyle.None
                Else
                    e.AdvancedBorderStyle.Top = DataGridView1.AdvancedCellBorderStyle.Top
                End If
        End Select

    End Sub



    ''' <summary>
    ''' Opens the SN/IMEI list for the selected item through menuLihat_Daftar_SNIMEI when jenis is
    ''' "ITEM".
    ''' </summary>
    Private Sub LihatIMEISNToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LihatIMEISNToolStripMenuItem.Click
        If DataGridView1.Rows.Count = 0 Then
            msgboxError("Tidak ada data yang dipilih")
            Exit Sub
        End If
        Dim KodeBarang As String

        Dim inputData = DataGridView1.CurrentRow
        If Not IsNothing(inputData) Then
            KodeBarang = antiNullString(DataGridView1.CurrentRow.Cells("kodebarang").Value)
        Else
            KodeBarang = ""
            msgboxError("Tidak ada data yang dipilih")
            Exit Sub
        End If

        ' An empty kodebarang ends here silently, with no message, unlike the missing-row case
        ' above.
        If KodeBarang = "" Then
        ElseIf DataGridView1.CurrentRow.Cells("jenis").Value = "ITEM" Then
            menuLihat_Daftar_SNIMEI(DataGridView1.CurrentRow.Cells("kodebarang").Value)
        Else
            MsgBoxError("Item termasuk Jasa" & vbCrLf &
            "Tidak ada mutasi SN IMEI stok untuk Jasa")
        End If
    End Sub

    ''' <summary>
    ''' LihatRinciSatuanStok is True only for the duration of the LakukanEditForm call, so code run
    ''' by that call can tell this request apart from a normal edit.
    ''' </summary>
    Private Sub LihatStokSatuanToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LihatStokSatuanToolStripMenuItem.Click
        LihatRinciSatuanStok = True
        LakukanEditForm(True)
        LihatRinciSatuanStok = False
    End Sub

    ''' <summary>
    ''' Compares every dtBarangRusak row against every grid row, so work grows with the product of
    ''' the two counts. Each grid row whose idrec equals an idrec_barang gets a red background, and
    ''' rows that don't match keep the colour they already had.
    ''' </summary>
    Public Sub RubahWarnaDGVErrorBarang()

        For i As Integer = 0 To dtBarangRusak.Rows.Count - 1
            For row As Integer = 0 To DataGridView1.Rows.Count - 1
                If dtBarangRusak.Rows(i).Item("idrec_barang") = DataGridView1.Rows(row).Cells("idrec").Value Then
                    DataGridView1.Rows(row).DefaultCellStyle.BackColor = Color.Red
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same pairwise scan as RubahWarnaDGVErrorBarang, matching the grid's kode_nota against
    ''' dtDetilRusak's kode_nota; an empty table leaves the grid unchanged.
    ''' </summary>
    Public Sub RubahWarnaDGVErrorNota()
        For i As Integer = 0 To dtDetilRusak.Rows.Count - 1
            For row As Integer = 0 To DataGridView1.Rows.Count - 1
                If dtDetilRusak.Rows(i).Item("kode_nota") = DataGridView1.Rows(row).Cells("kode_nota").Value Then
                    DataGridView1.Rows(row).DefaultCellStyle.BackColor = Color.Red
                End If
            Next
        Next
    End Sub


End Class
