' Prints a receipt or delivery note for a sales, purchase, return or order transaction through
' Crystal Reports. CetakStrukPOS builds head and detail queries for the transaction kind and loads
' them into a DataSet1. It then picks the default report file for that kind from dtDaftarReport,
' fills whichever parameters the report defines, and prints it. All calls share one module-level
' ReportDocument, which Page_Unload closes and disposes before each print and again after it.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Module mod_print

    ''' <summary>
    ''' Shared by every call. It is replaced with a fresh instance on each print, so only the most
    ''' recent document is ever held open.
    ''' </summary>
    Dim objRepDOC As ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' Closes and disposes the shared document if one exists. CetakStrukPOS calls it both before
    ''' building a new report and after printing.
    ''' </summary>
    Public Sub Page_Unload()
        If Not objRepDOC Is Nothing Then
            objRepDOC.Close()
            objRepDOC.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' apakahSuratJalan chooses between the delivery-note layout (True) and the plain receipt
    ''' layout (False) for the same transaction kind. It also decides which label parameter gets
    ''' filled later.
    ''' </summary>
    Public Sub CetakStrukPOS(ByVal idTransaksi As Integer, ByVal statusDarimana As enum_global.enum_kode_transaksi, ByVal apakahSuratJalan As Boolean)
        ' Releases any document still held from an earlier print before the variable is reassigned
        ' below.
        Page_Unload()

        Dim drDokumenPrint() As DataRow
        Dim ds As New DataSet1
        Dim strReportAddress As String
        Dim strSqlHead, strSqlDetail, strSql As String
        strSqlHead = "" : strSqlDetail = "" : strSql = ""
        ' Orders reuse the invoice queries of their sale or purchase kind, yet they get separate
        ' report layouts in the second Select. A kind not listed here leaves both queries as empty
        ' strings.
        Select Case statusDarimana
            Case enum_global.enum_kode_transaksi.jual, enum_global.enum_kode_transaksi.order_jual
                strSqlHead = QueriTransaksiHead("salesinvoice")
                strSqlDetail = QueriTransaksiDetail("salesinvoice", idTransaksi)
            Case enum_global.enum_kode_transaksi.beli, enum_global.enum_kode_transaksi.order_beli
                strSqlHead = QueriTransaksiHead("buyinvoice")
                strSqlDetail = QueriTransaksiDetail("buyinvoice", idTransaksi)
            Case enum_global.enum_kode_transaksi.retur_jual
                strSqlHead = QueriTransaksiHead("salesretur")
                strSqlDetail = QueriTransaksiDetail("salesretur", idTransaksi)
            Case enum_global.enum_kode_transaksi.retur_beli
                strSqlHead = QueriTransaksiHead("buyretur")
                strSqlDetail = QueriTransaksiDetail("buyretur", idTransaksi)
        End Select
        ' The head query is narrowed by an idrec filter on the transaction id. The detail query
        ' already received the id when it was built above.
        strSql = QueriCari(strSqlHead, "transaksi_head", "idrec=" & idTransaksi & "", "")
        ' The table names pos_head and pos_bengkel_detail_item must match the DataSet1 tables that
        ' the report layouts bind to.
        LoadDataset(strSql, ds, "pos_head")
        LoadDataset(strSqlDetail, ds, "pos_bengkel_detail_item")
        objRepDOC = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        strReportAddress = ""
        ' This reads the first row of Tables(0) and assumes the head load returned at least one
        ' row. The column values are converted to Double implicitly.
        Dim dbBayar As Double = ds.Tables(0).Rows(0).Item("bayar")
        Dim dbGrandTotal As Double = ds.Tables(0).Rows(0).Item("grand_total_after")
        ' This is the change owed to the customer. For example, bayar 100000 and grand_total_after
        ' 87500 give dbKembali 12500. An underpayment gives a negative value.
        Dim dbKembali As Double = dbBayar - dbGrandTotal

        ' The report is chosen by menu key plus default_pakai=1, so each transaction kind and
        ' layout pair maps to one configured default report.
        Select Case statusDarimana
            Case enum_global.enum_kode_transaksi.jual
                If apakahSuratJalan = False Then
                    drDokumenPrint = dtDaftarReport.Select("menunya='salesinvoice-struk' and default_pakai=1")
                Else
                    drDokumenPrint = dtDaftarReport.Select("menunya='salesinvoicesurat-struk' and default_pakai=1")
                End If

            Case enum_global.enum_kode_transaksi.beli
                If apakahSuratJalan = False Then
                    drDokumenPrint = dtDaftarReport.Select("menunya='buyinvoice-struk' and default_pakai=1")
                Else
                    drDokumenPrint = dtDaftarReport.Select("menunya='buyinvoicesurat-struk' and default_pakai=1")
                End If

            Case enum_global.enum_kode_transaksi.retur_jual
                If apakahSuratJalan = False Then
                    drDokumenPrint = dtDaftarReport.Select("menunya='salesretur-struk' and default_pakai=1")
                Else
                    drDokumenPrint = dtDaftarReport.Select("menunya='salesretur-surat-struk' and default_pakai=1")
                End If
            Case enum_global.enum_kode_transaksi.retur_beli
                If apakahSuratJalan = False Then
                    drDokumenPrint = dtDaftarReport.Select("menunya='buyretur-struk' and default_pakai=1")
                Else
                    drDokumenPrint = dtDaftarReport.Select("menunya='buyretur-surat-struk' and default_pakai=1")
                End If

            Case enum_global.enum_kode_transaksi.order_jual
                If apakahSuratJalan = False Then
                    drDokumenPrint = dtDaftarReport.Select("menunya='salesorder-struk' and default_pakai=1")
                Else
                    drDokumenPrint = dtDaftarReport.Select("menunya='salesorder-surat-struk' and default_pakai=1")
                End If
            Case enum_global.enum_kode_transaksi.order_beli
                If apakahSuratJalan = False Then
                    drDokumenPrint = dtDaftarReport.Select("menunya='buyorder-invoice-struk' and default_pakai=1")
                Else
                    drDokumenPrint = dtDaftarReport.Select("menunya='buyorder-invoicesurat-struk' and default_pakai=1")
                End If

        End Select
        ' If several rows are marked default, the first one is used. If none match,
        ' strReportAddress stays empty and nothing is printed.
        If drDokumenPrint.Length > 0 Then
            strReportAddress = drDokumenPrint(0).Item("alamatreport")
        End If
        If strReportAddress <> "" Then
            ' The stored alamatreport is appended directly to the startup folder, so it must carry
            ' its own leading path separator.
            objRepDOC.Load(Application.StartupPath & strReportAddress)
            objRepDOC.SetDataSource(ds)
            ' Each parameter is set only when this check finds it in the loaded report. This lets
            ' one routine serve layouts that define different subsets of company, payment and
            ' footer fields.
            If Not IsNothing(objRepDOC.ParameterFields("pnama_perusahaan")) Then
                objRepDOC.SetParameterValue("pnama_perusahaan", NamaPerusahaan)
            End If
            If Not IsNothing(objRepDOC.ParameterFields("palamat1")) Then
                objRepDOC.SetParameterValue("palamat1", AlamatPerusahaan)
            End If
            If Not IsNothing(objRepDOC.ParameterFields("pkota")) Then
                objRepDOC.SetParameterValue("pkota", KotaPerusahaan)
            End If
            If Not IsNothing(objRepDOC.ParameterFields("ptelp1")) Then
                objRepDOC.SetParameterValue("ptelp1", TelpPerusahaan)
            End If
            If Not IsNothing(objRepDOC.ParameterFields("pemail")) Then
                objRepDOC.SetParameterValue("pemail", EmailPerusahaan)
            End If
            If Not IsNothing(objRepDOC.ParameterFields("TotalBayar")) Then
                objRepDOC.SetParameterValue("TotalBayar", dbBayar)
            End If
            If Not IsNothing(objRepDOC.ParameterFields("pkembali")) Then
                objRepDOC.SetParameterValue("pkembali", dbKembali)
            End If

            If Not IsNothing(objRepDOC.ParameterFields("pfooter1")) Then
                objRepDOC.SetParameterValue("pfooter1", Footer1)
            End If
            If Not IsNothing(objRepDOC.ParameterFields("pfooter2")) Then
                objRepDOC.SetParameterValue("pfooter2", Footer2)
            End If
            If Not IsNothing(objRepDOC.ParameterFields("pfooter3")) Then
                objRepDOC.SetParameterValue("pfooter3", Footer3)
            End If
            ' Delivery-note layouts get a document label in pjenis_surat. Plain return receipts
            ' get theirs in pjenisretur. Plain sale, purchase and order receipts get no label.
            Select Case statusDarimana
                Case enum_global.enum_kode_transaksi.jual
                    If apakahSuratJalan = False Then

                    Else
                        If Not IsNothing(objRepDOC.ParameterFields("pjenis_surat")) Then
                            objRepDOC.SetParameterValue("pjenis_surat", "PENJUALAN")
                        End If
                    End If
                Case enum_global.enum_kode_transaksi.beli
                    If apakahSuratJalan = False Then

                    Else
                        If Not IsNothing(objRepDOC.ParameterFields("pjenis_surat")) Then
                            objRepDOC.SetParameterValue("pjenis_surat", "PEMBELIAN")
                        End If
                    End If
                Case enum_global.enum_kode_transaksi.retur_jual
                    If apakahSuratJalan = False Then

                        If Not IsNothing(objRepDOC.ParameterFields("pjenisretur")) Then
                            objRepDOC.SetParameterValue("pjenisretur", "RETUR JUAL")
                        End If
                    Else
                        If Not IsNothing(objRepDOC.ParameterFields("pjenis_surat")) Then
                            objRepDOC.SetParameterValue("pjenis_surat", "RETUR JUAL")
                        End If

                    End If
                Case enum_global.enum_kode_transaksi.retur_beli
                    If apakahSuratJalan = False Then

                        If Not IsNothing(objRepDOC.ParameterFields("pjenisretur")) Then
                            objRepDOC.SetParameterValue("pjenisretur", "RETUR BELI")
                        End If
                    Else
                        If Not IsNothing(objRepDOC.ParameterFields("pjenis_surat")) Then
                            objRepDOC.SetParameterValue("pjenis_surat", "RETUR BELI")
                        End If

                    End If
                Case enum_global.enum_kode_transaksi.order_jual
                    If apakahSuratJalan = False Then

                    Else
                        If Not IsNothing(objRepDOC.ParameterFields("pjenis_surat")) Then
                            objRepDOC.SetParameterValue("pjenis_surat", "ORDER JUAL")
                        End If
                    End If
                Case enum_global.enum_kode_transaksi.order_beli
                    If apakahSuratJalan = False Then

                    Else
                        If Not IsNothing(objRepDOC.ParameterFields("pjenis_surat")) Then
                            objRepDOC.SetParameterValue("pjenis_surat", "ORDER BELI")
                        End If
                    End If

            End Select

            Try
                ' Prints one collated copy of pages 1 to 99. A print failure is caught and
                ' shown to the user.
                objRepDOC.PrintToPrinter(1, True, 1, 99)
            Catch ex As Exception
                ' The print error is only shown to the user, so execution continues to the cleanup
                ' below.
                msgboxError(ex.Message)
            End Try

            ' The document is released after every print attempt, including a failed one, because
            ' the Catch above does not rethrow.
            Page_Unload()
        End If
    End Sub
End Module
