' Turns the branch grid into one SQL script that empties m_cabang and inserts one row per grid
' row, and keeps four limit checkboxes tied to their numeric inputs. Esc and NilaiSql format every
' cell value as a SQL literal. A button-column click removes a branch row from the grid, so it is
' left out of the next script.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports System.Globalization

Partial Public Class opsion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Joining with an empty string turns Nothing into empty text before escaping. The result has
    ''' no surrounding quotes, so callers must add them.
    ''' </summary>
    Private Function Esc(ByVal nilai As Object) As String
        Return MySqlHelper.EscapeString("" & nilai)
    End Function

    ''' <summary>
    ''' Booleans become TRUE/FALSE. Text that parses as an invariant-culture decimal is written
    ''' unquoted, so "12" gives 12 and "1e3" gives 1000. Anything else, including Nothing, is
    ''' escaped and quoted, so Nothing gives ''.
    ''' </summary>
    Private Function NilaiSql(ByVal nilai As Object) As String
        If TypeOf nilai Is Boolean Then
            Return If(CBool(nilai), "TRUE", "FALSE")
        End If
        Dim angka As Decimal
        If nilai IsNot Nothing AndAlso Not IsDBNull(nilai) AndAlso
            Decimal.TryParse(Convert.ToString(nilai, CultureInfo.InvariantCulture), NumberStyles.Float, CultureInfo.InvariantCulture, angka) Then
            Return angka.ToString(CultureInfo.InvariantCulture)
        End If
        Return "'" & Esc(nilai) & "'"
    End Function

    ''' <summary>
    ''' The script starts with a delete, so if it runs in full the table ends up holding exactly the
    ''' grid rows. The loop stops one short of Rows.Count, which leaves out the grid's last row.
    ''' </summary>
    Public Function SimpanCabang() As Object
        Dim sts As String = ""
        sts = "delete from m_cabang;"

        With DataGridView1
            For i As Integer = 0 To .Rows.Count - 2
                With .Rows(i)
                    ' Only idcabang, aktif and default go through NilaiSql and can come out
                    ' unquoted; port and every other column are always quoted text. For example, a
                    ' checked aktif cell gives TRUE.
                    sts = sts &
                        " insert into m_cabang (`idcabang`,`kodecabang`,`namacabang`,`alamat`,`telp`,`email`," &
                        " `keterangan`,`ip_jaringan`,`network_name`,`aktif`" &
                        " ,`kode_nota`,`huruf_nota`,`namafile_logo`" &
                        " ,`user_db`,`pass_db`,`nama_db`,`port`,`footer1`,`footer2`,`footer3`,`default`) values " &
                        "(" & NilaiSql(.Cells("dgvcabang_idcabang").Value) & ",'" & Esc(.Cells("dgvcabang_kode").Value) & "','" & Esc(.Cells("dgvcabang_nama").Value) & "','" & Esc(.Cells("dgvcabang_alamat").Value) & "','" & Esc(.Cells("dgvcabang_telp").Value) & "','" & Esc(.Cells("dgvcabang_email").Value) & "'" &
                        ",'" & Esc(.Cells("dgvcabang_keterangan").Value) & "','" & Esc(.Cells("dgvcabang_ip").Value) & "','" & Esc(.Cells("dgvcabang_networkname").Value) & "'," & NilaiSql(.Cells("dgvcabang_aktif").Value) &
                        ",'" & Esc(.Cells("dgvcabang_kodenota").Value) & "','" & Esc(.Cells("dgvcabang_hurufnota").Value) & "','" & Esc(.Cells("dgvcabang_namafilelogo").Value) & "'" &
                        ",'" & Esc(.Cells("dgvcabang_userdb").Value) & "','" & Esc(.Cells("dgvcabang_passdb").Value) & "','" & Esc(.Cells("nama_db").Value) & "','" & Esc(.Cells("dgvcabang_portdb").Value) & "','" & Esc(.Cells("kolom_footer1").Value) & "','" & Esc(.Cells("kolom_footer2").Value) & "','" & Esc(.Cells("kolom_footer3").Value) & "'," & NilaiSql(.Cells("default_kolom").Value) & ");"
                End With
            Next
        End With

        Return sts
    End Function
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
    Handles DataGridView1.CellClick

        ' Header clicks have an index of -1 and are skipped. The new-row placeholder is also
        ' skipped, because RemoveAt throws on it.
        If e.ColumnIndex >= 0 AndAlso e.RowIndex >= 0 AndAlso TypeOf sender.Columns(e.ColumnIndex) Is DataGridViewButtonColumn AndAlso Not DataGridView1.Rows(e.RowIndex).IsNewRow Then
            DataGridView1.Rows.RemoveAt(e.RowIndex)

        End If
    End Sub
    Private Sub DataGridView1_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles DataGridView1.CellPainting
        Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cbLimitKodeSupplier_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLimitKodeSupplier.CheckedChanged
        RubahCheckBoxLimit(nud_limit_kodesupplier, cbLimitKodeSupplier)
    End Sub

    Private Sub cbLimitKodeCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLimitKodeCustomer.CheckedChanged
        RubahCheckBoxLimit(nud_limit_kodecustomer, cbLimitKodeCustomer)
    End Sub

    Private Sub cbLimitKodePegawai_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLimitKodePegawai.CheckedChanged
        RubahCheckBoxLimit(nud_limit_kodepegawai, cbLimitKodePegawai)
    End Sub

    Private Sub cbLimitKodeBarang_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLimitKodeBarang.CheckedChanged
        RubahCheckBoxLimit(nud_limit_kodebarang, cbLimitKodeBarang)
    End Sub
    ''' <summary>
    ''' Unchecking disables the input and resets it to 0, so a disabled limit always reads 0. This
    ''' assumes the input's Minimum is at most 0.
    ''' </summary>
    Sub RubahCheckBoxLimit(ByVal nudnya As NumericUpDown, ByVal checkboxnya As CheckBox)
        If checkboxnya.Checked Then
            nudnya.Enabled = True
        Else
            nudnya.Enabled = False
            nudnya.Value = 0
        End If
    End Sub

End Class
