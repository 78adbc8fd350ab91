' Item-entry form logic covering code and barcode checks against m_barang, switching between goods
' and service modes, commission and profit recalculation in the price grids, four photo slots, and
' random code and barcode generation. The radio buttons drive PeriksaCheckbox, which decides
' whether the stock-limit panel and the per-type price grid are shown. The per-type grid can be
' filled from the category grid by matching each row's nama_induk to a category's
' nama_tipe_kategori. The barcode textbox and row 0 of the unit grid share one value, kept in sync
' by RefreshDGVBarcode. Each photo slot stores its chosen path, directory, extension and a loaded
' flag in its own numbered fields.
Imports MySql.Data.MySqlClient

Partial Public Class tambah_barang
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Counts m_barang rows whose kodebarang equals the trimmed code. The code is escaped with
    ''' MySqlHelper.EscapeString before being placed inside the quoted literal. A result of 0 means
    ''' the code is unused, and anything above 0 means it already exists. There is no As clause, so
    ''' the Integer comes back boxed as Object.
    ''' </summary>
    Function CekKodeBarang()
        Dim hasil As Integer
        Dim sql2 As String
        sql2 = QueriCari("count(kodebarang)", "m_barang", "kodebarang='" & MySqlHelper.EscapeString(tbkode.Text.Trim) & "'", "")
        hasil = HasilDataScalar(sql2)
        Return hasil
    End Function

    ''' <summary>
    ''' Only an exact empty string skips the lookup and returns False. Whitespace-only text still
    ''' goes to CekBarcode_ApakahAda, whose result is converted with CBool.
    ''' </summary>
    Function CekBarcodeBarang()
        If tbbarcode.Text = "" Then
            Return False
        Else
            Return CBool(CekBarcode_ApakahAda())
        End If
    End Function


    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles btTutup.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Recalculates the current row's commission amount as komisi_persen / 100 * harga_jual. For
    ''' example, a price of 50000 at 10 percent gives 5000. The row comes from CurrentRow, not
    ''' e.RowIndex, and any exception leaves the cells as they were.
    ''' </summary>
    Private Sub dgvTabelHargaTipe_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTabelHargaTipe.CellEndEdit
        Try
            If antiNullNumber(dgvTabelHargaTipe.CurrentRow.Cells("harga_jual").Value) = 0 Then dgvTabelHargaTipe.CurrentRow.Cells("komisi_rupiah").Value = 0 Else dgvTabelHargaTipe.CurrentRow.Cells("komisi_rupiah").Value = (antiNullNumber(dgvTabelHargaTipe.CurrentRow.Cells("komisi_persen").Value) / 100) * antiNullNumber(dgvTabelHargaTipe.CurrentRow.Cells("harga_jual").Value)
            ' A zero percentage forces the amount back to 0 even when the price is nonzero,
            ' overriding the product from the line above.
            If antiNullNumber(dgvTabelHargaTipe.CurrentRow.Cells("komisi_persen").Value) = 0 Then dgvTabelHargaTipe.CurrentRow.Cells("komisi_rupiah").Value = 0

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' In service mode the stock panel is hidden and both limits are reset to 0, so no stale limits
    ''' remain. The type-grid and buying-price changes below happen only while StatusEdit is False.
    ''' In edit mode the grid visibility and the EnableHbeli state stay as they are.
    ''' </summary>
    Sub PeriksaCheckbox()
        If rbbarang.Checked = True Then
            PanelMinMaxStok.Visible = True
        ElseIf rbjasa.Checked = True Then
            PanelMinMaxStok.Visible = False
            tbMinStok.Text = 0
            tbMaxStok.Text = 0

        End If

        If StatusEdit = False Then
            ' Both radio buttons are tested so that only a state with exactly one checked makes a
            ' change. A moment where both or neither are checked leaves the grid alone.
            If rbbarang.Checked = True And rbjasa.Checked = False Then
                dgvTabelHargaTipe.Visible = False
                EnableHbeli(True)
            End If
        End If

        If StatusEdit = False Then
            If rbjasa.Checked = True And rbbarang.Checked = False Then
                dgvTabelHargaTipe.Visible = True

                EnableHbeli(False)

            End If
        End If

    End Sub
    ''' <summary>
    ''' Both CheckedChanged handlers call the same routine, so one switch between the buttons can
    ''' run it twice. It must give the same result whichever button's event fires last.
    ''' </summary>
    Private Sub rbbarang_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbbarang.CheckedChanged
        PeriksaCheckbox()
    End Sub

    Private Sub rbjasa_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbjasa.CheckedChanged
        PeriksaCheckbox()
    End Sub

    ''' <summary>
    ''' Category-level twin of the type-grid commission recalculation, using the _kategori columns
    ''' with the same percent / 100 * price formula. Failures are swallowed, so the row stays
    ''' unchanged.
    ''' </summary>
    Private Sub dgvTabelHargaKategori_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTabelHargaKategori.CellEndEdit
        Try
            If antiNullNumber(dgvTabelHargaKategori.CurrentRow.Cells("harga_jual_kategori").Value) = 0 Then dgvTabelHargaKategori.CurrentRow.Cells("komisi_rupiah_kategori").Value = 0 Else dgvTabelHargaKategori.CurrentRow.Cells("komisi_rupiah_kategori").Value = (antiNullNumber(dgvTabelHargaKategori.CurrentRow.Cells("komisi_persen_kategori").Value) / 100) * antiNullNumber(dgvTabelHargaKategori.CurrentRow.Cells("harga_jual_kategori").Value)
            If dgvTabelHargaKategori.CurrentRow.Cells("komisi_persen_kategori").Value = 0 Then dgvTabelHargaKategori.CurrentRow.Cells("komisi_rupiah_kategori").Value = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Zeroes harga_jual, komisi_persen and komisi_rupiah in every type row by finding those
    ''' columns by name. The confirmation appears only if at least one matching column had at least
    ''' one row.
    ''' </summary>
    Private Sub Button3_Click_1(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim ada As Boolean = False
        For z = 0 To dgvTabelHargaTipe.Columns.Count - 1
            If dgvTabelHargaTipe.Columns(z).Name = "harga_jual" Or dgvTabelHargaTipe.Columns(z).Name = "komisi_persen" Or dgvTabelHargaTipe.Columns(z).Name = "komisi_rupiah" Then
                For y = 0 To dgvTabelHargaTipe.Rows.Count - 1
                    dgvTabelHargaTipe.Rows(y).Cells(z).Value = 0
                    ada = True
                Next
            End If
        Next

        If ada = True Then
            msgboxInfo("Data telah dirubah")
        End If

    End Sub

    ''' <summary>
    ''' Fills only type rows whose harga_jual is still zero, copying price and percentage from the
    ''' category row whose nama_tipe_kategori equals the row's nama_induk. Null names become strings
    ''' through antiNullString before comparing. komisi_rupiah is not copied, so it changes only on
    ''' a later cell edit. If several category rows match, the first one with a nonzero price fills
    ''' the row, and later matches are skipped because the price is no longer zero.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim ada As Boolean = False
        For z = 0 To dgvTabelHargaTipe.Rows.Count - 1
            For y = 0 To dgvTabelHargaKategori.Rows.Count - 1
                'Jika antinull nama induk di header dgv = nama kategori di dgvkategori
                If antiNullString(dgvTabelHargaTipe.Rows(z).Cells("nama_induk").Value) = antiNullString(dgvTabelHargaKategori.Rows(y).Cells("nama_tipe_kategori").Value) Then
                    If antiNullNumber(dgvTabelHargaTipe.Rows(z).Cells("harga_jual").Value) = 0 Then
                        dgvTabelHargaTipe.Rows(z).Cells("harga_jual").Value = antiNullNumber(dgvTabelHargaKategori.Rows(y).Cells("harga_jual_kategori").Value)
                        dgvTabelHargaTipe.Rows(z).Cells("komisi_persen").Value = antiNullNumber(dgvTabelHargaKategori.Rows(y).Cells("komisi_persen_kategori").Value)
                        ada = True
                    End If
                End If
            Next
        Next

        If ada = True Then
            msgboxInfo("Data telah dirubah")
        End If

    End Sub

    ''' <summary>
    ''' Overwrites price, percentage and commission amount in every matching type row, whatever they
    ''' held before. When several category rows share the same name, the last match in the category
    ''' grid wins because the loop keeps assigning.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim ada As Boolean = False
        For z = 0 To dgvTabelHargaTipe.Rows.Count - 1
            For y = 0 To dgvTabelHargaKategori.Rows.Count - 1
                'Jika antinull nama induk di header dgv = nama kategori di dgvkategori
                If antiNullString(dgvTabelHargaTipe.Rows(z).Cells("nama_induk").Value) = antiNullString(dgvTabelHargaKategori.Rows(y).Cells("nama_tipe_kategori").Value) Then

                    dgvTabelHargaTipe.Rows(z).Cells("harga_jual").Value = antiNullNumber(dgvTabelHargaKategori.Rows(y).Cells("harga_jual_kategori").Value)
                    dgvTabelHargaTipe.Rows(z).Cells("komisi_persen").Value = antiNullNumber(dgvTabelHargaKategori.Rows(y).Cells("komisi_persen_kategori").Value)
                    dgvTabelHargaTipe.Rows(z).Cells("komisi_rupiah").Value = antiNullNumber(dgvTabelHargaKategori.Rows(y).Cells("komisi_rupiah_kategori").Value)
                    ada = True

                End If
            Next
        Next

        If ada = True Then
            msgboxInfo("Data telah dirubah")
        End If
    End Sub

    ''' <summary>
    ''' The two ifs are independent, so with neither option checked the code stays unchanged.
    ''' RadioButton1 passes the column and table to KodeRandom, and RadioButton2 calls it with the
    ''' name only.
    ''' </summary>
    Private Sub Button4_Click_1(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If RadioButton1.Checked = True Then
            tbkode.Text = KodeRandom(tbnama.Text, "kodebarang", "m_barang")
        End If

        If RadioButton2.Checked = True Then
            tbkode.Text = KodeRandom(tbnama.Text)
        End If
    End Sub

    ''' <summary>
    ''' Row 0 is the base unit. Its barcode mirrors tbbarcode and is locked, so it can only be
    ''' changed through the textbox. With no rows this does nothing.
    ''' </summary>
    Sub RefreshDGVBarcode()
        If dgv_satuanDetil.Rows.Count > 0 Then

            dgv_satuanDetil.Rows(0).Cells("barcode").Value = antiNullString(tbbarcode.Text)
            dgv_satuanDetil.Rows(0).Cells("barcode").ReadOnly = True

        End If
    End Sub

    ''' <summary>
    ''' EndEdit commits the cell first so the values read below are the edited ones. Each row's sat1
    ''' is then set to row 0's nama_satuan, so every unit row names the base unit.
    ''' </summary>
    Private Sub DataGridView2_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_satuanDetil.CellEndEdit
        dgv_satuanDetil.EndEdit()

        Try
            dgv_satuanDetil.CurrentRow.Cells("sat1").Value = dgv_satuanDetil.Rows(0).Cells("nama_satuan").Value

            ' Editing row 0 re-applies the textbox barcode in case the edit touched that cell.
            If dgv_satuanDetil.CurrentRow.Index = 0 Then RefreshDGVBarcode()

            Try
                ' Renaming a unit pins row 0's quantity to 1 and makes it read-only, keeping the
                ' base unit at one piece.
                If dgv_satuanDetil.Columns(dgv_satuanDetil.CurrentCell.ColumnIndex).Name = "nama_satuan" Then
                    dgv_satuanDetil.Rows(0).Cells("qty_satuan").Value = 1
                    dgv_satuanDetil.Rows(0).Cells("qty_satuan").ReadOnly = True
                End If
            Catch ex As Exception
            End Try

            ' A negative quantity leaves the sub before the price recalculation. Zero still
            ' continues.
            If antiNullNumber(dgv_satuanDetil.CurrentRow.Cells("qty_satuan").Value) < 0 Then Exit Sub

        Catch ex As Exception
        End Try

        Try

            'HITUNG AUTOLABA DAN PERSEN
            Select Case dgv_satuanDetil.Columns(dgv_satuanDetil.CurrentCell.ColumnIndex).Name
                Case "harga_beli"
                    dgv_satuanDetil.CurrentRow.Cells("laba_selisih").Value = HitungSelisihProfir_dariModaldanJual(dgv_satuanDetil.CurrentRow.Cells("harga_beli").Value, dgv_satuanDetil.CurrentRow.Cells("harga_jual").Value)
                    dgv_satuanDetil.CurrentRow.Cells("laba_persen").Value = HitungLabaPersen_DariHargaJual(dgv_satuanDetil.CurrentRow.Cells("harga_beli").Value, dgv_satuanDetil.CurrentRow.Cells("laba_selisih").Value)

                Case "laba_persen"
                    dgv_satuanDetil.CurrentRow.Cells("harga_jual").Value = HitungHargaJual_dariLabaPersen(dgv_satuanDetil.CurrentRow.Cells("harga_beli").Value, dgv_satuanDetil.CurrentRow.Cells("laba_persen").Value)

                    dgv_satuanDetil.CurrentRow.Cells("laba_selisih").Value = HitungSelisihProfir_dariModaldanJual(dgv_satuanDetil.CurrentRow.Cells("harga_beli").Value, dgv_satuanDetil.CurrentRow.Cells("harga_jual").Value)


                Case "laba_selisih"

                    dgv_satuanDetil.CurrentRow.Cells("harga_jual").Value = HitungHargaJual_dariModalSelisih(dgv_satuanDetil.CurrentRow.Cells("harga_beli").Value, dgv_satuanDetil.CurrentRow.Cells("laba_selisih").Value)
                    dgv_satuanDetil.CurrentRow.Cells("laba_persen").Value = HitungLabaPersen_DariHargaJual(dgv_satuanDetil.CurrentRow.Cells("harga_beli").Value, dgv_satuanDetil.CurrentRow.Cells("laba_selisih").Value)

                Case "harga_jual"
                    dgv_satuanDetil.CurrentRow.Cells("laba_selisih").Value = HitungSelisihProfir_dariModaldanJual(dgv_satuanDetil.CurrentRow.Cells("harga_beli").Value, dgv_satuanDetil.CurrentRow.Cells("harga_jual").Value)
                    dgv_satuanDetil.CurrentRow.Cells("laba_persen").Value = HitungLabaPersen_DariHargaJual(dgv_satuanDetil.CurrentRow.Cells("harga_beli").Value, dgv_satuanDetil.CurrentRow.Cells("laba_selisih").Value)
                Case Else

            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handling DataError suppresses the grid's default error dialog for values that cannot be
    ''' converted to a column's type.
    ''' </summary>
    Private Sub dgv_satuanDetil_DataError(sender As System.Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgv_satuanDetil.DataError
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgv_satuanDetil_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgv_satuanDetil.CellFormatting
        Try

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Draws the 1-based row number in the row header, widening the header to the text width plus
    ''' 20 when needed. The header is never narrowed. The text is vertically centred. For example, a
    ''' 22-pixel row with 13-pixel text is drawn 4.5 pixels below the row top.
    ''' </summary>
    Private Sub dgv_satuanDetil_RowPostPaint(sender As System.Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgv_satuanDetil.RowPostPaint
        Try
            Dim nomerbaris As String = (e.RowIndex + 1).ToString()
            Dim ukuranHuruf As SizeF = e.Graphics.MeasureString(nomerbaris, Me.Font)
            If dgv_satuanDetil.RowHeadersWidth < (ukuranHuruf.Width + 20) Then dgv_satuanDetil.RowHeadersWidth = CInt((ukuranHuruf.Width + 20))
            Dim temaWarna As Brush = SystemBrushes.ControlText
            e.Graphics.DrawString(nomerbaris, Me.Font, temaWarna, e.RowBounds.Location.X + 15, e.RowBounds.Location.Y + ((e.RowBounds.Height - ukuranHuruf.Height) / 2))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgv_satuanDetil_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_satuanDetil.CellClick
        Try
            ' Clicking column 0 deletes by e.RowIndex straight from dtDetilTableSatuanBarang. This
            ' depends on grid positions matching the table's row positions. A header click has
            ' index -1, throws, and is swallowed.
            If e.ColumnIndex = 0 Then dtDetilTableSatuanBarang.Rows.RemoveAt(e.RowIndex)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Opens master_satuan modally in serialnumber_imei mode, filtered by Kode Barang and set to
    ''' the current item code. It needs a non-empty code and is offered only for goods. loadnya1
    ''' runs before ShowDialog so the list is filled when the form appears. The first picker is set
    ''' to the first day of the current month and the second to 1990/01/01.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Dim nyarikodesatuan As String = tbkode.Text

        If nyarikodesatuan = "" Then msgboxError("Tidak ada Kode Barang yang dapat dilihat") : Exit Sub

        If rbbarang.Checked = True Then
            Dim tampilanSN_Imei As New master_satuan
            tampilanSN_Imei.JikabyPassAbaikanPerintahini = True
            tampilanSN_Imei.ComboBox2.Text = "SEMUA"
            tampilanSN_Imei.DariMana = "serialnumber_imei"

            tampilanSN_Imei.DateTimePicker1.Value = CDate(Format(Date.Now, "yyyy") & "/" & Format(Date.Now, "MM") & "/01")
            tampilanSN_Imei.DateTimePicker2.Value = CDate("1990/01/01")
            tampilanSN_Imei.ToolStripComboBox1.Text = "Kode Barang"
            tampilanSN_Imei.ToolStripTextBox1.Text = nyarikodesatuan
            tampilanSN_Imei.ToolStrip1.Visible = True
            tampilanSN_Imei.loadnya1(1)

            tampilanSN_Imei.WindowState = FormWindowState.Maximized
            tampilanSN_Imei.StartPosition = FormStartPosition.CenterScreen

            tampilanSN_Imei.ShowDialog()
        Else
            msgboxError("Item termasuk Jasa" & vbNewLine & "Tidak ada mutasi SN IMEI stok untuk Jasa")
        End If
    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        HapusGambar(PictureBox1)
    End Sub

    ''' <summary>
    ''' The picture box is cleared before the old image is disposed, so it never holds a disposed
    ''' image. An empty box just ends up Nothing.
    ''' </summary>
    Sub HapusGambar(ByVal pictureboxnya As PictureBox)
        Try
            Dim gambarLama As Image = pictureboxnya.Image
            pictureboxnya.Image = Nothing
            If gambarLama IsNot Nothing Then gambarLama.Dispose()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        HapusGambar(PictureBox2)
    End Sub

    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        HapusGambar(PictureBox3)
    End Sub

    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        HapusGambar(PictureBox4)
    End Sub

    ''' <summary>
    ''' FileName is returned whatever the dialog result was. The callers treat an empty name as no
    ''' selection. The filter offers JPG, BMP, GIF and ICO.
    ''' </summary>
    Function OpenFileDialogNya(ByVal openfiledlg As OpenFileDialog) As Object
        openfiledlg.Filter = "JPEG| *.JPG|BITMAP| *.BMP|GIF| *.GIF|ICON| *.Ico"
        openfiledlg.RestoreDirectory = True
        openfiledlg.ShowDialog()
        Return openfiledlg.FileName

    End Function

    Sub FotoLoad1(ByVal PictBox As PictureBox, ByVal openFiledialognya As OpenFileDialog, ByVal fotoKebrapa As Integer)
        Dim i As Integer
        Dim foto As Bitmap
        Dim p As Integer
        Try
            ' The bitmap is created before anything is swapped. If the file cannot be read as an
            ' image, the catch leaves the picture box and all slot fields unchanged. A bitmap
            ' built from a path keeps that file open while the bitmap lives, and disposing the
            ' replaced image releases the previous file.
            foto = New Bitmap(openFiledialognya.FileName) 'setiap ngeload buatkan bitmap dulu
            Dim fotoLama As Image = PictBox.Image
            PictBox.Image = foto
            If fotoLama IsNot Nothing Then fotoLama.Dispose()

            ' Records the chosen file for this slot: full path, the dialog's InitialDirectory, and
            ' the last four characters uppercased as the extension. For example, C:\FOTO\a.jpg
            ' gives .JPG, but a.jpeg gives JPEG with no dot. A slot number outside 1 to 4 updates
            ' only the picture.
            Select Case fotoKebrapa
                Case Is = 1
                    NamaFileSebelumEdit1 = openFiledialognya.FileName
                    LokasiDariFileAsal1 = openFiledialognya.InitialDirectory
                    namaFileAsal1 = UCase(openFiledialognya.FileName)
                    p = namaFileAsal1.Length
                    i = p - 4
                    namaFileAsal1 = namaFileAsal1.Substring(i)
                    AdaFotoSaatEdit1 = True
                Case Is = 2
                    NamaFileSebelumEdit2 = openFiledialognya.FileName
                    LokasiDariFileAsal2 = openFiledialognya.InitialDirectory
                    namaFileAsal2 = UCase(openFiledialognya.FileName)
                    p = namaFileAsal2.Length
                    i = p - 4
                    namaFileAsal2 = namaFileAsal2.Substring(i)
                    AdaFotoSaatEdit2 = True
                Case Is = 3
                    NamaFileSebelumEdit3 = openFiledialognya.FileName
                    LokasiDariFileAsal3 = openFiledialognya.InitialDirectory
                    namaFileAsal3 = UCase(openFiledialognya.FileName)
                    p = namaFileAsal3.Length
                    i = p - 4
                    namaFileAsal3 = namaFileAsal3.Substring(i)
                    AdaFotoSaatEdit3 = True
                Case Is = 4
                    NamaFileSebelumEdit4 = openFiledialognya.FileName
                    LokasiDariFileAsal4 = openFiledialognya.InitialDirectory
                    namaFileAsal4 = UCase(openFiledialognya.FileName)
                    p = namaFileAsal4.Length
                    i = p - 4
                    namaFileAsal4 = namaFileAsal4.Substring(i)
                    AdaFotoSaatEdit4 = True
                    'namanya bisa gua ambil lagi dari LokasiDariFileAsal1+NamaFileSebelumEdit1
            End Select

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Each of the four load buttons pairs its own dialog, picture box and slot number, and skips
    ''' loading when the dialog returns an empty name.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        If OpenFileDialogNya(OpenFileDialog1) = "" Then
        Else
            FotoLoad1(PictureBox1, OpenFileDialog1, 1)
        End If

    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        If OpenFileDialogNya(OpenFileDialog2) = "" Then
        Else
            FotoLoad1(PictureBox2, OpenFileDialog2, 2)
        End If

    End Sub

    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        If OpenFileDialogNya(OpenFileDialog3) = "" Then
        Else
            FotoLoad1(PictureBox3, OpenFileDialog3, 3)
        End If

    End Sub

    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        If OpenFileDialogNya(OpenFileDialog4) = "" Then
        Else
            FotoLoad1(PictureBox4, OpenFileDialog4, 4)
        End If

    End Sub

    Private Sub dgv_satuanDetil_DataBindingComplete(sender As System.Object, e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles dgv_satuanDetil.DataBindingComplete

    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so row 0's barcode always equals the textbox text.
    ''' </summary>
    Private Sub tbbarcode_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbbarcode.TextChanged
        RefreshDGVBarcode()
    End Sub

    ''' <summary>
    ''' Appends two Random.Next(9999999) values, each from 0 to 9999998, to varAwalanBarcode and
    ''' keeps the first 13 characters. For example, prefix 899 with 1234567 and 7654321 gives
    ''' 8991234567765. The joined text must reach 13 characters or Substring throws. Nothing here
    ''' checks the result against existing barcodes.
    ''' </summary>
    Function AutoBarcode()
        Dim hasil As String
        Dim GetRNDNo As System.Random = New System.Random()
        Dim Kode As Double = GetRNDNo.Next(9999999)
        Dim Kode2 As Double = GetRNDNo.Next(9999999)
        hasil = varAwalanBarcode & Kode & Kode2

        hasil = hasil.Substring(0, 13)
        Return hasil
    End Function

    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        tbbarcode.Text = AutoBarcode()
    End Sub



End Class
