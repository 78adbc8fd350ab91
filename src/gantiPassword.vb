' Manages login accounts in three modes, chosen by StatusNew and StatusEdit, which the caller must
' set before the form loads: adding an account, editing an existing one, or changing the logged-in
' user's own password. Load relabels and shows or hides fields for the chosen mode. The button's
' Click handler then builds the matching SQL and runs it through DataExecuteDML. Account changes
' set PerluRefresh, and a successful self change updates passlogin1.
Imports MySql.Data.MySqlClient

Public Class gantiPassword
    ''' <summary>
    ''' StatusNew selects account administration over a self password change; StatusEdit is read
    ''' only when StatusNew is true and chooses editing over adding.
    ''' </summary>
    Public StatusNew As Boolean
    Public StatusEdit As Boolean

    Private Sub gantiPassword_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        module_fungsi.TabOrdernya(Me)
        mod_koneksi.UbahProfileForm(Me)
        mod_koneksi.UbahTombolSimpan(Button1)
        ' In account mode the confirmation field is hidden and the fourth field shows plain text,
        ' because it holds a note rather than a password.
        If StatusNew Then
            Label5.Text = "Password"
            Label3.Text = "Keterangan"
            Label4.Visible = False
            tb5.Visible = False
            tb4.PasswordChar = ""
            If Not StatusEdit Then
                tb1.Text = ""
                tb3.Text = ""
                tb1.Text = ""
                tb1.ReadOnly = False
                tb1.Focus()
            Else
                ' The update is keyed on the username, so editing locks it and shows the active
                ' checkbox.
                tb1.ReadOnly = True
                CheckBox1.Visible = True
                tb3.Focus()
            End If
        Else
            ' A self change always targets the logged-in user.
            tb1.Text = userlogin1
        End If


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If StatusNew Then
            '# New User
            If Not StatusEdit Then
                Dim vCheck As String = "select count(idrec) from login where username9='" & MySqlHelper.EscapeString(tb1.Text) & "'"
                Dim vTable As New DataTable
                LoadTable(vCheck, vTable)
                If Not SuksesKoneksi Then
                    Exit Sub
                End If
                ' count() returns one row, so cell (0)(0) is the number of logins already using
                ' this username, and any value above zero blocks the insert.
                Dim vCount As Integer = vTable(0)(0)
                If vCount > 0 Then
                    msgboxError("Sudah ada Userlogin yang menggunakan ID " + tb1.Text + vbCrLf + "Harap gunakan ID Lain")
                    Exit Sub
                End If

                Dim vquery As String = ""
                vquery += " insert into login (username9,password9,keterangan,aktif,waktu_input) values "
                ' The password is stored through Encrypt, and a new account starts active (1),
                ' stamped with the server time from now().
                vquery += " ('" & MySqlHelper.EscapeString(tb1.Text) & "','" & Encrypt(tb3.Text) & "','" & MySqlHelper.EscapeString(tb4.Text) & "',1,now());"
                Call DataExecuteDML(vquery, False)
                PerluRefresh = True
                msgboxInfo("Tambah User Account Sukses")
                Me.Close()
                Exit Sub
            Else
                Dim vcek As Integer = 0
                If CheckBox1.Checked Then
                    vcek = 1
                Else
                    vcek = 0
                End If

                Dim vquery As String = ""
                vquery += " update login set "
                vquery += " password9='" & Encrypt(tb3.Text) & "',keterangan='" & MySqlHelper.EscapeString(tb4.Text) & "',aktif=" & vcek
                vquery += " where username9='" & MySqlHelper.EscapeString(tb1.Text) & "';"
                Call DataExecuteDML(vquery, False)
                PerluRefresh = True
                msgboxInfo("Edit User Account Sukses")
                Me.Close()
                Exit Sub
            End If
        Else
            '# Ganti Password Account / Userlogin Sendiri
            If tb3.Text = passlogin1 Then
                If tb4.Text = tb5.Text Then
                    Dim qlogin As String = QueriUpdate("login", "password9='" & Encrypt(tb4.Text) & "'", "username9='" & MySqlHelper.EscapeString(userlogin1) & "'")
                    Dim vhasil As Int32 = DataExecuteDML(qlogin, False)
                    ' An affected-row count of zero means no row matched the username, so
                    ' passlogin1 changes only when the update succeeds.
                    If vhasil > 0 Then
                        passlogin1 = tb4.Text
                        msgboxInfo("Perubahan password sukses dilakukan")
                        Me.Close()
                    Else
                        msgboxError("Perubahan Password gagal dilakukan")
                    End If
                Else
                    msgboxError("Password baru tidak cocok")
                End If
            Else
                msgboxError("Password lama salah")
            End If
        End If

    End Sub
End Class
