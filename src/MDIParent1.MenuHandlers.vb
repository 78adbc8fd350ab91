' Wires the main MDI window's menu items to screens and reports and runs a background connection
' monitor. Most handlers only pass a fixed key string to ShowFormSatuan. A few others build a form
' directly, pick a report key from the module flags, clear temp files, or start an update check.
' For the monitor, PanggilPingProses starts or cancels BWPing, whose DoWork calls Proses_HasilPing
' in a loop and stores the text in the shared StringhasilPing field. BWPing_ProgressChanged then
' copies that field into the status bar on the form's thread.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb

Imports System.Data.SqlClient
Imports System.Drawing.Bitmap

Imports System.IO
Imports System.Xml.XPath

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Handles clause, not the method name, decides which menu item raises this. Each handler
    ''' that follows differs only in the key string it hands to ShowFormSatuan, so changing a key
    ''' changes which screen the item opens.
    ''' </summary>
    Private Sub GrupBarangJasaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrupBarangJasaToolStripMenuItem.Click

        ShowFormSatuan("master_grup_barangjasa")

    End Sub

    Private Sub AbsensiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbsensiToolStripMenuItem.Click

        ShowFormSatuan("abensi_petugas_checkbox")

    End Sub

    Private Sub DaftarMinStokToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowFormSatuan("daftar_minstok")
    End Sub

    Private Sub DaftarOverStokToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowFormSatuan("daftar_overstok")
    End Sub

    Private Sub DashboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DashboardToolStripMenuItem.Click
        PanggilDashboard()
    End Sub

    Private Sub DaftarFastMovingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowFormSatuan("daftar_fastmoving")
    End Sub

    Private Sub DaftarSlowMovingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowFormSatuan("daftar_slowmoving")
    End Sub

    Private Sub DaftarBarangTidakTerjualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowFormSatuan("daftar_barangtidakterjual")
    End Sub

    Private Sub JenisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ShowFormSatuan("biaya")

    End Sub

    Private Sub KlasifikasiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ShowFormSatuan("klasfikasi_akuntansi")

    End Sub

    Private Sub KlasifikasiAkunToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KlasifikasiAkunToolStripMenuItem.Click
        ShowFormSatuan("klasfikasi_akuntansi")
    End Sub

    Private Sub ChartOfAccountToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartOfAccountToolStripMenuItem1.Click
        ShowFormSatuan("coa_chartofaccount")
    End Sub

    Private Sub JurnalUmumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JurnalUmumToolStripMenuItem.Click
        ShowFormSatuan("jurnal_umum")
    End Sub

    Private Sub SalesReturToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesReturToolStripMenuItem.Click
        ShowFormSatuan("salesretur")
    End Sub

    Private Sub ReturBeliToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReturBeliToolStripMenuItem.Click
        ShowFormSatuan("buyretur")
    End Sub

    Private Sub ExpiredKadaluarsaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpiredKadaluarsaToolStripMenuItem.Click
        ShowFormSatuan("expired_kadaluarsa")
    End Sub

    Private Sub DaftarExpiredToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarExpiredToolStripMenuItem.Click
        ShowFormSatuan("daftar_expired")
    End Sub

    Private Sub SerialNumberIMEIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SerialNumberIMEIToolStripMenuItem.Click
        ShowFormSatuan("serialnumber_imei")
    End Sub

    ''' <summary>
    ''' The import form is shown maximized and modeless without an MdiParent. It opens as its own
    ''' top-level window rather than inside this MDI client area, and each click creates another
    ''' instance.
    ''' </summary>
    Private Sub ImportExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportExcelToolStripMenuItem.Click
        Dim newfrm As New import_excel()
        newfrm.WindowState = FormWindowState.Maximized
        newfrm.Show()
    End Sub

    Private Sub KamarHotelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KamarHotelToolStripMenuItem.Click

        ShowFormSatuan("kamarhotel")


    End Sub

    Private Sub TransaksiHotelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransaksiHotelToolStripMenuItem.Click

        ShowFormSatuan("transaksihotel")

    End Sub


    Private Sub SumberKamarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SumberKamarToolStripMenuItem.Click

        ShowFormSatuan("sumberkamarhotel")

    End Sub

    Private Sub DaftarAvaibleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarAvaibleToolStripMenuItem.Click
        Dim newfrm As New formAvaibleKamar()
        ' formAvaibleKamar here is the type name, which Visual Basic resolves to the form's
        ' default instance. Repeated clicks therefore reuse that one window, set as an MDI child
        ' of this form, for as long as it stays open.
        formAvaibleKamar.WindowState = FormWindowState.Maximized
        formAvaibleKamar.MdiParent = Me
        formAvaibleKamar.Show()
    End Sub

    Private Sub DaftarBelumCheckoutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarBelumCheckoutToolStripMenuItem.Click

        ShowFormSatuan("hotel_belum_checkout")

    End Sub

    Private Sub BukuBesarTamuInapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BukuBesarTamuInapToolStripMenuItem.Click

        ShowFormSatuan("buku_besar_tamu_inap")

    End Sub

    Private Sub MeterListrikToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeterListrikToolStripMenuItem.Click

        ShowFormSatuan("meter_listrik_kamar")


    End Sub



    Private Sub DaftarCicilanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowFormSatuan("daftar_cicilan")
    End Sub


    Private Sub PoinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PoinToolStripMenuItem.Click

        ShowFormSatuan("transaksi_poin")
    End Sub

    Private Sub ClearTempFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearTempFolderToolStripMenuItem.Click
        ' GetTempPath returns the current user's temp folder, so only that user's files are
        ' touched.
        Dim tempDir As String = System.IO.Path.GetTempPath()

        ' On Windows, GetFiles with a three-letter extension pattern also matches longer
        ' extensions that start with those letters, so "*.rpt" also picks up names ending in
        ' ".rptx". Matching ignores case, so ".RPT" files are included too.
        For Each Files As FileInfo In New DirectoryInfo(tempDir).GetFiles("*.rpt")
            ' Each delete has its own Try, so a file that is locked or in use is skipped and the
            ' loop moves on to the next file.
            Try
                Files.Delete()
            Catch ex As Exception
                'Kalo gaguna yee cuek aja
            End Try
        Next
        ' The second pass uses the same skip-on-failure rule for ".TMP" files, and matching again
        ' ignores case.
        For Each Files As FileInfo In New DirectoryInfo(tempDir).GetFiles("*.TMP")
            Try
                Files.Delete()
            Catch ex As Exception
                'Kalo gaguna ya cuek aja
            End Try
        Next
        ' The message appears even when some files could not be deleted, and it gives no count.
        msgboxInfo("Selesai Bersih File Temp")
    End Sub

    Private Sub DaftarOmzetKasirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowFormSatuan("daftar_omzet_kasir")
    End Sub


    Private Sub ArmadaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArmadaToolStripMenuItem.Click
        ShowFormSatuan("daftar_armada")
    End Sub

    Private Sub STNKToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STNKToolStripMenuItem.Click
        ShowFormSatuan("warning_stnk")
    End Sub

    Private Sub KIRToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KIRToolStripMenuItem.Click
        ShowFormSatuan("warning_kir")
    End Sub


    Private Sub InputDataExpedisiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputDataExpedisiToolStripMenuItem.Click
        Dim newfrm As New formTransaksiExpedisi()
        ' ShowDialog is modal, so this window's menus stay unreachable until the expedition form
        ' is closed.
        newfrm.ShowDialog()
    End Sub


    Private Sub SinkronDataCabangToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinkronDataCabangToolStripMenuItem.Click

        Dim newfrm As New sinkronData()
        ' Shown modeless and outside the MDI area, and every click creates a new instance.
        newfrm.Show()
    End Sub


    Private Sub GantiOliToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GantiOliToolStripMenuItem.Click

        ShowFormSatuan("ganti_oli")

    End Sub

    Private Sub UpdateVersiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateVersiToolStripMenuItem.Click

        CekUpdate()

    End Sub

    Private Sub LaporanKasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ShowFormSatuan("laporan_kas")

    End Sub

    Private Sub LapBukuBesarMenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ShowFormSatuan("laporan_bukubesar")

    End Sub

    Private Sub DaftarMinStokToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarMinStokToolStripMenuItem.Click
        ShowFormSatuan("daftar_minstok")
    End Sub

    Private Sub DaftarOverStokToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarOverStokToolStripMenuItem.Click
        ShowFormSatuan("daftar_overstok")
    End Sub

    ''' <summary>
    ''' The method name lacks the "1" of the control in its Handles clause. Only the clause binds
    ''' it, so a renamed control must be updated there.
    ''' </summary>
    Private Sub KartuStokToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KartuStokToolStripMenuItem1.Click
        ShowFormSatuan("kartustok")
    End Sub

    ''' <summary>
    ''' This method is bound to LapBukuBesarMenuitem through its Handles clause, despite its
    ''' different name.
    ''' </summary>
    Private Sub LaporanBukuBesarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LapBukuBesarMenuitem.Click
        ShowFormSatuan("laporan_bukubesar")

    End Sub

    Private Sub LaporanKasToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LaporanKasToolStripMenuItem.Click

        ShowFormSatuan("laporan_kas")

    End Sub

    Private Sub DaftarHistoryPenjualanToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarHistoryPenjualanToolStripMenuItem.Click
        ShowFormSatuan("history_jual_detail")

    End Sub

    ''' <summary>
    ''' The Handles clause names the control exactly as it is spelled in the designer; the method
    ''' name is independent of it.
    ''' </summary>
    Private Sub DaftarHistoryPembelianToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarHisotryPembelianToolStripMenuItem.Click
        ShowFormSatuan("history_beli_detail")

    End Sub

    Private Sub DaftarOmzetKasirToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarOmzetKasirToolStripMenuItem.Click
        ShowFormSatuan("daftar_omzet_kasir")

    End Sub

    Private Sub DaftarBarangTidakTerjualToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarBarangTidakTerjualToolStripMenuItem.Click
        ShowFormSatuan("daftar_barangtidakterjual")


    End Sub

    Private Sub DaftarFastMovingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarFastMovingToolStripMenuItem.Click

        ShowFormSatuan("daftar_fastmoving")

    End Sub

    Private Sub DaftarSlowMovingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarSlowMovingToolStripMenuItem.Click

        ShowFormSatuan("daftar_slowmoving")


    End Sub

    Private Sub DaftarPiutangToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarPiutangToolStripMenuItem.Click

        ShowFormSatuan("daftar_piutang")


    End Sub

    Private Sub DaftarHutangToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarHutangToolStripMenuItem.Click

        ShowFormSatuan("daftar_hutang")
    End Sub

    Private Sub DaftarCicilanToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarCicilanToolStripMenuItem.Click

        ShowFormSatuan("daftar_cicilan")

    End Sub

    ''' <summary>
    ''' The flags are tested in order, so the first one set wins. If Modul_BengkelMotor and
    ''' Modul_Hotel are both True, the "labarugi_bengkelmotor" report is shown. If neither is set,
    ''' "labarugi_normal" is used. The second argument is the same title in every case.
    ''' </summary>
    Private Sub LabaRugiToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabaRugiToolStripMenuItem.Click
        If Modul_BengkelMotor = True Then
            showlaporan("labarugi_bengkelmotor", "Laba Rugi")
        ElseIf Modul_Hotel = True Then
            showlaporan("labarugi_hotel", "Laba Rugi")
        Else
            showlaporan("labarugi_normal", "Laba Rugi")
        End If
    End Sub

    Private Sub DaftarServisMendatangToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BengkelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BengkelToolStripMenuItem.Click

    End Sub

    Private Sub DaftarRutinServisToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarRutinServisToolStripMenuItem.Click

        ' The key is "daftar_servis_mendatang", even though the menu item is named for routine
        ' service.
        ShowFormSatuan("daftar_servis_mendatang")

    End Sub

    Private Sub RefundKSGToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefundKSGToolStripMenuItem.Click
        showlaporan("refundksglap", "Daftar Refund KSG")
    End Sub

    Private Sub LaporanKasHarianToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LaporanKasHarianToolStripMenuItem.Click
        ' Unlike the ShowFormSatuan handlers, this builds the report viewer itself. It makes
        ' Panel1 visible and sets DariMana before Show, so both are in place when the form loads.
        Dim newfrm As New ReportViewerForm()
        newfrm.Panel1.Visible = True
        ' With Modul_Expedisi True the viewer gets "laporan_kas_harian_bat"; otherwise it gets
        ' "laporan_kas_harian_normal".
        If Modul_Expedisi = True Then
            newfrm.DariMana = "laporan_kas_harian_bat"
        Else
            newfrm.DariMana = "laporan_kas_harian_normal"
        End If

        newfrm.WindowState = FormWindowState.Maximized
        newfrm.Show()
    End Sub


    Private Sub DaftarBarangTidakTerbeliToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DaftarBarangTidakTerbeliToolStripMenuItem.Click
        ShowFormSatuan("daftar_barangtidakterbeli")
    End Sub

    Private Sub POSSJToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles POSSJToolStripMenuItem.Click
        TampilkanPOS(True)
    End Sub

    Private Sub RekapStokToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RekapStokToolStripMenuItem.Click
        ShowFormSatuan("daftar_rekapstok")
    End Sub

    ''' <summary>
    ''' Acts as a toggle. Calling RunWorkerAsync while the worker is busy throws, so a busy worker
    ''' is asked to cancel instead. After CancelAsync, IsBusy stays True until DoWork returns, so a
    ''' second click in that gap cancels again rather than restarting. CancelAsync requires
    ''' WorkerSupportsCancellation to be enabled on BWPing.
    ''' </summary>
    Sub PanggilPingProses()
        If BWPing.IsBusy Then
            BWPing.CancelAsync()
        Else
            BWPing.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Declared without an As clause, so it returns Object; the value is always one of the three
    ''' strings set below.
    ''' </summary>
    Function Proses_HasilPing()
        Dim HasilKoneksi As String
        Dim myPingReply As System.Net.NetworkInformation.PingReply
        ' Send sits inside the Try, so its exceptions, such as an unreachable or empty addressDB,
        ' are caught here. MyPing must already be assigned here.
        ' The Catch covers sending and reading the reply and reports "0 ms" in that case.
        Try
            myPingReply = MyPing.Send(addressDB)
            If myPingReply.Status = System.Net.NetworkInformation.IPStatus.Success Then
                ' A reply with a round trip of 23 produces "23 ms".
                HasilKoneksi = myPingReply.RoundtripTime.ToString & " ms"
            Else
                ' A non-success reply yields the enum name, for example "TimedOut", with no "ms"
                ' suffix.
                HasilKoneksi = myPingReply.Status.ToString
            End If
        Catch ex As Exception
            ' This text is identical to a real success with a round trip of 0, so the label cannot
            ' tell an exception from a very fast reply.
            HasilKoneksi = "0 ms"
        End Try
        Return HasilKoneksi
    End Function

    ''' <summary>
    ''' Runs on a worker thread. The loop starts only if iProgress is 1 when the worker begins, and
    ''' each pass sets it back to 1, so only a pending cancellation ends it.
    ''' </summary>
    Private Sub BWPing_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWPing.DoWork
        Do While iProgress = 1
            ' The field is written here on the worker thread and read by BWPing_ProgressChanged on
            ' the form's thread. It is the only channel between them, since the handler ignores
            ' the progress value.
            StringhasilPing = Proses_HasilPing()
            ' ReportProgress needs WorkerReportsProgress enabled on BWPing. The value passed is
            ' always 1 and serves only to raise ProgressChanged.
            BWPing.ReportProgress(iProgress)
            ' Thread.Sleep takes milliseconds, so nilaiDetikCek is read as milliseconds here; for
            ' example, 5000 gives about five seconds between pings.
            System.Threading.Thread.Sleep(nilaiDetikCek)
            ' Cancellation is checked only after the sleep. A stop request therefore takes effect
            ' up to one full interval plus one ping after CancelAsync.
            If BWPing.CancellationPending Then
                e.Cancel = True
                Exit Do
            End If
            iProgress = 1
        Loop
    End Sub

    Private Sub BWPing_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BWPing.ProgressChanged
        ' Raised on the thread that started the worker, which here is the form's own thread, so
        ' the label can be set directly. It shows whatever text the worker stored last.
        ToolStripStatusLabel5.Text = StringhasilPing
    End Sub

    Private Sub SettingReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingReportToolStripMenuItem.Click
        ShowFormSatuan("setting_report")
    End Sub

    Private Sub OrderBeliToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderBeliToolStripMenuItem.Click

        ' Like the other ShowFormSatuan handlers, only the key string distinguishes this item.
        ShowFormSatuan("buyorder")

    End Sub
End Class
