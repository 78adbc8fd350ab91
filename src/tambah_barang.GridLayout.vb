' Helpers for the dgv_satuanDetil grid: zeroing and locking its price columns, labelling and
' placing columns, and handing out successive display positions.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Partial Public Class tambah_barang
    Inherits System.Windows.Forms.Form

    Public Sub EnableHbeli(ByVal Statusnya As Boolean)
        ' Every row's buy and sell price is reset to 0, whatever Statusnya is.
        For i As Integer = 0 To dgv_satuanDetil.Rows.Count - 1
            dgv_satuanDetil.Rows(i).Cells("harga_beli").Value = 0
            dgv_satuanDetil.Rows(i).Cells("harga_jual").Value = 0
        Next

        ' The columns are locked or unlocked only when rows exist; True makes both read-only.
        If dgv_satuanDetil.Rows.Count > 0 Then
            dgv_satuanDetil.Columns("harga_beli").ReadOnly = Statusnya
            dgv_satuanDetil.Columns("harga_jual").ReadOnly = Statusnya
        End If


    End Sub

    Public Sub AturDGVNamadanIndex(namaKolom As String, namaHeader As String, DisplayUrut As Integer, Optional Formatnya As String = "")
        dgv_satuanDetil.Columns(namaKolom).HeaderText = namaHeader
        dgv_satuanDetil.Columns(namaKolom).DisplayIndex = DisplayUrut
        ' An empty format keeps the column's existing format.
        If Formatnya <> "" Then
            dgv_satuanDetil.Columns(namaKolom).DefaultCellStyle.Format = Formatnya
        End If

    End Sub
    Public Function PenambahDisplayIndex()
        ' The counter is raised before returning, so from 0 the calls yield 1, then 2.
        NilaiDisplayIndex = NilaiDisplayIndex + 1
        Return NilaiDisplayIndex
    End Function

End Class
