Imports MySql.Data.MySqlClient
Module mod_koneksi

    ''' <summary>
    ''' Single connection shared by every query helper below. Each helper reopens it through
    ''' BukaKoneksi, and BukaKoneksi closes whatever was left open first, so only one query can be
    ''' in progress at a time.
    ''' </summary>
    Private db_con As New MySqlConnection
    ''' <summary>
    ''' Filled by CekJamServer from the database's sysdate(), so it holds the server's clock, not
    ''' the local one.
    ''' </summary>
    Public JamServer As Date
    ''' <summary>
    ''' These connection settings are read again on every BukaKoneksi call. BacaIPdll sets them from
    ''' the first entry of ip.dll, and changing them takes effect on the next query.
    ''' </summary>
    Public addressDB As String
    Public PortDB As String
    Public userDB As String
    Public PassDB As String
    Public NamaDB As String
    Public SelisihGMT As String
    Public SelisihGMTUntukLabel As Integer
    Public varAwalanBarcode As String
    Public varVersiSekarang As Integer
    Private VARnama_perusahaan As String
    Public Property ForeColor As Color
    ''' <summary>
    ''' Written by BukaKoneksi after each open attempt and by BacaIPdll; each query helper checks it
    ''' before running SQL.
    ''' </summary>
    Public SuksesKoneksi As Boolean
    Public DaftarModul_Datatable As New DataTable
    Public WaktuInputEdit_var As String = ""
    Public waktuTerpakai_var As String = ""
    ''' <summary>
    ''' Moves focus to the text box only once the combo box holds text; with an empty combo, focus
    ''' stays where it is.
    ''' </summary>
    Sub FocusToolstrip(ByVal ToolstripCombo As ToolStripComboBox, ByVal NamaTSBText As ToolStripTextBox)
        If ToolstripCombo.Text = "" Then

        Else
            NamaTSBText.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Loads the icon from the skin folder under the startup path. If the file is missing or
    ''' unreadable, the exception skips the alignment lines too, so the button is left exactly as it
    ''' was.
    ''' </summary>
    Sub SkinToolStripBtn(ByVal namatombol As ToolStripButton, ByVal AlamatFileSkin As String)
        Try
            namatombol.Image = Image.FromFile(Application.StartupPath & "\skin\" & AlamatFileSkin)
            namatombol.ImageAlign = ContentAlignment.MiddleRight
            namatombol.TextAlign = ContentAlignment.MiddleCenter
            namatombol.TextImageRelation = TextImageRelation.ImageBeforeText

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' namatombol is untyped and late-bound, so any object with these properties is accepted. A
    ''' missing member raises an error that the empty Catch hides.
    ''' </summary>
    Sub SkinToolStripBtnFont(ByVal namatombol, ByVal AlamatFileSkin)
        Try
            namatombol.Image = New FontAwesome.Properties(FontAwesome.Type.FloppyO)
            namatombol.ImageAlign = ContentAlignment.MiddleRight
            namatombol.TextAlign = ContentAlignment.MiddleCenter
            namatombol.TextImageRelation = TextImageRelation.ImageBeforeText

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' NamaFont is passed straight to FontAwesome.Properties and the glyph is drawn green; errors
    ''' are swallowed like the other skin helpers.
    ''' </summary>
    Sub SkinToolStripBtnFontCustom(ByVal namatombol, ByVal NamaFont)
        Try
            namatombol.Image = New FontAwesome.Properties(NamaFont) With {.ForeColor = Color.Green}
            namatombol.ImageAlign = ContentAlignment.MiddleRight
            namatombol.TextAlign = ContentAlignment.MiddleCenter
            namatombol.TextImageRelation = TextImageRelation.ImageBeforeText

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same layout as SkinToolStripBtn, but with the fixed simpan.png image for toolstrip buttons.
    ''' </summary>
    Sub UbahTombolDefault(ByVal namatombol As ToolStripButton)
        Try
            namatombol.Image = Image.FromFile(Application.StartupPath & "\skin\simpan.png")
            namatombol.ImageAlign = ContentAlignment.MiddleRight
            namatombol.TextAlign = ContentAlignment.MiddleCenter
            namatombol.TextImageRelation = TextImageRelation.ImageBeforeText

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Button counterparts of the toolstrip helper: simpan.png for save, batal.png for cancel, and
    ''' any full path for UbahTombolCustom. A load failure leaves the button untouched.
    ''' </summary>
    Sub UbahTombolSimpan(ByVal namatombol As Button)
        Try
            namatombol.Image = Image.FromFile(Application.StartupPath & "\skin\simpan.png")
            namatombol.ImageAlign = ContentAlignment.MiddleRight
            namatombol.TextAlign = ContentAlignment.MiddleCenter
            namatombol.TextImageRelation = TextImageRelation.ImageBeforeText

        Catch ex As Exception

        End Try
    End Sub
    Sub UbahTombolBatal(ByVal namatombol As Button)
        Try
            namatombol.Image = Image.FromFile(Application.StartupPath & "\skin\batal.png")
            namatombol.ImageAlign = ContentAlignment.MiddleRight
            namatombol.TextAlign = ContentAlignment.MiddleCenter
            namatombol.TextImageRelation = TextImageRelation.ImageBeforeText

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' AlamatFile is used as given, so it must be a full or working-directory-relative path rather
    ''' than a name inside the skin folder.
    ''' </summary>
    Sub UbahTombolCustom(ByVal namatombol As Button, ByVal AlamatFile As String)
        Try
            namatombol.Image = Image.FromFile(AlamatFile)
            namatombol.ImageAlign = ContentAlignment.MiddleRight
            namatombol.TextAlign = ContentAlignment.MiddleCenter
            namatombol.TextImageRelation = TextImageRelation.ImageBeforeText

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Gives a form the proton.ico icon and centres it. If the icon cannot be loaded, the outer
    ''' Catch is reached before StartPosition is set, so the form is not centred either.
    ''' </summary>
    Sub UbahProfileForm(ByVal form)
        Try
            form.Icon = New Icon(Application.StartupPath & "\proton.ico")
            Try

            Catch ex1 As Exception

            End Try
            form.StartPosition = FormStartPosition.CenterScreen

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Turns a database DBNull into False; any other value is converted to Boolean implicitly.
    ''' </summary>
    Function antiNullBoolean(ByVal kata As Object) As Boolean

        If IsDBNull(kata) = True Then
            Return False
        ElseIf IsDBNull(kata) = False Then
            Return kata
        End If

    End Function
    ''' <summary>
    ''' Maps DBNull to an empty string; other values go through implicit string conversion.
    ''' </summary>
    Function antiNullString(ByVal kata As Object) As String
        antiNullString = ""
        If IsDBNull(kata) = True Then
            antiNullString = ""
        ElseIf IsDBNull(kata) = False Then
            antiNullString = kata
        End If

    End Function
    ''' <summary>
    ''' Maps DBNull to 0. Other values are converted to Double implicitly, so a non-numeric string
    ''' raises a cast error to the caller.
    ''' </summary>
    Function antiNullNumber(ByVal kata As Object) As Double
        antiNullNumber = 0
        If IsDBNull(kata) = True Then
            antiNullNumber = 0
        ElseIf IsDBNull(kata) = False Then
            antiNullNumber = kata
        End If
    End Function
    ''' <summary>
    ''' The server returns sysdate() as a scalar, and its string form is converted implicitly into
    ''' the Date field.
    ''' </summary>
    Sub CekJamServer()
        BukaKoneksi()
        Dim QueriLogin As String = "select sysdate();"
        JamServer = HasilDataScalar(QueriLogin)

    End Sub
    ''' <summary>
    ''' The username is escaped with MySqlHelper.EscapeString. The password is compared after
    ''' Encrypt, so login.password9 must hold the encrypted form. The limit clause rides inside the
    ''' where text, so at most the first matching idrec is read into idlogin, and a positive id
    ''' means success.
    ''' </summary>
    Function CekLogin(ByVal usertxt As String, ByVal passtxt As String) As Boolean
        Dim QueriLogin As String
        QueriLogin = QueriCari("idrec", "login", "aktif=1 and username9='" & MySqlHelper.EscapeString(usertxt) & "' and password9='" & Encrypt(passtxt) & "' limit 0,1;")
        idlogin = HasilDataScalar(QueriLogin)

        If idlogin > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Joins the pieces verbatim with no quoting or escaping; callers must supply valid SQL
    ''' fragments. Example: QueriCari("idrec","login","aktif=1") gives "select idrec from login
    ''' where aktif=1  ;".
    ''' </summary>
    Function QueriCari(ByVal yangDicariKolom As String, ByVal NamaTabel As String, ByVal isiWherenya As String, Optional ByVal ordernya As String = "") As String

        QueriCari = ""
        QueriCari = "select " & yangDicariKolom & " from " & NamaTabel & " where " & isiWherenya & " " & ordernya & " ;"

    End Function

    ''' <summary>
    ''' Like QueriCari, the table name and condition are inserted as given, so an empty condition
    ''' produces invalid SQL rather than an unconditional delete.
    ''' </summary>
    Function QueriDelete(ByVal NamaTabel As String, ByVal isiWherenya As String) As String

        QueriDelete = ""
        QueriDelete = "delete from " & NamaTabel & " where " & isiWherenya & ";"

    End Function
    Function QueriUpdate(ByVal NamaTabel As String, ByVal KolomdanIsinya As String, ByVal isiWherenya As String) As String

        QueriUpdate = ""
        QueriUpdate = "update " & NamaTabel & " set " & KolomdanIsinya & " where " & isiWherenya & ";"

    End Function
    ''' <summary>
    ''' Appends SELECT LAST_INSERT_ID() after the insert regardless of PerluLastID. When
    ''' DataExecuteDML runs this text through ExecuteScalar, the result is the new row's
    ''' auto-increment id.
    ''' </summary>
    Function QueriInsert(ByVal NamaTabel As String, ByVal NamaKolom As String, ByVal IsianData As String, Optional ByVal PerluLastID As Boolean = False) As String

        QueriInsert = ""
        QueriInsert += "insert into " & NamaTabel & " (" & NamaKolom & ") values ( " & IsianData & ");"
        QueriInsert += "SELECT LAST_INSERT_ID();"

    End Function

    ''' <summary>
    ''' Returns the first column of the first row as a string, or an empty string when the reader
    ''' finds no row. On a failed connection it exits without a value, so the caller gets Nothing.
    ''' </summary>
    Function HasilDataReader(ByVal queri As String) As Object

        Dim hasil As String = ""
        If queri = "" Then
            Return antiNullString(hasil)
        End If
        BukaKoneksi()
        If SuksesKoneksi = False Then
            msgboxError("Database Koneksi Gagal")
            Exit Function
        End If

        ' GetString(0) raises an error if that first column is DBNull, before antiNullString is
        ' reached.
        Using cmd As New MySqlCommand(queri, db_con)
            Using MyDataReader As MySqlDataReader = cmd.ExecuteReader
                If MyDataReader.Read Then

                    hasil = MyDataReader.GetString(0)
                End If
            End Using
        End Using
        db_con.Close()

        Return antiNullString(hasil)

    End Function
    ''' <summary>
    ''' ExecuteScalar gives the first column of the first row. When the connection fails, the
    ''' function exits early and returns Nothing rather than an empty string.
    ''' </summary>
    Function HasilDataScalar(ByVal queri As String) As Object

        Dim Hasil As String = ""
        If queri = "" Then

            Return antiNullString(Hasil)
        End If
        BukaKoneksi()
        If SuksesKoneksi = False Then
            msgboxError("Database Koneksi Gagal")
            Exit Function
        End If


        Using cmd As New MySqlCommand(queri, db_con)
            Hasil = antiNullString(cmd.ExecuteScalar)
        End Using
        db_con.Close()

        Return antiNullString(Hasil)

    End Function
    ''' <summary>
    ''' Returns affected rows for delete, update or photo statements, and the scalar result
    ''' otherwise. For a QueriInsert string, that scalar is the LAST_INSERT_ID value, e.g. 57 for
    ''' the new row.
    ''' </summary>
    Function DataExecuteDML(ByVal queri As String, Optional ByVal pakaiFoto As Boolean = False) As Integer
        Dim hasil As Integer = 0
        Dim hasilTeks As String
        If queri = "" Then
            Return hasil
        End If
        hasilTeks = ""
        BukaKoneksi()
        If SuksesKoneksi = False Then
            msgboxError("Database Koneksi Gagal")

            Exit Function
        End If

        Using cmd As New MySqlCommand(queri, db_con)

            ' The check is a case-sensitive substring test on the whole text. "UPDATE" in capitals
            ' takes the scalar branch, while an insert whose values contain the word "update"
            ' takes the non-query branch.
            If queri.Contains("delete") Or queri.Contains("update") Or pakaiFoto = True Then
                If pakaiFoto = True Then
                    ' The four parameters are bound from hasilMemoriStream1 to hasilMemoriStream4,
                    ' so a photo statement must use @foto1 to @foto4. It then returns affected
                    ' rows, not a new id.
                    cmd.Parameters.AddWithValue("@foto1", hasilMemoriStream1)
                    cmd.Parameters.AddWithValue("@foto2", hasilMemoriStream2)
                    cmd.Parameters.AddWithValue("@foto3", hasilMemoriStream3)
                    cmd.Parameters.AddWithValue("@foto4", hasilMemoriStream4)
                End If
                ' The integer is 0 when the query is empty or the connection fails.
                hasil = cmd.ExecuteNonQuery
            Else
                hasil = cmd.ExecuteScalar
            End If


        End Using
        db_con.Close()

        Return hasil
    End Function
    ''' <summary>
    ''' EnforceConstraints is turned off before Fill, so rows that break the dataset's keys or
    ''' relations still load. Any exception is swallowed, leaving the dataset as it was. The
    ''' connection is left open here; the next BukaKoneksi closes it.
    ''' </summary>
    Sub LoadDataset(ByVal queri As String, ByVal NamaDataset As DataSet, ByVal namaTabel As String)
        If queri = "" Then
            Exit Sub
        End If
        Try
            Dim Adapter As New MySqlDataAdapter

            BukaKoneksi()
            If SuksesKoneksi = False Then
                msgboxError("Database Koneksi Gagal")
                Exit Sub
            End If
            Dim Command As MySqlCommand
            Command = New MySqlCommand(queri, db_con)
            Adapter = New MySqlDataAdapter(Command)
            NamaDataset.EnforceConstraints = False
            Adapter.Fill(NamaDataset, namaTabel)

            Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Clear runs before Fill, so each call replaces the table's rows instead of appending. On an
    ''' error, the message is shown and the connection stays open until the next BukaKoneksi.
    ''' </summary>
    Sub LoadTable(ByVal queri As String, ByVal NamaTable As DataTable)

        If queri = "" Then
            Exit Sub

        End If
        BukaKoneksi()
        If SuksesKoneksi = False Then
            msgboxError("Database Koneksi Gagal")
            Exit Sub
        End If


        Try
            Using cmd As New MySqlCommand(queri, db_con)
                Using Adapter As New MySqlDataAdapter(cmd)
                    NamaTable.Clear()
                    Adapter.Fill(NamaTable)
                    db_con.Close()
                End Using
            End Using

        Catch ex As Exception
            msgboxError("Error " & ex.Message)

            Exit Sub

        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the connection string from the public settings on every call, so a change to
    ''' addressDB or the others is picked up by the next query.
    ''' </summary>
    Sub BukaKoneksi()
        Dim Dummy As String
        Dim DatabaseName1 As String = NamaDB
        Dim serv1 As String = addressDB
        Dim dbUser As String = userDB
        Dim dbPassword As String = PassDB
        Dim dbPort As String = PortDB

        ' Closing first matters because LoadDataset and the error paths leave the shared
        ' connection open; reopening it without closing would fail.
        If Not db_con Is Nothing Then db_con.Close()

        Dummy = ""
        Dummy &= "server={0}; user id={1}; password={2}; database={3};port={4};"
        ' With pooling off, every call opens a new physical connection. Allow User Variables lets
        ' SQL use @variables that are not command parameters. Convert Zero Datetime turns zero
        ' dates into DateTime.MinValue instead of raising an error.
        Dummy &= "pooling=false;Allow User Variables=True;Convert Zero Datetime=True;"
        db_con.ConnectionString = String.Format(Dummy, serv1, dbUser, dbPassword, DatabaseName1, dbPort)
        Try
            db_con.Open()
            SuksesKoneksi = True
        Catch ex As MySqlException
            MsgBox("Database Error:[" + ex.Message + "]")
            SuksesKoneksi = False
        End Try
    End Sub
    ''' <summary>
    ''' The dialog title comes from NamaProgram.
    ''' </summary>
    Sub msgboxError(ByVal isi As String)
        MsgBox(isi, MsgBoxStyle.Critical, NamaProgram)

    End Sub
    Sub msgboxInfo(ByVal isi As String)
        MsgBox(isi, MsgBoxStyle.Information, NamaProgram)

    End Sub
    ''' <summary>
    ''' Reads connection entries from ip.dll beside the executable. Any line still in plain
    ''' "address;user;pass;db;port;branch" form is encrypted, and if any was, the whole file is
    ''' rewritten encrypted. The file is then reread and decrypted into DtDaftarCabangLogin, and the
    ''' first entry becomes the active connection settings. If the file is absent, only
    ''' SuksesKoneksi is set.
    ''' </summary>
    Sub BacaIPdll()
        Dim Dummy As String
        Dim fileIp As String = ""
        Dim DaftarIp() As String

        Dim TempStr As String = ""
        Dim sw As System.IO.StreamWriter
        Dim pathXml As String = ""
        Try
            pathXml = Application.StartupPath & "\ip.dll"
            If System.IO.File.Exists(pathXml) Then
                Dim str1 As System.IO.StreamReader = New System.IO.StreamReader(pathXml)
                Dim str2 As String
                Dim str3() As String
                Dim intCount As Integer
                Dim ItemBaris As DataRow
                Dim stringLogin As String
                Dim stringLoginEncrypt() As String
                Dim adaBarisBaru As Boolean

                Do
                    str2 = str1.ReadLine

                    If str2 Is Nothing Then
                        Exit Do
                    End If
                    str3 = str2.Split(";")
                    ' A plain line (with ";") is a new entry and is encrypted; an encrypted line is kept as it is.
                    If str2.Contains(";") Then
                        fileIp = Encrypt(str2)
                        adaBarisBaru = True
                    Else
                        fileIp = str2
                    End If
                    If fileIp <> "" Then
                        ReDim Preserve DaftarIp(intCount)
                        DaftarIp(intCount) = fileIp
                        intCount += 1
                    End If
                Loop
                If Not IsNothing(str1) Then
                    str1.Close()
                End If
                ' The file is rewritten only when at least one plain line was found. All entries
                ' are joined by newlines with none after the last, e.g. one plain and one
                ' encrypted line become two encrypted lines.
                If adaBarisBaru Then

                    If DaftarIp.Count > 0 Then
                        For x As Integer = 0 To DaftarIp.Count - 1
                            Dummy += DaftarIp(x)
                            If Not x = DaftarIp.Count - 1 Then
                                Dummy += vbNewLine
                            End If
                        Next x

                        sw = My.Computer.FileSystem.OpenTextFileWriter(pathXml, False)
                        sw.Write(Dummy)
                        sw.Close()
                    End If
                End If
                DtDaftarCabangLogin = New DataTable
                DtDaftarCabangLogin.Columns.Add("addressDB", GetType(String))
                DtDaftarCabangLogin.Columns.Add("userDB", GetType(String))
                DtDaftarCabangLogin.Columns.Add("PassDB", GetType(String))
                DtDaftarCabangLogin.Columns.Add("NamaDB", GetType(String))
                DtDaftarCabangLogin.Columns.Add("PortDB", GetType(String))
                DtDaftarCabangLogin.Columns.Add("kodecabang", GetType(String))
                str1 = New System.IO.StreamReader(pathXml)
                Do
                    ' Reading stops at the first line whose decrypted text is Nothing or empty, so
                    ' entries after a blank line are ignored.
                    stringLogin = Decrypt(str1.ReadLine)

                    If stringLogin Is Nothing Then
                        Exit Do
                    End If
                    If stringLogin = "" Then
                        Exit Do
                    End If
                    stringLoginEncrypt = stringLogin.Split(";")
                    ItemBaris = DtDaftarCabangLogin.NewRow
                    ' An entry needs at least five fields. With fewer, the index raises an error
                    ' that the outer Catch reports, and SuksesKoneksi becomes False. The sixth
                    ' field, the branch code, is optional and defaults to an empty string.
                    ItemBaris("addressDB") = stringLoginEncrypt(0)
                    ItemBaris("userDB") = stringLoginEncrypt(1)
                    ItemBaris("PassDB") = stringLoginEncrypt(2)
                    ItemBaris("NamaDB") = stringLoginEncrypt(3)
                    ItemBaris("PortDB") = stringLoginEncrypt(4)
                    If stringLoginEncrypt.Length < 6 OrElse IsNothing(stringLoginEncrypt(5)) Then
                        ItemBaris("kodecabang") = ""
                    Else
                        ItemBaris("kodecabang") = stringLoginEncrypt(5)
                    End If

                    DtDaftarCabangLogin.Rows.Add(ItemBaris)


                Loop
                str1.Close()
                If DtDaftarCabangLogin.Rows.Count > 0 Then
                    addressDB = DtDaftarCabangLogin(0)("addressDB")
                    userDB = DtDaftarCabangLogin(0)("userDB")
                    PassDB = DtDaftarCabangLogin(0)("PassDB")
                    NamaDB = DtDaftarCabangLogin(0)("NamaDB")
                    PortDB = DtDaftarCabangLogin(0)("PortDB")
                End If
                ' More than one entry sets MultiLogin_Fungsi; with one entry or none, it is False.
                If DtDaftarCabangLogin.Rows.Count > 1 Then
                    MultiLogin_Fungsi = True
                Else
                    MultiLogin_Fungsi = False
                End If
                pathXml = Nothing
            End If
            ' Also reached when ip.dll does not exist, so True here means the settings were read
            ' without error, not that the database answered.
            SuksesKoneksi = True
        Catch ex As Exception

            ' The error title is built from VARnama_perusahaan.
            MsgBox("GAGAL Membaca Setting Koneksi, dengan Error : " & ex.Message, MsgBoxStyle.Exclamation, VARnama_perusahaan & " System")
            Dim stackTrace = New Diagnostics.StackTrace(True)
            stackTrace = New Diagnostics.StackTrace(ex, True)
            SuksesKoneksi = False
        Finally

        End Try
    End Sub
    Sub InsertDataCabangDatatable()
    End Sub
End Module
