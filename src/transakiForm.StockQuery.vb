' Builds one SQL text that records stock-card movements for the ITEM rows of dtTransaksiTable.
' QueriStok reads DariMana to choose the kind of transaction and writes one kartu_stok tuple per
' row. Each tuple books the quantity as either masuk or keluar. For outgoing sales rows it also
' appends the text returned by PotongStokExpiredFIFO after the insert. NilaiSql quotes and escapes
' every row value placed in the text, and the caller receives one string to run.
Imports MySql.Data.MySqlClient
Partial Public Class transakiForm
    Inherits System.Windows.Forms.Form

#Region "ubahqty"
    ''' <summary>
    ''' Returns an empty string when the table has no rows or has no ITEM rows. Otherwise it returns
    ''' one multi-row INSERT ending in ";", followed by any FIFO stock statements.
    ''' </summary>
    Public Function QueriStok()
        ' Counts the rows skipped because their jenis is not ITEM. This count is compared with the
        ' row total at the end.
        Dim n As Integer = 0
        Dim str As String = ""
        ' Collects PotongStokExpiredFIFO output separately so that it follows the finished INSERT
        ' and is not placed inside its VALUES list.
        Dim strstok As String = ""
        If dtTransaksiTable.Rows.Count > 0 Then
            ' Columns awal and akhir are always written as 0 here; only masuk or keluar carries
            ' the quantity.
            str &= " insert into kartu_stok (idtransaksi,awal,masuk,keluar,akhir,idbarang,waktu,idgudang) VALUES"
            For i = 0 To dtTransaksiTable.Rows.Count - 1
                If dtTransaksiTable.Rows(i).Item("jenis") = "ITEM" Then
                    If DariMana = "salesinvoice" Then
                        ' Quantity is converted to base units by the subquery. For example, a qty
                        ' of 3 in a unit whose qty_satuan is 12 stores 36 in keluar. The literal
                        ' xx11xx is written as-is in the idtransaksi slot and is not replaced in
                        ' this method.
                        str &= " (xx11xx,0,0," & NilaiSql(dtTransaksiTable.Rows(i).Item("qty")) & "*(select qty_satuan from m_barang_detail where idrec_satuan=(SELECT idrec FROM m_satuan WHERE nama_satuan='" & MySqlHelper.EscapeString(dtTransaksiTable.Rows(i).Item("satuan").ToString()) & "') and idrec_barang=" & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & "),0," & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & ",'" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & NilaiSql(dtTransaksiTable.Rows(i).Item("idgudang")) & ")"
                        ' This call and the one for a salesretur row with status 2 are the only
                        ' places that call PotongStokExpiredFIFO.
                        strstok &= PotongStokExpiredFIFO(dtTransaksiTable.Rows(i).Item("idbarang"), dtTransaksiTable.Rows(i).Item("qty"), 0, dtTransaksiTable.Rows(i).Item("satuan"), 0)
                    End If
                    If DariMana = "salesretur" Then
                        ' Status 1 books the return into stock (masuk), and status 2 books it out
                        ' (keluar). A buyretur row uses the opposite mapping.
                        If dtTransaksiTable.Rows(i).Item("status_retur") = 1 Then
                            str &= " (xx11xx,0," & NilaiSql(dtTransaksiTable.Rows(i).Item("qty")) & "*(select qty_satuan from m_barang_detail where idrec_satuan=(SELECT idrec FROM m_satuan WHERE nama_satuan='" & MySqlHelper.EscapeString(dtTransaksiTable.Rows(i).Item("satuan").ToString()) & "') and idrec_barang=" & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & "),0,0," & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & ",'" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & NilaiSql(dtTransaksiTable.Rows(i).Item("idgudang")) & ")"
                        ElseIf dtTransaksiTable.Rows(i).Item("status_retur") = 2 Then
                            str &= " (xx11xx,0,0," & NilaiSql(dtTransaksiTable.Rows(i).Item("qty")) & "*(select qty_satuan from m_barang_detail where idrec_satuan=(SELECT idrec FROM m_satuan WHERE nama_satuan='" & MySqlHelper.EscapeString(dtTransaksiTable.Rows(i).Item("satuan").ToString()) & "') and idrec_barang=" & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & "),0," & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & ",'" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & NilaiSql(dtTransaksiTable.Rows(i).Item("idgudang")) & ")"
                            strstok &= PotongStokExpiredFIFO(dtTransaksiTable.Rows(i).Item("idbarang"), dtTransaksiTable.Rows(i).Item("qty"), 0, dtTransaksiTable.Rows(i).Item("satuan"), 0)
                        End If
                    End If
                    If DariMana = "buyretur" Then
                        If dtTransaksiTable.Rows(i).Item("status_retur") = 1 Then
                            str &= " (xx11xx,0,0," & NilaiSql(dtTransaksiTable.Rows(i).Item("qty")) & "*(select qty_satuan from m_barang_detail where idrec_satuan=(SELECT idrec FROM m_satuan WHERE nama_satuan='" & MySqlHelper.EscapeString(dtTransaksiTable.Rows(i).Item("satuan").ToString()) & "') and idrec_barang=" & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & "),0," & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & ",'" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & NilaiSql(dtTransaksiTable.Rows(i).Item("idgudang")) & ")"
                        ElseIf dtTransaksiTable.Rows(i).Item("status_retur") = 2 Then
                            str &= " (xx11xx,0," & NilaiSql(dtTransaksiTable.Rows(i).Item("qty")) & "*(select qty_satuan from m_barang_detail where idrec_satuan=(SELECT idrec FROM m_satuan WHERE nama_satuan='" & MySqlHelper.EscapeString(dtTransaksiTable.Rows(i).Item("satuan").ToString()) & "') and idrec_barang=" & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & "),0,0," & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & ",'" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & NilaiSql(dtTransaksiTable.Rows(i).Item("idgudang")) & ")"
                        End If
                    End If
                    If DariMana = "buyinvoice" Then
                        str &= " (xx11xx,0," & NilaiSql(dtTransaksiTable.Rows(i).Item("qty")) & "*(select qty_satuan from m_barang_detail where idrec_satuan=(SELECT idrec FROM m_satuan WHERE nama_satuan='" & MySqlHelper.EscapeString(dtTransaksiTable.Rows(i).Item("satuan").ToString()) & "') and idrec_barang=" & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & "),0,0," & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & ",'" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & NilaiSql(dtTransaksiTable.Rows(i).Item("idgudang")) & ")"
                    End If
                    If DariMana = "koreksistok" Or DariMana = "stokopname" Then
                        ' The sign of qty picks the column, and Math.Abs stores the magnitude. For
                        ' example, -2.5 is written as '2.5' in keluar. InvariantCulture keeps the
                        ' decimal point as a dot whatever the machine locale is.
                        If dtTransaksiTable.Rows(i).Item("qty") > 0 Then
                            str &= " (xx11xx,0," & NilaiSql(Convert.ToString(Math.Abs(dtTransaksiTable.Rows(i).Item("qty")), System.Globalization.CultureInfo.InvariantCulture)) & "*(select qty_satuan from m_barang_detail where idrec_satuan=(SELECT idrec FROM m_satuan WHERE nama_satuan='" & MySqlHelper.EscapeString(dtTransaksiTable.Rows(i).Item("satuan").ToString()) & "') and idrec_barang=" & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & "),0,0," & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & ",'" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & NilaiSql(dtTransaksiTable.Rows(i).Item("idgudang")) & ")"
                        ElseIf dtTransaksiTable.Rows(i).Item("qty") < 0 Then
                            str &= " (xx11xx,0,0," & NilaiSql(Convert.ToString(Math.Abs(dtTransaksiTable.Rows(i).Item("qty")), System.Globalization.CultureInfo.InvariantCulture)) & "*(select qty_satuan from m_barang_detail where idrec_satuan=(SELECT idrec FROM m_satuan WHERE nama_satuan='" & MySqlHelper.EscapeString(dtTransaksiTable.Rows(i).Item("satuan").ToString()) & "') and idrec_barang=" & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & "),0," & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & ",'" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & NilaiSql(dtTransaksiTable.Rows(i).Item("idgudang")) & ")"
                        ElseIf dtTransaksiTable.Rows(i).Item("qty") = 0 Then
                            ' A zero correction still writes a row, with all four quantities set
                            ' to 0.
                            str &= " (xx11xx,0,0,0,0," & NilaiSql(dtTransaksiTable.Rows(i).Item("idbarang")) & ",'" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & NilaiSql(dtTransaksiTable.Rows(i).Item("idgudang")) & ")"
                        End If
                    End If
                    ' The separator depends on the row index, not on the last ITEM row. So a
                    ' non-ITEM last row leaves a trailing comma, which the later trim-and-replace
                    ' step turns into ";".
                    If i <> (dtTransaksiTable.Rows.Count - 1) Then str &= " , " Else str &= " ;"
                Else
                    n += 1
                End If
            Next
        Else
            Return ""
        End If
        ' Trimming removes the padding spaces around the final separator so that the next step
        ' cuts exactly that one character.
        str = str.Trim
        If str.Length > 0 Then
            ' Replaces the final "," or ";" with ";" to close the INSERT before the FIFO text is
            ' appended.
            str = str.Substring(0, str.Length - 1) & ";"
            str &= strstok
        End If
        ' When every row was skipped, str holds only the INSERT header with no values, so an empty
        ' string is returned instead.
        If n = dtTransaksiTable.Rows.Count Then
            Return ""
        End If
        Return str
    End Function

    Private Function NilaiSql(ByVal nilai As Object) As String
        ' Concatenating with "" turns Nothing into an empty string. Every value is returned
        ' quoted, for example 5 becomes '5', and MySQL converts it back to a number in the
        ' arithmetic.
        Dim teks As String = "" & nilai
        Return "'" & MySqlHelper.EscapeString(teks) & "'"
    End Function
#End Region
End Class
