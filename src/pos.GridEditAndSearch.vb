' Handles editing and lookup on the point-of-sale grid, whose rows are backed by the
' dtPOSTransaksi table. Finishing a cell edit recalculates that row: unit quantity, stock limit,
' serial quantity, price level, promo price, discount, total and commission. It then calls
' HitungTotalDGV to refresh the sale totals. The item search copies rows from the cariItem
' dialog's shared selection table into dtPOSTransaksi. The customer combos keep the name and code
' selections in step through the dariNamaCust and dariKodeCust flags.
Imports MySql.Data.MySqlClient
Imports System.Math

Partial Public Class pos
    Inherits System.Windows.Forms.Form

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        ' An empty discount becomes 0 so the total step below gets a value it can work with.
        If DataGridView1.CurrentRow.Cells("diskon").Value = "" Then DataGridView1.CurrentRow.Cells("diskon").Value = 0
        ' Unit quantity is quantity times units per pack, for example 3 packs of 12 give 36.
        DataGridView1.CurrentRow.Cells("total_qty_satuan").Value = DataGridView1.CurrentRow.Cells("qty").Value * DataGridView1.CurrentRow.Cells("qty_satuan").Value
        ' The stock check runs only for rows whose jenis is "ITEM" and only when the form-level
        ' switch is on.
        If Umum_Var_disable_jual_stok_tidak_mencukupi And DataGridView1.CurrentRow.Cells("jenis").Value = "ITEM" Then
            ' Element 0 of the result is read as a Boolean and element 1 as the available amount
            ' in the small unit.
            Dim Msg_CekLimitStok = CekLimitStokParamter(dtPOSTransaksi, DataGridView1.CurrentRow.Cells("qty").Value, DataGridView1.CurrentRow.Cells("idbarang").Value, True)
            Dim stokCukup As Boolean = Msg_CekLimitStok(0)
            Dim stokTersedia As Double = Msg_CekLimitStok(1)
            If stokCukup Then
            Else
                ' The sub exits after the quantity is capped. So price, discount, total and
                ' commission below are not recalculated for this edit.
                msgboxError("Stok Tidak Mencukupi, stok hanya tersedia => " & stokTersedia & " " & satuan_kecil_variabel)
                ' The quantity is capped at the available stock expressed in packs. For example,
                ' 30 units available at 12 per pack gives 2.5.
                DataGridView1.CurrentRow.Cells("qty").Value = stokTersedia / DataGridView1.CurrentRow.Cells("qty_satuan").Value
                Exit Sub
            End If
            ' Recalculated because the stock step can change the quantity.
            DataGridView1.CurrentRow.Cells("total_qty_satuan").Value = DataGridView1.CurrentRow.Cells("qty").Value * DataGridView1.CurrentRow.Cells("qty_satuan").Value
        End If

        ' A row carrying a serial number always has quantity 1.
        If DataGridView1.CurrentRow.Cells("qty").Value <> 1 And antiNullString(DataGridView1.CurrentRow.Cells("serial_number").Value) <> "" Then
            DataGridView1.CurrentRow.Cells("qty").Value = 1
        End If
        ' The price is looked up again only when the edited cell is the price level column.
        If e.ColumnIndex = DataGridView1.Columns("level_harga").Index Then
            ' Levels 1 to 5 are kept and any other value falls back to level 1 before the lookup.
            Select Case DataGridView1.CurrentRow.Cells("level_harga").Value
                Case 1, 2, 3, 4, 5
                Case Else
                    DataGridView1.CurrentRow.Cells("level_harga").Value = 1
            End Select
            DataGridView1.CurrentRow.Cells("harga").Value = CariHarga(DataGridView1.CurrentRow.Cells("idbarang").Value, DataGridView1.CurrentRow.Cells("level_harga").Value, DataGridView1.CurrentRow.Cells("idsatuan").Value)
        End If
        If Modul_PromoPaket = True Then
            Dim datPromo() As Double
            ' The promo check gets the unit quantity rather than the pack count, so pack size
            ' counts toward any threshold.
            datPromo = cekPromo(dtPromoBarang,
                                 DataGridView1.CurrentRow.Cells("harga").Value,
                                DataGridView1.CurrentRow.Cells("idbarang").Value,
                                DataGridView1.CurrentRow.Cells("idsatuan").Value,
                                DataGridView1.CurrentRow.Cells("total_qty_satuan").Value,
                                DataGridView1.CurrentRow.Cells("level_harga").Value)

            ' A first element of 1 means a promo applies, and the second element is its price.
            If datPromo(0) = 1 Then
                DataGridView1.CurrentRow.Cells("harga").Value = datPromo(1)
                DataGridView1.CurrentRow.Cells("is_promo").Value = True
            Else
                ' Without a promo the price is fetched again, so a row that leaves a promo gets
                ' its regular price back.
                DataGridView1.CurrentRow.Cells("harga").Value = CariHarga(DataGridView1.CurrentRow.Cells("idbarang").Value, DataGridView1.CurrentRow.Cells("level_harga").Value, DataGridView1.CurrentRow.Cells("idsatuan").Value)
                DataGridView1.CurrentRow.Cells("is_promo").Value = False
            End If
        End If
        If Modul_BengkelMotor Then
            Select Case CInt(DataGridView1.CurrentRow.Cells("is_ksg").Value)
                Case 1
                    ' With the workshop module on, is_ksg = 1 sets the discount to the text
                    ' "100%". The total call receives the discount cell unconverted, so text
                    ' discounts reach it.
                    DataGridView1.CurrentRow.Cells("diskon").Value = "100%"
                Case Else
            End Select
        End If
        ' Quantity, price, per-quantity discount and global discount pass through antiNullNumber;
        ' the discount cell does not.
        DataGridView1.CurrentRow.Cells("total").Value = HitungTotalTextbox1(antiNullNumber(DataGridView1.CurrentRow.Cells("qty").Value),
                                                                     antiNullNumber(DataGridView1.CurrentRow.Cells("harga").Value),
                                                                     DataGridView1.CurrentRow.Cells("diskon").Value,
                                                                     antiNullNumber(DataGridView1.CurrentRow.Cells("diskon_qty").Value),
                                                                     antiNullNumber(DataGridView1.CurrentRow.Cells("diskon_rupiah_global").Value)
                                                                     )
        ' diskon_variabel is read only after the total call, so this line must stay after it.
        DataGridView1.CurrentRow.Cells("diskon_rupiah").Value = diskon_variabel
        ' Worked from the gross amount, quantity times price, together with the rupiah discount
        ' and the per-quantity discount.
        DataGridView1.CurrentRow.Cells("diskon_rupiah_qty").Value = HitungDiscQty(antiNullNumber(DataGridView1.CurrentRow.Cells("qty").Value) * antiNullNumber(DataGridView1.CurrentRow.Cells("harga").Value), antiNullNumber(DataGridView1.CurrentRow.Cells("diskon_rupiah").Value), antiNullNumber(DataGridView1.CurrentRow.Cells("qty").Value), antiNullNumber(DataGridView1.CurrentRow.Cells("diskon_qty").Value))
        ' Commission is worked from the finished row total and the row's commission rate.
        DataGridView1.CurrentRow.Cells("hasil_komisi").Value = HitungKomisi(antiNullNumber(DataGridView1.CurrentRow.Cells("total").Value), antiNullNumber(DataGridView1.CurrentRow.Cells("komisi").Value))
        ' Sale totals are refreshed last, after every cell of the row is final.
        HitungTotalDGV()
    End Sub
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try
            ' Row numbers start at 1.
            Dim indexStr = (e.RowIndex + 1).ToString()

            Dim textSize = e.Graphics.MeasureString(indexStr, Me.Font)

            ' The header only ever grows, to fit the text plus 20 pixels. For example, row 100 may
            ' widen a header that was sized for row 9.
            If DataGridView1.RowHeadersWidth < textSize.Width + 20 Then
                DataGridView1.RowHeadersWidth = CInt(textSize.Width + 20)
            End If

            Dim indexBrush As Brush = SystemBrushes.ControlText

            ' The number is drawn 15 pixels in from the row's left edge and centred vertically in
            ' the row.
            e.Graphics.DrawString(indexStr, Me.Font, indexBrush, e.RowBounds.Location.X + 15, e.RowBounds.Location.Y + ((e.RowBounds.Height - textSize.Height) / 2))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clears the whole sale: text boxes, workshop data and all grid rows. It then recalculates
    ''' totals and hides the serial number and warehouse columns.
    ''' </summary>
    Sub BersihTombolTotal()
        BersihTextbox()
        bersihBengkelNew()
        dtPOSTransaksi.Rows.Clear()
        HitungTotalDGV()
        DataGridView1.Columns("serial_number").Visible = False
        DataGridView1.Columns("idgudang").Visible = False
    End Sub
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUlangNota.Click
        ' Asks for confirmation first, and nothing is cleared on No.
        Dim result As DialogResult = MessageBox.Show("Yakin Bersihkan Nota?",
                                         "Konfirmasi",
                                         MessageBoxButtons.YesNo,
                                         MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            BersihTombolTotal()
        End If
    End Sub
    Private Sub btCariItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCariItem.Click
        ' A customer name or code is required. With the workshop module on, a vehicle type is also
        ' required.
        If cbNamaCust.Text = "" And cbKodeCust.Text = "" Then
            msgboxError("Harap isi customer dahulu")
            Exit Sub
        ElseIf Modul_BengkelMotor Then
            If cbTipeKendaraan.SelectedValue = Nothing Then
                msgboxError("Harap Pilih / Isi Data Kendaraan Dahulu")
                Exit Sub
            End If
        End If
        ' A fresh selection table is built for each search, and cariItem fills it while it is
        ' shown modally.
        dtPilihan_Cari_ItemBarang = New DataTable
        BuatTable(dtPilihan_Cari_ItemBarang)
        Dim cariItem_REF As New cariItem
        cariItem_REF.ApakahPerluSatuan2 = True
        cariItem_REF.Darimana = "item"
        If cbTipeKendaraan.SelectedValue = Nothing Then
            ' Zero is passed when no vehicle type is selected.
            cariItem_REF.IDTipeKendaraan = 0
        Else
            cariItem_REF.IDTipeKendaraan = cbTipeKendaraan.SelectedValue
        End If
        cariItem_REF.perluInfoLevelharga = True
        cariItem_REF.level_harga_customer = levelHargaCust
        cariItem_REF.ShowDialog()
        ' A non-empty CariItemVarPOS after the dialog closes signals that items were chosen.
        If CariItemVarPOS <> "" Then
            Try
                For a As Integer = 0 To dtPilihan_Cari_ItemBarang.Rows.Count - 1
                    Dim tablerow As DataRow = dtPOSTransaksi.NewRow()
                    tablerow("jenis") = dtPilihan_Cari_ItemBarang(a)("jenis")
                    tablerow("kodebarang") = dtPilihan_Cari_ItemBarang(a)("kodebarang")
                    tablerow("nama_barang") = dtPilihan_Cari_ItemBarang(a)("nama_barang")
                    tablerow("satuan") = dtPilihan_Cari_ItemBarang(a)("satuan")
                    ' Each chosen item starts with quantity 1 and every discount at zero.
                    tablerow("qty") = 1
                    ' With TanpaHarga set, both selling and purchase price are zero.
                    If TanpaHarga Then
                        tablerow("harga") = 0
                        tablerow("harga_beli") = 0
                    Else
                        tablerow("harga") = dtPilihan_Cari_ItemBarang(a)("harga")
                        tablerow("harga_beli") = dtPilihan_Cari_ItemBarang(a)("harga_beli")
                    End If

                    tablerow("diskon") = 0
                    tablerow("diskon_rupiah") = 0
                    tablerow("diskon_qty") = 0
                    tablerow("diskon_rupiah_qty") = 0
                    tablerow("diskon_rupiah_global") = 0
                    tablerow("total") = tablerow("harga")
                    tablerow("komisi") = dtPilihan_Cari_ItemBarang(a)("komisi")
                    ' Commission percent of total times quantity. For example, 5% on 20000 with
                    ' quantity 1 gives 1000.
                    tablerow("hasil_komisi") = (dtPilihan_Cari_ItemBarang(a)("komisi") / 100) * tablerow("total") * tablerow("qty")
                    tablerow("barcode") = dtPilihan_Cari_ItemBarang(a)("barcode")
                    ' The sequence number is the row count plus 1, taken before the row is added,
                    ' so rows added in one pass get consecutive numbers.
                    tablerow("urutan") = dtPOSTransaksi.Rows.Count + 1
                    tablerow("idbarang") = dtPilihan_Cari_ItemBarang(a)("idbarang")
                    tablerow("idsatuan") = dtPilihan_Cari_ItemBarang(a)("idsatuan")
                    tablerow("is_ksg") = 0
                    tablerow("level_harga") = levelHargaCust
                    tablerow("qty_satuan") = dtPilihan_Cari_ItemBarang(a)("qty_satuan")
                    tablerow("total_qty_satuan") = tablerow("qty") * tablerow("qty_satuan")
                    tablerow("satuan_kecil") = dtPilihan_Cari_ItemBarang(a)("satuan_kecil")
                    dtPOSTransaksi.Rows.Add(tablerow)
                Next
                ' The selection state is reset so the next search starts empty.
                CariItemVarPOS = ""
                CariItemUrutanVarPOS = ""
                dtPilihan_Cari_ItemBarang.Rows.Clear()
                HitungTotalDGV()
            Catch ex As Exception
            End Try
            ' Moves the grid to the newest row by the urutan column.
            GridviewPindahkanBarisDanFokus(DataGridView1, "urutan")
        End If
        ' The item list is reloaded only when the flag is set, and the flag is cleared afterwards.
        If PerluRefresh Then
            LoadBarang()
            PerluRefresh = False
        End If
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btHapusItem.Click
        Try
            Dim result As DialogResult = MessageBox.Show("Yakin " & DataGridView1.CurrentRow.Cells("nama_barang").Value & " Data Dihapus?",
                                         "Konfirmasi",
                                         MessageBoxButtons.YesNo,
                                         MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                ' The row is removed from the data table by matching its urutan value, not by grid
                ' position.
                ClearData(dtPOSTransaksi, DataGridView1.CurrentRow.Cells("urutan").Value, True, "urutan")
                HitungTotalDGV()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cbNamaCust_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbNamaCust.KeyDown, cbKodeCust.KeyDown
        If e.KeyData = Keys.Enter Then
            ' Enter in either combo copies the name combo's selection to the code combo, then
            ' loads the customer.
            cbKodeCust.SelectedValue = cbNamaCust.SelectedValue
            cariCust()
        End If
    End Sub
    Private Sub cbNamaCust_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbNamaCust.SelectedIndexChanged
        ' Ignored until the first load has finished.
        If SelesaiLoadPertama Then
            ' Returns when the change came from the code combo, which stops the two combos from
            ' updating each other in a loop.
            If dariKodeCust Then Exit Sub
            ' The flag is set only while the code combo is updated, so a change raised during that
            ' assignment can be traced back here.
            dariNamaCust = True
            cbKodeCust.SelectedValue = cbNamaCust.SelectedValue
            dariNamaCust = False
            cariCust()
        End If
    End Sub
    Private Sub tbnamabarang_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbnamabarang.KeyDown
        ' The item table is replaced on every key press, not only on Enter.
        dtItem1 = New DataTable
        If e.KeyData = Keys.Enter Then
            If tbnamabarang.Text <> "" Then
                ' Enter with non-empty text searches by the typed name, with an empty first
                ' argument and 0 as the third.
                PanggilDataPertama("", tbnamabarang.Text, 0)
            End If
        End If

    End Sub

End Class
