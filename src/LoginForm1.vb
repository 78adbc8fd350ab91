' Login window that reads the database connection, checks the server clock, loads company-wide
' settings into shared globals and opens MDIParent1 once CekLogin accepts the credentials. Load
' reads the connection with BacaIPdll and runs CekJamServer and LoadPerusahaan only while
' SuksesKoneksi stays true. In multi-login mode it also fills a branch combo from
' DtDaftarCabangLogin. Picking a branch copies that branch's connection fields into the shared
' connection globals through PindahPerusahaanLogin, so the login check and the later settings load
' both use the chosen branch's database. A background worker hands CekUpdate to the window's
' thread, and cancelling or closing ends the program through ExitTOTAL.
Imports MySql.Data
Imports MySql.Data.MySqlClient

Public Class LoginForm1
    Dim GambarAwal As New PictureBox

    ''' <summary>
    ''' Shown as it stands in lbVersi during Load.
    ''' </summary>
    Dim versi1 As String = "v.1.20061815"

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' The shared login globals keep the raw, untrimmed text, while CekLogin below receives
        ' trimmed values.
        userlogin1 = UsernameTextBox.Text
        passlogin1 = PasswordTextBox.Text

        ' In multi-login mode the selected branch's connection settings are applied first, so
        ' CekLogin queries that branch's database.
        If MultiLogin_Fungsi Then
            PindahPerusahaanLogin()
        End If

        Dim hasil As Boolean = CekLogin(Trim(UsernameTextBox.Text), Trim(PasswordTextBox.Text))

        If hasil Then
            ' Settings are reloaded after a good login because the connection may now point at a
            ' different branch from the one read during Load.
            If MultiLogin_Fungsi Then
                LoadPerusahaan()
            End If
            Dim FormBaru As New MDIParent1
            FormBaru.Show() 'muncul form utama
            ' The login form is only hidden, not closed, because its FormClosed handler calls
            ' ExitTOTAL and would end the program.
            Me.Hide()
        Else
            ' On failure the form stays open for another try.
            msgboxError("User Tidak Ditemukan")
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ExitTOTAL()
    End Sub
    Public Sub LoadPerusahaan()
        ' Reads only setting rows whose isi2 is 'UTAMA'; each row is a name/value pair in the
        ' columns nama and isi.
        Dim sqlTanya As String = QueriCari("nama,isi", "setting", "isi2='UTAMA'", "")

        Dim dt As New DataTable
        LoadTable(sqlTanya, dt)

        ' SuksesKoneksi is tested after LoadTable, so a failed query leaves every global as it
        ' was. An empty result does the same, including the time-offset fragments below.
        If Not SuksesKoneksi Then Exit Sub
        If dt.Rows.Count > 0 Then

            ' Each known setting name is looked up in turn, and only the first matching row is
            ' used. An absent name leaves its global unchanged. Numeric settings go through CInt,
            ' which throws if the stored text is not a number.
            Dim RowQ() As DataRow = dt.Select("nama='NAMA_PERUSAHAAN'")
            If RowQ.Length > 0 Then
                NamaPerusahaan = RowQ(0).Item("isi")
            End If

            RowQ = dt.Select("nama='SELISIH_GMT'")
            If RowQ.Length > 0 Then
                SelisihGMT = RowQ(0).Item("isi")
            End If

            RowQ = dt.Select("nama='BARCODE_SETTING_AWAL'")
            If RowQ.Length > 0 Then
                varAwalanBarcode = RowQ(0).Item("isi")
            End If


            RowQ = dt.Select("nama='VERSI_SEKARANG'")
            If RowQ.Length > 0 Then
                varVersiSekarang = CInt(RowQ(0).Item("isi"))
            End If
            RowQ = dt.Select("nama='var_limit_kode_customer'")
            If RowQ.Length > 0 Then
                var_limit_kode_customer = CInt(RowQ(0).Item("isi"))
            End If
            RowQ = dt.Select("nama='var_limit_kode_pegawai'")
            If RowQ.Length > 0 Then
                var_limit_kode_pegawai = CInt(RowQ(0).Item("isi"))
            End If
            RowQ = dt.Select("nama='var_limit_kode_supplier'")
            If RowQ.Length > 0 Then
                var_limit_kode_supplier = CInt(RowQ(0).Item("isi"))
            End If
            RowQ = dt.Select("nama='var_limit_kode_barang'")
            If RowQ.Length > 0 Then
                var_limit_kode_barang = CInt(RowQ(0).Item("isi"))
            End If
            RowQ = dt.Select("nama='ALAMAT_PERUSAHAAN'")
            If RowQ.Length > 0 Then
                AlamatPerusahaan = RowQ(0).Item("isi")
            End If
            RowQ = dt.Select("nama='KOTA_PERUSAHAAN'")
            If RowQ.Length > 0 Then
                KotaPerusahaan = RowQ(0).Item("isi")
            End If
            RowQ = dt.Select("nama='TELPON1'")
            If RowQ.Length > 0 Then
                TelpPerusahaan = RowQ(0).Item("isi")
            End If
            RowQ = dt.Select("nama='EMAIL'")
            If RowQ.Length > 0 Then
                EmailPerusahaan = RowQ(0).Item("isi")
            End If

            RowQ = dt.Select("nama='NAMA_PROGRAM'")
            If RowQ.Length > 0 Then
                NamaProgram = RowQ(0).Item("isi")
            End If

            RowQ = dt.Select("nama='PAGINASI'")
            If RowQ.Length > 0 Then
                PaginasiData = CInt(RowQ(0).Item("isi"))
            End If


            RowQ = dt.Select("nama='FOOTER1'")
            If RowQ.Length > 0 Then
                Footer1 = RowQ(0).Item("isi")
            End If

            RowQ = dt.Select("nama='FOOTER2'")
            If RowQ.Length > 0 Then
                Footer2 = RowQ(0).Item("isi")
            End If

            RowQ = dt.Select("nama='FOOTER3'")
            If RowQ.Length > 0 Then
                Footer3 = RowQ(0).Item("isi")
            End If
            RowQ = dt.Select("nama='nama_hargajual1'")
            If RowQ.Length > 0 Then
                NamaLabelHJual1 = RowQ(0).Item("isi")
            End If
            RowQ = dt.Select("nama='nama_hargajual2'")
            If RowQ.Length > 0 Then
                NamaLabelHJual2 = RowQ(0).Item("isi")
            End If
            RowQ = dt.Select("nama='nama_hargajual3'")
            If RowQ.Length > 0 Then
                NamaLabelHJual3 = RowQ(0).Item("isi")
            End If
            RowQ = dt.Select("nama='nama_hargajual4'")
            If RowQ.Length > 0 Then
                NamaLabelHJual4 = RowQ(0).Item("isi")
            End If
            RowQ = dt.Select("nama='nama_hargajual5'")
            If RowQ.Length > 0 Then
                NamaLabelHJual5 = RowQ(0).Item("isi")
            End If

            ' When SELISIH_GMT is absent and no value is already held, the offset falls back to
            ' zero hours.
            If SelisihGMT = Nothing Then
                SelisihGMT = "00:00:00"
            End If

            ' The whole-hour offset is reduced to a signed integer for labels. For example,
            ' '07:00:00' becomes '07' and then 7, and '-05:00:00' becomes -5.
            Dim asd = SelisihGMT.Replace(":00:00", "")
            SelisihGMTUntukLabel = CInt(asd)

            ' Builds a select-list fragment for other queries. ADDTIME shifts the stored
            ' timestamps by the offset and aliases the results back to their own column names, so
            ' readers keep the same names. With '07:00:00', waktu_input comes back seven hours
            ' later than stored.
            WaktuInputEdit_var = "ADDTIME(waktu_input,'" & SelisihGMT & "') as waktu_input,ADDTIME(waktu_edit,'" & _
                SelisihGMT & "') as waktu_edit"

            waktuTerpakai_var = "ADDTIME(waktu_terpakai,'" & SelisihGMT & "') as waktu_terpakai"

        End If
    End Sub

    ''' <summary>
    ''' Closing the login window by any means, including the title bar, ends the whole program.
    ''' </summary>
    Private Sub LoginForm1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ExitTOTAL()
    End Sub
    Private Sub LoginForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The update check starts first; it waits for this window's thread, so it runs once Load has read the connection.
        BackgroundWorker1.RunWorkerAsync()

        UbahProfileForm(Me)

        TabOrdernya(Me)

        ' Reset before LoadPerusahaan, which sets it again only when a VERSI_SEKARANG row exists.
        varVersiSekarang = 0
        ' menampilkan background untuk user login
        Me.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath & "\wallpaper-blur.jpg")
        Me.BackgroundImageLayout = ImageLayout.Stretch

        Me.WindowState = FormWindowState.Maximized

        lbVersi.Text = versi1

        ' Centres the login panel using the form's current size. With Anchor set to None, the
        ' panel keeps its relative position when the window is resized.
        Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, (Me.Height - Panel1.Height) / 2)
        Panel1.Anchor = AnchorStyles.None

        ToolTip1.SetToolTip(UsernameTextBox, "User Tidak Case Sensitive")
        ToolTip1.SetToolTip(PasswordTextBox, "Password Case Senstivie")
        ToolTip1.SetToolTip(btConfigDB, "Setting Database")

        LogoPictureBox.Image = System.Drawing.Image.FromFile(Application.StartupPath & "\skin\logo.png")

        UbahTombolCustom(btConfigDB, Application.StartupPath & "\skin\setting.png")
        UbahTombolCustom(Cancel, Application.StartupPath & "\skin\batal.png")
        UbahTombolCustom(OK, Application.StartupPath & "\skin\login.png")


        BacaIPdll()

        ' CekJamServer can clear SuksesKoneksi, so the flag is tested again before the settings
        ' are loaded.
        If SuksesKoneksi Then

            CekJamServer()

            If SuksesKoneksi Then
                LoadPerusahaan()

                ' Multi-login shows the branch combo; otherwise the label shows NamaProgram taken
                ' from the settings just loaded.
                If MultiLogin_Fungsi Then
                    lbPerusahaan.Visible = False
                    cbKodePerusahaan.Visible = True

                    IsiComboPerusahaan()
                Else
                    lbPerusahaan.Visible = True
                    cbKodePerusahaan.Visible = False

                    lbPerusahaan.Text = NamaProgram
                End If

            End If
        Else

            msgboxError("Koneksi ke Sistem Gagal, Silakan cek koneksi Sistem")
        End If


        ' Set even when the connection failed. Until this point PindahPerusahaanLogin ignores
        ' calls, so the SelectedIndexChanged events raised while IsiComboPerusahaan binds the
        ' combo do not overwrite the connection read by BacaIPdll.
        selesaiLoadPertama = True

    End Sub

    Dim selesaiLoadPertama As Boolean
    Sub IsiComboPerusahaan()

        ' With no branches the combo is left unbound. Its shown text and its value are both
        ' kodecabang, the column PindahPerusahaanLogin matches against.
        If DtDaftarCabangLogin.Rows.Count > 0 Then
            cbKodePerusahaan.DataSource = DtDaftarCabangLogin
            cbKodePerusahaan.DisplayMember = "kodecabang"
            cbKodePerusahaan.ValueMember = "kodecabang"
            cbKodePerusahaan.SelectedIndex = 0
        End If

    End Sub

    Private Sub btConfigDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btConfigDB.Click
        Dim frm As New setting_database
        ' The dialog is modal, so focus returns to the user name only after the database settings
        ' dialog closes.
        frm.ShowDialog()
        UsernameTextBox.Focus()
    End Sub

    Private Sub UsernameTextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UsernameTextBox.KeyDown
        ' KeyData includes modifier keys, so only a plain Enter moves focus to the password box.
        If e.KeyData = Keys.Enter Then
            PasswordTextBox.Focus()
        End If
    End Sub

    Sub PindahPerusahaanLogin()
        If selesaiLoadPertama Then
            KodeCabangLoginPilihan = cbKodePerusahaan.Text

            ' Single quotes are doubled so the branch code is a valid DataTable filter literal;
            ' for example, O'K becomes 'O''K'. Only the first matching row is used, and no match
            ' leaves the connection fields as they were.
            Dim rowQ() As DataRow = DtDaftarCabangLogin.Select("kodecabang='" & KodeCabangLoginPilihan.Replace("'", "''") & "'")
            If rowQ.Length > 0 Then
                addressDB = rowQ(0).Item("addressDB")
                userDB = rowQ(0).Item("userDB")
                PassDB = rowQ(0).Item("PassDB")
                NamaDB = rowQ(0).Item("NamaDB")
                PortDB = rowQ(0).Item("PortDB")

            End If
        End If

    End Sub

    Private Sub cbKodePerusahaan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbKodePerusahaan.SelectedIndexChanged
        PindahPerusahaanLogin()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Set on the worker thread before CekUpdate is queued to the window.
        dariLogin = True

        ' The check runs on the window's thread once Load has read the connection: the program has one shared connection.
        Me.Invoke(New MethodInvoker(AddressOf CekUpdate))
    End Sub
End Class
