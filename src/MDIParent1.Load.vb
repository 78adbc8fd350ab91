' Sets up the main MDI window and its menu handlers. On load it runs PanggilPingProses, shows the
' logged-in user and the program name, applies profile styling, the wallpaper and access rights,
' opens the dashboard if enabled, and reloads reports. Closing it opens a new login window.
Imports System.Net.NetworkInformation
Imports System.Threading.Thread
Imports System.Security.Cryptography
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' MdiChildren returns an array, so closing children inside the loop does not disturb the
        ' enumeration.
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next
    End Sub

    Private Sub SatuanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SatuanToolStripMenuItem.Click
        ShowFormSatuan("satuan")
    End Sub

    Private Sub MDIParent1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any attempt to close this window opens a fresh login form.
        Dim fadd = New LoginForm1
        fadd.Show()
    End Sub

    Public Sub ReloadWallpaper()
        ' Image.FromFile throws if wallpaper.jpg is missing from the startup folder.
        Me.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath & "\wallpaper.jpg")
        Me.BackgroundImageLayout = ImageLayout.Stretch
    End Sub

    Public Sub PanggilDashboard()
        'panggil dashboard saat form load
        With My.Forms.dashboard_form
            ' The dashboard is the My.Forms default instance, so repeated calls reuse one form,
            ' and it becomes a child of this window.
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .StartPosition = FormStartPosition.CenterScreen
            .Show()
        End With
    End Sub


    Private Sub MDIParent1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PanggilPingProses()

        NamaUser.Text = userlogin1
        Me.Text = NamaProgram

        UbahProfileForm(Me)
        ReloadWallpaper()

        ReloadProfileManagementAkses()

        If adaDashboard = True Then
            PanggilDashboard()
        End If

        ReloadReport()

        UpdateVersiToolStripMenuItem.Visible = True
    End Sub


End Class
