' Adds or edits one row of the shared m_satuan table, which holds many kinds of master data that
' differ only by the value in its status column. The caller sets Darimana, StatusEdit, idEdit and
' isLihat before the form loads. The Load handler then calls NamaLoad to pick the titles and
' status code, shows the controls that kind needs, fills ComboBox1 with parent rows and, in edit
' mode, copies the stored row into the controls. Saving builds an UPDATE, or a duplicate check
' followed by an INSERT, from the controls and StatusKolom. It then sets PerluRefresh so the
' caller knows whether to reload.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Data
Public Class tambah_satuan
    Public StatusEdit As Boolean
    Public idEdit As Integer
    ''' <summary>
    ''' Both message texts are templates; NamaLoad replaces XXXX with the kind's title, e.g. "Gudang
    ''' Tersimpan".
    ''' </summary>
    Dim PesanSukses As String = "XXXX Tersimpan"
    Dim pesanGagal As String = "XXXX Gagal Disimpan"
    Public Darimana As String
    ''' <summary>
    ''' The status value that is stored for this kind and used in the duplicate check. NamaLoad sets
    ''' it, and the save handler switches it to 7 or 8 for "biaya".
    ''' </summary>
    Dim StatusKolom As Integer
    Public isLihat As Boolean

    ''' <summary>
    ''' Doubles backslashes and single quotes so the text stays inside a quoted MySQL string
    ''' literal, e.g. O'Neil\x becomes O''Neil\\x.
    ''' </summary>
    Private Function AmanSql(ByVal teks As String) As String
        Return Replace(Replace(teks, "\", "\\"), "'", "''")
    End Function

    Sub clearData()
        TextBox1.Text = "" : TextBox2.Text = ""
        ' Zero keeps CDbl(TextBox3.Text) in the save handler working for kinds where TextBox3
        ' stays hidden.
        TextBox3.Text = 0
    End Sub
    Sub NamaLoad(darimana1 As String, Judul As String, statusKolomNya As Integer)
        ' Does nothing unless darimana1 equals the form's Darimana, so each Load case passes its
        ' own key.
        If Darimana = darimana1 Then
            Me.Text = Judul
            If Darimana = "tipekendaraan" Or Darimana = "jeniskendaraan" Then
                Me.Label1.Text = Judul
            Else
                Me.Label1.Text = "Nama " & Judul
            End If
            ' After the first call XXXX is gone, so a second call would not change the messages
            ' again.
            PesanSukses = PesanSukses.Replace("XXXX", Judul)
            pesanGagal = pesanGagal.Replace("XXXX", Judul)
            StatusKolom = statusKolomNya


        End If
    End Sub
    ''' <summary>
    ''' Lists active status-6 rows, which are the rows saved under "jeniskendaraan", as parents for
    ''' a vehicle model.
    ''' </summary>
    Sub LoadJenisKendaraan()
        Dim Sqlnya As String
        Sqlnya = "SELECT idrec,nama_satuan FROM m_satuan WHERE STATUS=6 AND aktif=1 ORDER BY nama_satuan ASC"


        ' Lowercasing is harmless here because the query has no string literal.
        Sqlnya = Sqlnya.ToLower
        Dim dt As DataTable = New DataTable
        LoadTable(Sqlnya, dt)
        ' On a failed connection the combo is left unbound.
        If Not SuksesKoneksi Then Exit Sub
        ComboBox1.DataSource = dt
        ComboBox1.DisplayMember = "nama_satuan"
        ComboBox1.ValueMember = "idrec"

    End Sub
    Private Sub tambah_satuan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call TabOrdernya(Me)
        Call UbahProfileForm(Me)
        Call UbahTombolSimpan(btSimpan)
        Call UbahTombolBatal(btTutup)
        ' Optional controls start hidden, and each Load case shows only the ones its kind uses.
        Label3.Visible = False : TextBox3.Visible = False : Label4.Visible = False
        RadioButton1.Visible = False : RadioButton2.Visible = False : Label5.Visible = False : ComboBox1.Visible = False
        CheckBox1.Visible = False
        Me.Size = New Size(503, 220)
        ' View-only mode keeps the fields filled but blocks saving.
        If isLihat Then btSimpan.Enabled = False Else btSimpan.Enabled = True
        Select Case Darimana
            Case "satuan"
                NamaLoad("satuan", "Satuan", 1)

            Case "kamarhotel"
                NamaLoad("kamarhotel", "Kamar", 16)

            Case "sumberkamarhotel"
                NamaLoad("sumberkamarhotel", "Sumber", 17)

            Case "setting_report"
                NamaLoad("setting_report", "Report", 15)
                ' These overrides run after NamaLoad, so they replace the label text it set.
                cbPakai.Visible = True
                CheckBox1.Visible = True
                Me.Label2.Text = "Kode"
                Me.Label1.Text = "Path Report"

            Case "master_grup_barangjasa"
                NamaLoad("master_grup_barangjasa", "Grup", 11)

            Case "gudang"
                NamaLoad("gudang", "Gudang", 3)

            Case "jabatan"
                NamaLoad("jabatan", "Jabatan", 2)

            Case "kasbank"
                NamaLoad("kasbank", "Kas Bank", 4)
                ' The charge is stored in the komisi column through TextBox3.
                Label3.Visible = True : TextBox3.Visible = True : Label4.Visible = True
                Label3.Text = "Charge"

            Case "tipekendaraan"
                NamaLoad("tipekendaraan", "Model", 5)
                Me.Size = New Size(503, 251)
                LoadJenisKendaraan()
                Label2.Text = "Kode Model"
                Label5.Visible = True : ComboBox1.Visible = True

            Case "jeniskendaraan"
                ' The label differs by module, but the stored status is 6 either way.
                If Modul_Expedisi Then
                    NamaLoad("jeniskendaraan", "Jenis Armada", 6)
                Else
                    NamaLoad("jeniskendaraan", "Kategori Model", 6)
                End If

            Case "biaya"
                NamaLoad("biaya", "Akun", 7)
                ' The chosen radio button decides at save time whether the row gets status 7 or 8.
                RadioButton1.Visible = True : RadioButton2.Visible = True


            Case "klasfikasi_akuntansi"
                NamaLoad("klasfikasi_akuntansi", "Klas Akun", 13)
                Label5.Visible = True : Label5.Text = "Jenis" : Label5.Location = New Point(17, 74) : ComboBox1.Visible = True
                ComboBox1.Location = New Point(134, 71)
                Dim Sqlnya As String
                ' The parents offered are the "biaya" accounts of both directions, status 7 and 8.
                Sqlnya = "SELECT idrec,nama_satuan FROM m_satuan WHERE (`status`=7 or `status`=8) AND aktif=1 ORDER BY nama_satuan ASC"

                Sqlnya = Sqlnya.ToLower
                Dim dt As DataTable = New DataTable
                LoadTable(Sqlnya, dt)
                ' Exiting here also skips the edit-mode fill below.
                If Not SuksesKoneksi Then Exit Sub
                ComboBox1.DataSource = dt
                ComboBox1.DisplayMember = "nama_satuan"
                ComboBox1.ValueMember = "idrec"
            Case "coa_chartofaccount"
                NamaLoad("coa_chartofaccount", "COA", 14)
                Label2.Location = New Point(16, 15) : TextBox2.Location = New Point(134, 12)
                Label1.Location = New Point(17, 45) : TextBox1.Location = New Point(134, 42)
                CheckBox1.Visible = True
                Label5.Visible = True : Label5.Text = "Klasifikasi" : Label5.Location = New Point(17, 74)
                Label2.Text = "Kode COA" : ComboBox1.Visible = True : ComboBox1.Location = New Point(134, 71)
                Dim Sqlnya As String
                ' COA parents are the status-13 rows, which are the ones saved under
                ' "klasfikasi_akuntansi".
                Sqlnya = "SELECT idrec,nama_satuan FROM m_satuan WHERE `status`=13 AND aktif=1 ORDER BY nama_satuan ASC"

                Sqlnya = Sqlnya.ToLower
                Dim dt As DataTable = New DataTable
                LoadTable(Sqlnya, dt)
                If Not SuksesKoneksi Then Exit Sub
                ComboBox1.DataSource = dt
                ComboBox1.DisplayMember = "nama_satuan"
                ComboBox1.ValueMember = "idrec"
                TextBox2.Focus()

        End Select

        If StatusEdit Then
            Dim Sqlnya As String = ""
            ' ifnull turns a NULL default_pakai or id_induk into 0, so the checks and the combo
            ' selection below never see DBNull.
            Sqlnya = QueriCari("`idrec`,aktif,ifnull(default_pakai,0)as default_pakai,`nama_satuan`,`keterangan`,`status`,`aktif`,`komisi`,ifnull(`id_induk`,0) as id_induk," & WaktuInputEdit_var, "m_satuan", "idrec=" & idEdit & "", "")
            Select Case Darimana
                Case "biaya"
                    ' Derives jenisakun from status, with 7 giving KELUAR and anything else MASUK.
                    Sqlnya = QueriCari("idrec,aktif,ifnull(default_pakai,0) as default_pakai,nama_satuan,komisi,keterangan,(if(`status`=7,'KELUAR','MASUK')) as jenisakun," & WaktuInputEdit_var, "m_satuan", "idrec=" & idEdit & "", "")

            End Select
            Dim dt As New DataTable
            LoadTable(Sqlnya, dt)
            If Not SuksesKoneksi Then Exit Sub
            If dt.Rows.Count > 0 Then
                ' aktif is loaded into CheckBox1 even when it is hidden, so saving writes the same
                ' value back.
                If dt(0).Item("aktif") = 1 Then CheckBox1.Checked = True Else CheckBox1.Checked = False
                If dt(0).Item("default_pakai") = 1 Then cbPakai.Checked = True Else cbPakai.Checked = False
                TextBox1.Text = antiNullString(dt(0).Item("nama_satuan"))
                TextBox2.Text = antiNullString(dt(0).Item("keterangan"))

                Dim k_komisi As Double
                ' komisi is shown with grouping and up to three decimals, e.g. 1234.5 shows as
                ' "1,234.5".
                k_komisi = antiNullString(dt(0).Item("komisi"))
                TextBox3.Text = Format(k_komisi, "#,0.###")

                Select Case Darimana
                    Case "tipekendaraan"
                        Dim Idinduk As Integer = antiNullString(dt(0).Item("id_induk"))
                        ' SelectedValue matches against idrec, the combo's ValueMember.
                        ComboBox1.SelectedValue = Idinduk

                    Case "biaya"
                        ' MASUK selects RadioButton2, which the save handler maps back to status
                        ' 8; KELUAR maps to RadioButton1 and status 7.
                        If dt(0).Item("jenisakun") = "MASUK" Then
                            RadioButton1.Checked = False
                            RadioButton2.Checked = True
                        Else
                            RadioButton1.Checked = True
                            RadioButton2.Checked = False
                        End If


                    Case "klasfikasi_akuntansi", "coa_chartofaccount"
                        ComboBox1.SelectedValue = dt(0).Item("id_induk")
                End Select


            End If

            ' The warehouse named exactly NORMAL, compared case-sensitively, cannot be renamed.
            If Darimana = "gudang" And TextBox1.Text = "NORMAL" Then
                TextBox1.ReadOnly = True
            Else
                TextBox1.ReadOnly = False

            End If

        Else
            Call clearData()
        End If


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSimpan.Click
        Dim Pesannya As String = ""
        Dim sukses As Integer = 0
        Dim default_pakai As Integer = 0
        If cbPakai.Checked Then default_pakai = 1 Else default_pakai = 0
        ' The aktif flag comes from CheckBox1 whether or not the box is visible.
        If CheckBox1.Checked Then sukses = 1 Else sukses = 0
        If Darimana = "biaya" And RadioButton1.Checked Then StatusKolom = 7
        If Darimana = "biaya" And RadioButton2.Checked Then StatusKolom = 8


        Dim id_induk As Integer = 0
        ' No selection is stored as 0, the same value ifnull gives on load.
        If ComboBox1.SelectedValue = Nothing Then
            id_induk = 0
        Else
            id_induk = ComboBox1.SelectedValue
        End If


        If StatusEdit Then

            Dim satukolom As String = ""
            ' Only "biaya" rewrites status on edit; other kinds keep their stored status.
            If Darimana = "biaya" Then satukolom = ",`status`=" & StatusKolom

            ' CDbl needs TextBox3 to hold a number.
            Pesannya = QueriUpdate("m_satuan", "id_induk=" & id_induk & ",aktif=" & sukses & _
                            ",default_pakai=" & default_pakai & _
                            ",komisi=" & CDbl(TextBox3.Text) & _
                            ",nama_satuan='" & AmanSql(TextBox1.Text.Trim) & _
                            "',keterangan='" & AmanSql(TextBox2.Text.Trim) & _
                            "',waktu_edit='" & Format(JamServer, "yyyy/MM/dd HH:mm:ss") & "'" & satukolom, _
                            "idrec=" & idEdit)


        Else
            Dim Sqlnya As String = ""
            ' Report settings are checked for duplicates by code (keterangan); other kinds are
            ' checked by name within the same status.
            If Darimana = "setting_report" Then
                Sqlnya = QueriCari("count(nama_satuan)", "m_satuan", _
                                       "keterangan='" & AmanSql(TextBox2.Text.Trim) & "' and status=" & StatusKolom, "")

            Else
                Sqlnya = QueriCari("count(nama_satuan)", "m_satuan", _
                                       "nama_satuan='" & AmanSql(TextBox1.Text.Trim) & "' and status=" & StatusKolom, "")

            End If
            ' COA overrides the name check above and checks by account code instead.
            If Darimana = "coa_chartofaccount" Then
                Sqlnya = QueriCari("count(nama_satuan)", "m_satuan", _
                                       "keterangan='" & AmanSql(TextBox2.Text.Trim) & "' and status=" & StatusKolom, "")

            End If
            Dim CountNya As Integer = HasilDataScalar(Sqlnya)
            ' Any existing match stops the insert before any SQL is executed.
            If CountNya > 0 Then
                msgboxError("Data sudah ada")
                Exit Sub
            End If
            ' The column list and the value list must stay in the same order: aktif,
            ' default_pakai, id_induk, name, keterangan, time, status, komisi.
            Pesannya = QueriInsert("m_satuan", "aktif,default_pakai,id_induk," & _
                                   "nama_satuan,keterangan,waktu_input,status,komisi", sukses & "," & default_pakai & "," & id_induk & ",'" & AmanSql(TextBox1.Text.Trim) & _
                                   "','" & AmanSql(TextBox2.Text.Trim) & "','" & _
                                   Format(JamServer, "yyyy/MM/dd HH:mm:ss") & "'," & StatusKolom _
                                   & "," & CDbl(TextBox3.Text), False)
        End If
        Dim sukses2 As Integer = DataExecuteDML(Pesannya, False)
        ' Any affected row count above zero counts as success and tells the caller to refresh.
        If sukses2 > 0 Then
            msgboxInfo(PesanSukses)
            PerluRefresh = True
            Me.Close()
        Else
            msgboxError(pesanGagal)
            PerluRefresh = False
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTutup.Click
        ' Closing without saving tells the caller that no refresh is needed.
        PerluRefresh = False
        Me.Close()
    End Sub
End Class
