' Fills the user combo box with active logins, and resets the four access grids so they can be
' filled again.
Imports MySql.Data.MySqlClient

Partial Public Class ManagementAkses
    Inherits System.Windows.Forms.Form

    Sub loadUser()
        Dim sqlInit As String
        Dim dt As DataTable
        sqlInit = "SELECT username9, idrec FROM `login` WHERE aktif=1 ORDER BY username9 ASC"

        dt = New DataTable


        LoadTable(sqlInit, dt)

        ' SuksesKoneksi is checked after LoadTable; when it is False the combo box keeps whatever
        ' binding it already had.
        If SuksesKoneksi = False Then

            Exit Sub
        End If

        ' With no active users the combo box is not rebound, so any earlier list stays shown.
        If dt.Rows.Count > 0 Then
            ComboBox1.DataSource = dt
            ComboBox1.ValueMember = "idrec"
            ComboBox1.DisplayMember = "username9"
        End If
    End Sub

    Sub BersihaknDGV()
        dgvMaster.DataSource = Nothing
        dgvTransaksi.DataSource = Nothing
        dgvLaporan.DataSource = Nothing
        dgvTool.DataSource = Nothing
        ' The check box columns are added again by every LoadProfileUser1 call, so the old ones go too.
        For Each dgv As DataGridView In {dgvMaster, dgvTransaksi, dgvLaporan, dgvTool}
            dgv.Columns.Clear()
        Next
    End Sub

End Class
