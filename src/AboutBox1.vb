''' <summary>
''' Fills the about dialog on load from shared program and company values, showing the assembly
''' version next to the database version held in varVersiSekarang.
''' </summary>
Public Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UbahProfileForm(Me)
        Me.Text = "Tentang " & NamaProgram
        lbNamaProgram.Text = NamaProgram
        lbVersi.Text = "Versi " & My.Application.Info.Version.ToString & " (Database v." & varVersiSekarang & ")"
        lbPerusahaan.Text = NamaPerusahaan
        ' Address and city go on the first line, and phone and email go on a second line after the
        ' CRLF.
        lbAlamat.Text = AlamatPerusahaan & " " & KotaPerusahaan & vbCrLf & TelpPerusahaan & " " & EmailPerusahaan
    End Sub
End Class
