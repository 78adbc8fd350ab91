Public Class LoginTests
    Public Sub New()
        SiapDatabase()
    End Sub

    Private Function BukaLogin() As LoginForm1
        Dim login As New LoginForm1
        Tangkap(Sub() login.Show())
        Return login
    End Function

    <Fact>
    Public Sub AdminMasukMembukaMenuUtama()
        Dim login = BukaLogin()
        Assert.True(SuksesKoneksi)
        login.UsernameTextBox.Text = "admin"
        login.PasswordTextBox.Text = "admin"
        Dim pesan = Tangkap(Sub() login.OK.PerformClick())
        Dim utama = Application.OpenForms.OfType(Of MDIParent1)().Single()
        Assert.Empty(pesan)
        Assert.False(login.Visible)
        Assert.True(utama.MasterToolStripMenuItem.Visible)
        Assert.True(utama.ToolsMenu.Visible)
        utama.Dispose()
        login.Dispose()
    End Sub

    <Fact>
    Public Sub PasswordSalahDitolak()
        Dim login = BukaLogin()
        login.UsernameTextBox.Text = "admin"
        login.PasswordTextBox.Text = "salah"
        Dim pesan = Tangkap(Sub() login.OK.PerformClick())
        Assert.Equal({"User Tidak Ditemukan"}, pesan)
        Assert.True(login.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of MDIParent1)())
        login.Dispose()
    End Sub
End Class
