''' <summary>
''' Loads the current database settings into the text boxes, lets the user try a MySQL connection
''' with the typed values, and saves them encrypted to ip.dll beside the executable. Both the test
''' and the save report their outcome through the shared SuksesKoneksi flag, which decides the
''' message shown or whether the form closes.
''' </summary>
Public Class setting_database
    Private gantiIP As System.IO.StreamWriter

    Private Sub setting_database_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabOrdernya(Me)
        UbahProfileForm(Me)
        UbahTombolSimpan(btSimpan)

        Try
            ' If any assignment throws, the boxes after it stay unfilled and no error is shown.
            tbkomputer.Text = antiNullString(addressDB)
            tbuserdb.Text = antiNullString(userDB)
            tbpassdb.Text = antiNullString(PassDB)
            tbdbname.Text = antiNullString(NamaDB)
            tbportdb.Text = antiNullString(PortDB)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTestKoneksi.Click
        Dim createConnection As New MySql.Data.MySqlClient.MySqlConnection

        If Not createConnection Is Nothing Then
            createConnection.Close()
        End If

        ' Placeholders take host, user, password, database and port in that order, and
        ' pooling=false makes each test open a fresh connection.
        Dim cstring As String = "server={0}; user id={1}; " & _
                                "password={2}; database={3};port={4}; " & _
                                "pooling=false;Allow User Variables=True"

        With createConnection
            .ConnectionString = String.Format(cstring, tbkomputer.Text, tbuserdb.Text, tbpassdb.Text, tbdbname.Text, tbportdb.Text)
        End With

        ' Only MySqlException is caught here, and its outcome sets SuksesKoneksi, which picks the
        ' message below.
        Try
            createConnection.Open()
            SuksesKoneksi = True

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox("Database Error:" & "[" & ex.Message & "]")
            SuksesKoneksi = False

        End Try

        If SuksesKoneksi = False Then
            msgboxError("Koneksi Gagal! Pastikan Setting benar")
        ElseIf SuksesKoneksi Then
            msgboxInfo("Koneksi Sukses!")
        End If
    End Sub

    Private Sub btSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSimpan.Click
        Dim pesan As String
        ' The fields keep the same order as the test string, plus a fixed trailing "1;", so
        ' "localhost", "root", "pw", "db", "3306" become "localhost;root;pw;db;3306;1;".
        Dim dbip As String = tbkomputer.Text & ";" & _
                             tbuserdb.Text & ";" & _
                             tbpassdb.Text & ";" & _
                             tbdbname.Text & ";" & _
                             tbportdb.Text & ";" & _
                             "1;"

        pesan = Encrypt(dbip)
        Try
            ' Passing False overwrites any existing ip.dll instead of appending to it.
            gantiIP = My.Computer.FileSystem.OpenTextFileWriter(Application.StartupPath & "\ip.dll", False)
            gantiIP.Write(pesan)
            gantiIP.Close()
            msgboxInfo("Data Setting disimpan")
        Catch ex As Exception

        Finally
            ' This runs even when encrypting or writing failed, so the file is read back and
            ' BukaKoneksi connects with what it holds. The form closes only once SuksesKoneksi is true.
            BacaIPdll()
            BukaKoneksi()
            If SuksesKoneksi Then
                Me.Close()
            Else
                msgboxError("Koneksi Gagal! Pastikan Setting benar")
            End If
        End Try
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call Update1(False)
    End Sub
End Class
