' Handles the buttons, grid painting, date-picker keys and tax boxes of the profit-and-loss form.
' The form-level `Darimana` value chooses which report `Button3` opens and what values it passes.
' `dtKSG` feeds both the paid-refund sync in `Button2` and the refund report. The tax boxes form a
' chain: a checkbox change writes `tbPPH` or `tbPajakDaerah`, their TextChanged handler refreshes
' `tbTotalPajak`, and `HitungLabarugi` is called after each write.
Imports MySql.Data.MySqlClient
Imports System.Drawing

Partial Public Class lap_labarugi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every row of `dtKSG` and acts only on rows whose lunas flag is True. Those with no
    ''' paid date are listed by kode_nota for an error message. Those with a date have their
    ''' status=3 record in transaksi_uang updated to that date, or get the `LunasQueri` statement
    ''' run when no such record exists.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ada, FllDaTa As Boolean
        Dim DaftarKosong, QUpdateLunas, MerahRefundMasuk As String
        Dim dtcek As DataTable
        FllDaTa = False
        DaftarKosong = ""
        MerahRefundMasuk = "Berikut Daftar Nota Tanggal Tidak diisi :"
        ada = False
        For i = 0 To dtKSG.Rows.Count - 1
            ' Example: two paid rows with blank dates add two kode_nota lines under the header and
            ' set `ada`, but write nothing to the database.
            If dtKSG(i).Item("lunas") = True And (antiNullString(dtKSG(i).Item("tanggal_lunas")) = "") Then
                ada = True
                MerahRefundMasuk &= vbCrLf & dtKSG(i).Item("kode_nota")
            ElseIf dtKSG(i).Item("lunas") = True And (antiNullString(dtKSG(i).Item("tanggal_lunas")) <> "") Then
                FllDaTa = True

                ' This lookup decides between update and `LunasQueri`, so a refund that already
                ' has a status=3 record is not given a second one.
                Dim QCekLunas = QueriCari("idrec", "transaksi_uang", "status=3 and id_reftrx=" & dtKSG(i).Item("idrec"), "")
                dtcek = New DataTable
                LoadTable(QCekLunas, dtcek)
                ' A failed load leaves the whole handler at once: no messages are shown and
                ' `reload1` is not called.
                If Not SuksesKoneksi Then Exit Sub
                If dtcek.Rows.Count > 0 Then
                    QUpdateLunas = QueriUpdate("transaksi_uang", _
                                                           "waktu='" & Format(dtKSG(i).Item("tanggal_lunas"), "yyyy-MM-dd HH:mm:ss") & "'", _
                                                           "id_reftrx=" & dtKSG(i).Item("idrec") & " and status=3")
                    DataExecuteDML(QUpdateLunas, False)

                Else
                    Dim queri = LunasQueri(Format(dtKSG(i).Item("tanggal_lunas"), "yyyy-MM-dd HH:mm:ss"), dtKSG(i).Item("idrec"), dtKSG(i).Item("nominal_ksg"))
                    DataExecuteDML(queri, False)
                End If

            End If
        Next
        If ada Then msgboxError(MerahRefundMasuk)
        ' `FllDaTa` becomes True once any paid row has a date, even when its stored time already
        ' matched.
        If FllDaTa Then msgboxInfo("Data Refund KSG yang Format Benar sudah di update dan entry auto ke Dana Terima") Else msgboxInfo("Tidak ada perubahan data Update yang terjadi")
        reload1()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' A `Darimana` value not listed here opens nothing.
        Select Case Darimana
            Case "labarugi_normal", "labarugi_hotel"
                Dim formku As New ReportViewerForm
                ' The hotel case also passes "labarugi_normal", so both cases get the same report.
                ' These dates go as DateTime values, while the `formReport` cases below take
                ' dd/MM/yyyy strings.
                formku.DariMana = "labarugi_normal"
                formku.isiPenjualanJasa = tbPenjualanJasa.Text
                formku.isiPenjualanSparepart = tbPenjualanSparepart.Text
                formku.isiModalSparepart = tbModalSparepart.Text
                formku.isiModalJasa = tbModalJasa.Text
                formku.isiLabaBersih = tbLabaBersih.Text
                formku.isiDiskonGlobal = tbDiskonGlobal.Text
                formku.isiKomisiJasa = tbKomisiJasa.Text
                formku.isiKomisiSparepart = tbKomisiSparepart.Text
                formku.isiAkumulasiBiaya = tbAkumulasiBiayaKaryawan.Text
                formku.isiPendapatanLain = tbPendapatanLain.Text()
                formku.isiPengluaranLain = tbPengeluaranPerus.Text
                formku.isiTotal1 = tbtotalMasuk.Text
                formku.isiTotal2 = tbTotalKeluar.Text
                formku.isiLabaRugi = tbLabaRugi.Text
                formku.ParamTanggal1 = DateTimePicker1.Value
                formku.ParamTanggal2 = DateTimePicker2.Value

                ' Unlike the `formReport` cases, this viewer gets no `MdiParent`, so it opens as a
                ' separate window.
                formku.WindowState = FormWindowState.Maximized
                formku.Show()
            Case "labarugi_bengkelmotor"
                Dim formku As New formReport
                formku.Darimana = Darimana
                formku.isiPenjualanJasa = tbPenjualanJasa.Text
                formku.isiPenjualanSparepart = tbPenjualanSparepart.Text
                formku.isiModalSparepart = tbModalSparepart.Text
                formku.isiDiskonGlobal = tbDiskonGlobal.Text
                formku.isiKomisiJasa = tbKomisiJasa.Text
                formku.isiKomisiSparepart = tbKomisiSparepart.Text
                formku.isiAkumulasiBiaya = tbAkumulasiBiayaKaryawan.Text
                formku.isiPendapatanLain = tbPendapatanLain.Text()
                formku.isiPengluaranLain = tbPengeluaranPerus.Text
                formku.isiTotal1 = tbtotalMasuk.Text
                formku.isiTotal2 = tbTotalKeluar.Text
                formku.isiLabaRugi = tbLabaRugi.Text
                formku.isiTanggal1 = Format(DateTimePicker1.Value, "dd/MM/yyyy")
                formku.isiTanggal2 = Format(DateTimePicker2.Value, "dd/MM/yyyy")

                formku.WindowState = FormWindowState.Maximized
                formku.MdiParent = Me.MdiParent
                formku.Show()
            Case "slipgaji"
                Dim formku As New formReport
                formku.Darimana = Darimana
                formku.isiTanggal1 = Format(DateTimePicker1.Value, "dd/MM/yyyy")
                formku.isiTanggal2 = Format(DateTimePicker2.Value, "dd/MM/yyyy")
                formku.isiNamaTeknisi = cbNamaTeknisi.Text
                ' The slip values are converted with `CInt`/`CDbl`, so an empty or non-numeric box
                ' throws here before the report opens.
                formku.isiJumlahHadir = CInt(TextBox2.Text)
                formku.isiUangHadir = CDbl(tbSlipUangHadir.Text)
                formku.isiUangMakan = CDbl(tbSlipUangMakan.Text)
                formku.isiUangTransport = CDbl(tbSlipUangTransport.Text)
                formku.isiKomisiJasa = CDbl(tbSlipKomisiJasa.Text)
                formku.isiKomisiSparepart = CDbl(tbSlipKomisiSparePart.Text)
                formku.isiBonusTambahan = CDbl(tbSlipBonusTambahan.Text)
                formku.isiPotonganGaji = CDbl(tbSlipPotongan.Text)
                formku.isiPinjaman = CDbl(tbSlipPinjaman.Text)
                formku.isiTotalGaji = CDbl(tbSlipTotalGaji.Text)
                formku.isiSisaPinjaman = CDbl(tbSisaPinjaman.Text)

                formku.WindowState = FormWindowState.Maximized
                formku.MdiParent = Me.MdiParent
                formku.Show()
            ' Both refund modes share one report path; `RefundKSGCase` passes `Darimana` on so the
            ' report can tell them apart.
            Case "refundksglap"
                RefundKSGCase()
            Case "refundksg"
                RefundKSGCase()
        End Select

    End Sub
    Sub RefundKSGCase()
        Dim formku As New formReport
        formku.Darimana = Darimana
        formku.isiTanggal1 = Format(DateTimePicker1.Value, "dd/MM/yyyy")
        formku.isiTanggal2 = Format(DateTimePicker2.Value, "dd/MM/yyyy")

        ' `DataTable.Copy` gives the report its own rows and schema, so a later reload of `dtKSG`
        ' does not change an open report.
        formku.dtGlobal = dtKSG.Copy()
        formku.WindowState = FormWindowState.Maximized
        formku.MdiParent = Me.MdiParent
        formku.Show()
    End Sub
    ''' <summary>
    ''' Any change of technician rebuilds the salary figures right away.
    ''' </summary>
    Private Sub cbNamaTeknisi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNamaTeknisi.SelectedIndexChanged
        LoadReportGaji()
    End Sub
    ''' <summary>
    ''' Draws a 1-based row number in each row header, e.g. row index 9 shows "10". When the text
    ''' plus 20 pixels is wider than the header, the header is widened first; the number is drawn 15
    ''' pixels in and centred vertically. Any drawing error is ignored, so painting goes on.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try
            ' anggap da ada 10 baris jumlahBaris = "10"
            Dim jumlahBaris As String = (e.RowIndex + 1).ToString
            ' Size jumlahBariSize adalah 
            ' tergantung DPI monitor/laptop, setting font, dll jadi KEEP IT DYNAMIC !
            Dim jumlahBarisSize As SizeF = e.Graphics.MeasureString(jumlahBaris, Me.Font)
            ' i.e. grid row header terlalu lebar untuk ditampilkan
            ' maka lebarkan ..
            If DataGridView1.RowHeadersWidth < _
               jumlahBarisSize.Width + 20 Then
                DataGridView1.RowHeadersWidth = _
                  CInt(jumlahBarisSize.Width + 20)
            End If
            ' siapkan background brush untuk menulis nomor baris
            Dim b As Brush = SystemBrushes.ControlText

            ' cetak / tulis nomor baris
            e.Graphics.DrawString(jumlahBaris, Me.Font, b, e.RowBounds.Location.X + 15, _
                               e.RowBounds.Location.Y + ((e.RowBounds.Height - jumlahBarisSize.Height) / 2))

        Catch ex As Exception
            'nothing to do ...
        End Try
    End Sub

    ''' <summary>
    ''' Opens `master_satuan` as a modal dialog, preloaded with the chosen date range and the
    ''' technician name as a Nama filter. This handler continues only after that dialog closes.
    ''' </summary>
    Private Sub Button4_Click_1(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim formpilih As New master_satuan
        formpilih.DariMana = "abensi_petugas_checkbox"
        formpilih.DateTimePicker1.Value = DateTimePicker1.Value()
        formpilih.DateTimePicker2.Value = DateTimePicker2.Value()
        formpilih.ToolStripComboBox1.Text = "Nama"
        formpilih.ToolStripTextBox1.Text = cbNamaTeknisi.Text
        formpilih.WindowState = FormWindowState.Normal
        formpilih.StartPosition = FormStartPosition.CenterScreen
        formpilih.ShowDialog()
    End Sub


    ''' <summary>
    ''' Shared by both pickers. `KeyData` must equal Enter exactly, so Enter with a modifier key
    ''' does not reload.
    ''' </summary>
    Private Sub DateTimePicker1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateTimePicker2.KeyDown, DateTimePicker1.KeyDown
        If e.KeyData = Keys.Enter Then
            reload1()
        End If
    End Sub

    ''' <summary>
    ''' No return type is declared, so the sum comes back as Object. Callers pass box text that is
    ''' converted to Double on the way in.
    ''' </summary>
    Public Function HitungTotalPajak(ByVal PajakPPH As Double, ByVal PajakDaerah As Double)
        Dim JML As Double
        JML = PajakPPH + PajakDaerah
        Return JML
    End Function

    ''' <summary>
    ''' Writes 0 into an empty tax box so the Double conversion in the TextChanged handler does not
    ''' fail on "". Writing the box raises TextChanged again, but the box is no longer empty the
    ''' second time, so the calls stop.
    ''' </summary>
    Public Sub CekNilaiTextbox1()
        If tbPajakDaerah.Text = "" Then tbPajakDaerah.Text = 0
        If tbPPH.Text = "" Then tbPPH.Text = 0
    End Sub
    Private Sub tbPPH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPPH.TextChanged, tbPajakDaerah.TextChanged
        CekNilaiTextbox1()
        ' Example: PPH 1500.5 and regional tax 250 give "1,750.5". The "#,0.###" format keeps at
        ' most three decimals.
        tbTotalPajak.Text = Format(HitungTotalPajak(tbPPH.Text, (tbPajakDaerah.Text)), "#,0.###")
    End Sub

    ''' <summary>
    ''' Adds the two amounts and takes `Persentase` percent. Example: 200000 and 300000 at 0.5 give
    ''' 2500, and at 10 give 50000.
    ''' </summary>
    Public Function HitungPajak(ByVal JumlahTotal1 As Double, ByVal JumlahTotal2 As Double, ByVal Persentase As Double)
        Dim JML As Double
        JML = (JumlahTotal1 + JumlahTotal2) * Persentase / 100
        Return JML
    End Function
    Public Sub eksekusiCheckbox1PPH()
        ' With `cbCentangPPN` checked, `TextBox3` replaces the service-sales box as the first
        ' base. The write to `tbPPH` fires its TextChanged handler, which refreshes
        ' `tbTotalPajak`.
        If cbCentangPPN.Checked Then tbPPH.Text = Format(HitungPajak(TextBox3.Text, (tbPenjualanSparepart.Text), 0.5), "#,0.###") Else tbPPH.Text = Format(HitungPajak(tbPenjualanJasa.Text, (tbPenjualanSparepart.Text), 0.5), "#,0.###")
        HitungLabarugi()
    End Sub
    Public Sub eksekusiCheckbox2PPDaerah()
        CekNilaiTextbox1()
        ' Same base choice as the PPH rate, at 10 percent.
        If cbCentangPPN.Checked Then tbPajakDaerah.Text = Format(HitungPajak(TextBox3.Text, (tbPenjualanSparepart.Text), 10), "#,0.###") Else tbPajakDaerah.Text = Format(HitungPajak(tbPenjualanJasa.Text, (tbPenjualanSparepart.Text), 10), "#,0.###")
        HitungLabarugi()
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Recomputes PPH on every change, checked or unchecked, since `CheckBox1`'s state is not
        ' read.
        eksekusiCheckbox1PPH()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        eksekusiCheckbox2PPDaerah()
    End Sub
    Private Sub cbCentangPPN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCentangPPN.CheckedChanged
        ' Switching the base box changes both taxes, so both are recomputed, each followed by
        ' `HitungLabarugi`.
        eksekusiCheckbox1PPH()
        eksekusiCheckbox2PPDaerah()
    End Sub
End Class
