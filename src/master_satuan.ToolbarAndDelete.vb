' Holds the helpers and toolbar handlers of a form that lists master data or transactions, where
' the string field DariMana selects which table and which dialogs each button works with. Small
' helpers set up toolbar labels, fill combo boxes from comma-separated text, drop tab pages by
' number and adjust the title and delete messages. The delete handler runs a usage check for the
' current kind of data, builds a batch of SQL statements in q, asks for confirmation and runs the
' batch once through DataExecuteDML. Both the add and delete handlers share the PerluRefresh flag,
' which perluRefreshnya123 reads and clears when it reloads the current page.
Imports MySql.Data.MySqlClient
Partial Public Class master_satuan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the total caption and its value label; the value label's text is left to other code.
    ''' </summary>
    Sub ToolStriTotalBawah()
        ToolStripStatusLabel4.Visible = True
        ToolStripStatusLabel4.Text = "     Total Rp."
        ToolStripStatusLabel6.Visible = True
    End Sub
    ''' <summary>
    ''' Leaves ComboBox1 with "Waktu" as its single item, selects it, and ticks cbWaktu.
    ''' </summary>
    Sub Combobox1Waktu()
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("Waktu")
        ComboBox1.Text = "Waktu"
        cbWaktu.Checked = True

    End Sub
    ''' <summary>
    ''' Hides the add, edit, delete and default buttons; nothing in this file shows them again.
    ''' </summary>
    Sub TambahEditHapus_VisibleFalse()
        tsbTambah.Visible = False
        tsbEdit.Visible = False
        tsbHapus.Visible = False
        tsbDefault.Visible = False
    End Sub
    ''' <summary>
    ''' Splits on commas and appends each piece to the existing items without clearing or trimming,
    ''' so "A, B" adds "A" and " B", and an empty string adds one empty item.
    ''' </summary>
    Sub IsiDataToolStrip(ByVal Isian As String)
        Dim data As String = Isian
        Dim pisah As String()
        Dim i As Integer
        pisah = data.Split(",")
        For i = 0 To pisah.Count - 1
            ToolStripComboBox1.Items.Add(pisah(i))
        Next
    End Sub
    ''' <summary>
    ''' Works like IsiDataToolStrip but takes the target ComboBox as a parameter.
    ''' </summary>
    Sub IsiDataComboBox(ByVal namacombo As ComboBox, ByVal Isian As String)
        Dim data As String = Isian
        Dim pisah As String()
        Dim i As Integer
        pisah = data.Split(",")
        For i = 0 To pisah.Count - 1
            namacombo.Items.Add(pisah(i))
        Next
    End Sub
    ''' <summary>
    ''' Each piece is compared with 1 to 7 through implicit numeric conversion, so "2,5" removes
    ''' TabPage2 and TabPage5, other numbers are ignored, and non-numeric text throws
    ''' InvalidCastException.
    ''' </summary>
    Sub HapusTabPage(ByVal Isian As String)
        Dim data As String = Isian
        Dim pisah As String()
        Dim i As Integer
        pisah = data.Split(",")
        For i = 0 To pisah.Count - 1
            If (pisah(i)) = 1 Then
                TabControl1.Controls.Remove(TabPage1)
            ElseIf (pisah(i)) = 2 Then
                TabControl1.Controls.Remove(TabPage2)
            ElseIf (pisah(i)) = 3 Then
                TabControl1.Controls.Remove(TabPage3)
            ElseIf (pisah(i)) = 4 Then
                TabControl1.Controls.Remove(TabPage4)
            ElseIf (pisah(i)) = 5 Then
                TabControl1.Controls.Remove(TabPage5)
            ElseIf (pisah(i)) = 6 Then
                TabControl1.Controls.Remove(TabPage6)
            ElseIf (pisah(i)) = 7 Then
                TabControl1.Controls.Remove(TabPage7)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Increments the shared counter and returns the new value, so a counter of 3 yields 4; with no
    ''' declared return type the result comes back as Object.
    ''' </summary>
    Function PenambahDisplayIndex()
        NilaiDisplayIndex += 1
        Return NilaiDisplayIndex
    End Function
    ''' <summary>
    ''' Replaces dtDetilRusak with a new table holding headers of the given jenis that have no
    ''' transaksi_detail rows, with DATE(waktu) between the two dates inclusive; both dates are
    ''' formatted yyyy/MM/dd inside the SQL text.
    ''' </summary>
    Sub NotaRusakDetil(ByVal statusTransaksi As Integer, ByVal tanggal1 As Date, ByVal tanggal2 As Date)
        dtDetilRusak = New DataTable
        Dim SQL As String = ""

        SQL += "SELECT idrec,kode_nota FROM transaksi_head"
        SQL += " WHERE idrec NOT IN (SELECT idnota FROM transaksi_detail)"
        SQL += " AND jenis=" & statusTransaksi & " AND DATE(waktu) BETWEEN '" & Format(tanggal1, "yyyy/MM/dd") & "' AND '" & Format(tanggal2, "yyyy/MM/dd") & "'"
        LoadTable(SQL, dtDetilRusak)
        If Not SuksesKoneksi Then Exit Sub

    End Sub
    ''' <summary>
    ''' Sets the title and fills the "XXXX" placeholder in both delete messages; the stored strings
    ''' are overwritten, so only the first call finds a placeholder to replace.
    ''' </summary>
    Sub RubahJudul(ByVal NamaLabel As String, ByVal TextReplacenya As String)
        LabelJudul.Text = NamaLabel
        PesanHapus = PesanHapus.Replace("XXXX", TextReplacenya)
        PesanHapusGagal = PesanHapusGagal.Replace("XXXX", TextReplacenya)
    End Sub
    ''' <summary>
    ''' Builds the delete batch for the kind of data in DariMana, refusing rows that are still in
    ''' use, then asks before running it.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles tsbHapus.Click
        InisiasiBarisAwal()
        ' Exits when the grid is empty or CekBarisDipilih reports no row chosen.
        If DataGridView1.Rows.Count <= 0 Then Exit Sub
        If CekBarisDipilih() = False Then Exit Sub
        Dim id As String
        Dim hasil As Integer = 0
        Dim q As String
        Dim pesanTidakBisaHapus As String = ""
        pesanTidakBisaHapus = "Tidak dapat menghapus data ini !" + vbCrLf + _
   "Data sudah digunakan pada transaksi"
        pesanTidakBisaHapus &= vbCrLf & "Silakan menghapus transaksi bersangkutan dengan data ini"
        id = ""
        Try
            ' A missing current row, or a value that cannot convert to String, ends up in the
            ' Catch and the handler stops.
            id = DataGridView1.CurrentRow.Cells("idrec").Value
        Catch ex As Exception
            msgboxError("Tidak ada data yang dipilih!")
            Exit Sub
        End Try

        If id = "" Then
            msgboxError("Tidak ada data yang dipilih")
            Exit Sub
        End If
        q = ""
        Try
            Select Case DariMana
                ' All of these kinds are stored in m_satuan and are deleted by idrec; satuan gets
                ' an extra usage check first.
                Case "setting_report", "masterksg", "sumberkamarhotel", "kamarhotel", "coa_chartofaccount", "satuan", "biaya", "klasfikasi_akuntansi", "kasbank", "jabatan", "jeniskendaraan", "tipekendaraan", "master_grup_barangjasa"
                    If DariMana = "satuan" Then
                        Dim q3 As String 'cek stok. Kalau data ada di m_barang_detail, jangan dihapus. Karena akan menyebabkan stok tidak teratasi
                        q3 = "select count(*) from m_barang_detail where idrec_satuan=" + id
                        Dim jumRec As Integer = HasilDataScalar(q3)
                        If jumRec > 0 Then
                            msgboxError("Ada Data Barang yang menggunakan satuan ini")
                            Exit Sub
                        End If
                    End If
                    q = QueriDelete("m_satuan", "idrec=" + id)
                    Select Case DariMana
                        Case "masterksg"
                            ' masterksg also deletes its child rows linked by id_induk, and
                            ' kamarhotel its m_satuan_detail rows, in the same batch as the main
                            ' delete.
                            q &= "delete from m_satuan where id_induk=" + id + ";"
                        Case "kamarhotel"
                            q &= "delete from m_satuan_detail where idsatuan=" + id + ";"

                    End Select
                Case "gudang"
                    ' The warehouse named NORMAL is never deleted; q stays empty, so no
                    ' confirmation is shown.
                    If DataGridView1.CurrentRow.Cells("nama_satuan").Value = "NORMAL" Then
                        hasil = 0
                        msgboxError("Gudang NORMAL Tidak dapat dihapus")
                    Else
                        q = QueriDelete("m_satuan", "idrec=" + id)
                    End If
                Case "salesinvoice", "salesorder", "buyorder", "koreksistok", "buyinvoice", "stokopname", "salesretur", "buyretur", "transaksihotel", "meter_listrik_kamar" 'untuk koreksi stok, buy invoice,stok opname danretur
                    ' HapusPenjualan supplies the statements for transactions; sales invoices and
                    ' sales returns also append the statements from
                    ' delete_kembalikan_expired_barang.
                    q = HapusPenjualan(id)
                    If DariMana = "salesinvoice" Or DariMana = "salesretur" Then
                        q &= delete_kembalikan_expired_barang(id)
                    End If
                Case "terimadana", "bayardana", "terimabayardana"
                                    'tidak mungkin transaksi ada 2 nota dalam satu transaksi
                                    'kalau dihapus hanya satu, detail lain akan tidak sisatuan dengan headnya
                                    'jadi pesan error akan terus muncul
                    Dim nota2 As String = MySqlHelper.EscapeString(antiNullString(DataGridView1.CurrentRow.Cells("kode_nota").Value))
                    ' Deletes the payment row and sets lunas back to 0 on the header with the same
                    ' kode_nota; the note code is escaped because it is placed inside quotes.
                    q &= QueriDelete("transaksi_uang", "idrec=" + id)
                    q &= "update transaksi_head set lunas=0 where kode_nota='" & nota2 & "';"
                    If DariMana = "terimadana" Then
                        ' Only for terimadana, status 2 rows whose keterangan is "AUTO CHARGE "
                        ' plus this note code are removed as well.
                        q &= "delete from transaksi_uang where `status`=2 and keterangan='AUTO CHARGE " & nota2 & "';"
                    End If
                Case "daftar_user"
                    ' Any transaction header created by this user blocks deleting the login; COUNT
                    ' always yields one row, so dtcek(0)(0) exists.
                    Dim qCek As String = "SELECT COUNT(idrec) FROM `transaksi_head` WHERE kode_user=" & DataGridView1.CurrentRow.Cells("idrec").Value
                    Dim dtcek As New DataTable
                    LoadTable(qCek, dtcek)
                    If Not SuksesKoneksi Then Exit Sub
                    Dim jmlCek As Integer = dtcek(0)(0)
                    If jmlCek > 0 Then
                        msgboxError("User Account tidak dapat dihapus karena ada transaksi yang dibuat oleh user ini")
                        Exit Sub
                    End If
                    If id <> "" Then
                        q = QueriDelete("login", "idrec=" + id)
                    End If
                Case "customer", "supplier", "pegawai", "daftar_armada"
                    Dim q2 As String = ""
                    ' Both branches build the same delete, so only a positive count stops it: a
                    ' count of 0 deletes from m_supp_cust, and a count of 3 shows
                    ' pesanTidakBisaHapus and exits.
                    q2 &= "select count(id_suppcust) from transaksi_head where id_suppcust=" & id
                    Dim dt2 As New DataTable
                    LoadTable(q2, dt2)
                    If Not SuksesKoneksi Then Exit Sub
                    If dt2.Rows.Count > 0 Then
                        If antiNullNumber(dt2(0)(0)) > 0 Then
                            msgboxError(pesanTidakBisaHapus)
                            Exit Sub
                        End If
                        q = QueriDelete("m_supp_cust", "idrec=" + id)
                    Else
                        q = QueriDelete("m_supp_cust", "idrec=" + id)
                    End If

                Case "barangjasa"
                    Dim q2 As String = ""
                    ' Items already used in any transaksi_detail row are refused, following the
                    ' same pattern as the customer check.
                    q2 &= "select count(idbarang) from transaksi_detail where idbarang=" & id
                    Dim dt2 As New DataTable
                    LoadTable(q2, dt2)
                    If Not SuksesKoneksi Then Exit Sub
                    If dt2.Rows.Count > 0 Then
                        If antiNullNumber(dt2(0)(0)) > 0 Then
                            msgboxError(pesanTidakBisaHapus)
                            Exit Sub
                        End If
                        q = QueriDelete("m_barang", "idrec=" + id)
                    Else
                        q = QueriDelete("m_barang", "idrec=" + id)
                    End If
                Case "jurnal_umum"
                    ' Removes the journal header and its detail lines in one batch.
                    q = QueriDelete("transaksi_jurnal", "idrec=" + id)
                    q &= QueriDelete("transaksi_jurnal_detail", "idrec_jurnal=" + id)
                Case "expired_kadaluarsa", "serialnumber_imei"
                    q = QueriDelete("m_expired_serialnumber", "idrec=" + id)
            End Select

            ' An empty q means DariMana matched no case or the NORMAL warehouse was chosen, so
            ' nothing is asked or run.
            If q <> "" Then
                Dim result As DialogResult = MessageBox.Show("Yakin Data Dihapus?", "Konfirmasi",
                                                         MessageBoxButtons.YesNo,
                                                         MessageBoxIcon.Question)

                If result = Windows.Forms.DialogResult.Yes Then
                    ' The batch runs once; PerluRefresh is set even when hasil is 0, so a failed
                    ' delete leaves the flag raised for the next perluRefreshnya123 call.
                    hasil = DataExecuteDML(q, False)
                    PerluRefresh = True
                    If hasil > 0 Then
                        msgboxInfo(PesanHapus)
                        perluRefreshnya123()
                    Else
                        msgboxError(PesanHapusGagal)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception while checking, building or running the batch ends here with one
            ' generic message.
            msgboxError("Data Gagal Dihapus !" + vbCrLf + "Pastikan yang dihapus tidak link/digunakan di menu transaksi lain")
        End Try
        ' Reached after the confirmation is declined or the delete runs, but skipped by every Exit
        ' Sub above.
        PilihBarisTerakhir()
    End Sub
    ''' <summary>
    ''' Opens the transaction form modally; the edit id is passed only when StatusEdit1 is True.
    ''' </summary>
    Sub PanggilTransaksiStok(ByVal Darimana1 As String, ByVal StatusEdit1 As Boolean, ByVal IDEdit1 As Integer)
        Dim Trans As New transakiForm
        Trans.DariMana = Darimana1
        If StatusEdit1 = True Then
            Trans.StatusEdit = True
            Trans.idEdit = IDEdit1
        Else : Trans.StatusEdit = False
        End If
        Trans.ShowDialog()
    End Sub
    ''' <summary>
    ''' When ApakahLihat is True, the hotel form's toolbar is disabled before it is shown, so the
    ''' dialog opens for viewing only.
    ''' </summary>
    Sub PanggilTransaksiHotel(ByVal StatusEdit1 As Boolean, ByVal IDEdit1 As Integer, ByVal ApakahLihat As Boolean)
        Dim Trans As New transakiFormHotel
        Select Case StatusEdit1
            Case True
                Trans.StatusEdit = True
                Trans.idEdit = IDEdit1
            Case False : Trans.StatusEdit = False
        End Select
        Select Case ApakahLihat
            Case True
                Trans.ToolStrip1.Enabled = False
        End Select
        Trans.ShowDialog()
    End Sub
    ''' <summary>
    ''' Works like PanggilTransaksiStok, and also disables the toolbar for view-only use when
    ''' ApakahLihat is True.
    ''' </summary>
    Sub PanggilTransaksi(ByVal Darimana1 As String, ByVal StatusEdit1 As Boolean, ByVal IDEdit1 As Integer, ByVal ApakahLihat As Boolean)
        Dim Trans As New transakiForm
        Trans.DariMana = Darimana1
        Select Case StatusEdit1
            Case True

                Trans.StatusEdit = True
                Trans.idEdit = IDEdit1
            Case False : Trans.StatusEdit = False
        End Select
        Select Case ApakahLihat
            Case True
                Trans.ToolStrip1.Enabled = False
        End Select
        Trans.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens the add dialog for the current DariMana; the simple master kinds all go through
    ''' DariManaTambahEdit with new-record arguments.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles tsbTambah.Click
        Select Case DariMana
            Case "setting_report", "coa_chartofaccount", "satuan", "gudang", "bayardana", "terimadana", "jabatan", "jeniskendaraan", "kasbank", "master_grup_barangjasa", "biaya", "klasfikasi_akuntansi", "tipekendaraan", "sumberkamarhotel"
                DariManaTambahEdit(DariMana, False, 0, False, "")
            Case "meter_listrik_kamar"
                Dim TambahMeterListrik As New tambah_meter_listrik
                TambahMeterListrik.ShowDialog()
            Case "kamarhotel"
                Dim TambahKamar As New tambah_kamar
                TambahKamar.ShowDialog()
            Case "masterksg"
                Dim TambahKSG As New tambah_ksg
                TambahKSG.WindowState = FormWindowState.Maximized
                TambahKSG.ShowDialog()
            Case "daftar_user"
                Dim gantipass As New gantiPassword
                gantipass.Text = "Tambah User"
                gantipass.StatusNew = True
                gantipass.StatusEdit = False
                gantipass.ShowDialog()
            Case "salesinvoice", "salesorder", "buyorder", "koreksistok", "stokopname", "buyinvoice", "salesretur", "buyretur" 'untuk koreksi stok, buy invoice,stok opname danretur
                PanggilTransaksi(DariMana, False, 0, False)

            Case "customer", "supplier", "pegawai", "daftar_armada"
                BukaFormSuppCust(DariMana, False, 0, False)
            Case "barangjasa"
                Dim tamabhbarunya As New tambah_barang
                tamabhbarunya.ShowDialog()
            Case "jurnal_umum"
                Dim tambahJurnal As New tambah_jurnal
                tambahJurnal.ShowDialog()
            Case "expired_kadaluarsa", "serialnumber_imei"
                Dim tambahExpired As New tambah_expired
                tambahExpired.Darimana = DariMana
                tambahExpired.ShowDialog()
                ' input beruntun (CheckBox2) menyimpan tanpa PerluRefresh dan Tutup menghapusnya
                PerluRefresh = True
            Case "transaksihotel"
                ' Nothing passed as an Integer becomes 0, so the hotel form opens for a new
                ' transaction.
                PanggilTransaksiHotel(False, Nothing, False)

        End Select
        ' Runs after every dialog closes, so the grid reloads only if that dialog or code above
        ' set PerluRefresh.
        perluRefreshnya123()
    End Sub
    ''' <summary>
    ''' Reloads the page number shown in lbNoPaginasi and clears the flag, so calling it twice in a
    ''' row reloads only once.
    ''' </summary>
    Sub perluRefreshnya123()
        If PerluRefresh = True Then
            loadnya1(lbNoPaginasi.Text)
            PerluRefresh = False
        End If
    End Sub
End Class
