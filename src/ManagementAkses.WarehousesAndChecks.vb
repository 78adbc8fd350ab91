' Turns the warehouse checklist into a comma-separated id string, and keeps header checkboxes in
' step with the permission grids. GudangAPaSaja reads the checked entries of checklistBoxGudang
' against dtGudang. RefreshVariabel_daftarGudangTampil feeds that string into an SQL IN clause and
' caches the loaded warehouses in varTabelGudangPilihan and varString_IDGudang. Each header
' checkbox handler passes its box, grid and column to CheckGridviewAuto, which copies the box
' state into every row. NetralKanComboPilihan unchecks all headers before ComboBox1 loads another
' profile.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Partial Public Class ManagementAkses
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the ids of the checked warehouses, such as "3,7", or "" when cb_gudang_tampil is
    ''' off. It also sets Umum_Var_gudang_tampil to match cb_gudang_tampil, so later readers of that
    ''' flag depend on this call having run.
    ''' </summary>
    Function GudangAPaSaja()
        Dim varWhereIN As String = ""
        Dim varTambahan As String
        If cb_gudang_tampil.Checked = True Then

            Umum_Var_gudang_tampil = True
            varTambahan = ""

            'tampilkan yang di centang

            For i = 0 To checklistBoxGudang.Items.Count - 1

                ' Only checked entries contribute an id.
                If checklistBoxGudang.GetItemChecked(i) = True Then
                    Dim itemMuterString As String
                    Dim foundRows() As DataRow
                    itemMuterString = checklistBoxGudang.Items(i).ToString
                    ' Single quotes are doubled so that a name containing an apostrophe stays a
                    ' valid DataTable filter literal.
                    foundRows = dtGudang.Select("nama_satuan='" & itemMuterString.Replace("'", "''") & "'")

                    If foundRows.Length > 0 Then
                        ' foundRows is used only to test that the name exists. The id appended is
                        ' read from row i of dtGudang, the same position as the checklist item.
                        varWhereIN &= dtGudang(i).Item("idrec") & ","
                    End If
                End If
            Next

            ' Strips the one trailing comma, so "3,7," becomes "3,7". If nothing is checked the
            ' string stays "".
            If varWhereIN.Contains(",") Then
                varWhereIN = varWhereIN.Substring(0, varWhereIN.Length - 1)
            End If
        Else
            varWhereIN = ""
            Umum_Var_gudang_tampil = False
        End If
        Return varWhereIN
    End Function

    ''' <summary>
    ''' Rebuilds the cached warehouse table and id list, but only while Umum_Var_gudang_tampil is
    ''' True. In every other case the previous cache is left as it was.
    ''' </summary>
    Sub RefreshVariabel_daftarGudangTampil()
        If Umum_Var_gudang_tampil = True Then
            Dim query As String
            ' GudangAPaSaja is called again here, which re-reads the checkbox and resets
            ' Umum_Var_gudang_tampil before the query runs. Only rows with STATUS=3 are kept.
            query = "SELECT idrec,nama_satuan FROM m_satuan WHERE STATUS=3 AND idrec IN (" & GudangAPaSaja() & ")"
            Dim dt As New DataTable
            LoadTable(query, dt)
            ' When SuksesKoneksi is False the cache is not touched.
            If Not SuksesKoneksi Then Exit Sub
            ' An empty result leaves the old varTabelGudangPilihan and varString_IDGudang in place
            ' rather than clearing them.
            If dt.Rows.Count > 0 Then

                varTabelGudangPilihan = New DataTable
                varString_IDGudang = ""
                varTabelGudangPilihan.Columns.Add("idrec", GetType(Integer))
                varTabelGudangPilihan.Columns.Add("nama_satuan", GetType(String))

                For i = 0 To (dt.Rows.Count - 1)
                    varTabelGudangPilihan.Rows.Add(dt(i).Item("idrec"), dt(i).Item("nama_satuan"))

                    ' Ids are joined with " , ", so ids 3 and 7 give "3 , 7". The last id gets no
                    ' separator.
                    varString_IDGudang = varString_IDGudang & dt(i).Item("idrec")
                    If i = dt.Rows.Count - 1 Then
                        varString_IDGudang = varString_IDGudang & ""
                    Else
                        varString_IDGudang = varString_IDGudang & " , "
                    End If

                Next

            End If

        End If
    End Sub


    ''' <summary>
    ''' Unchecking a header box fires its CheckedChanged handler, which zeroes that column in every
    ''' grid row. This only happens for boxes that were checked, because CheckedChanged does not
    ''' fire when the value stays the same.
    ''' </summary>
    Sub NetralKanComboPilihan()
        cbVisibleMaster.Checked = False
        cbTambahMaster.Checked = False
        cbLihatMaster.Checked = False
        cbEditMaster.Checked = False
        cbHapusMaster.Checked = False
        cbSimpanMaster.Checked = False
        cbPrintMaster.Checked = False

        cbVisibleTrx.Checked = False
        cbTambahTrx.Checked = False
        cbLihatTrx.Checked = False
        cbEditTrx.Checked = False
        cbHapusTrx.Checked = False
        cbSimpanTrx.Checked = False
        cbPrintTrx.Checked = False

        cbVisibleLap.Checked = False
        cbPrintLap.Checked = False

        cbVisibleTool.Checked = False
        cbTambahTool.Checked = False
        cbLihatTool.Checked = False
        cbEditTool.Checked = False
        cbHapusTool.Checked = False
        cbSimpanTool.Checked = False

        ' Runs after all header boxes are cleared.
        CBDisableDuluSemua()
    End Sub

    ''' <summary>
    ''' Every header handler below follows this pattern: it passes its own checkbox, the grid it
    ''' governs and the grid's column name to CheckGridviewAuto.
    ''' </summary>
    Private Sub cbVisibleMaster_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVisibleMaster.CheckedChanged
        CheckGridviewAuto(cbVisibleMaster, dgvMaster, "chkvisible")
    End Sub


    ''' <summary>
    ''' Writes 1 or 0 into column NamaKolom of every row of namaDGv, following namaCheckbox. Any
    ''' per-row values set by hand are overwritten.
    ''' </summary>
    Sub CheckGridviewAuto(ByVal namaCheckbox As CheckBox, ByVal namaDGv As DataGridView, ByVal NamaKolom As String)
        For i = 0 To namaDGv.Rows.Count - 1
            If namaCheckbox.Checked = True Then
                namaDGv.Rows(i).Cells(NamaKolom).Value = 1
            End If


            If namaCheckbox.Checked = False Then
                namaDGv.Rows(i).Cells(NamaKolom).Value = 0
            End If

        Next
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to cbVisibleTrx.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVisibleTrx.CheckedChanged
        CheckGridviewAuto(cbVisibleTrx, dgvTransaksi, "chkvisibletrx")
    End Sub

    Private Sub cbTambahMaster_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTambahMaster.CheckedChanged
        CheckGridviewAuto(cbTambahMaster, dgvMaster, "chktambah")
    End Sub

    Private Sub cbPrintMaster_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPrintMaster.CheckedChanged
        CheckGridviewAuto(cbPrintMaster, dgvMaster, "chkprint")
    End Sub

    Private Sub cbSimpanMaster_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSimpanMaster.CheckedChanged
        CheckGridviewAuto(cbSimpanMaster, dgvMaster, "chksimpan")


    End Sub

    Private Sub cbHapusMaster_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHapusMaster.CheckedChanged
        CheckGridviewAuto(cbHapusMaster, dgvMaster, "chkhapus")
    End Sub

    Private Sub cbLihatMaster_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLihatMaster.CheckedChanged
        CheckGridviewAuto(cbLihatMaster, dgvMaster, "chklihat")
    End Sub

    Private Sub cbEditMaster_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEditMaster.CheckedChanged
        CheckGridviewAuto(cbEditMaster, dgvMaster, "chkedit")
    End Sub

    Private Sub cbVisibleTool_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVisibleTool.CheckedChanged
        CheckGridviewAuto(cbVisibleTool, dgvTool, "chkvisibletool")
    End Sub

    Private Sub cbSimpanTool_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSimpanTool.CheckedChanged
        CheckGridviewAuto(cbSimpanTool, dgvTool, "chksimpantool")

    End Sub

    Private Sub cbVisibleLap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVisibleLap.CheckedChanged
        CheckGridviewAuto(cbVisibleLap, dgvLaporan, "chkvisiblelap")
    End Sub

    Private Sub cbPrintLap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPrintLap.CheckedChanged
        CheckGridviewAuto(cbPrintLap, dgvLaporan, "chkprintlap")
    End Sub

    Private Sub cbTambahTrx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTambahTrx.CheckedChanged
        CheckGridviewAuto(cbTambahTrx, dgvTransaksi, "chktambahtrx")
    End Sub

    Private Sub cbEditTrx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEditTrx.CheckedChanged
        CheckGridviewAuto(cbEditTrx, dgvTransaksi, "chkedittrx")
    End Sub

    Private Sub cbLihatTrx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLihatTrx.CheckedChanged
        CheckGridviewAuto(cbLihatTrx, dgvTransaksi, "chklihattrx")
    End Sub

    Private Sub cbHapusTrx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHapusTrx.CheckedChanged
        CheckGridviewAuto(cbHapusTrx, dgvTransaksi, "chkhapustrx")
    End Sub

    Private Sub cbSimpanTrx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSimpanTrx.CheckedChanged
        CheckGridviewAuto(cbSimpanTrx, dgvTransaksi, "chksimpantrx")

    End Sub

    Private Sub cbPrintTrx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPrintTrx.CheckedChanged
        CheckGridviewAuto(cbPrintTrx, dgvTransaksi, "chkprinttrx")
    End Sub

    ''' <summary>
    ''' The loadPertama guard stops the grids from being cleared and reloaded while the form is
    ''' still doing its first load.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If loadPertama = True Then
            Exit Sub
        End If
        ' Headers are cleared before the profile loads, so stale header state cannot be pushed
        ' into the rows of the new profile.
        NetralKanComboPilihan()
        LoadProfileUser1()

    End Sub


    ''' <summary>
    ''' ComboBox1 can only be used while CheckBox1 is checked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            ComboBox1.Enabled = True
        Else
            ComboBox1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The Tool handlers follow the same pattern, targeting dgvTool with column names ending in
    ''' "tool".
    ''' </summary>
    Private Sub cbTambahTool_CheckedChanged(sender As Object, e As EventArgs) Handles cbTambahTool.CheckedChanged
        CheckGridviewAuto(cbTambahTool, dgvTool, "chktambahtool")
    End Sub

    Private Sub cbEditTool_CheckedChanged(sender As Object, e As EventArgs) Handles cbEditTool.CheckedChanged
        CheckGridviewAuto(cbEditTool, dgvTool, "chkedittool")
    End Sub

    Private Sub cbLihatTool_CheckedChanged(sender As Object, e As EventArgs) Handles cbLihatTool.CheckedChanged
        CheckGridviewAuto(cbLihatTool, dgvTool, "chklihattool")
    End Sub

    Private Sub cbHapusTool_CheckedChanged(sender As Object, e As EventArgs) Handles cbHapusTool.CheckedChanged
        CheckGridviewAuto(cbHapusTool, dgvTool, "chkhapustool")
    End Sub

End Class
