''' <summary>
''' Lets the user print a sale, meaning a transaction_head row with jenis=1, in one of four ways: a
''' receipt or a full-page report, each for either the invoice or the delivery letter. If
''' DariPrintUlang is True, the verification panel is shown. Each print button then checks the typed
''' password and nota code through CekPasswordBenar, which stores the matching idrec in StatusSukses
''' before printing. If DariPrintUlang is False, the buttons print whatever StatusSukses already
''' holds. On load, the nota box is filled with the latest code, and the Enter key moves from nota
''' to password and then to the receipt button.
''' </summary>
Public Class formTanyaPrint
    Public DariPrintUlang As Boolean

    ''' <summary>
    ''' Gets the highest kode_nota among jenis=1 rows and passes it through antiNullString, so the
    ''' box gets a string even when no sale exists.
    ''' </summary>
    Public Function NotaTerakhir_PrintUlangNota() As String
        Dim hsl_ As String

        Dim Queri As String = "SELECT MAX(kode_nota) FROM transaksi_head WHERE jenis=1"
        hsl_ = HasilDataScalar(Queri)
        Return antiNullString(hsl_)
    End Function
    Private Sub formTanyaPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabOrdernya(Me)
        UbahProfileForm(Me)
        UbahTombolCustom(btnota_Besar, Application.StartupPath & "\skin\printer.png")
        UbahTombolCustom(btStruk_Nota, Application.StartupPath & "\skin\printer.png")
        UbahTombolCustom(btsuratJalan_Besar, Application.StartupPath & "\skin\printer.png")
        UbahTombolCustom(btStruk_SuratJalan, Application.StartupPath & "\skin\printer.png")
        ' Load reads this flag, so callers must set DariPrintUlang before the form is shown.
        PanelVerifikasi.Visible = DariPrintUlang
        tbNota.Text = NotaTerakhir_PrintUlangNota()
    End Sub
    ''' <summary>
    ''' Holds the idrec of the nota to print. CekPasswordBenar sets it only on a successful match.
    ''' </summary>
    Public StatusSukses As Integer

    ''' <summary>
    ''' Returns True only if the password equals passlogin1 and at least one jenis=1 row has that
    ''' code. The first row's idrec is then stored. On a failed connection it exits without
    ''' assigning a result, so it yields Nothing, which becomes False when stored in ApakBolehPrint.
    ''' </summary>
    Function CekPasswordBenar(ByVal passnya As String, ByVal KodeNota As String)
        If passnya = passlogin1 Then
            ' Doubles backslashes and single quotes so the code can sit inside a quoted SQL
            ' literal. For example, A'1\ becomes A''1\\.
            Dim KodeAman As String = Replace(Replace(KodeNota, "\", "\\"), "'", "''")
            Dim Queri As String = QueriCari("idrec", "transaksi_head", "kode_nota='" + KodeAman + "' and jenis=1", "")
            Dim dttable As New DataTable
            LoadTable(Queri, dttable)
            If Not SuksesKoneksi Then Exit Function
            If dttable.Rows.Count > 0 Then
                CekPasswordBenar = True
                StatusSukses = dttable(0).Item("idrec")
            Else
                CekPasswordBenar = False
            End If
        Else
            CekPasswordBenar = False
        End If

    End Function
    Private Sub btStruk_Nota_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btStruk_Nota.Click
        ' The empty branch means there is no verification outside reprint mode.
        If Not DariPrintUlang Then
        Else
            ApakBolehPrint = CekPasswordBenar(TbPassword.Text, tbNota.Text)
            If Not ApakBolehPrint Then
                msgboxError("Verifikasi Password Salah")
                Exit Sub
            End If
        End If

        ' The delivery-letter receipt makes the same call but passes True as the last argument.
        CetakStrukPOS(StatusSukses, 1, False)
        Me.Close()
    End Sub
    Dim dariPrintBesarJual As Boolean
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnota_Besar.Click
        If Not DariPrintUlang Then
        Else
            ApakBolehPrint = CekPasswordBenar(TbPassword.Text, tbNota.Text)
            If Not ApakBolehPrint Then
                msgboxError("Verifikasi Password Salah")
                Exit Sub
            End If
        End If
        dariPrintBesarJual = True
        ReportBesar(StatusSukses, "salesinvoice-besar")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the report viewer modally with the report key and nota idrec. Callers close this form
    ''' only after the viewer is dismissed.
    ''' </summary>
    Sub ReportBesar(ByVal IDNotanya As Integer, ByVal darimana As String)

        Dim frm = New ReportViewerForm
        frm.DariMana = darimana
        frm.IdNotaIdRec = IDNotanya
        frm.ShowDialog()
    End Sub

    Dim dariPrintBesaSuratJual As Boolean
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btsuratJalan_Besar.Click
        If Not DariPrintUlang Then
        Else
            ApakBolehPrint = CekPasswordBenar(TbPassword.Text, tbNota.Text)
            If Not ApakBolehPrint Then
                msgboxError("Verifikasi Password Salah")
                Exit Sub
            End If
        End If

        ReportBesar(StatusSukses, "salesinvoicesurat-besar")
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btStruk_SuratJalan.Click
        If Not DariPrintUlang Then
        Else
            ApakBolehPrint = CekPasswordBenar(TbPassword.Text, tbNota.Text)
            If Not ApakBolehPrint Then
                msgboxError("Verifikasi Password Salah")
                Exit Sub
            End If
        End If

        CetakStrukPOS(StatusSukses, 1, True)
        Me.Close()
    End Sub
    Dim ApakBolehPrint As Boolean
    Private Sub tbNota_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbNota.KeyDown
        If e.KeyData = Keys.Enter Then
            TbPassword.Focus()
        End If
    End Sub

    Private Sub TbPassword_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbPassword.KeyDown
        If e.KeyData = Keys.Enter Then
            ' Pressing Enter after the password prints the invoice receipt by default.
            btStruk_Nota.PerformClick()
        End If
    End Sub
End Class
