' Looks up a customer by code or by name, but only after isSelesaiLoadPertama is True. It also
' hands the current transaction to a split-bill dialog. The split handler gives formSplitBill
' copies of the transaction and staff tables along with the header values, and shows it modally.
' It then removes each entry listed in urutanSplitBill from dtPOSTransaksi, recomputes totals and
' saves.
Imports MySql.Data.MySqlClient

Partial Public Class transakiFormHotel
    Inherits System.Windows.Forms.Form

    Friend WithEvents dtpNota As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbSumber As System.Windows.Forms.ComboBox
    Friend WithEvents cbmarkup As System.Windows.Forms.CheckBox

    Public StatusEdit As Boolean
    Private isSelesaiLoadPertama As Boolean

    ''' <summary>
    ''' Searches by name with an empty code; calls made before isSelesaiLoadPertama is True do
    ''' nothing.
    ''' </summary>
    Sub MencariCustDariNamaCust()
        If isSelesaiLoadPertama = True Then
            CariCust("", ComboBox1.Text)
        End If

    End Sub
    Sub MencariCustDariKodeCust()
        If isSelesaiLoadPertama = True Then
            CariCust(TextBox2.Text, "")
        End If
    End Sub

    Private Sub TextBox2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        ' KeyData carries modifiers, so only a plain Enter starts the lookup; Shift+Enter does not
        ' match.
        If e.KeyData = Keys.Enter Then
            MencariCustDariKodeCust()
        End If
    End Sub


    Private Sub SplitNotaBillToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SplitNotaBillToolStripMenuItem.Click
        ' Splitting needs a note in saved/edit state; otherwise only an error message is shown.
        If StatusEdit = True Then
            Dim fe As New formSplitBill
            fe.dtSplitBill_SplitBill = dtPOSTransaksi.Copy
            fe.cbMarkup_splitBill = cbmarkup.CheckState
            fe.KodeCustomer_splitBill = TextBox2.Text
            fe.TanggalNota_SplitBill = dtpNota.Value
            fe.hasilPajak_splitBill = HasilPajak()
            fe.NamaSUmber_SplitBill = cbSumber.Text
            fe.queriPendukungPetugas_SplitBill = QueriPendukung_petugas()
            fe.dtPetugas_splitBill = dtPetugas.Copy
            fe.ShowDialog()
            fe.Dispose()

            ' An empty value means nothing is removed and nothing is saved. For "3,5," the split
            ' gives "3", "5" and "", and the blank entry is skipped.
            If urutanSplitBill <> "" Then
                Dim arrKeluarin() As String = urutanSplitBill.Split(",")
                For i As Integer = 0 To arrKeluarin.Count - 1
                    If antiNullString(arrKeluarin(i)) <> "" Then
                        ClearData(dtPOSTransaksi, arrKeluarin(i), True, "urutan")
                    End If
                Next
                ' Cleared so a later split does not reapply these entries.
                urutanSplitBill = ""

                ' Totals are recomputed after the removals and before queriSimpanTransaksi runs.
                HitungTotalDGV()
                queriSimpanTransaksi()
            End If

        Else
            msgboxError("Nota harus posisi tersimpan/edit")
        End If
    End Sub

    Private Sub DataGridView1_MouseClick(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The menu opens at the click point, relative to the grid.
            Me.ContextMenuStrip1.Show(DirectCast(sender, Control), e.Location)
        End If

    End Sub

End Class
