' Saves a user's access profile by rebuilding all of that user's login_detail rows in one SQL
' batch. The save handler commits pending grid edits and validates the POS column and warehouse
' choices. It then appends a delete of the user's rows and one multi-row INSERT for each non-empty
' permission grid (master, transaction, report, tool). A last INSERT adds one row per settings
' checkbox, resolving each menu id by name and tag. The whole string runs through DataExecuteDML.
' When the edited profile is the logged-in user's, the session's warehouse-visibility globals are
' refreshed.
Imports MySql.Data.MySqlClient

Partial Public Class ManagementAkses
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when every validation passes. Each grid row or settings checkbox becomes one
    ''' login_detail tuple for idUser. The batch text depends on step order: delete, grid inserts,
    ''' then the settings insert.
    ''' </summary>
    Private Sub btSimpan_Click(sender As Object, e As EventArgs) Handles btSimpan.Click
        ' Committing edits on all four grids makes a checkbox the user just toggled reach the cell
        ' Value read below; otherwise the last click in a grid could be lost.
        dgvMaster.EndEdit()
        dgvTransaksi.EndEdit()
        dgvLaporan.EndEdit()
        dgvTool.EndEdit()
        Dim gudang As String
        ' With the POS module present, at least one of the code or barcode POS columns must stay
        ' enabled. For example, both unchecked with Modul_Ada_POS True shows the error and nothing
        ' is written.
        If cb_pos_kolom_barcode.Checked = False And cb_pos_kolom_kodebarang.Checked = False And Modul_Ada_POS = True Then
            msgboxError("Salah satu Kode atau barcode pada POS kolom harus aktif !")
            Exit Sub
        End If
        ' The warehouse selection is fetched before the check below because its text is also
        ' written into the tag column of the DISABLE GUDANG TAMPIL row.
        gudang = GudangAPaSaja()
        ' An empty selection blocks saving only while the visible-warehouse option is ticked; when
        ' it is unticked, the string is ignored.
        If cb_gudang_tampil.Checked = True And gudang = "" Then
            msgboxError("Harap isi gudang yang dipilih")
            Exit Sub
        End If

        ' isi collects the whole batch. a, a2, a3 and a5 are the loop indexes of the four grids,
        ' and a4 holds the execution result.
        Dim isi As String = ""
        Dim a, a2, a3, a4, a5 As Integer
        ' The delete of this user's existing rows is always added first, so every later
        ' insert in the batch follows it.
        isi = isi + "delete from login_detail WHERE id_user=" & idUser & "; "
        ' An empty grid emits no INSERT at all, so the batch never contains a VALUES keyword
        ' without tuples.
        If dgvMaster.Rows.Count > 0 Then


            isi += "INSERT INTO login_detail (id_user,id_daftarmenu,tambah,visible,lihat,edit,simpan,hapus,print) values "
            For a = 0 To dgvMaster.Rows.Count - 1

                ' Each tuple lists id_user, the row's idrec menu id, then tambah, visible, lihat,
                ' edit, simpan, hapus, print in the column-list order. Every flag is forced to 1
                ' only when antiNullNumber gives exactly 1; any other result writes 0.
                isi += " (" & idUser & "," & dgvMaster.Rows(a).Cells("idrec").Value & "," & IIf(antiNullNumber(dgvMaster.Rows(a).Cells("chktambah").Value) = 1, 1, 0) & ","
                isi += "" & IIf(antiNullNumber(dgvMaster.Rows(a).Cells("chkvisible").Value) = 1, 1, 0) & "," & IIf(antiNullNumber(dgvMaster.Rows(a).Cells("chklihat").Value) = 1, 1, 0) & ","
                isi += "" & IIf(antiNullNumber(dgvMaster.Rows(a).Cells("chkedit").Value) = 1, 1, 0) & "," & IIf(antiNullNumber(dgvMaster.Rows(a).Cells("chksimpan").Value) = 1, 1, 0) & ","
                isi += "" & IIf(antiNullNumber(dgvMaster.Rows(a).Cells("chkhapus").Value) = 1, 1, 0) & "," & IIf(antiNullNumber(dgvMaster.Rows(a).Cells("chkprint").Value) = 1, 1, 0) & ")"

                ' The last row closes the statement with ";" and the others get ",". For example,
                ' three rows give (..) , (..) , (..) ;, which keeps the next INSERT a separate
                ' statement.
                If a = dgvMaster.Rows.Count - 1 Then
                    isi += " ;"
                Else
                    isi += " , "
                End If
            Next
        End If

        ' Same tuple layout as the master grid, reading the trx-suffixed checkbox columns.
        If dgvTransaksi.Rows.Count > 0 Then


            isi += "INSERT INTO login_detail (id_user,id_daftarmenu,tambah,visible,lihat,edit,simpan,hapus,print) values "
            For a2 = 0 To dgvTransaksi.Rows.Count - 1

                isi += " (" & idUser & "," & dgvTransaksi.Rows(a2).Cells("idrec").Value & "," & IIf(antiNullNumber(dgvTransaksi.Rows(a2).Cells("chktambahtrx").Value) = 1, 1, 0) & ","
                isi += "" & IIf(antiNullNumber(dgvTransaksi.Rows(a2).Cells("chkvisibletrx").Value) = 1, 1, 0) & "," & IIf(antiNullNumber(dgvTransaksi.Rows(a2).Cells("chklihattrx").Value) = 1, 1, 0) & ","
                isi += "" & IIf(antiNullNumber(dgvTransaksi.Rows(a2).Cells("chkedittrx").Value) = 1, 1, 0) & "," & IIf(antiNullNumber(dgvTransaksi.Rows(a2).Cells("chksimpantrx").Value) = 1, 1, 0) & ","
                isi += "" & IIf(antiNullNumber(dgvTransaksi.Rows(a2).Cells("chkhapustrx").Value) = 1, 1, 0) & "," & IIf(antiNullNumber(dgvTransaksi.Rows(a2).Cells("chkprinttrx").Value) = 1, 1, 0) & ")"

                If a2 = dgvTransaksi.Rows.Count - 1 Then
                    isi += " ;"
                Else
                    isi += " , "
                End If
            Next
        End If


        ' Same tuple layout, reading the lap-suffixed checkbox columns of the report grid.
        If dgvLaporan.Rows.Count > 0 Then


            isi += "INSERT INTO login_detail (id_user,id_daftarmenu,tambah,visible,lihat,edit,simpan,hapus,print) values "
            For a3 = 0 To dgvLaporan.Rows.Count - 1

                isi += " (" & idUser & "," & dgvLaporan.Rows(a3).Cells("idrec").Value & "," & IIf(antiNullNumber(dgvLaporan.Rows(a3).Cells("chktambahlap").Value) = 1, 1, 0) & ","
                isi += "" & IIf(antiNullNumber(dgvLaporan.Rows(a3).Cells("chkvisiblelap").Value) = 1, 1, 0) & "," & IIf(antiNullNumber(dgvLaporan.Rows(a3).Cells("chklihatlap").Value) = 1, 1, 0) & ","
                isi += "" & IIf(antiNullNumber(dgvLaporan.Rows(a3).Cells("chkeditlap").Value) = 1, 1, 0) & "," & IIf(antiNullNumber(dgvLaporan.Rows(a3).Cells("chksimpanlap").Value) = 1, 1, 0) & ","
                isi += "" & IIf(antiNullNumber(dgvLaporan.Rows(a3).Cells("chkhapuslap").Value) = 1, 1, 0) & "," & IIf(antiNullNumber(dgvLaporan.Rows(a3).Cells("chkprintlap").Value) = 1, 1, 0) & ")"

                If a3 = dgvLaporan.Rows.Count - 1 Then
                    isi += " ;"
                Else
                    isi += " , "
                End If
            Next
        End If

        ' Same tuple layout, reading the tool-suffixed checkbox columns. The index is a5 because
        ' a4 is kept for the result.
        If dgvTool.Rows.Count > 0 Then


            isi += "INSERT INTO login_detail (id_user,id_daftarmenu,tambah,visible,lihat,edit,simpan,hapus,print) values "
            For a5 = 0 To dgvTool.Rows.Count - 1

                isi += " (" & idUser & "," & dgvTool.Rows(a5).Cells("idrec").Value & "," & IIf(antiNullNumber(dgvTool.Rows(a5).Cells("chktambahtool").Value) = 1, 1, 0) & ","
                isi += "" & IIf(antiNullNumber(dgvTool.Rows(a5).Cells("chkvisibletool").Value) = 1, 1, 0) & "," & IIf(antiNullNumber(dgvTool.Rows(a5).Cells("chklihattool").Value) = 1, 1, 0) & ","
                isi += "" & IIf(antiNullNumber(dgvTool.Rows(a5).Cells("chkedittool").Value) = 1, 1, 0) & "," & IIf(antiNullNumber(dgvTool.Rows(a5).Cells("chksimpantool").Value) = 1, 1, 0) & ","
                isi += "" & IIf(antiNullNumber(dgvTool.Rows(a5).Cells("chkhapustool").Value) = 1, 1, 0) & "," & IIf(antiNullNumber(dgvTool.Rows(a5).Cells("chkprinttool").Value) = 1, 1, 0) & ")"

                If a5 = dgvTool.Rows.Count - 1 Then
                    isi += " ;"
                Else
                    isi += " , "
                End If
            Next
        End If


        ' Settings rows use only edit and tag. The checkbox state is stored in edit as 1 or 0, and
        ' tag holds extra text, empty except for the warehouse row.
        isi += "INSERT INTO login_detail (id_user,id_daftarmenu,edit,tag) values "
        ' This is the only tuple without a leading comma, so it must stay first. Each subquery
        ' picks the first daftar_menu row matching nama and tag. If none matches, the subquery
        ' yields NULL for id_daftarmenu.
        isi += "(" & idUser & ",(select idrec from daftar_menu where nama='EDIT CHECKOUT' and tag='HOTEL' limit 0,1)," & IIf(cbDisableEditCheckout.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='DISABLE JUAL STOK TIDAK CUKUP' and tag='UMUM' limit 0,1)," & IIf(cb_disable_jual_stok_tidak_mencukupi.Checked = True, 1, 0) & ",'')"

        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='DISABLE EDIT HARGA' and tag='UMUM' limit 0,1)," & IIf(cb_disable_edit_harga.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='DISABLE EDIT LEVEL HARGA' and tag='UMUM' limit 0,1)," & IIf(cb_disable_edit_level_harga.Checked = True, 1, 0) & ",'')"


        If cb_gudang_tampil.Checked Then
            ' Appended only when ticked, so its edit flag is always 1 here. The warehouse text is
            ' escaped because it sits inside a quoted SQL literal.
            isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='DISABLE GUDANG TAMPIL' and tag='UMUM' limit 0,1)," & IIf(cb_gudang_tampil.Checked = True, 1, 0) & ",'" & MySqlHelper.EscapeString(gudang) & "')"
        End If


        'bawah pertama


        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='LIHAT LABA PROFIT DI PENJUALAN' and tag='UMUM' limit 0,1)," & IIf(cb_lihat_labaprofit_dijual.Checked = True, 1, 0) & ",'')"
        ' POS grid column visibility flags. The code and barcode pair was validated above so that
        ' at least one stays on when the POS module exists.
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='POS_KOLOM_JENIS' and tag='UMUM' limit 0,1)," & IIf(cb_pos_kolom_jenis.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='POS_KOLOM_DISKON' and tag='UMUM' limit 0,1)," & IIf(cb_pos_kolom_diskon.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='POS_KOLOM_DISKON_QTY' and tag='UMUM' limit 0,1)," & IIf(cb_pos_kolom_diskon_qty.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='POS_KOLOM_DISKON_GLOBAL' and tag='UMUM' limit 0,1)," & IIf(cb_pos_kolom_diskon_global.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='POS_KOLOM_KODEBARANG' and tag='UMUM' limit 0,1)," & IIf(cb_pos_kolom_kodebarang.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='POS_KOLOM_BARCODE' and tag='UMUM' limit 0,1)," & IIf(cb_pos_kolom_barcode.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='POS_KOLOM_GUDANG' and tag='UMUM' limit 0,1)," & IIf(cb_pos_kolom_gudang.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='POS_TANYA_PRINT_MODE' and tag='UMUM' limit 0,1)," & IIf(cb_tanya_mode_print.Checked = True, 1, 0) & ",'')"


        ' Column visibility flags for the history view, stored the same way as the POS column
        ' rows.
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='HISTORY_KOLOM_JENIS' and tag='UMUM' limit 0,1)," & IIf(cb_history_kolom_jenis.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='HISTORY_KOLOM_DISKON' and tag='UMUM' limit 0,1)," & IIf(cb_history_kolom_diskon.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='HISTORY_KOLOM_KODEBARANG' and tag='UMUM' limit 0,1)," & IIf(cb_history_kolom_kodebarang.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='HISTORY_KOLOM_BARCODE' and tag='UMUM' limit 0,1)," & IIf(cb_history_kolom_barcode.Checked = True, 1, 0) & ",'')"


        ' Purchase-screen options: whether the purchase and sale price update checks and each of
        ' the five sale prices are shown.
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='TAMPIL CHECK UPDATE HBELI DI PEMBELIAN' and tag='UMUM' limit 0,1)," & IIf(cb_tampil_checkupdate_hbeli_pembelian.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='TAMPIL CHECK UPDATE HJUAL DI PEMBELIAN' and tag='UMUM' limit 0,1)," & IIf(cb_tampil_checkupdate_hjual_pembelian.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='TAMPIL HJUAL DI PEMBELIAN' and tag='UMUM' limit 0,1)," & IIf(cb_tampil_hjual_pembelian.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='TAMPIL HJUAL2 DI PEMBELIAN' and tag='UMUM' limit 0,1)," & IIf(cb_tampil_hjual2_pembelian.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='TAMPIL HJUAL3 DI PEMBELIAN' and tag='UMUM' limit 0,1)," & IIf(cb_tampil_hjual3_pembelian.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='TAMPIL HJUAL4 DI PEMBELIAN' and tag='UMUM' limit 0,1)," & IIf(cb_tampil_hjual4_pembelian.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='TAMPIL HJUAL5 DI PEMBELIAN' and tag='UMUM' limit 0,1)," & IIf(cb_tampil_hjual5_pembelian.Checked = True, 1, 0) & ",'')"

        ' Item data list options: whether the purchase price, the five sale prices and the profit
        ' column are shown.
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='DATABARANG_HARGABELI' and tag='UMUM' limit 0,1)," & IIf(cb_daftarbarang_hbeli.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='DATABARANG_HARGAJUAL1' and tag='UMUM' limit 0,1)," & IIf(cb_daftarbarang_hjual1.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='DATABARANG_HARGAJUAL2' and tag='UMUM' limit 0,1)," & IIf(cb_daftarbarang_hjual2.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='DATABARANG_HARGAJUAL3' and tag='UMUM' limit 0,1)," & IIf(cb_daftarbarang_hjual3.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='DATABARANG_HARGAJUAL4' and tag='UMUM' limit 0,1)," & IIf(cb_daftarbarang_hjual4.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='DATABARANG_HARGAJUAL5' and tag='UMUM' limit 0,1)," & IIf(cb_daftarbarang_hjual5.Checked = True, 1, 0) & ",'')"
        isi += ",(" & idUser & ",(select idrec from daftar_menu where nama='DATABARANG_LABAPROFIT' and tag='UMUM' limit 0,1)," & IIf(cb_daftarbarang_labaprofit.Checked = True, 1, 0) & ",'')"
        'ujung pertama
        isi += ";"
        If isi <> "" Then
            ' The delete and every insert go in one call. A positive return is treated as success,
            ' while zero or less falls to the failure message with the form left unchanged.
            a4 = DataExecuteDML(isi, False)
            If a4 > 0 Then
                msgboxInfo("Profile Management Akses Tersimpan")
                ' The visible-warehouse flag and list are refreshed only for the logged-in user's own
                ' profile, so this session picks up the change without logging in again.
                If userlogin1 = ComboBox1.Text Then
                    ' The global flag is taken from the checkbox just saved, and then the
                    ' visible-warehouse list is reloaded for the current session.
                    Umum_Var_gudang_tampil = cb_gudang_tampil.Checked
                    RefreshVariabel_daftarGudangTampil()
                End If

            Else
                ' No retry happens, so the user can press save again with the same grid state.
                msgboxError("Profile Management Akses GAGAL Tersimpan")
            End If
        End If

    End Sub

End Class
