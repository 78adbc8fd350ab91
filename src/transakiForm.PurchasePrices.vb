Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Globalization

Partial Public Class transakiForm
    Inherits System.Windows.Forms.Form

#Region "simpan harga beli"
    ''' <summary>
    ''' Builds, without executing, one string of semicolon-terminated UPDATE statements for
    ''' m_barang_detail from grid rows whose update_harga_beli or update_harga_jual cell is ticked,
    ''' and only when DariMana is "buyinvoice".
    ''' </summary>
    Public Function SimpanHargaBeli()
        Dim qUPdateDetail As String = ""

        ' Set once per flagged row and shared by that row's purchase-price and selling-price
        ' statements, so both write the same margin values.
        Dim H_laba_selisih As Double
        Dim H_laba_persentase As Double

        If DariMana = "buyinvoice" Then
            For baris As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Margins are computed only for rows with a flag, and rows with neither flag emit
                ' nothing, so values left from an earlier row are never written for them.
                If CBool(DataGridView1.Rows(baris).Cells("update_harga_beli").Value) Or CBool(DataGridView1.Rows(baris).Cells("update_harga_jual").Value) Then
                    H_laba_selisih = Math.Round(HitungSelisihProfir_dariModaldanJual(DataGridView1.Rows(baris).Cells("harga").Value, DataGridView1.Rows(baris).Cells("harga_jual").Value), 2)
                    ' The percentage uses the purchase price and the difference already rounded to
                    ' two decimals, and Math.Round without digits then rounds it to a whole
                    ' number, halves to even (2.5 gives 2).
                    H_laba_persentase = Math.Round(HitungLabaPersen_DariHargaJual(DataGridView1.Rows(baris).Cells("harga").Value, Math.Round(HitungSelisihProfir_dariModaldanJual(DataGridView1.Rows(baris).Cells("harga").Value, DataGridView1.Rows(baris).Cells("harga_jual").Value), 2)))

                End If

                ' A row with both flags yields two statements for the same item and unit, with the
                ' purchase-price one first.
                If CBool(DataGridView1.Rows(baris).Cells("update_harga_beli").Value) Then
                    qUPdateDetail = qUPdateDetail & "update m_barang_detail set harga_beli=" & NilaiAngkaSql(DataGridView1.Rows(baris).Cells("harga").Value)
                    qUPdateDetail = qUPdateDetail & " ,laba_selisih=" & NilaiAngkaSql(H_laba_selisih)
                    qUPdateDetail = qUPdateDetail & " ,laba_persen=" & H_laba_persentase
                    ' Each statement is keyed by the idbarang and idsatuan pair, so only that
                    ' unit's detail row changes.
                    qUPdateDetail = qUPdateDetail & " where idrec_barang=" & NilaiAngkaSql(DataGridView1.Rows(baris).Cells("idbarang").Value) & " and idrec_satuan=" & NilaiAngkaSql(DataGridView1.Rows(baris).Cells("idsatuan").Value) & ";"
                End If

                If CBool(DataGridView1.Rows(baris).Cells("update_harga_jual").Value) Then
                    ' All five selling-price levels are written from the grid together.
                    qUPdateDetail = qUPdateDetail & "update m_barang_detail set harga_jual=" & NilaiAngkaSql(DataGridView1.Rows(baris).Cells("harga_jual").Value)
                    qUPdateDetail = qUPdateDetail & " ,harga_jual2=" & NilaiAngkaSql(DataGridView1.Rows(baris).Cells("harga_jual2").Value)
                    qUPdateDetail = qUPdateDetail & " ,harga_jual3=" & NilaiAngkaSql(DataGridView1.Rows(baris).Cells("harga_jual3").Value)
                    qUPdateDetail = qUPdateDetail & " ,harga_jual4=" & NilaiAngkaSql(DataGridView1.Rows(baris).Cells("harga_jual4").Value)
                    qUPdateDetail = qUPdateDetail & " ,harga_jual5=" & NilaiAngkaSql(DataGridView1.Rows(baris).Cells("harga_jual5").Value)

                    qUPdateDetail = qUPdateDetail & " ,laba_selisih=" & NilaiAngkaSql(H_laba_selisih)
                    qUPdateDetail = qUPdateDetail & " ,laba_persen=" & H_laba_persentase
                    qUPdateDetail = qUPdateDetail & " where idrec_barang=" & NilaiAngkaSql(DataGridView1.Rows(baris).Cells("idbarang").Value) & " and idrec_satuan=" & NilaiAngkaSql(DataGridView1.Rows(baris).Cells("idsatuan").Value) & ";"
                End If
            Next
        End If

        ' Returns an empty string when DariMana is not "buyinvoice" or no row is flagged.
        Return qUPdateDetail

    End Function

#End Region

End Class
