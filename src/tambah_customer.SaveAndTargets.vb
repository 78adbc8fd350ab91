' Saves one record, whose kind is set by DarimanaStatus, into m_supp_cust, and keeps the employee
' target fields formatted and totalled. The save handler first validates and defaults its inputs.
' It then checks for a duplicate code and, when Modul_BengkelMotor is on, for a duplicate plate,
' frame or engine number. Next it builds either an UPDATE keyed on idEdit or an INSERT, as SQL
' text joined from pieces. After a successful write it may run a default-record query and, for
' employees, rewrite the three allowance rows in m_supp_cust_detail. The target text boxes
' reformat their value when focus leaves and recompute the total on each change, but only once
' initPertamaSelesai is set.
Imports MySql.Data.MySqlClient
Partial Public Class tambah_customer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Escapes quotes and backslashes with MySqlHelper.EscapeString so user text can sit inside the
    ''' single-quoted literals that the save handler joins together; numbers and dates are placed
    ''' into the SQL without it.
    ''' </summary>
    Private Shared Function AmankanTeks(teks As String) As String
        Return MySqlHelper.EscapeString(teks)
    End Function

    ''' <summary>
    ''' Runs in a fixed order: defaulting, duplicate checks, one UPDATE or INSERT, then follow-up
    ''' queries. A failed check shows a message and exits before anything is written.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles btSimpan.Click
        If tbkode.Text = "" Then
            msgboxError("Kode Harap diisi")
            Exit Sub
        End If
        ' Non-numeric target fields are set to 0 so the CDbl calls further down cannot throw. The
        ' 0 is written back into the text box, so it stays visible if the save stops later.
        If Not IsNumeric(tbTargetJasa.Text) Then
            tbTargetJasa.Text = 0
        End If
        If Not IsNumeric(tbTargetItem.Text) Then
            tbTargetItem.Text = 0
        End If
        If Not IsNumeric(tbNomJasa.Text) Then
            tbNomJasa.Text = 0
        End If
        If Not IsNumeric(tbNomItem.Text) Then
            tbNomItem.Text = 0
        End If

        Dim KueriCari As String
        Dim ada As Integer
        Dim EksekusiQuery As String = ""
        Dim isaktif As Integer
        Dim iseditproses As String = ""
        Dim kota As String
        ' Checkbox states become 1 or 0 because they are joined into the SQL as plain integers.
        If CheckBox1.Checked Then
            isaktif = 1
        Else
            isaktif = 0
        End If
        Dim def As Integer
        If cbDefault.Checked Then
            def = 1
        Else
            def = 0
        End If

        Dim idtipekendaraan As Integer = 0
        ' A combo box with nothing selected gives an id of 0; the same pattern repeats for the
        ' next two combos, and idmerk is the value written to id_jabatan.
        If cbTipeKendaraan.SelectedValue = Nothing Then
            idtipekendaraan = 0
        Else
            idtipekendaraan = cbTipeKendaraan.SelectedValue
        End If
        Dim idmerk As Integer = 0
        If ComboBox1.SelectedValue = Nothing Then
            idmerk = 0
        Else
            idmerk = ComboBox1.SelectedValue
        End If

        Dim idjeniskendaraan As Integer = 0
        If cbJenisKendaraan.SelectedValue = Nothing Then
            idjeniskendaraan = 0
        Else
            idjeniskendaraan = cbJenisKendaraan.SelectedValue
        End If

        ' These allowances only feed the employee detail rows; empty text becomes 0 so the later
        ' CDbl calls on them succeed.
        If tbUangHadir.Text = "" Then
            tbUangHadir.Text = 0
        End If
        If tbUangMakan.Text = "" Then
            tbUangMakan.Text = 0
        End If
        If tbUangTransport.Text = "" Then
            tbUangTransport.Text = 0
        End If

        ' A price level of 0 is stored as 1, so a NumericUpDown left at 0 saves level_harga=1.
        Dim lvl As Integer = antiNullNumber(NumericUpDown1.Value)
        If lvl = 0 Then
            lvl = 1
        End If

        ' Needed because VB's And evaluates both sides, so KodeAwalEdit.ToUpper would throw on
        ' Nothing even when StatusEdit is False.
        If IsNothing(KodeAwalEdit) Then
            KodeAwalEdit = ""
        End If

        ' Decides which uniqueness checks run. The code check is skipped only when editing with
        ' the same code, compared case-insensitively ("abc" equals "ABC"). In that case only the
        ' first changed value among plate, frame and engine, in that order, is checked.
        Dim cekKode As Boolean = True
        Dim cekPlat As Boolean = False
        Dim cekRangka As Boolean = False
        Dim cekMesin As Boolean = False
        If StatusEdit = True And tbkode.Text.ToUpper = KodeAwalEdit.ToUpper Then
            cekKode = False
            If Modul_BengkelMotor Then
                If tbPlatNomer.Text.ToUpper <> Awal_PlatNomer.ToUpper Then
                    cekPlat = True
                ElseIf tbNoRangka.Text.ToUpper <> Awal_NoRangka.ToUpper Then
                    cekRangka = True
                ElseIf tbNoMesin.Text.ToUpper <> Awal_NoMesin.ToUpper Then
                    cekMesin = True
                End If
            End If
        End If
        ' For a new or changed code, this counts rows with the same kode and the same status.
        ' Because of the status filter, the same code may already exist under another
        ' DarimanaStatus. Afterwards only the first non-empty identifier among plate, frame and
        ' engine is marked for checking.
        If cekKode Then
            KueriCari = QueriCari("count(kode)", "m_supp_cust", "kode='" & AmankanTeks(tbkode.Text.Trim) & "' and status=" & DarimanaStatus, "")
            ada = HasilDataScalar(KueriCari)
            If ada > 0 Then
                msgboxError("Data Kode sudah ada, harap ganti kode")
                Exit Sub
            End If

            If Modul_BengkelMotor Then
                If tbPlatNomer.Text.Trim <> "" Then
                    cekPlat = True
                ElseIf tbNoRangka.Text.Trim <> "" Then
                    cekRangka = True
                ElseIf tbNoMesin.Text.Trim <> "" Then
                    cekMesin = True
                End If
            End If
        End If

        ' Each identifier check has the same form: a match within the same status aborts the save
        ' with its own message.
        If cekPlat Then
            KueriCari = QueriCari("count(kode)", "m_supp_cust", "plat_nomer='" & AmankanTeks(tbPlatNomer.Text.Trim) & "' and status=" & DarimanaStatus, "")
            ada = HasilDataScalar(KueriCari)
            If ada > 0 Then
                msgboxError("Plat Nomer sudah ada, harap ganti Plat Nomer")
                Exit Sub
            End If
        End If
        If cekRangka Then
            KueriCari = QueriCari("count(kode)", "m_supp_cust", "no_rangka='" & AmankanTeks(tbNoRangka.Text.Trim) & "' and status=" & DarimanaStatus, "")
            ada = HasilDataScalar(KueriCari)
            If ada > 0 Then
                msgboxError("No Rangka sudah ada, harap ganti No Rangka ")
                Exit Sub
            End If
        End If
        If cekMesin Then
            KueriCari = QueriCari("count(kode)", "m_supp_cust", "no_mesin='" & AmankanTeks(tbNoMesin.Text.Trim) & "' and status=" & DarimanaStatus, "")
            ada = HasilDataScalar(KueriCari)
            If ada > 0 Then
                msgboxError("No Mesin sudah ada, harap ganti No Mesin")
                Exit Sub
            End If
        End If


        If StatusEdit Then
            iseditproses = ""
            ' Dates go into the SQL as yyyy/MM/dd text, and waktu_edit takes JamServer rather than
            ' the local clock.
            iseditproses = iseditproses & "tgl_lahir='" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "',aktif=" & isaktif & ",kode='" & AmankanTeks(tbkode.Text.Trim) & "',nama='" & AmankanTeks(tbnama.Text.Trim) & "',waktu_edit='" & Format(JamServer, "yyyy/MM/dd HH:mm:ss") & "',"
            iseditproses = iseditproses & "id_jabatan=" & idmerk & ",alamat='" & AmankanTeks(tbAlamat.Text.Trim) & "',kota='" & AmankanTeks(tbkota.Text.Trim) & "',telp1='" & AmankanTeks(tbtelp1.Text.Trim) & "',telp2='" & AmankanTeks(tbtelp2.Text.Trim) & "',"
            iseditproses = iseditproses & "telp3='" & AmankanTeks(tbtelp3.Text.Trim) & "',handphone='" & AmankanTeks(tbhandphone.Text.Trim) & "',email='" & AmankanTeks(tbemail.Text.Trim) & "',npwp='" & AmankanTeks(tbnpwp.Text.Trim) & "',"
            iseditproses = iseditproses & "longtitude='" & AmankanTeks(tblongtitude.Text.Trim) & "',langtitude='" & AmankanTeks(tblangtitude.Text.Trim) & "',keterangan1='" & AmankanTeks(tbketerangan1.Text.Trim) & "',keterangan2='" & AmankanTeks(tbketeragan2.Text.Trim) & "',"
            iseditproses = iseditproses & "keterangan3='" & AmankanTeks(tbketerangan3.Text.Trim) & "',ktp='" & AmankanTeks(TBKTP.Text.Trim) & "',`status`=" & DarimanaStatus
            iseditproses = iseditproses & ",level_harga=" & lvl & ",default_nota=" & def
            If Modul_BengkelMotor Then
                iseditproses = iseditproses & ",plat_nomer='" & AmankanTeks(tbPlatNomer.Text) & "',no_rangka='" & AmankanTeks(tbNoRangka.Text.Trim) & "',no_mesin='" & AmankanTeks(tbNoMesin.Text.Trim) & "',id_tipekendaraan='" & idtipekendaraan & "',id_jeniskendaraan=" & idjeniskendaraan
            End If
            ' For status 3 the target values are parsed with CDbl, which the earlier reset to 0
            ' makes possible. Each radio pair maps nominal to 1 and percent to 2. If neither
            ' combination holds, the column is left out of the SET list and the stored value stays
            ' as it was.
            If DarimanaStatus = 3 Then
                iseditproses = iseditproses & ",tanggal_masuk='" & Format(dtp_pegawai_masuk.Value, "yyyy/MM/dd") & "',tanggal_keluar='" & Format(dtp_pegawai_keluar.Value, "yyyy/MM/dd") & "',target_item=" & CDbl(tbTargetItem.Text) & ",target_jasa=" & CDbl(tbTargetJasa.Text)
                If rbNomItem.Checked = True And rbPersenNom.Checked = False Then
                    iseditproses = iseditproses & ",target_item_hitungan_persen_nom=1"
                End If
                If rbNomItem.Checked = False And rbPersenNom.Checked = True Then
                    iseditproses = iseditproses & ",target_item_hitungan_persen_nom=2"
                End If
                If rbNomJasa.Checked = True And rbPersenJasa.Checked = False Then
                    iseditproses = iseditproses & ",target_jasa_hitungan_persen_nom=1"
                End If
                If rbNomJasa.Checked = False And rbPersenJasa.Checked = True Then
                    iseditproses = iseditproses & ",target_jasa_hitungan_persen_nom=2"
                End If
                iseditproses = iseditproses & ",target_item_hitung_nom=" & CDbl(tbNomItem.Text) & ",target_jasa_hitung_nom=" & CDbl(tbNomJasa.Text)

                ' Maps the method text to 1 to 4; any other text adds no metode_7_hr_bln_thn
                ' assignment.
                Select Case cbMetodeTarget.Text
                    Case "7 Hari"
                        iseditproses = iseditproses & ",metode_7_hr_bln_thn=" & "1"
                    Case "Harian"
                        iseditproses = iseditproses & ",metode_7_hr_bln_thn=" & "2"
                    Case "Bulan"
                        iseditproses = iseditproses & ",metode_7_hr_bln_thn=" & "3"
                    Case "Tahun"
                        iseditproses = iseditproses & ",metode_7_hr_bln_thn=" & "4"
                End Select
            End If
            ' For status 4 the entry and exit dates are stored, and the vehicle type comes from
            ' ComboBox2 instead of cbJenisKendaraan.
            If DarimanaStatus = 4 Then
                iseditproses = iseditproses & ",tanggal_masuk='" & Format(dtp_pegawai_masuk.Value, "yyyy/MM/dd") & "',tanggal_keluar='" & Format(dtp_pegawai_keluar.Value, "yyyy/MM/dd") & "'"
                iseditproses = iseditproses & (",id_jeniskendaraan=" & ComboBox2.SelectedValue)
            End If
            ' Only the row whose idrec equals idEdit is updated.
            EksekusiQuery = QueriUpdate("m_supp_cust", iseditproses, "idrec=" & idEdit)
        Else
            ' The column list is built in kota and the values in nilai; the two must match one for
            ' one and in the same order, since QueriInsert receives them as separate strings.
            kota = ""
            kota = kota & "level_harga,id_jabatan,ktp,kode,nama,waktu_input,"
            kota = kota & "alamat,kota,telp1,telp2,"
            kota = kota & "telp3,handphone,email,npwp,"
            kota = kota & "longtitude,langtitude,keterangan1,keterangan2,"
            kota = kota & "keterangan3,aktif,`status`,default_nota"

            ' The status 3 column order is: two dates, target_jasa, target_item, the item and
            ' service calculation modes, the two nominal values, then the method.
            If DarimanaStatus = 3 Then
                kota = kota & ",tanggal_masuk,tanggal_keluar,target_jasa,target_item"
                kota = kota & ",target_item_hitungan_persen_nom"
                kota = kota & ",target_jasa_hitungan_persen_nom"
                kota = kota & ",target_item_hitung_nom,target_jasa_hitung_nom"
                kota = kota & ",metode_7_hr_bln_thn"
            End If
            If DarimanaStatus = 4 Then
                kota = kota & ",tanggal_masuk,tanggal_keluar,id_jeniskendaraan"
            End If
            If Modul_BengkelMotor Then
                kota = kota & ",plat_nomer,no_rangka,no_mesin,id_tipekendaraan,id_jeniskendaraan"
            End If

            Dim nilai As String = ""
            nilai = nilai & lvl & "," & idmerk & ",'" & AmankanTeks(TBKTP.Text.Trim) & "','" & AmankanTeks(tbkode.Text.Trim) & "','" & AmankanTeks(tbnama.Text.Trim) & "','" & Format(JamServer, "yyyy/MM/dd HH:mm:ss") & "',"
            nilai = nilai & "'" & AmankanTeks(tbAlamat.Text.Trim) & "','" & AmankanTeks(tbkota.Text.Trim) & "','" & AmankanTeks(tbtelp1.Text.Trim) & "','" & AmankanTeks(tbtelp2.Text.Trim) & "',"
            nilai = nilai & "'" & AmankanTeks(tbtelp3.Text.Trim) & "','" & AmankanTeks(tbhandphone.Text.Trim) & "','" & AmankanTeks(tbemail.Text.Trim) & "','" & AmankanTeks(tbnpwp.Text.Trim) & "',"
            nilai = nilai & "'" & AmankanTeks(tblongtitude.Text.Trim) & "','" & AmankanTeks(tblangtitude.Text.Trim) & "','" & AmankanTeks(tbketerangan1.Text.Trim) & "','" & AmankanTeks(tbketeragan2.Text.Trim) & "',"
            nilai = nilai & "'" & AmankanTeks(tbketerangan3.Text.Trim) & "'," & isaktif & "," & DarimanaStatus & "," & def

            ' Values are appended in the column order above, so target_jasa comes before
            ' target_item here, unlike in the UPDATE branch.
            If DarimanaStatus = 3 Then
                nilai = nilai & ",'" & Format(dtp_pegawai_masuk.Value, "yyyy/MM/dd") & "','" & Format(dtp_pegawai_keluar.Value, "yyyy/MM/dd") & "'," & CDbl(tbTargetJasa.Text) & "," & CDbl(tbTargetItem.Text)
                If rbNomItem.Checked = True And rbPersenNom.Checked = False Then
                    nilai = nilai & "," & "1"
                End If
                If rbNomItem.Checked = False And rbPersenNom.Checked = True Then
                    nilai = nilai & "," & "2"
                End If
                If rbNomJasa.Checked = True And rbPersenJasa.Checked = False Then
                    nilai = nilai & "," & "1"
                End If
                If rbNomJasa.Checked = False And rbPersenJasa.Checked = True Then
                    nilai = nilai & "," & "2"
                End If
                nilai = nilai & "," & CDbl(tbNomItem.Text) & "," & CDbl(tbNomJasa.Text)
                Select Case cbMetodeTarget.Text
                    Case "7 Hari"
                        nilai = nilai & "," & "1"
                    Case "Harian"
                        nilai = nilai & "," & "2"
                    Case "Bulan"
                        nilai = nilai & "," & "3"
                    Case "Tahun"
                        nilai = nilai & "," & "4"
                End Select
            End If
            If DarimanaStatus = 4 Then
                nilai = nilai & (",'" & Format(dtp_pegawai_masuk.Value, "yyyy/MM/dd") & "','" & Format(dtp_pegawai_keluar.Value, "yyyy/MM/dd") & "'," & ComboBox2.SelectedValue)
            End If
            ' Workshop columns come last in both lists, after any columns specific to the status.
            If Modul_BengkelMotor Then
                nilai = nilai & ",'" & AmankanTeks(tbPlatNomer.Text.Trim) & "','" & AmankanTeks(tbNoRangka.Text) & "','" & AmankanTeks(tbNoMesin.Text) & "'," & idtipekendaraan & "," & idjeniskendaraan
            End If

            EksekusiQuery = QueriInsert("m_supp_cust", kota, nilai, False)
        End If
        ' A result greater than 0 counts as success. On an insert, the code uses that result as
        ' the new record's id for queriDefault and for the detail rows.
        Dim HasilEksekusi As Integer = DataExecuteDML(EksekusiQuery, False)
        If HasilEksekusi > 0 Then

            Dim str2query As String = ""
            ' The default-record query runs only for status 1 or 3 with cbDefault checked. It gets
            ' idEdit when editing and the insert result otherwise.
            If DarimanaStatus = 1 Or DarimanaStatus = 3 Then
                If cbDefault.Checked Then
                    If StatusEdit Then
                        str2query = queriDefault(DarimanaStatus, idEdit)
                    Else
                        str2query = queriDefault(DarimanaStatus, HasilEksekusi)
                    End If
                    DataExecuteDML(str2query, False)
                End If
            End If
            If Darimana = "pegawai" Then
                Dim qsuppcust As Integer = 0
                ' The detail rows belong to idEdit when it is positive; otherwise they belong to
                ' the record just inserted.
                If idEdit > 0 Then
                    qsuppcust = idEdit
                Else
                    qsuppcust = HasilEksekusi
                End If
                Dim qtambahan As String = ""
                ' A delete followed by an insert in one batch replaces the three allowance rows
                ' instead of adding more. Each option id is looked up by its name in m_satuan, and
                ' str2query, which is empty unless a default query was built, is sent in the same
                ' call.
                qtambahan = qtambahan & "delete from m_supp_cust_detail where idsuppcust=" & qsuppcust & ";"
                qtambahan = qtambahan & "insert into m_supp_cust_detail (idsuppcust,`option`,nilai) values "
                qtambahan = qtambahan & "(" & qsuppcust & ",(select idrec from m_satuan where nama_satuan='UANG MAKAN')," & CDbl(tbUangMakan.Text) & "), "
                qtambahan = qtambahan & "(" & qsuppcust & ",(select idrec from m_satuan where nama_satuan='UANG TRANSPORT')," & CDbl(tbUangTransport.Text) & "), "
                qtambahan = qtambahan & "(" & qsuppcust & ",(select idrec from m_satuan where nama_satuan='UANG HADIR')," & CDbl(tbUangHadir.Text) & "); "
                DataExecuteDML(qtambahan & str2query, False)
            End If
            ' PerluRefresh is set before the form closes so the value is already in place once the
            ' form is gone.
            PerluRefresh = True
            msgboxInfo(PesanSukses)

            If cbDefault.Checked Then
                msgboxInfo("Default dirubah ke " & tbnama.Text)
            End If

            Me.Close()
        Else
            msgboxError(pesanGagal)
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles btTutup.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the code from the name: RadioButton1 also passes the column and table to KodeRandom,
    ''' RadioButton2 passes only the name, and if neither is checked the code is left unchanged.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        If RadioButton1.Checked Then
            tbkode.Text = KodeRandom(tbnama.Text, "kode", "m_supp_cust")
        End If
        If RadioButton2.Checked Then
            tbkode.Text = KodeRandom(tbnama.Text)
        End If

    End Sub

    ''' <summary>
    ''' The level name label is updated only after initial loading, so value changes made while the
    ''' form is set up are ignored here.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        If initPertamaSelesai Then
            Label29.Text = RubahNamaLevelHarga(NumericUpDown1.Value)
        End If
    End Sub

    Private Sub cbDefault_CheckedChanged(sender As Object, e As EventArgs) Handles cbDefault.CheckedChanged

    End Sub


    ''' <summary>
    ''' Adds the two targets. The implicit conversion of Text to Double throws on empty or
    ''' non-numeric text, which is caught and shown as a total of 0. For example, "1,500" and "250"
    ''' give "1,750" under a culture that groups with commas. The initPertamaSelesai guard skips the
    ''' work for TextChanged events fired during loading.
    ''' </summary>
    Sub HitungTargetTotal()
        If Not initPertamaSelesai Then Exit Sub
        Try
            Dim t_item As Double
            Dim t_jasa As Double
            t_jasa = tbTargetJasa.Text
            t_item = tbTargetItem.Text
            Dim t_total As Double = t_jasa + t_item
            tbTotalTarget.Text = Format(t_total, "#,0.###")
        Catch ex As Exception
            tbTotalTarget.Text = 0
        End Try
    End Sub

    ''' <summary>
    ''' Reformats on leaving the box. "#,0.###" groups thousands and keeps at most three decimals,
    ''' so 1234.56789 becomes "1,234.568", and that rounded text is what the save parses.
    ''' Non-numeric text is left as it is, and the save handler resets it to 0.
    ''' </summary>
    Private Sub tbTargetItem_Leave(sender As Object, e As EventArgs) Handles tbTargetItem.Leave
        If Not IsNumeric(tbTargetItem.Text) Then Exit Sub
        Dim t_tempitem As Double = tbTargetItem.Text
        tbTargetItem.Text = Format(t_tempitem, "#,0.###")
    End Sub

    ''' <summary>
    ''' Each edit to either target recomputes tbTotalTarget straight away.
    ''' </summary>
    Private Sub tbTargetItem_TextChanged(sender As Object, e As EventArgs) Handles tbTargetItem.TextChanged
        HitungTargetTotal()
    End Sub

    Private Sub tbTargetJasa_Leave(sender As Object, e As EventArgs) Handles tbTargetJasa.Leave
        If Not IsNumeric(tbTargetJasa.Text) Then Exit Sub
        Dim t_tempjasa As Double = tbTargetJasa.Text
        tbTargetJasa.Text = Format(t_tempjasa, "#,0.###")
    End Sub

    Private Sub tbTargetJasa_TextChanged(sender As Object, e As EventArgs) Handles tbTargetJasa.TextChanged
        HitungTargetTotal()
    End Sub

    ''' <summary>
    ''' The nominal boxes get the same three-decimal formatting but do not feed the total.
    ''' </summary>
    Private Sub tbNomItem_Leave(sender As Object, e As EventArgs) Handles tbNomItem.Leave
        If Not IsNumeric(tbNomItem.Text) Then Exit Sub
        Dim t_tempjasa As Double = tbNomItem.Text
        tbNomItem.Text = Format(t_tempjasa, "#,0.###")
    End Sub

    Private Sub tbNomJasa_Leave(sender As Object, e As EventArgs) Handles tbNomJasa.Leave
        If Not IsNumeric(tbNomJasa.Text) Then Exit Sub
        Dim t_tempjasa As Double = tbNomJasa.Text
        tbNomJasa.Text = Format(t_tempjasa, "#,0.###")
    End Sub

End Class
