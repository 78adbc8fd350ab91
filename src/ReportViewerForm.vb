' Shows a Crystal Reports document in this viewer form, picking the .rpt file and its data by the
' menu key DariMana. The caller sets DariMana and whatever public properties that report needs
' (ids, totals, dates, or a ready DataTable in dtReportLuar) before the form loads. Load then
' calls proses_report, and Button3 calls it again. proses_report looks up the report path in
' dtDaftarReport and releases the previous document. It then loads the new one, fills a typed
' DataSet or binds dtReportLuar to one named report table, sets the parameters for the key, and
' only then hands the document to the viewer. Private fields carry the amount in words, the
' due-date text and the DataSet-type flags between steps and across reruns.
Imports CrystalDecisions.CrystalReports.Engine
Imports zenvovel.module_fungsi
Imports zenvovel.mod_userlogin
Public Class ReportViewerForm
    ''' <summary>
    ''' Menu key that selects the report row in dtDaftarReport and every branch of proses_report. It
    ''' must be set before the form loads, because Load reads it. A key not named in any branch
    ''' still gets the lookup, the load and the data binding, but no parameters beyond the company
    ''' name.
    ''' </summary>
    Public DariMana As String
    ''' <summary>
    ''' Replaced with a fresh instance on each run of proses_report, after Page_UnloadReport has
    ''' closed and disposed the old one.
    ''' </summary>
    Dim objRepDOCBesar As New ReportDocument

    ''' <summary>
    ''' idrec of the transaction_head row printed by the note, invoice and hotel branches. Those
    ''' branches read Rows(0) of the head result, so an id with no row raises an error that the
    ''' Catch shows.
    ''' </summary>
    Public Property IdNotaIdRec As Integer
    Public Property QueryPrint As String
    ''' <summary>
    ''' Amount spelled out in words and passed as p_total. The -besar note branch overwrites it with
    ''' grand_total_after from the loaded head row, while the hotel branches use the value the
    ''' caller set.
    ''' </summary>
    Public Property TotalRupiahNota As Double
    ''' <summary>
    ''' Sent as p_denda on the hotel notes, only when the report defines that parameter.
    ''' </summary>
    Public Property TotalDendaHotel As Double
    ''' <summary>
    ''' Passed as the second argument to QueriTransaksiDetailHotel_UntukPrintMU for transaksihotel.
    ''' Either value loads into the same nota_hotel_detil table.
    ''' </summary>
    Public Property TransaksiHotelMU As Boolean
    ''' <summary>
    ''' Period bounds sent as ptanggal1/ptanggal2 text in dd/MM/yyyy by most reports. The cash,
    ''' stock-card and stock-recap reports use the date pickers instead.
    ''' </summary>
    Public Property ParamTanggal1 As Date
    Public Property ParamTanggal2 As Date

    ''' <summary>
    ''' Order matters here: the cash/bank combo must be filled before proses_report runs, because
    ''' the cash report branch reads its Text and SelectedValue.
    ''' </summary>
    Private Sub ReportViewerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UbahProfileForm(Me)

        If Panel1.Visible = True Then
            ' Button3 gets its image only when Panel1 is showing. Its click reruns proses_report.
            UbahTombolCustom(Button3, Application.StartupPath + "\skin\printer.png")
        End If

        Select Case DariMana
            Case "laporan_kas_harian_bat", "laporan_kas_harian_normal"
                PanelKasBank.Visible = True

                Dim dtKB As New DataTable
                ' The combo is filled once per load, so reruns from Button3 keep the user's
                ' selection.
                isiComboKasbank_module(cbKasBankFilter, dtKB)
        End Select

        proses_report()
    End Sub

    ''' <summary>
    ''' Builds and shows the report for DariMana in one pass: lookup, unload, load, data,
    ''' parameters, viewer. An exception inside the Try stops the pass at that point. The two
    ''' SuksesKoneksi checks leave without a message of their own.
    ''' </summary>
    Public Sub proses_report()
        Dim path_report As String = ""
        ' Only rows flagged default_pakai=1 count. If several match, the first row returned by
        ' Select supplies the path.
        Dim rowsArray() As DataRow = dtDaftarReport.Select("menunya='" & DariMana & "' and default_pakai=1")
        If rowsArray.Length > 0 Then
            ' The stored path is appended to StartupPath with no separator added, so it must begin
            ' with one, as in \report\x.rpt.
            path_report = rowsArray(0)("alamatreport")
        Else
            msgboxError("Report tidak ditemukan")
            Exit Sub
        End If

        ' Releases the previous document before a new one is loaded, so repeated runs from Button3
        ' do not leave old documents open.
        Page_UnloadReport()

        If path_report <> "" Then
            Try
                objRepDOCBesar = New ReportDocument
                ' A missing or unreadable file throws here, and the Catch shows the message.
                objRepDOCBesar.Load(Application.StartupPath + path_report)
                Dim ds1 As DataSet = New DataSet()


                ' namamaster names the table inside the report that receives dtReportLuar. The
                ' flag set beside it picks which typed DataSet, dsMaster or DataSet1, is created
                ' for that table in the binding step.
                Dim namamaster As String = ""
                Select Case DariMana
                    Case "barangjasa"
                        namamaster = "m_barang"
                        var_DSmaster = True
                    Case "koreksistok", "stokopname"
                        namamaster = "daftar_koreksi_opname"
                        var_DSmaster = True

                    Case "bayardana", "terimadana", "terimabayardana"
                        namamaster = "daftar_trx_dana"
                        var_DSmaster = True

                    Case "daftar_ulangtahun"
                        namamaster = "daftar_ulangtahun"
                        var_DSmaster = True
                    Case "warning_stnk", "warning_kir"
                        namamaster = "warning_stnk"
                        var_DSmaster = True
                    Case "daftar_barangtidakterjual", "daftar_barangtidakterbeli"
                        namamaster = "lap_barang_tidak_terjual"
                        var_DS_Dataset1 = True

                    Case "daftar_piutang", "daftar_hutang"
                        namamaster = "lap_hutang_piutang"
                        var_DS_Dataset1 = True

                    Case "history_jual_detail", "history_beli_detail"
                        namamaster = "history_jual_beli"
                        var_DS_Dataset1 = True
                    Case "history_jual_detail_hotel"
                        namamaster = "history_jual_hotel"
                        var_DS_Dataset1 = True


                    Case "kartustok"
                        namamaster = "daftar_kartu_stok"
                        var_DS_Dataset1 = True
                    Case "daftar_rekapstok"
                        namamaster = "daftar_rekapstok"
                        var_DS_Dataset1 = True


                    Case "daftar_fastmoving", "daftar_slowmoving"
                        namamaster = "daftar_fast_slow_moving"
                        var_DS_Dataset1 = True
                    Case "daftar_minstok", "daftar_overstok"
                        namamaster = "lap_min_stok_max_stok"
                        var_DS_Dataset1 = True

                    ' Unlike the other list reports, this branch builds its own rows from the date
                    ' pickers and the cash/bank combo, then stores them in dtReportLuar so the
                    ' binding step uses them.
                    Case "laporan_kas_harian_bat", "laporan_kas_harian_normal"
                        Dim q As String

                        Dim filterKasbank As String = ""
                        ' SEMUA means no filter. Any other choice appends an idkasbank condition
                        ' with the selected id; for example, id 3 gives " and idkasbank=3".
                        Select Case cbKasBankFilter.Text
                            Case "SEMUA"
                                filterKasbank = ""
                            Case Else
                                filterKasbank = " and idkasbank=" & cbKasBankFilter.SelectedValue
                        End Select

                        q = ""
                        If DariMana = "laporan_kas_harian_bat" Then
                            q = q_lap_kas_harian_bat(DateTimePicker1.Value, DateTimePicker2.Value, filterKasbank)
                        ElseIf DariMana = "laporan_kas_harian_normal" Then
                            q = q_lap_kas_harian_normal(DateTimePicker1.Value, DateTimePicker2.Value, filterKasbank)
                        End If

                        dtReportHasil = New DataTable
                        LoadTable(q, dtReportHasil)
                        ' On a failed load the pass ends here inside the Try, so the viewer source
                        ' is not set.
                        If SuksesKoneksi = False Then
                            Exit Sub
                        End If

                        ' The first row carries the opening balance in saldo_sebelum. A value of 0
                        ' or more with keterangan SALDO SEBELUM moves into masuk. Any other first
                        ' row moves the absolute value into keluar, so -250000 becomes keluar
                        ' 250000. Either way saldo_sebelum is zeroed, so the balance shows once,
                        ' as a movement.
                        If dtReportHasil.Rows.Count > 0 Then
                            If dtReportHasil(0)("saldo_sebelum") >= 0 And dtReportHasil(0)("keterangan") = "SALDO SEBELUM" Then
                                dtReportHasil(0)("masuk") = dtReportHasil(0)("saldo_sebelum")
                                dtReportHasil(0)("saldo_sebelum") = 0
                            Else
                                dtReportHasil(0)("keluar") = Math.Abs(dtReportHasil(0)("saldo_sebelum"))
                                dtReportHasil(0)("saldo_sebelum") = 0
                            End If
                        End If

                        ' A copy is stored, so later changes to dtReportHasil do not reach the
                        ' bound table.
                        dtReportLuar = dtReportHasil.Copy

                        ' Both cash variants bind to the same report table name.
                        namamaster = "laporan_kas_harian_bat"
                        var_DS_Dataset1 = True

                    ' These master lists share one report table and are told apart only by the
                    ' PNAMAMENU and pketerangan1 parameters set later.
                    Case "satuan", "jabatan", "master_grup_barangjasa", "gudang", "jeniskendaraan", "tipekendaraan", "klasfikasi_akuntansi", "biaya", "masterksg"
                        namamaster = "m_satuan"
                        var_DSmaster = True
                    Case "customer", "supplier", "pegawai"
                        namamaster = "m_customer"
                        var_DSmaster = True

                    Case "coa_chartofaccount"
                        namamaster = "m_coa"
                        var_DSmaster = True

                    ' For these list reports the caller supplies the rows in dtReportLuar, and
                    ' this branch only names the table.
                    Case "salesinvoice", "salesretur", "buyinvoice", "buyretur", "salesorder"
                        namamaster = "transaksi_head"
                        var_DS_Dataset1 = True

                    ' Large invoice and letter notes: the head and detail rows for IdNotaIdRec are
                    ' queried into DataSet1 tables pos_head and pos_bengkel_detail_item. The whole
                    ' set is bound only when dtReportLuar is Nothing.
                    Case "buyorder-invoicesurat-besar", "buyorder-invoice-besar", "salesorder-invoice-besar", "salesorder-surat-besar", _
                        "returbeli-invoice-besar", "returbeli-surat-besar", "retursales-invoice-besar", "retursales-surat-besar", _
                        "salesinvoice-besar", "salesinvoicesurat-besar", "buy-invoice-besar", "buy-invoicesurat-besar"

                        ds1 = New DataSet1
                        Dim dt As New DataSet1

                        Dim queri As String
                        ' The head query comes from the salesinvoice template for every note type
                        ' listed here. Only the detail query varies by type.
                        queri = QueriTransaksiHead("salesinvoice")

                        Dim q = ""
                        q = QueriCari(queri, "transaksi_head", "idrec=" & IdNotaIdRec & "", "")
                        LoadDataset(q, ds1, "pos_head")

                        ' Overwrites any caller value, so the amount in words follows the stored
                        ' grand total.
                        TotalRupiahNota = ds1.Tables("pos_head").Rows(0)("grand_total_after")
                        Dim hitungjatuhtempo As Integer = ds1.Tables("pos_head").Rows(0)("jatuh_tempo")
                        ' A positive term gives text such as "Jatuh Tempo 30hari / " followed by
                        ' tanggal_jatuh_tempo. Zero or a negative term leaves the text empty.
                        If hitungjatuhtempo > 0 Then
                            Param_JatuhTempo = "Jatuh Tempo " & hitungjatuhtempo & "hari / " & ds1.Tables("pos_head").Rows(0)("tanggal_jatuh_tempo")
                        Else
                            Param_JatuhTempo = ""
                        End If

                        Dim NotaTipenya As String = ""

                        ' Maps the note key to the transaction type that QueriTransaksiDetail
                        ' receives. A key not listed here keeps an empty type.
                        Select Case DariMana
                            Case "retursales-invoice-besar", "retursales-surat-besar"
                                NotaTipenya = "salesretur"


                            Case "salesinvoice-besar", "salesinvoicesurat-besar", _
                                "salesorder-invoice-besar", "salesorder-invoicesurat-besar"
                                NotaTipenya = "salesinvoice"


                            Case "buy-invoice-besar", "buy-invoicesurat-besar"
                                NotaTipenya = "buyinvoice"

                            Case "returbeli-invoice-besar", "returbeli-surat-besar"
                                NotaTipenya = "buyretur"

                            Case "nota_koreksistok", "nota_opnamestok" 'khusus reportparam
                                NotaTipenya = "koreksistok"
                            Case "nota_opnamestok" 'khusus reportparam
                                NotaTipenya = "stokopname"

                        End Select
                        q = QueriTransaksiDetail(NotaTipenya, IdNotaIdRec)
                        LoadDataset(q, ds1, "pos_bengkel_detail_item")


                        ' BahasaSpell is set before DollarsToString and stays set afterwards. The
                        ' result waits in ParamTerbilang until the pterbilang parameter is filled.
                        BahasaSpell = True
                        ParamTerbilang = DollarsToString(TotalRupiahNota, " Rupiah ", "")

                    ' Stock correction and opname notes use dsMaster, with head and detail tables
                    ' transaksi_head and transaksi_detail_koreksi. The title comes from pjudul in
                    ' the parameter step.
                    Case "nota_koreksistok", "nota_opnamestok"
                        ds1 = New dsMaster
                        Dim dt As New DataSet1

                        Dim queri As String
                        queri = QueriTransaksiHead("salesinvoice")

                        Dim q = ""
                        q = QueriCari(queri, "transaksi_head", "idrec=" & IdNotaIdRec & "", "")
                        LoadDataset(q, ds1, "transaksi_head")

                        Dim NotaTipenya As String = ""

                        Select Case DariMana
                            Case "nota_koreksistok", "nota_opnamestok"
                                NotaTipenya = "koreksistok"
                            Case "nota_opnamestok"
                                NotaTipenya = "stokopname"
                        End Select
                        q = QueriTransaksiDetail(NotaTipenya, IdNotaIdRec)
                        LoadDataset(q, ds1, "transaksi_detail_koreksi")

                    ' Hotel note: head rows go into nota_hotel and detail rows into
                    ' nota_hotel_detil. TotalRupiahNota here is the caller's value and is not read
                    ' from the head row.
                    Case "transaksihotel"
                        ds1 = New DataSet1
                        Dim dt As New DataSet1
                        Dim queri As String
                        Dim q As String

                        queri = QueriTransaksiHead("salesinvoice")
                        q = ""
                        q = QueriCari(queri, "transaksi_head", "idrec=" & IdNotaIdRec & "", "")
                        LoadDataset(q, ds1, "nota_hotel")

                        If TransaksiHotelMU = False Then
                            q = QueriTransaksiDetailHotel_UntukPrintMU(IdNotaIdRec, False)
                            LoadDataset(q, ds1, "nota_hotel_detil")
                        Else
                            q = QueriTransaksiDetailHotel_UntukPrintMU(IdNotaIdRec, True)
                            LoadDataset(q, ds1, "nota_hotel_detil")
                        End If
                    ' Hotel-styled sales invoice: the hotel head table paired with the ordinary
                    ' sales-invoice detail table.
                    Case "salesinvoice-hotel"
                        ds1 = New DataSet1
                        Dim dt As New DataSet1
                        Dim queri As String
                        Dim q As String

                        queri = QueriTransaksiHead("salesinvoice")
                        q = ""
                        q = QueriCari(queri, "transaksi_head", "idrec=" & IdNotaIdRec & "", "")
                        LoadDataset(q, ds1, "nota_hotel")

                        q = QueriTransaksiDetail("salesinvoice", IdNotaIdRec)
                        LoadDataset(q, ds1, "pos_bengkel_detail_item")


                End Select

                ' The profit-and-loss report binds no data at all. Its figures arrive only as
                ' parameters.
                Select Case DariMana
                    Case "labarugi_normal"

                    Case Else
                        ' Whenever dtReportLuar is set, it takes precedence over anything loaded
                        ' into ds1 above, so a caller printing a note must leave it Nothing.
                        If Not IsNothing(dtReportLuar) Then
                            ' Within this form the flags are only set to True and never cleared,
                            ' and dsMaster is checked first when both are set.
                            If var_DSmaster = True Then
                                ds1 = New dsMaster
                            ElseIf var_DS_Dataset1 = True Then
                                ds1 = New DataSet1
                            End If


                            ' Adds a copy of the table to a fresh typed DataSet, so a rerun can add
                            ' it again. The report itself receives the table directly on the next line.
                            ds1.Tables.Add(dtReportLuar.Copy)

                            ' Binds only the table named by namamaster. No other report table is
                            ' given data by this call.
                            objRepDOCBesar.Database.Tables(namamaster).SetDataSource(dtReportLuar)
                        Else
                            ' Binds the whole DataSet, so the table names given to LoadDataset
                            ' above are the names the report sees.
                            objRepDOCBesar.SetDataSource(ds1)
                        End If
                End Select


                ' Guarded set: a report without this parameter is skipped. The unguarded calls
                ' below assume the report defines the parameter they name.
                If Not IsNothing(objRepDOCBesar.ParameterFields("PNAMAPERUSAHAAN")) Then
                    objRepDOCBesar.SetParameterValue("PNAMAPERUSAHAAN", NamaPerusahaan)
                End If


                Select Case DariMana
                    Case "customer"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Customer")
                    ' Every figure comes from the isi* properties the caller sets before showing
                    ' the form.
                    Case "labarugi_normal"
                        objRepDOCBesar.SetParameterValue("p_penjualanbarang", isiPenjualanSparepart)
                        objRepDOCBesar.SetParameterValue("p_penjualanjasa", isiPenjualanJasa)
                        objRepDOCBesar.SetParameterValue("p_modalbarang", isiModalSparepart)
                        objRepDOCBesar.SetParameterValue("p_modaljasa", isiModalJasa)
                        objRepDOCBesar.SetParameterValue("p_diskonglobal", isiDiskonGlobal)
                        objRepDOCBesar.SetParameterValue("p_lababersih", isiLabaBersih)

                        objRepDOCBesar.SetParameterValue("p_pengeluaranlain", isiPengluaranLain)
                        objRepDOCBesar.SetParameterValue("p_pendapatanlain", isiPendapatanLain)

                        objRepDOCBesar.SetParameterValue("p_totalmasuk", isiTotal1)
                        objRepDOCBesar.SetParameterValue("p_totalkeluar", isiTotal2)
                        objRepDOCBesar.SetParameterValue("p_labarugi", isiLabaRugi)

                        ' Dates go to the report as text, day first with zero padding, in
                        ' dd/MM/yyyy form.
                        objRepDOCBesar.SetParameterValue("ptanggal1", Format(ParamTanggal1, "dd/MM/yyyy"))
                        objRepDOCBesar.SetParameterValue("ptanggal2", Format(ParamTanggal2, "dd/MM/yyyy"))
                    Case "nota_koreksistok"
                        objRepDOCBesar.SetParameterValue("pjudul", "Koreksi Stok")
                    Case "nota_opnamestok"
                        objRepDOCBesar.SetParameterValue("pjudul", "Stok Opname")
                    Case "daftar_barangtidakterjual", "daftar_barangtidakterbeli"
                        If DariMana = "daftar_barangtidakterjual" Then
                            objRepDOCBesar.SetParameterValue("pjudul", "Terjual")
                        Else
                            objRepDOCBesar.SetParameterValue("pjudul", "Terbeli")
                        End If

                        objRepDOCBesar.SetParameterValue("ptanggal1", Format(ParamTanggal1, "dd/MM/yyyy"))
                        objRepDOCBesar.SetParameterValue("ptanggal2", Format(ParamTanggal2, "dd/MM/yyyy"))
                    Case "bayardana", "terimadana", "terimabayardana"
                        If DariMana = "bayardana" Then
                            objRepDOCBesar.SetParameterValue("pjudul", "Bayar Dana")
                        ElseIf DariMana = "terimadana" Then
                            objRepDOCBesar.SetParameterValue("pjudul", "Terima Dana")
                        Else
                            objRepDOCBesar.SetParameterValue("pjudul", "Bayar Terima Dana")
                        End If

                        objRepDOCBesar.SetParameterValue("ptanggal1", Format(ParamTanggal1, "dd/MM/yyyy"))
                        objRepDOCBesar.SetParameterValue("ptanggal2", Format(ParamTanggal2, "dd/MM/yyyy"))

                    Case "warning_kir", "warning_stnk"
                        If DariMana = "warning_stnk" Then
                            objRepDOCBesar.SetParameterValue("pjudul", "STNK")

                            objRepDOCBesar.SetParameterValue("ptanggalkendaraan", "STNK")
                            objRepDOCBesar.SetParameterValue("jtkendaraan", "STNK")
                        Else
                            objRepDOCBesar.SetParameterValue("pjudul", "KIR")

                            objRepDOCBesar.SetParameterValue("ptanggalkendaraan", "KIR")
                            objRepDOCBesar.SetParameterValue("jtkendaraan", "KIR")
                        End If


                        objRepDOCBesar.SetParameterValue("ptanggal1", Format(ParamTanggal1, "dd/MM/yyyy"))
                        objRepDOCBesar.SetParameterValue("ptanggal2", Format(ParamTanggal2, "dd/MM/yyyy"))

                    Case "daftar_piutang", "daftar_hutang"
                        If DariMana = "daftar_piutang" Then
                            objRepDOCBesar.SetParameterValue("pjudul", "Piutang")
                        Else
                            objRepDOCBesar.SetParameterValue("pjudul", "Hutang")
                        End If

                        objRepDOCBesar.SetParameterValue("ptanggal1", Format(ParamTanggal1, "dd/MM/yyyy"))
                        objRepDOCBesar.SetParameterValue("ptanggal2", Format(ParamTanggal2, "dd/MM/yyyy"))

                    ' These reports print the period from the date pickers, not from
                    ' ParamTanggal1/2.
                    Case "laporan_kas_harian_bat", "laporan_kas_harian_normal", "kartustok", "daftar_rekapstok"
                        objRepDOCBesar.SetParameterValue("ptanggal1", Format(DateTimePicker1.Value, "dd/MM/yyyy"))
                        objRepDOCBesar.SetParameterValue("ptanggal2", Format(DateTimePicker2.Value, "dd/MM/yyyy"))


                    Case "daftar_minstok", "daftar_overstok"
                        If DariMana = "daftar_minstok" Then
                            objRepDOCBesar.SetParameterValue("pjudul", "Min Stok")
                        Else
                            objRepDOCBesar.SetParameterValue("pjudul", "Over Stok")
                        End If

                    Case "daftar_fastmoving", "daftar_slowmoving"
                        objRepDOCBesar.SetParameterValue("ptanggal1", Format(ParamTanggal1, "dd/MM/yyyy"))
                        objRepDOCBesar.SetParameterValue("ptanggal2", Format(ParamTanggal2, "dd/MM/yyyy"))

                        If DariMana = "daftar_fastmoving" Then
                            objRepDOCBesar.SetParameterValue("pjudul", "Fast Moving")
                        Else
                            objRepDOCBesar.SetParameterValue("pjudul", "Slow Moving")
                        End If


                    Case "koreksistok", "stokopname"
                        objRepDOCBesar.SetParameterValue("ptanggal1", Format(ParamTanggal1, "dd/MM/yyyy"))
                        objRepDOCBesar.SetParameterValue("ptanggal2", Format(ParamTanggal2, "dd/MM/yyyy"))
                        If DariMana = "koreksistok" Then
                            objRepDOCBesar.SetParameterValue("pjudul", "Koreksi Stok")
                        Else
                            objRepDOCBesar.SetParameterValue("pjudul", "Opname Stok")
                        End If
                    Case "supplier"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Supplier")
                    Case "pegawai"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Pegawai")
                    Case "satuan"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Satuan")
                        objRepDOCBesar.SetParameterValue("pketerangan1", "Keterangan")
                    Case "jabatan"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Jabatan")
                        objRepDOCBesar.SetParameterValue("pketerangan1", "Keterangan")
                    Case "master_grup_barangjasa"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Grup")
                        objRepDOCBesar.SetParameterValue("pketerangan1", "Keterangan")
                    Case "gudang"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Gudang")
                        objRepDOCBesar.SetParameterValue("pketerangan1", "Keterangan")
                    Case "jeniskendaraan"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Kategori Model")
                        objRepDOCBesar.SetParameterValue("pketerangan1", "Keterangan")
                    Case "tipekendaraan"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Model Kendaraan")
                        objRepDOCBesar.SetParameterValue("pketerangan1", "Keterangan")
                    Case "biaya"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Biaya dan Akun")
                        objRepDOCBesar.SetParameterValue("pketerangan1", "Keterangan")
                    Case "masterksg"
                        objRepDOCBesar.SetParameterValue("pketerangan1", "Keterangan")
                    Case "klasfikasi_akuntansi"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Klasifikasi Akuntansi")
                        objRepDOCBesar.SetParameterValue("pketerangan1", "Jenis")
                    Case "coa_chartofaccount"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Chart of Account")
                    Case "salesinvoice"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Penjualan")
                    Case "salesorder"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Order Jual")
                    Case "salesretur"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Retur Penjualan")
                    Case "buyinvoice"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Pembelian")
                    Case "buyretur"
                        objRepDOCBesar.SetParameterValue("PNAMAMENU", "Retur Pembelian")
                    ' The Location formula is given a quoted path, so the formula yields the logo
                    ' file path under the skin folder.
                    Case "transaksihotel", "salesinvoice-hotel" ' cek format header kasir besar

                        objRepDOCBesar.DataDefinition.FormulaFields("Location").Text = "'" & Application.StartupPath + "\skin\logopanjang.jpg'"

                        If Not IsNothing(objRepDOCBesar.ParameterFields("p_alamat")) Then
                            objRepDOCBesar.SetParameterValue("p_alamat", AlamatPerusahaan)
                        End If
                        If Not IsNothing(objRepDOCBesar.ParameterFields("p_telp")) Then
                            objRepDOCBesar.SetParameterValue("p_telp", TelpPerusahaan)
                        End If
                        If Not IsNothing(objRepDOCBesar.ParameterFields("p_total")) Then
                            objRepDOCBesar.SetParameterValue("p_total", TotalRupiahNota)
                        End If
                        If Not IsNothing(objRepDOCBesar.ParameterFields("p_denda")) Then
                            objRepDOCBesar.SetParameterValue("p_denda", TotalDendaHotel)
                        End If

                        ' BahasaSpell is switched between the two calls, so the same total is
                        ' spelled twice and sent as p_terbilang_indo and p_terbilang_eng. The flag
                        ' is left False afterwards.
                        BahasaSpell = True
                        Dim TerbilangINDO = DollarsToString(TotalRupiahNota, " Rupiah ", "")
                        BahasaSpell = False
                        Dim TerbilangENG = DollarsToString(TotalRupiahNota, " Rupiah ", "")


                        If Not IsNothing(objRepDOCBesar.ParameterFields("p_terbilang_indo")) Then
                            objRepDOCBesar.SetParameterValue("p_terbilang_indo", TerbilangINDO)
                        End If

                        If Not IsNothing(objRepDOCBesar.ParameterFields("p_terbilang_eng")) Then
                            objRepDOCBesar.SetParameterValue("p_terbilang_eng", TerbilangENG)
                        End If

                    Case "buyorder-invoicesurat-besar", "buyorder-invoice-besar", "buy-invoice-besar", "buy-invoicesurat-besar", _
                        "returbeli-surat-besar", "retursales-invoice-besar", "retursales-surat-besar", _
                        "salesinvoice-besar", "salesinvoicesurat-besar", _
                        "salesorder-invoice-besar", "salesorder-surat-besar", _
                        "returbeli-invoice-besar", "returbeli-surat-besar"

                        ' With Modul_Cabang on, the name, address, contact details, footers and
                        ' logo come from the m_cabang row of KodeCabangCombo. Otherwise they come
                        ' from the company globals and skin\logo.jpg.
                        If Modul_Cabang = True Then
                            'cabang
                            Dim qcabang As String
                            qcabang = ""
                            qcabang &= "SELECT kodecabang,namacabang,alamat,telp,email,namafile_logo,footer1,footer2,footer3"
                            qcabang &= " FROM m_cabang WHERE idcabang=" & KodeCabangCombo

                            Dim dt As DataTable
                            dt = New DataTable
                            ' dt(0) below needs at least one row. An empty result raises an error
                            ' that the Catch shows.
                            LoadTable(qcabang, dt)
                            If SuksesKoneksi = False Then
                                Exit Sub
                            End If

                            ' namafile_logo is a file name under the skin folder, wrapped in
                            ' quotes so the formula yields text.
                            objRepDOCBesar.DataDefinition.FormulaFields("Location").Text = "'" & Application.StartupPath + "\skin\" & dt(0)("namafile_logo").ToString & "'"
                            If Not IsNothing(objRepDOCBesar.ParameterFields("pnamaperusahaan")) Then
                                ' Each m_cabang column passes through antiNullString before it is
                                ' set.
                                objRepDOCBesar.SetParameterValue("pnamaperusahaan", antiNullString(dt(0)("namacabang")))
                            End If
                            If Not IsNothing(objRepDOCBesar.ParameterFields("palamat1")) Then
                                objRepDOCBesar.SetParameterValue("palamat1", antiNullString(dt(0)("alamat")))
                            End If
                            If Not IsNothing(objRepDOCBesar.ParameterFields("ptelp1")) Then
                                objRepDOCBesar.SetParameterValue("ptelp1", antiNullString(dt(0)("telp")))
                            End If
                            If Not IsNothing(objRepDOCBesar.ParameterFields("pemail")) Then
                                objRepDOCBesar.SetParameterValue("pemail", antiNullString(dt(0)("email")))
                            End If
                            If Not IsNothing(objRepDOCBesar.ParameterFields("pfooter1")) Then
                                objRepDOCBesar.SetParameterValue("pfooter1", antiNullString(dt(0)("footer1")))
                            End If
                            If Not IsNothing(objRepDOCBesar.ParameterFields("pfooter2")) Then
                                objRepDOCBesar.SetParameterValue("pfooter2", antiNullString(dt(0)("footer2")))
                            End If
                            If Not IsNothing(objRepDOCBesar.ParameterFields("pfooter3")) Then
                                objRepDOCBesar.SetParameterValue("pfooter3", antiNullString(dt(0)("footer3")))
                            End If
                        Else
                            objRepDOCBesar.DataDefinition.FormulaFields("Location").Text = "'" & Application.StartupPath + "\skin\logo.jpg'"
                            If Not IsNothing(objRepDOCBesar.ParameterFields("pnamaperusahaan")) Then
                                objRepDOCBesar.SetParameterValue("pnamaperusahaan", NamaPerusahaan)
                            End If
                            If Not IsNothing(objRepDOCBesar.ParameterFields("palamat1")) Then
                                objRepDOCBesar.SetParameterValue("palamat1", AlamatPerusahaan)
                            End If
                            If Not IsNothing(objRepDOCBesar.ParameterFields("pkota")) Then
                                objRepDOCBesar.SetParameterValue("pkota", KotaPerusahaan)
                            End If
                            If Not IsNothing(objRepDOCBesar.ParameterFields("ptelp1")) Then
                                objRepDOCBesar.SetParameterValue("ptelp1", TelpPerusahaan)
                            End If
                            If Not IsNothing(objRepDOCBesar.ParameterFields("pemail")) Then
                                objRepDOCBesar.SetParameterValue("pemail", EmailPerusahaan)
                            End If
                        End If


                        ' These read fields filled by the -besar data branch earlier in the same
                        ' run.
                        If Not IsNothing(objRepDOCBesar.ParameterFields("pterbilang")) Then
                            objRepDOCBesar.SetParameterValue("pterbilang", ParamTerbilang)
                        End If

                        If Not IsNothing(objRepDOCBesar.ParameterFields("pjatuhtempo")) Then
                            objRepDOCBesar.SetParameterValue("pjatuhtempo", Param_JatuhTempo)
                        End If

                    ' Sale histories with Modul_Hotel on set only the guarded tanggal1/tanggal2.
                    ' Other histories set the title and the customer or supplier label. All three
                    ' then set ptanggal1/2 and the four sp_ totals without a guard.
                    Case "history_jual_detail", "history_beli_detail", "history_jual_detail_hotel"
                        If DariMana <> "history_beli_detail" Then
                            If Modul_Hotel = True Then
                                If Not IsNothing(objRepDOCBesar.ParameterFields("tanggal1")) Then
                                    objRepDOCBesar.SetParameterValue("tanggal1", Format(ParamTanggal1, "dd/MM/yyyy"))
                                End If
                                If Not IsNothing(objRepDOCBesar.ParameterFields("tanggal2")) Then
                                    objRepDOCBesar.SetParameterValue("tanggal2", Format(ParamTanggal2, "dd/MM/yyyy"))
                                End If
                            Else
                                objRepDOCBesar.SetParameterValue("pjudul", "Jual & Retur Detail per Item")
                                objRepDOCBesar.SetParameterValue("psupcust", "Cust")
                            End If
                        Else
                            objRepDOCBesar.SetParameterValue("pjudul", "Beli & Retur Detail per Item")
                            objRepDOCBesar.SetParameterValue("psupcust", "Sup")
                        End If

                        objRepDOCBesar.SetParameterValue("ptanggal1", Format(ParamTanggal1, "dd/MM/yyyy"))
                        objRepDOCBesar.SetParameterValue("ptanggal2", Format(ParamTanggal2, "dd/MM/yyyy"))

                        ' The sp_ totals are sent as they stand when the pass runs, since this
                        ' form does not compute them.
                        objRepDOCBesar.SetParameterValue("ptotjual", sp_totjual)
                        objRepDOCBesar.SetParameterValue("ptotreturawal", sp_totreturawal)
                        objRepDOCBesar.SetParameterValue("ptotreturganti", sp_totreturganti)
                        objRepDOCBesar.SetParameterValue("ptotakhir", sp_totakhir)


                End Select

                ' Reached only when every step above succeeds. A failure leaves ReportSource
                ' unchanged, and the Catch shows its message.
                CrystalReportViewer1.ReportSource = objRepDOCBesar

            Catch sqlEx As Exception
                ' Shows the message of whatever failed: the file load, a query, a missing row or a
                ' parameter.
                msgboxError(sqlEx.Message)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Set only by the -besar data branch and read by its parameter branch. They keep their last
    ''' value between reruns.
    ''' </summary>
    Private ParamTerbilang As String
    Private Param_JatuhTempo As String

    ''' <summary>
    ''' When set, by the caller or by the cash report branch, this table replaces the queried
    ''' DataSet as the report's data.
    ''' </summary>
    Public Property dtReportLuar As DataTable
    Public Property dtReportLuar_detail As DataTable

    Private var_DSmaster As Boolean
    Private var_DS_Dataset1 As Boolean

    Public Property isiPenjualanJasa As Double
    Public Property isiPenjualanSparepart As Double
    Public Property isiModalSparepart As Double
    Public Property isiModalJasa As Double
    Public Property isiLabaBersih As Double
    Public Property isiDiskonGlobal As Double
    Public Property isiKomisiJasa As Double
    Public Property isiKomisiSparepart As Double
    Public Property isiAkumulasiBiaya As Double
    Public Property isiPendapatanLain As Double
    Public Property isiPengluaranLain As Double
    Public Property isiTotal1 As Double
    Public Property isiTotal2 As Double
    Public Property isiLabaRugi As Double

    ''' <summary>
    ''' Working table for the cash report. It is replaced on each run of that branch before its copy
    ''' goes to dtReportLuar.
    ''' </summary>
    Private dtReportHasil As New DataTable

    ''' <summary>
    ''' Closes and disposes the current document. It runs before each new load and is public, so the
    ''' caller may also call it.
    ''' </summary>
    Public Sub Page_UnloadReport()
        If objRepDOCBesar IsNot Nothing Then
            objRepDOCBesar.Close()
            objRepDOCBesar.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Reruns the whole pass and picks up the current date pickers and cash/bank combo.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        proses_report()
    End Sub
End Class
