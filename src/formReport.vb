''' <summary>
''' Shows one of several RDLC reports in ReportViewer1, chosen on load by the Darimana string that
''' the caller sets, together with the matching public fields, before the form opens. The
''' profit-loss and pay slip reports take only parameters built from those fields. Both refund keys
''' share ReportKSGCase, which binds the caller-supplied dtGlobal. The sales invoice key builds two
''' SQL strings with queriNotaJualBengkel and queriDetilBengkel, loads them through LoadTable,
''' splits the detail rows into service and part tables and binds three data sources. Each matched
''' path then ends in a local-mode refresh.
''' </summary>
Public Class formReport
    ''' <summary>
    ''' Picks the Case in formReport_Load; a value matching no Case leaves the viewer without a
    ''' report path set here, though it is still refreshed.
    ''' </summary>
    Public Darimana As String
    ''' <summary>
    ''' Profit-loss figures, each passed as text formatted with "#,0.###"; isiKomisiJasa and
    ''' isiKomisiSparepart are also reused, unformatted, by the pay slip.
    ''' </summary>
    Public isiPenjualanJasa,isiPenjualanSparepart,isiModalSparepart,isiDiskonGlobal,isiKomisiJasa,isiKomisiSparepart,isiAkumulasiBiaya,isiPendapatanLain,isiPengluaranLain,isiTotal1,isiTotal2,isiLabaRugi As Double
    ''' <summary>
    ''' Period bounds passed unchanged as text to the profit-loss, pay slip and refund reports.
    ''' </summary>
    Public isiTanggal1, isiTanggal2 As String
    Public isiJumlahHadir As Integer
    Public isiNamaTeknisi As String
    ''' <summary>
    ''' Pay slip amounts, passed without formatting, so the implicit String conversion gives their
    ''' default text; for example 150000 becomes "150000".
    ''' </summary>
    Public isiUangHadir, isiUangMakan, isiUangTransport, isiBonusTambahan, isiPotonganGaji, isiPinjaman, isiTotalGaji, isiSisaPinjaman As Double

    ''' <summary>
    ''' Must be filled by the caller before a refund key is used, because ReportKSGCase binds it as
    ''' DataSet1.
    ''' </summary>
    Public dtGlobal As Data.DataTable
    ''' <summary>
    ''' queriDetilGlobalJasaServis is overwritten with the invoice detail query during the
    ''' salesinvoice load.
    ''' </summary>
    Public queriDetilGlobalJasaServis, queriDetilGlobalItemServis As String
    Public queriHeadGlobal As String


    ''' <summary>
    ''' Invoice code matched against transaksi_head.kode_nota by both invoice queries.
    ''' </summary>
    Public NomerNota As String

    Private rptDataSource As Microsoft.Reporting.WinForms.ReportDataSource
    Private alamatFile As String = ""
    Private querisql As String = ""
    Private namaDS As String = ""
    Private ds As DataSet = New DataSet

    ''' <summary>
    ''' Builds the header query for one invoice. The customer, technician, user, vehicle kind and
    ''' vehicle type come from correlated subqueries on the ids stored in transaksi_head. Before the
    ''' code is inlined, each backslash and quote in it is doubled, so AB'1 becomes AB''1 inside the
    ''' literal.
    ''' </summary>
    Function queriNotaJualBengkel(ByVal NomerNota)
        Dim hasil As String = ""

        hasil &= "select kode_nota,waktu,(select nama from `m_supp_cust` where idrec=transaksi_head.id_suppcust)as nama_customer, "
        hasil &= " plat_nomer,no_rangka,km_sekarang,no_mesin,total,diskon_persen,diskon_persen_nominal,grand_total_after,keterangan1, "
        hasil &= " (select nama from `m_supp_cust` where idrec=transaksi_head.id_teknisi) as teknisi, "
        hasil &= " (select username9 from `login` where idrec=transaksi_head.kode_user) as user, "
        hasil &= " (select nama_satuan from `m_satuan` where idrec=transaksi_head.id_jeniskendaraan) as jenis_kendaraan, "
        hasil &= " (select nama_satuan from `m_satuan` where idrec=transaksi_head.id_tipekendaraan) as tipe_kendaraan "
        hasil &= " from transaksi_head where kode_nota='" & Replace(Replace(CStr(NomerNota), "\", "\\"), "'", "''") & "'"

        Return hasil
    End Function

    ''' <summary>
    ''' Returns the detail lines of the matching invoice, ordered by urutan. The inner query
    ''' resolves the name and unit of each line. The outer SELECT maps id_statusbarangjasa 1 to
    ''' 'item' and any other value, including NULL, to 'jasa', which is the split formReport_Load
    ''' relies on.
    ''' </summary>
    Function queriDetilBengkel(ByVal NomerNotanya As String)
        Dim hasil As String = ""

        hasil &= " SELECT *,IF(id_statusbarangjasa=1,'item','jasa')AS statusbarangjasa FROM ( SELECT qty,harga,diskon_persen1 AS diskon, urutan,grand_total as total,"
        hasil &= " (SELECT nama_barang FROM m_barang WHERE idrec=transaksi_detail.idbarang) AS nama_barang , "
        hasil &= "(SELECT statusbarangjasa FROM m_barang WHERE idrec=transaksi_detail.idbarang) AS id_statusbarangjasa , "
        hasil &= " (SELECT nama_satuan FROM m_satuan WHERE idrec=transaksi_detail.idsatuan) AS satuan  "
        ' If no header has that code, the subquery yields NULL, the idnota comparison matches
        ' nothing and the result is empty.
        hasil &= " FROM transaksi_detail WHERE idnota=(SELECT idrec FROM transaksi_head WHERE kode_nota='" & Replace(Replace(NomerNotanya, "\", "\\"), "'", "''") & "')) AS detil "
        hasil &= " ORDER BY urutan ASC"

        Return hasil
    End Function

    ''' <summary>
    ''' Resets the per-load fields, then configures the viewer for the report selected by Darimana.
    ''' </summary>
    Private Sub formReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        module_fungsi.TabOrdernya(Me)
        rptDataSource = New Microsoft.Reporting.WinForms.ReportDataSource
        alamatFile = ""
        querisql = ""
        namaDS = ""
        ds = New DataSet
        ' Lets the report load the logo from the file: URI passed as filepathlogo.
        ReportViewer1.LocalReport.EnableExternalImages = True

        Select Case Darimana

            Case "labarugi_bengkelmotor"
                alamatFile = Application.StartupPath & "\report\bengkel\labarugi_bengkelmotor.rdlc"
                ReportViewer1.LocalReport.ReportPath = alamatFile

                ' An upper bound of 17 gives 18 slots, indexes 0 to 17, and all of them are filled
                ' below.
                Dim Params(17) As Microsoft.Reporting.WinForms.ReportParameter
                ' "#,0.###" groups thousands and keeps up to three decimals, using the current
                ' culture's separators; under en-US, 1234567.5 becomes "1,234,567.5".
                Params(0) = New Microsoft.Reporting.WinForms.ReportParameter("penjualan_jasa", Format(isiPenjualanJasa, "#,0.###"))
                ' Prefixes the startup path with file:\\\, so C:\App gives
                ' file:\\\C:\App\skin\logo.png.
                Params(1) = New Microsoft.Reporting.WinForms.ReportParameter("filepathlogo",
                                                                             "file:\\\" & Application.StartupPath & "\skin\logo.png")
                Params(2) = New Microsoft.Reporting.WinForms.ReportParameter("tanggal1", isiTanggal1)
                Params(3) = New Microsoft.Reporting.WinForms.ReportParameter("tanggal2", isiTanggal2)
                Params(4) = New Microsoft.Reporting.WinForms.ReportParameter("NamaPerusahaan", NamaPerusahaan)
                Params(5) = New Microsoft.Reporting.WinForms.ReportParameter("AlamatPerusahaan", AlamatPerusahaan)
                Params(6) = New Microsoft.Reporting.WinForms.ReportParameter("Telpon1", TelpPerusahaan)

                Params(7) = New Microsoft.Reporting.WinForms.ReportParameter("penjualan_sparepart", Format(isiPenjualanSparepart, "#,0.###"))
                Params(8) = New Microsoft.Reporting.WinForms.ReportParameter("modal_sparepart", Format(isiModalSparepart, "#,0.###"))
                
                Params(9) = New Microsoft.Reporting.WinForms.ReportParameter("diskon_global", Format(isiDiskonGlobal, "#,0.###"))
                Params(10) = New Microsoft.Reporting.WinForms.ReportParameter("komisi_jasa", Format(isiKomisiJasa, "#,0.###"))
                Params(11) = New Microsoft.Reporting.WinForms.ReportParameter("komisi_sparepart", Format(isiKomisiSparepart, "#,0.###"))
                Params(12) = New Microsoft.Reporting.WinForms.ReportParameter("akumulasi_biaya", Format(isiAkumulasiBiaya, "#,0.###"))
                
                Params(13) = New Microsoft.Reporting.WinForms.ReportParameter("pendapatan_lain", Format(isiPendapatanLain, "#,0.###"))
                Params(14) = New Microsoft.Reporting.WinForms.ReportParameter("pengeluaran_lain", Format(isiPengluaranLain, "#,0.###"))
                
                Params(15) = New Microsoft.Reporting.WinForms.ReportParameter("total1", Format(isiTotal1, "#,0.###"))
                Params(16) = New Microsoft.Reporting.WinForms.ReportParameter("total2", Format(isiTotal2, "#,0.###"))

                Params(17) = New Microsoft.Reporting.WinForms.ReportParameter("labarugi", Format(isiLabaRugi, "#,0.###"))


                ReportViewer1.LocalReport.SetParameters(Params)

            Case "slipgaji"
                alamatFile = Application.StartupPath & "\report\slipgaji_bengkel.rdlc"
                ReportViewer1.LocalReport.ReportPath = alamatFile

                Dim Params(17) As Microsoft.Reporting.WinForms.ReportParameter
                Params(0) = New Microsoft.Reporting.WinForms.ReportParameter("nama_teknisi", isiNamaTeknisi)
                Params(1) = New Microsoft.Reporting.WinForms.ReportParameter("filepathlogo",
                                                                             "file:\\\" & Application.StartupPath & "\skin\logo.png")
                Params(2) = New Microsoft.Reporting.WinForms.ReportParameter("tanggal1", isiTanggal1)
                Params(3) = New Microsoft.Reporting.WinForms.ReportParameter("tanggal2", isiTanggal2)

                ' jumlah_hadir and the amounts below are numbers converted implicitly to the
                ' String the constructor takes, with no formatting.
                Params(4) = New Microsoft.Reporting.WinForms.ReportParameter("jumlah_hadir", isiJumlahHadir)
                Params(5) = New Microsoft.Reporting.WinForms.ReportParameter("NamaPerusahaan", NamaPerusahaan)
                Params(6) = New Microsoft.Reporting.WinForms.ReportParameter("AlamatPerusahaan", AlamatPerusahaan)
                Params(7) = New Microsoft.Reporting.WinForms.ReportParameter("Telpon1", TelpPerusahaan)

                Params(8) = New Microsoft.Reporting.WinForms.ReportParameter("uanghadir", isiUangHadir)
                Params(9) = New Microsoft.Reporting.WinForms.ReportParameter("uangmakan", isiUangMakan)
                Params(10) = New Microsoft.Reporting.WinForms.ReportParameter("uangtransport", isiUangTransport)
                Params(11) = New Microsoft.Reporting.WinForms.ReportParameter("komisijasa", isiKomisiJasa)
                Params(12) = New Microsoft.Reporting.WinForms.ReportParameter("komisisparepart", isiKomisiSparepart)
                Params(13) = New Microsoft.Reporting.WinForms.ReportParameter("bonustambahan", isiBonusTambahan)
                Params(14) = New Microsoft.Reporting.WinForms.ReportParameter("potongan", isiPotonganGaji)
                Params(15) = New Microsoft.Reporting.WinForms.ReportParameter("pinjaman", isiPinjaman)
                Params(16) = New Microsoft.Reporting.WinForms.ReportParameter("totalgaji", isiTotalGaji)
                Params(17) = New Microsoft.Reporting.WinForms.ReportParameter("sisapinjaman", isiSisaPinjaman)


                ReportViewer1.LocalReport.SetParameters(Params)

            ' Both refund keys render the same report from dtGlobal.
            Case "refundksglap"
                ReportKSGCase()
            Case "refundksg"
                ReportKSGCase()
            Case "salesinvoice"

                alamatFile = Application.StartupPath & "\report\bengkel\nota_bengkelmotor_a5.rdlc"
                queriHeadGlobal = queriNotaJualBengkel(NomerNota)
                querisql = queriHeadGlobal


                ReportViewer1.LocalReport.ReportPath = alamatFile

                ' Cleared first so data sources from an earlier load are not left bound alongside
                ' the three added below.
                ReportViewer1.LocalReport.DataSources.Clear()

                Dim dtHead As New DataTable

                LoadTable(querisql, dtHead)
                ' On a failed load the handler returns before SetParameters and RefreshReport, so
                ' the viewer is never refreshed.
                If SuksesKoneksi = False Then
                    Return
                End If

                ' The name DataSet1 must match the dataset declared in the invoice RDLC for the
                ' header rows to bind.
                rptDataSource = New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", dtHead)
                ReportViewer1.LocalReport.DataSources.Add(rptDataSource)

                queriDetilGlobalJasaServis = queriDetilBengkel(NomerNota)
                Dim dtDetil As New DataTable

                LoadTable(queriDetilGlobalJasaServis, dtDetil)
                If SuksesKoneksi = False Then
                    Return
                End If


                ' Both start as empty tables with no columns and stay that way when a kind has no
                ' rows, so the report still receives a source for each detail dataset.
                Dim dTableJasa As DataTable = New DataTable
                Dim dTableItem As DataTable = New DataTable

                ' Both stay at the Double default of 0 when dtDetil has no rows.
                Dim grandTotalJasa As Double
                Dim grandTotalItem As Double

                If dtDetil.Rows.Count > 0 Then
                    Dim drArrayItem() As DataRow
                    ' The count is checked first because CopyToDataTable throws on an empty row
                    ' sequence.
                    drArrayItem = dtDetil.Select("statusbarangjasa='jasa'")

                    If drArrayItem.Any Then
                        ' Copies only the service lines, sorted by urutan; Compute then sums their
                        ' total column, so lines of 50000 and 25000 give 75000.
                        dTableJasa = dtDetil.Select("statusbarangjasa='jasa'", "urutan asc").CopyToDataTable
                        grandTotalJasa = dTableJasa.Compute("sum(total)", "statusbarangjasa='jasa'")

                    Else
                        grandTotalJasa = 0
                    End If


                    drArrayItem = dtDetil.Select("statusbarangjasa='item'")

                    If drArrayItem.Any Then
                        dTableItem = dtDetil.Select("statusbarangjasa='item'", "urutan asc").CopyToDataTable
                        ' Sums over dtDetil with the item filter, which gives the same figure as
                        ' summing the copied dTableItem.
                        grandTotalItem = dtDetil.Compute("sum(total)", "statusbarangjasa='item'")

                    Else
                        grandTotalItem = 0
                    End If
                End If

                ' Six parameters for the invoice; the two totals are Doubles converted implicitly
                ' to text.
                Dim Params(5) As Microsoft.Reporting.WinForms.ReportParameter
                Params(0) = New Microsoft.Reporting.WinForms.ReportParameter("filepathlogo",
                                                                             "file:\\\" & Application.StartupPath & "\skin\logo.png")
                Params(1) = New Microsoft.Reporting.WinForms.ReportParameter("NamaPerusahaan", NamaPerusahaan)
                Params(2) = New Microsoft.Reporting.WinForms.ReportParameter("AlamatPerusahaan", AlamatPerusahaan)
                Params(3) = New Microsoft.Reporting.WinForms.ReportParameter("Telpon1", TelpPerusahaan)

                Params(4) = New Microsoft.Reporting.WinForms.ReportParameter("TotalJasa", grandTotalJasa)
                Params(5) = New Microsoft.Reporting.WinForms.ReportParameter("TotalItem", grandTotalItem)

                ReportViewer1.LocalReport.SetParameters(Params)

                ' These dataset names must match the ones declared in nota_bengkelmotor_a5.rdlc.
                rptDataSource = New Microsoft.Reporting.WinForms.ReportDataSource("pos_bengkel_detail_servis", dTableJasa)
                ReportViewer1.LocalReport.DataSources.Add(rptDataSource)


                rptDataSource = New Microsoft.Reporting.WinForms.ReportDataSource("pos_bengkel_detail_item", dTableItem)
                ReportViewer1.LocalReport.DataSources.Add(rptDataSource)

        End Select

        ' Reached by every matched case and by unmatched Darimana values; only a failed
        ' salesinvoice query skips it.
        ReportViewer1.ProcessingMode = Microsoft.Reporting.WinForms.ProcessingMode.Local
        ReportViewer1.Show()
        ReportViewer1.RefreshReport()
    End Sub

    ''' <summary>
    ''' Points the viewer at the refund report and binds dtGlobal as DataSet1, clearing earlier
    ''' sources first.
    ''' </summary>
    Sub ReportKSGCase()
        alamatFile = Application.StartupPath & "\report\bengkel\laporan_ksg.rdlc"
        namaDS = "DataSet1"
        ReportViewer1.LocalReport.ReportPath = alamatFile
        ReportViewer1.LocalReport.DataSources.Clear()

        ' The six slots are filled out of order, with Telpon1 at index 3, but every index from 0
        ' to 5 is set before SetParameters.
        Dim Params(5) As Microsoft.Reporting.WinForms.ReportParameter

        Params(0) = New Microsoft.Reporting.WinForms.ReportParameter("filepathlogo",
                                                                     "file:\\\" & Application.StartupPath & "\skin\logo.png")
        Params(1) = New Microsoft.Reporting.WinForms.ReportParameter("tanggal1", isiTanggal1)
        Params(2) = New Microsoft.Reporting.WinForms.ReportParameter("tanggal2", isiTanggal2)

        Params(4) = New Microsoft.Reporting.WinForms.ReportParameter("NamaPerusahaan", NamaPerusahaan)
        Params(5) = New Microsoft.Reporting.WinForms.ReportParameter("AlamatPerusahaan", AlamatPerusahaan)
        Params(3) = New Microsoft.Reporting.WinForms.ReportParameter("Telpon1", TelpPerusahaan)

        ReportViewer1.LocalReport.SetParameters(Params)

        ' dtGlobal is bound as it stands, so the report shows whatever rows the caller loaded into
        ' it.
        rptDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(namaDS, dtGlobal)
        ReportViewer1.LocalReport.DataSources.Add(rptDataSource)
    End Sub
End Class
