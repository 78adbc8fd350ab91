' Runs the hotel booking form: it looks up a customer, adds room lines to the in-memory table
' dtPOSTransaksi, recalculates discount and fine totals, and saves a transaksi_head row with its
' detail rows. Room lines flow from pressing Enter in tbnamabarang, through the schedule check and
' PanggilDataPertama, into dtPOSTransaksi, which is bound to DataGridView1. Saving flows from
' ToolStripButton6 to queriSimpanTransaksi. That method inserts or updates the head, then runs the
' detail SQL from BuatQueriDetilHotel with the "xx11xx" placeholder replaced by the head id.
' BuatTable must give dtPOSTransaksi its columns before rows are added. For a new nota, CariCust
' must have filled dtCust1 and set its primary key, because the save checks the customer code
' against it.
Imports zenvovel.module_koneksi
Imports zenvovel.module_fungsi
Imports zenvovel.module_sql_dml
Imports zenvovel.mod_umum_variabel
Imports zenvovel.module_queri
Imports zenvovel.mod_userlogin


Partial Public Class transakiFormHotel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes text safe to place inside single-quoted SQL literals. It doubles each backslash and
    ''' each single quote, so O'Neil\ becomes O''Neil\\. Nothing becomes an empty string.
    ''' </summary>
    Private Function AmankanTeksSql(ByVal teks As String) As String
        If teks Is Nothing Then Return ""
        Return teks.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Looks up one active customer (status=1) by code or by name and copies the first match into
    ''' the form and IDCustomer. When both arguments are given, the name condition replaces the code
    ''' condition because cod is reassigned.
    ''' </summary>
    Sub CariCust(ByVal KodeYangDicari As String, ByVal NamaYangDicari As String)
        Dim QS, cod As String
        Dim queriPenambahan As String = ""

        cod = ""
        If KodeYangDicari <> "" Then
            cod = " kode='" & AmankanTeksSql(Trim(KodeYangDicari)) & "'"
        End If

        If NamaYangDicari <> "" Then
            cod = " nama='" & AmankanTeksSql(Trim(NamaYangDicari)) & "'"
        End If

        QS = ""
        Dim StatusCust As Integer = 0

        QS = "Customer"
        StatusCust = 1

        ' Reads as (NamaYangDicari = "") = False, so the query runs only when at least one
        ' argument is non-empty. This also keeps the WHERE clause from ending in a dangling "and".
        If NamaYangDicari = "" = False Or KodeYangDicari = "" = False Then
            queriPenambahan = ""
            queriPenambahan &= "kode,nama,idrec,alamat"

            ' Sales invoice and sales return callers also get the vehicle columns and their names,
            ' resolved from m_satuan.
            If DariMana = "salesinvoice" Or DariMana = "salesretur" Then
                queriPenambahan &= ",plat_nomer,no_rangka,no_mesin,ifnull(id_tipekendaraan,0) as id_tipekendaraan,(select nama_satuan from m_satuan where idrec=m_supp_cust.id_tipekendaraan) as nama_tipe,ifnull(id_jeniskendaraan,0) as id_jeniskendaraan,(select nama_satuan from m_satuan where idrec=m_supp_cust.id_jeniskendaraan) as nama_jenis"
            End If
            queriPenambahan = QueriCari(queriPenambahan, "m_supp_cust", "aktif=1 and status=" & StatusCust & " and " & cod, "")
            LoadTable(queriPenambahan, dtCust1)
            If SuksesKoneksi = False Then Exit Sub
            ' Keying dtCust1 on kode lets queriSimpanTransaksi call Rows.Contains(TextBox2.Text).
            ' Without a primary key, that call fails.
            dtCust1.PrimaryKey = {dtCust1.Columns("kode")}
            If dtCust1.Rows.Count > 0 Then
                ComboBox1.Text = antiNullString(dtCust1(0)("nama"))
                TextBox2.Text = antiNullString(dtCust1(0)("kode"))
                IDCustomer = antiNullString(dtCust1(0)("idrec"))
                TextBox3.Text = antiNullString(dtCust1(0)("alamat"))
            Else
                msgboxError("Tidak Ada Kode " & QS & " " & TextBox2.Text)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the cariItem picker as a modal dialog. The picked code comes back through
    ''' mod_userlogin.CariCustVarPOS.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim kode As New cariItem
        kode.Darimana = "customer"
        kode.ShowDialog()

        If mod_userlogin.CariCustVarPOS <> "" Then
            TextBox2.Text = mod_userlogin.CariCustVarPOS
            CariCust(TextBox2.Text, "")
            ' Clearing the shared variable stops a later picker that is closed without a choice
            ' from reusing this code.
            mod_userlogin.CariCustVarPOS = ""
        End If

    End Sub

    ''' <summary>
    ''' Each change of the selected customer name triggers the name-based lookup.
    ''' </summary>
    Private Sub ComboBox1_selectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        MencariCustDariNamaCust()
    End Sub

    ''' <summary>
    ''' Adds one room line for the room named DariNama and the source in cbSumber. The rate tier
    ''' depends on the night count in Label9. dariKode is not read.
    ''' </summary>
    Sub PanggilDataPertama(ByVal dariKode As String, ByVal DariNama As String)

        Dim harga_1, harga_2, harga_3 As Boolean
        ' Label9 holds the day difference written by DateTimePicker2_ValueChanged. Text that is
        ' not numeric throws here, outside the Try.
        Dim hari As Integer = Label9.Text
        '--------pengkondisian harga manasaja yang diambil

        If hari < 7 Then
            harga_1 = True
        ElseIf hari < 31 Then
            harga_2 = True
        ElseIf hari >= 31 Then
            harga_3 = True
        End If

        Dim quer As String = ""
        quer = ""
        quer = quer & " SELECT m_satuan.idrec,m_satuan.nama_satuan"
        quer = quer & "  ,m_satuan_detail.harga1,m_satuan_detail.harga2,m_satuan_detail.harga3"
        quer = quer & "   FROM m_satuan_detail, m_satuan "
        quer = quer & " WHERE m_satuan_detail.idsatuan=m_satuan.`idrec` "
        ' The room is found by name with status=16 and the source by name with status=17. The two
        ' must belong to the same m_satuan_detail row for any price to load.
        quer = quer & " AND m_satuan_detail.idsatuan=(select idrec from m_satuan where nama_satuan='" & AmankanTeksSql(DariNama) & "' and status=16)"
        quer = quer & "AND m_satuan_detail.idsumber=(select idrec from m_satuan where nama_satuan='" & AmankanTeksSql(cbSumber.Text) & "' and status=17)"
        LoadTable(quer, dtItem1)

        If SuksesKoneksi = False Then Exit Sub
        ' Only the first matching detail row is used. When no row matches, nothing is added and no
        ' message is shown.
        If dtItem1.Rows.Count > 0 Then
            Try
                Dim newRow As DataRow = dtPOSTransaksi.NewRow
                newRow("tanggal_in") = Format(Me.dtpTanggalIn.Value, "yyyy/MM/dd")
                newRow("tanggal_out") = Format(Me.dtpTanggalOut.Value, "yyyy/MM/dd")
                newRow("hari") = Label9.Text
                newRow("idkamar") = dtItem1(0)("idrec")
                newRow("nama_kamar") = dtItem1(0)("nama_satuan")
                newRow("catatan") = ""

                If harga_1 = True Then
                    newRow("harga") = dtItem1(0)("harga1")
                ElseIf harga_2 = True Then
                    newRow("harga") = dtItem1(0)("harga2")
                ElseIf harga_3 = True Then
                    newRow("harga") = dtItem1(0)("harga3")
                End If

                ' urutan is one more than the highest urutan in the table, so it stays unique after
                ' rows are deleted. Deletion later finds rows by this value.
                Dim urutanTerakhir As Object = dtPOSTransaksi.Compute("MAX(urutan)", "")
                ' An empty table gives DBNull from Compute, so the first line gets 0. If the
                ' current maximum is 4, the new line gets 5.
                newRow("urutan") = If(IsDBNull(urutanTerakhir), 0, CInt(urutanTerakhir) + 1)
                newRow("diskon_persen") = 0
                newRow("diskon_rupiah") = 0
                ' The line total starts from days, price and a zero rupiah discount, passed to
                ' HitungTotalTextbox1. The markup price and total start at 0.
                newRow("total") = HitungTotalTextbox1(newRow("hari"), newRow("harga"), newRow("diskon_rupiah"), 0, 0)
                newRow("harga_m") = 0
                newRow("total_m") = 0
                dtPOSTransaksi.Rows.Add(newRow)
                ' Grid totals are recalculated after every added line so the footer values stay in
                ' step with dtPOSTransaksi.
                HitungTotalDGV()

                BersihTextbox()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Resets the item name box and the module-level item variables after a line is added, so the
    ''' next entry starts empty.
    ''' </summary>
    Sub BersihTextbox()
        tbnamabarang.Text = ""
        barcode_variabel = ""
        diskon_variabel = 0
        diskon_variabel_qty = 0
        harga_beli_variabel = 0
        VarIDSerialNumber = 0
        VarSerialNumber = ""
    End Sub

    ''' <summary>
    ''' Defines the columns of dtPOSTransaksi once. Later calls keep the existing columns and rows
    ''' and only rebind the grid.
    ''' </summary>
    Sub BuatTable()
        If dtPOSTransaksi.Columns.Count > 0 Then
            'Maka Table sudah ada kolomnya
        Else
            dtPOSTransaksi.Columns.Add("tanggal_in", GetType(System.DateTime))
            dtPOSTransaksi.Columns.Add("tanggal_out", GetType(System.DateTime))
            dtPOSTransaksi.Columns.Add("hari", GetType(System.Int32))
            dtPOSTransaksi.Columns.Add("idkamar", GetType(String))
            dtPOSTransaksi.Columns.Add("nama_kamar", GetType(String))
            dtPOSTransaksi.Columns.Add("catatan", GetType(String))
            dtPOSTransaksi.Columns.Add("harga", GetType(Double))
            dtPOSTransaksi.Columns.Add("harga_m", GetType(Double))
            dtPOSTransaksi.Columns.Add("diskon_persen", GetType(Double))
            dtPOSTransaksi.Columns.Add("diskon_rupiah", GetType(Double))
            dtPOSTransaksi.Columns.Add("total", GetType(Double))
            dtPOSTransaksi.Columns.Add("total_m", GetType(Double))
            dtPOSTransaksi.Columns.Add("checkin", GetType(Int32))
            dtPOSTransaksi.Columns.Add("tanggal_checkin", GetType(Date))
            dtPOSTransaksi.Columns.Add("checkout", GetType(Int32))
            dtPOSTransaksi.Columns.Add("tanggal_checkout", GetType(Date))
            dtPOSTransaksi.Columns.Add("urutan", GetType(Int32))
            dtPOSTransaksi.Columns.Add("id_petugas1", GetType(Int32))
            dtPOSTransaksi.Columns.Add("id_petugas2", GetType(Int32))
            dtPOSTransaksi.Columns.Add("hotel_denda_time", GetType(Double))
            dtPOSTransaksi.Columns.Add("hotel_denda_nominal", GetType(Double))
        End If

        ' Setting DataSource to Nothing first forces the grid to regenerate its columns from the
        ' table.
        DataGridView1.DataSource = Nothing
        DataGridView1.DataSource = dtPOSTransaksi

    End Sub

    Private Sub tbnamabarang_KeyDown(sender As Object, e As KeyEventArgs) Handles tbnamabarang.KeyDown
        ' dtItem1 is replaced on every key press, not only on Enter, so PanggilDataPertama always
        ' loads into a fresh table.
        dtItem1 = New DataTable
        If e.KeyData = Keys.Enter Then
            If tbnamabarang.Text <> "" Then
                Dim adaJadwal As Boolean
                ' A room line is added only when CekApakahAdaJadwal returns False for the chosen
                ' check-in and check-out dates. Otherwise an error is shown.
                adaJadwal = CekApakahAdaJadwal(dtpTanggalIn.Value, dtpTanggalOut.Value, -1, tbnamabarang.Text)
                If adaJadwal = False Then
                    PanggilDataPertama("", tbnamabarang.Text)
                Else
                    msgboxError("Ada Jadwal Kamar ini")
                End If

            End If
        End If
    End Sub


    ''' <summary>
    ''' Turns the tax checkbox into the 1/0 value stored in is_ppn.
    ''' </summary>
    Function HasilPajak() As Integer
        If cbPajak.Checked Then
            Return 1
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns a SQL subquery, not an id. It is spliced into both the UPDATE and the INSERT. A name
    ''' with no status=3 match makes the subquery yield NULL.
    ''' </summary>
    Public Function QueriPendukung_petugas()
        Dim quer As String = " (select idrec from m_supp_cust where nama='" & AmankanTeksSql(cbPetugas.Text) & "' and status=3)"
        Return quer
    End Function
    ''' <summary>
    ''' Saves the nota. In edit mode it updates transaksi_head row idEdit and replaces its details.
    ''' Otherwise it inserts a new head and its details. On success it sets PerluRefresh and closes
    ''' the form.
    ''' </summary>
    Sub queriSimpanTransaksi()
        If DataGridView1.Rows.Count = 0 Then
            msgboxError("Tidak ada rincian data, Data Tidak dapat disimpan")
            Exit Sub
        End If

        ' Called before the insert branch formats JamServer into waktu_input and
        ' tanggal_jatuh_tempo.
        CekJamServer()

        Dim QS As String
        ' QS stays Nothing for other callers. Concatenating Nothing with & yields an empty string,
        ' so the message still builds.
        If DariMana = "transaksihotel" Then
            QS = "Customer"
        End If

        ' Only new notas require the customer code to be present in dtCust1. Edits keep whatever
        ' customer the update subquery resolves.
        If StatusEdit = False Then
            If dtCust1.Rows.Contains(TextBox2.Text) = False Then
                msgboxError("Harap isi Data " & QS & " dengan benar !")
                Exit Sub
            End If
        End If

        PilihPetugasDefault()
        If StatusEdit = True Then
            Dim campur As String
            Dim id_lunas As Integer
            ' id_lunas stays 0 unless StatusLunas is set. For example, a payment of 500000 against
            ' 450000 after discount gives 1.
            If StatusLunas = True Then
                If TotalBayar >= NominalAfterDiskon Then
                    id_lunas = 1
                Else
                    id_lunas = 0
                End If
            End If
            Dim No As String = TextBox1.Text

            campur = ""
            campur &= "update transaksi_head set lunas=" & id_lunas & ",kode_nota='" & AmankanTeksSql(TextBox1.Text) & "',waktu='" & Format(Me.dtpNota.Value, "yyyy-MM-dd HH:mm:ss") & "', "
            campur &= " id_suppcust=(select idrec from m_supp_cust where kode='" & AmankanTeksSql(TextBox2.Text) & "' and status=1),"
            campur &= " keterangan1='" & AmankanTeksSql(TextBox5.Text) & "',total=" & TotalTPOS & ",diskon_persen='" &
                AmankanTeksSql(diskonVar) & "',diskon_persen_nominal=" & diskon_nominal & ",grand_total_after=" & NominalAfterDiskon & ""
            campur &= " ,id_petugas=" & QueriPendukung_petugas()
            ' id_jeniskendaraan carries the markup checkbox as 1 or 0, and id_tipekendaraan
            ' carries the source chosen in cbSumber.
            If cbmarkup.Checked = True Then
                campur &= " ,id_jeniskendaraan=1"
            Else
                campur &= " ,id_jeniskendaraan=0"
            End If
            campur &= " ,is_ppn=" & HasilPajak()
            campur &= " ,id_tipekendaraan=(select idrec from m_satuan where nama_satuan='" & AmankanTeksSql(cbSumber.Text) & "' and status=17)"
            campur &= " where idrec=" & idEdit & ";"
            Dim jml = DataExecuteDML(campur, False)

            ' Details are rewritten only when the head update touched a row. Old detail rows are
            ' deleted before the grid's rows are inserted again.
            If jml > 0 Then ' Maka berhasil--buat QueriDetil
                Dim quer, queriDetil As String
                quer = ""
                'delete history , simpan detilnya
                quer &= "delete from transaksi_detail where idnota=" & idEdit & ";"
                ' delete_kembalikan_expired_barang adds its own SQL for idEdit to the same batch
                ' as the detail delete.
                quer = quer & delete_kembalikan_expired_barang(idEdit)
                DataExecuteDML(quer, False)

                queriDetil = BuatQueriDetilHotel(dtPOSTransaksi, DataGridView1, UrutanSemuaTanpaSplitBill)
                ' BuatQueriDetilHotel writes "xx11xx" where the head id belongs. Here that is the
                ' existing idEdit.
                queriDetil = queriDetil.Replace("xx11xx", idEdit)
                DataExecuteDML(queriDetil, False)
                If Not SuksesKoneksi Then Exit Sub
                'TEMBAK PROSEDUR
                cekNotaLunas(idEdit, True)

                msgboxInfo("Nota " & No & " Berhasil disimpan")
                PerluRefresh = True
                Me.Close()
            Else
                msgboxError("Nota Gagal, Silakan Coba Simpan Kembali")
            End If 'jml > 0

        Else
            'Save Di dalam biasa
            '----------------------------------------------------------
            Dim x As Integer = 7

            Dim strKodeNota = ""
            ' The nota code comes from NoNotaJualBeli for the nota date and is written unescaped.
            strKodeNota = NoNotaJualBeli(dtpNota.Value, "transaksihotel")

            Dim queriHead As String = ""

            queriHead = ""
            queriHead &= "insert into `transaksi_head` (kode_nota,waktu,total,diskon_persen,diskon_persen_nominal,grand_total_after"
            ' The values below must follow this column order. is_ppn, id_tipekendaraan, id_petugas
            ' and id_jeniskendaraan are appended last, in that order.
            queriHead &= ",kode_user,id_suppcust,waktu_input,jenis,jatuh_tempo,tanggal_jatuh_tempo,keterangan1,is_ppn,id_tipekendaraan,id_petugas,id_jeniskendaraan)"
            queriHead &= " values ('" & strKodeNota & "','" & Format(dtpNota.Value, "yyyy-MM-dd HH:mm:ss") & "'," & TotalTPOS & ",'" & AmankanTeksSql(diskonVar) & "'," & diskon_nominal & "," & NominalAfterDiskon
            queriHead &= "," & idlogin & ",(select idrec from m_supp_cust where kode='" & AmankanTeksSql(TextBox2.Text) & "' and status=1),'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "'," & x & ",'0','" & Format(JamServer, "yyyy-MM-dd") & "'"

            queriHead &= ",'" & AmankanTeksSql(TextBox5.Text) & "'," & HasilPajak() & " ,(select idrec from m_satuan where status=17 and nama_satuan='" & AmankanTeksSql(cbSumber.Text) & "')," & QueriPendukung_petugas()
            If cbmarkup.Checked = True Then
                queriHead &= ",1"
            Else
                queriHead &= ",0"
            End If
            queriHead &= ");"
            ' The insert and LAST_INSERT_ID run as one batch. The returned value is then used both
            ' as the success test and as the new head id.
            queriHead &= "select LAST_INSERT_ID();"

            Dim jml = DataExecuteDML(queriHead, False)

            If jml > 0 Then 'Sukses Buat Head  -------BUat Detail
                Dim queriDetil As String
                queriDetil = BuatQueriDetilHotel(dtPOSTransaksi, DataGridView1, UrutanSemuaTanpaSplitBill)
                ' The new head id fills the "xx11xx" placeholder, so each detail row points at the
                ' inserted head.
                queriDetil = queriDetil.Replace("xx11xx", jml)
                DataExecuteDML(queriDetil, False)
                If Not SuksesKoneksi Then Exit Sub

                msgboxInfo("Nota " & strKodeNota & " Berhasil disimpan")
                PerluRefresh = True
                Me.Close()
            Else
                msgboxError("Nota Gagal, Silakan Coba Simpan Kembali")
            End If

        End If
    End Sub
    ''' <summary>
    ''' Starts the same save path as ToolStripButton6, but without ending a pending grid edit first.
    ''' </summary>
    Private Sub btSimpan_Click(sender As Object, e As EventArgs)
        queriSimpanTransaksi()
    End Sub

    ''' <summary>
    ''' Recomputes the discount and the grand total. An empty discount box becomes 0. A value with
    ''' "%" is a percentage of TextBox4; any other value is taken as rupiah.
    ''' </summary>
    Sub HitungKembali()
        If tbdiskonpersen.Text = "" Then
            tbdiskonpersen.Text = 0
        End If
        If tbnominalDiskon.Text = "" Then
            tbnominalDiskon.Text = 0
        End If

        diskonVar = tbdiskonpersen.Text
        TotalTPOS = TextBox4.Text

        If diskonVar.Contains("%") = True Then
            diskonVar = diskonVar.Replace("%", "")
            diskon_nominal = diskonVar
            ' For example, "10%" on a 200000 total gives 20000.
            diskon_nominal = (diskon_nominal / 100) * TotalTPOS
        Else
            'HITUNG NORMAL
            diskon_nominal = diskonVar
        End If
        ' The fine in tbTotalDenda is added before the discount is subtracted. So 200000 + 50000 -
        ' 20000 gives 230000.
        NominalAfterDiskon = (TotalTPOS + CDbl(tbTotalDenda.Text)) - diskon_nominal

        ' Both results are written back with thousands separators and up to three decimals.
        tbnominalDiskon.Text = Format(diskon_nominal, "#,0.###")
        TextBox7.Text = Format(NominalAfterDiskon, "#,0.###")
    End Sub

    ''' <summary>
    ''' Recomputes when the fine total changes. Errors, such as non-numeric fine text in CDbl, are
    ''' swallowed and the previous totals stay on screen.
    ''' </summary>
    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles tbTotalDenda.TextChanged
        Try
            HitungKembali()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Recomputes when TextBox6 changes. HitungKembali reloads diskonVar from tbdiskonpersen
    ''' itself.
    ''' </summary>
    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles TextBox6.TextChanged
        Try
            diskonVar = tbnominalDiskon.Text
            HitungKembali()


        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' EndEdit commits any cell still being edited into dtPOSTransaksi before the detail SQL is
    ''' built from it.
    ''' </summary>
    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        DataGridView1.EndEdit()
        queriSimpanTransaksi()
    End Sub

    ''' <summary>
    ''' Having a handler stops the grid's default error dialog for bad cell values.
    ''' </summary>
    Private Sub DataGridView1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' KeyDown fires before the pressed key reaches the text. The recalculation therefore uses the
    ''' text as it was before that keystroke.
    ''' </summary>
    Private Sub tbdiskonpersen_KeyDown(sender As Object, e As KeyEventArgs) Handles tbdiskonpersen.KeyDown
        Try
            diskonVar = tbnominalDiskon.Text
            HitungKembali()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the current grid line after a Yes/No confirmation. The name shown is taken from
    ''' nama_barang or nama_kamar, depending on Modul_Hotel. Any error, including having no current
    ''' row, is silently ignored.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        DataGridView1.EndEdit()
        Try
            Dim pesan As String
            Dim jawab As DialogResult
            Dim Boleh As Boolean

            If Modul_Hotel = False Then
                pesan = "Yakin " & DataGridView1.CurrentRow.Cells("nama_barang").Value & " Data Dihapus?"
                jawab = MessageBox.Show(pesan, "Konfirmasi", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If jawab = DialogResult.Yes Then
                    Boleh = True
                End If
            Else
                pesan = "Yakin " & DataGridView1.CurrentRow.Cells("nama_kamar").Value & " Data Dihapus?"
                jawab = MessageBox.Show(pesan, "Konfirmasi", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If jawab = DialogResult.Yes Then
                    Boleh = True
                End If
            End If


            If Boleh = True Then
                ' ClearData removes the row whose urutan matches the current line, and the totals
                ' are then recomputed.
                ClearData(dtPOSTransaksi, DataGridView1.CurrentRow.Cells("urutan").Value, True, "urutan")
                HitungTotalDGV()
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the hotel nota report for idEdit in the same MDI parent. With markup on, the total
    ''' comes from TextBox6; otherwise it comes from TextBox7.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click


        Dim ReportView As New ReportViewerForm
        ReportView.DariMana = "transaksihotel"
        ReportView.IdNotaIdRec = idEdit

        If cbmarkup.Checked = True Then
            ReportView.TotalRupiahNota = TextBox6.Text
        Else
            ReportView.TotalRupiahNota = TextBox7.Text
        End If

        ReportView.TotalDendaHotel = tbTotalDenda.Text
        ReportView.TransaksiHotelMU = cbmarkup.Checked
        ReportView.WindowState = FormWindowState.Maximized
        ReportView.MdiParent = Me.MdiParent
        ReportView.Show()

    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

    End Sub

    ''' <summary>
    ''' Counts calendar-day boundaries from Tanggal1 to tanggal2. A check-in on the 3rd and a
    ''' check-out on the 5th give 2, and the same day gives 0.
    ''' </summary>
    Function HitungTanggal(ByVal Tanggal1 As Date, ByVal tanggal2 As Date)
        Dim hari As Integer
        hari = DateDiff(DateInterval.Day, Tanggal1, tanggal2)
        Return hari
    End Function
    Private Sub DateTimePicker2_ValueChanged(sender As Object, e As EventArgs) Handles dtpTanggalIn.ValueChanged, dtpTanggalOut.ValueChanged
        ' Formatting both values as yyyy/MM/dd drops the time of day before the strings convert
        ' back to Date, so only the dates count.
        Label9.Text = HitungTanggal(Format(Me.dtpTanggalIn.Value, "yyyy/MM/dd"), Format(Me.dtpTanggalOut.Value, "yyyy/MM/dd"))
    End Sub

    ''' <summary>
    ''' Shows the markup price and total columns and the markup panel only while markup is on. The
    ''' columns must already exist from BuatTable.
    ''' </summary>
    Private Sub cbmarkup_CheckedChanged(sender As Object, e As EventArgs) Handles cbmarkup.CheckedChanged
        If cbmarkup.Checked = True Then
            DataGridView1.Columns("harga_m").Visible = True
            DataGridView1.Columns("total_m").Visible = True
            PanelMarkUP.Visible = True
        Else
            DataGridView1.Columns("harga_m").Visible = False
            DataGridView1.Columns("total_m").Visible = False
            PanelMarkUP.Visible = False

        End If
    End Sub
    ''' <summary>
    ''' Makes only one discount column editable: the percent column when rbDiscPersen is checked,
    ''' the rupiah column when rbDiscRp is checked.
    ''' </summary>
    Sub UbahPersenGridview()
        If rbDiscPersen.Checked = True Then
            DataGridView1.Columns("diskon_rupiah").ReadOnly = True
            DataGridView1.Columns("diskon_persen").ReadOnly = False
        End If

        If rbDiscRp.Checked = True Then
            DataGridView1.Columns("diskon_rupiah").ReadOnly = False
            DataGridView1.Columns("diskon_persen").ReadOnly = True
        End If
    End Sub

    Private Sub rbDiscRp_CheckedChanged(sender As Object, e As EventArgs) Handles rbDiscRp.CheckedChanged
        ' Skipped until the first load has finished, so the grid columns exist before their
        ' ReadOnly flags are set.
        If isSelesaiLoadPertama = False Then Exit Sub
        UbahPersenGridview()
    End Sub

    Private Sub DataGridView1_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        Try

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loads the customer list only when the box is checked. Unchecking does nothing.
    ''' </summary>
    Private Sub cbCustomer_CheckedChanged(sender As Object, e As EventArgs) Handles cbCustomer.CheckedChanged
        If cbCustomer.Checked Then
            Call LoadCust()
        End If
    End Sub

    ''' <summary>
    ''' Opens master_satuan as a modal dialog in its sales invoice mode. Its date range is set wide
    ''' and its search is filtered by the current customer code. loadnya1(1) runs before the dialog
    ''' is shown.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim TmpFrm As New master_satuan
        TmpFrm.DariMana = "salesinvoice"

        TmpFrm.DateTimePicker1.Value = "1990/01/01"
        TmpFrm.DateTimePicker2.Value = "3000/01/31"
        TmpFrm.ToolStripComboBox1.Text = "Kode Customer"
        TmpFrm.ToolStripTextBox1.Text = TextBox2.Text
        TmpFrm.ToolStrip1.Visible = True

        TmpFrm.JikabyPassAbaikanPerintahini = True
        TmpFrm.loadnya1(1)
        TmpFrm.WindowState = FormWindowState.Maximized
        TmpFrm.StartPosition = FormStartPosition.CenterScreen
        TmpFrm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Enter in the customer combo runs the same name lookup as a selection change.
    ''' </summary>
    Private Sub ComboBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox1.KeyDown
        If e.KeyData = Keys.Enter Then
            MencariCustDariNamaCust()
        End If
    End Sub


End Class
