' Recalculates purchase prices in the dgv_satuanDetil unit rows from one reference row, then
' refreshes each changed row's margin and margin percentage through
' HitungSelisihProfir_dariModaldanJual and HitungLabaPersen_DariHargaJual. Button5 scales prices
' up from the first row, while Button16 scales them down from the last row the loops reach.
Partial Public Class tambah_barang
    Inherits System.Windows.Forms.Form

    'hitu laba yang barang detilll

    Sub HitungUlangHargaBeli(ByVal dariTerakhir As Boolean)
        Dim i As Integer
        Dim awal As Integer = 0
        Dim akhir As Integer = 0
        Dim rindex As Integer
        If dariTerakhir = False Then

            awal = 0
            ' The grid's final row is never read or written, and with fewer than three rows
            ' nothing changes.
            akhir = dgv_satuanDetil.Rows.Count - 2
            For rindex = awal To akhir
                If rindex <> awal Then
                    ' Row 0 is the base: with base price 1000 and qty_satuan 12, this row gets
                    ' 12000.
                    dgv_satuanDetil.Rows(rindex).Cells("harga_beli").Value = _
                                               dgv_satuanDetil.Rows(awal).Cells("harga_beli").Value _
                                               * dgv_satuanDetil.Rows(rindex).Cells("qty_satuan").Value

                    ' The margin must follow the new purchase price, and the percentage reads that
                    ' margin, so these two steps keep this order.
                    dgv_satuanDetil.Rows(rindex).Cells("laba_selisih").Value = HitungSelisihProfir_dariModaldanJual(
                                                                    dgv_satuanDetil.Rows(rindex).Cells("harga_beli").Value, dgv_satuanDetil.Rows(rindex).Cells("harga_jual").Value)
                    dgv_satuanDetil.Rows(rindex).Cells("laba_persen").Value = HitungLabaPersen_DariHargaJual(
                                                                    dgv_satuanDetil.Rows(rindex).Cells("harga_beli").Value, dgv_satuanDetil.Rows(rindex).Cells("laba_selisih").Value)
                End If
            Next
        Else
            ' Here the reference is the second-to-last grid row, and it is never overwritten
            ' itself.
            awal = dgv_satuanDetil.Rows.Count - 2
            akhir = 0
            For rindex = awal To akhir Step -1
                ' Each pass writes the row above rindex, so stopping at rindex 1 makes row 0 the
                ' final row written.
                If rindex <> akhir Then
                    Dim mind_minnya As Integer
                    If rindex = akhir Then
                        mind_minnya = 0
                    Else
                        mind_minnya = rindex - 1
                    End If

                    ' The price is divided by the quantity ratio: a reference of 12000 at qty 12
                    ' gives 12000/(12/1) = 1000 for a qty-1 row.
                    dgv_satuanDetil.Rows(mind_minnya).Cells("harga_beli").Value = dgv_satuanDetil.Rows(awal).Cells("harga_beli").Value / (dgv_satuanDetil.Rows(awal).Cells("qty_satuan").Value / dgv_satuanDetil.Rows(mind_minnya).Cells("qty_satuan").Value)
                    dgv_satuanDetil.Rows(mind_minnya).Cells("laba_selisih").Value = HitungSelisihProfir_dariModaldanJual(
                                                                 dgv_satuanDetil.Rows(mind_minnya).Cells("harga_beli").Value, dgv_satuanDetil.Rows(mind_minnya).Cells("harga_jual").Value)
                    dgv_satuanDetil.Rows(mind_minnya).Cells("laba_persen").Value = HitungLabaPersen_DariHargaJual(
                                                                     dgv_satuanDetil.Rows(mind_minnya).Cells("harga_beli").Value, dgv_satuanDetil.Rows(mind_minnya).Cells("laba_selisih").Value)
                End If
            Next
        End If
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Uses the first row as the fixed price.
        HitungUlangHargaBeli(False)

    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' Uses the last counted row as the fixed price.
        HitungUlangHargaBeli(True)
    End Sub


End Class
