Partial Public Class transakiFormHotel
    Inherits System.Windows.Forms.Form

    Public DariMana As String '//salesinvoice, salesretur, buyretur, koreksistok, stokopname
    ''' <summary>
    ''' Invoice idrec reloaded in edit mode. CellEndEdit compares it with IdNotaCek.
    ''' </summary>
    Public idEdit As Integer
    ''' <summary>
    ''' Detail rows bound to DataGridView1. HitungTotalDGV sums their total, total_m and
    ''' hotel_denda_nominal, and item searches append rows to it.
    ''' </summary>
    Private dtPOSTransaksi As New DataTable
    ''' <summary>
    ''' Copied into the idgudang column of each row added from the item search.
    ''' </summary>
    Private idGudangVariabel As String
    ''' <summary>
    ''' Staff list shared by both staff combo columns. Row 0 supplies the default staff id, so it
    ''' must hold at least one row before any staff cell is defaulted.
    ''' </summary>
    Private dtPetugas As DataTable
    ''' <summary>
    ''' When it equals idEdit, a room schedule clash found in CellEndEdit is ignored and the row is
    ''' recomputed anyway.
    ''' </summary>
    Private IdNotaCek As Integer

    '//kriteria hotel
    Private kriteri1_terjadi As Boolean
    ''' <summary>
    ''' The criterion fields for 1 to 3 are filled by LoadBagianHotelSetting and read only by
    ''' HitunDendaJam. The connector must be one of &lt;, &gt;, &lt;=, &gt;= or =.
    ''' </summary>
    Private kriteria1_penghubung As String
    ''' <summary>
    ''' Hour threshold compared with the hours past checkout. It is also the lower bound that
    ''' criterion 2 must exceed.
    ''' </summary>
    Private kriteria1_syaratjam As Integer
    Private kriteria1_nominalDenda As Integer
    ''' <summary>
    ''' When True, HitunDendaJam returns the marker 1234567890, which CellEndEdit replaces with the
    ''' row's harga.
    ''' </summary>
    Private kriteria1_Full As Boolean
    Private kriteri2_terjadi As Boolean
    Private kriteria2_penghubung As String
    ''' <summary>
    ''' Criterion 3 matches only above this value, and criterion 2 only above kriteria1_syaratjam.
    ''' The thresholds therefore need to rise from criterion 1 to 3 for the higher ones ever to
    ''' apply.
    ''' </summary>
    Private kriteria2_syaratjam As Integer
    Private kriteria2_nominalDenda As Integer
    Private kriteria2_Full As Boolean
    Private kriteri3_terjadi As Boolean
    Private kriteria3_penghubung As String
    Private kriteria3_syaratjam As Integer
    Private kriteria3_nominalDenda As Integer
    Private kriteria3_Full As Boolean

    ''' <summary>
    ''' Hour of the day passed to HitungJam. It must be 0 to 23 so the built time string parses.
    ''' </summary>
    Private JamCheckoutMax As Integer
    ''' <summary>
    ''' Passed to the item search as the customer or supplier filter when the form handles returns.
    ''' </summary>
    Private IDCustomer As Integer

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents rbDiscPersen As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Tries criterion 3, then 2, then 1, and returns the first match. For example, take criterion
    ''' 1 as "&gt;" 0 with 10000, criterion 2 as "&gt;" 2 with 20000, and criterion 3 as "&gt;" 5
    ''' FULL. Three hours fails 3&gt;5, then passes 3&gt;2 and 3&gt;0, giving 20000. Seven hours
    ''' gives the full-charge marker. Zero hours fails all three and returns 0. If no criterion was
    ''' loaded, the result is 0.
    ''' </summary>
    Public Function HitunDendaJam(ByVal SelisihWaktuVVV As Integer)
        Dim nilaiDenda As Double

        If kriteri3_terjadi = True Then
            Select Case kriteria3_penghubung
                Case "<"
                    ' Both tests must hold: the connector test against this criterion's hours, and
                    ' hours strictly above criterion 2's threshold. A failure falls to criterion
                    ' 2.
                    If SelisihWaktuVVV < kriteria3_syaratjam And SelisihWaktuVVV > kriteria2_syaratjam Then GoTo lanjutterjadi3 Else GoTo cekKriteria2
                Case ">"
                    If SelisihWaktuVVV > kriteria3_syaratjam And SelisihWaktuVVV > kriteria2_syaratjam Then GoTo lanjutterjadi3 Else GoTo cekKriteria2
                Case "<="
                    If SelisihWaktuVVV <= kriteria3_syaratjam And SelisihWaktuVVV > kriteria2_syaratjam Then GoTo lanjutterjadi3 Else GoTo cekKriteria2
                Case ">="
                    If SelisihWaktuVVV >= kriteria3_syaratjam And SelisihWaktuVVV > kriteria2_syaratjam Then GoTo lanjutterjadi3 Else GoTo cekKriteria2
                Case "="
                    If SelisihWaktuVVV = kriteria3_syaratjam And SelisihWaktuVVV > kriteria2_syaratjam Then GoTo lanjutterjadi3 Else GoTo cekKriteria2
            End Select

' Full-charge criteria return the marker 1234567890 rather than an amount. The caller swaps it for
' the room price.
lanjutterjadi3:
            If kriteria3_Full = True Then
                nilaiDenda = 1234567890
            Else
                nilaiDenda = kriteria3_nominalDenda
            End If
            Return nilaiDenda
        End If

' Also reached directly when criterion 3 was never loaded, because the If block above is skipped.
cekKriteria2:
        If kriteri2_terjadi = True Then
            Select Case kriteria2_penghubung
                Case "<"
                    ' Same pattern as criterion 3, with criterion 1's threshold as the lower
                    ' bound. A failure falls to criterion 1.
                    If SelisihWaktuVVV < kriteria2_syaratjam And SelisihWaktuVVV > kriteria1_syaratjam Then GoTo lanjutterjadi2 Else GoTo cekKriteria1
                Case ">"
                    If SelisihWaktuVVV > kriteria2_syaratjam And SelisihWaktuVVV > kriteria1_syaratjam Then GoTo lanjutterjadi2 Else GoTo cekKriteria1
                Case "<="
                    If SelisihWaktuVVV <= kriteria2_syaratjam And SelisihWaktuVVV > kriteria1_syaratjam Then GoTo lanjutterjadi2 Else GoTo cekKriteria1
                Case ">="
                    If SelisihWaktuVVV >= kriteria2_syaratjam And SelisihWaktuVVV > kriteria1_syaratjam Then GoTo lanjutterjadi2 Else GoTo cekKriteria1
                Case "="
                    If SelisihWaktuVVV = kriteria2_syaratjam And SelisihWaktuVVV > kriteria1_syaratjam Then GoTo lanjutterjadi2 Else GoTo cekKriteria1
            End Select
lanjutterjadi2:
            If kriteria2_Full = True Then
                nilaiDenda = 1234567890
            Else
                nilaiDenda = kriteria2_nominalDenda
            End If
            Return nilaiDenda
        End If

cekKriteria1:
        If kriteri1_terjadi = True Then
            Select Case kriteria1_penghubung
                Case "<"
                    ' Criterion 1 has no lower bound. A failed test returns nilaiDenda, still 0 at
                    ' this point.
                    If SelisihWaktuVVV < kriteria1_syaratjam Then GoTo lanjutterjadi1 Else Return nilaiDenda
                Case ">"
                    If SelisihWaktuVVV > kriteria1_syaratjam Then GoTo lanjutterjadi1 Else Return nilaiDenda
                Case "<="
                    If SelisihWaktuVVV <= kriteria1_syaratjam Then GoTo lanjutterjadi1 Else Return nilaiDenda
                Case ">="
                    If SelisihWaktuVVV >= kriteria1_syaratjam Then GoTo lanjutterjadi1 Else Return nilaiDenda
                Case "="
                    If SelisihWaktuVVV = kriteria1_syaratjam Then GoTo lanjutterjadi1 Else Return nilaiDenda
            End Select
lanjutterjadi1:
            If kriteria1_Full = True Then
                nilaiDenda = 1234567890
            Else
                nilaiDenda = kriteria1_nominalDenda
            End If
            Return nilaiDenda
        Else
            Return nilaiDenda
        End If

    End Function

    ''' <summary>
    ''' Commits the edit first, so the cell values read below are the edited ones.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        SelesaiEditing_EndEdit_AcceptChange()

        ' Checkout and check-in flags are normalised the same way: null becomes 0, a flag of 1
        ' stamps the current time only if no time is set yet, and any other value clears the time.
        If IsDBNull(DataGridView1.CurrentRow.Cells("checkout").Value) Then
            DataGridView1.CurrentRow.Cells("checkout").Value = 0
        End If
        If DataGridView1.CurrentRow.Cells("checkout").Value = 1 Then
            If IsDBNull(DataGridView1.CurrentRow.Cells("tanggal_checkout").Value) Then
                DataGridView1.CurrentRow.Cells("tanggal_checkout").Value = Format(Date.Now, "yyyy/MM/dd HH:mm:ss")
            End If
        Else
            DataGridView1.CurrentRow.Cells("tanggal_checkout").Value = DBNull.Value
        End If


        If IsDBNull(DataGridView1.CurrentRow.Cells("checkin").Value) Then
            DataGridView1.CurrentRow.Cells("checkin").Value = 0
        End If
        If DataGridView1.CurrentRow.Cells("checkin").Value = 1 Then
            If IsDBNull(DataGridView1.CurrentRow.Cells("tanggal_checkin").Value) Then
                DataGridView1.CurrentRow.Cells("tanggal_checkin").Value = Format(Date.Now, "yyyy/MM/dd HH:mm:ss")
            End If
        Else
            DataGridView1.CurrentRow.Cells("tanggal_checkin").Value = DBNull.Value
        End If

        ' Fills empty staff cells with dtPetugas' first staff id, as PilihPetugasDefault does for
        ' all rows.
        If IsDBNull(DataGridView1.CurrentRow.Cells("petugas1").Value) Then
            DataGridView1.CurrentRow.Cells("petugas1").Value = dtPetugas(0)("idrec")
        End If

        If IsDBNull(DataGridView1.CurrentRow.Cells("petugas2").Value) Then
            DataGridView1.CurrentRow.Cells("petugas2").Value = dtPetugas(0)("idrec")
        End If

        ' Checks whether the room already has a booking overlapping this row's in and out dates
        ' before anything is recomputed.
        Dim cekJadwalAda As Boolean = CekApakahAdaJadwal(DataGridView1.CurrentRow.Cells("tanggal_in").Value, DataGridView1.CurrentRow.Cells("tanggal_out").Value, DataGridView1.CurrentRow.Cells("idkamar").Value, "")
        If cekJadwalAda = False Then

cekKembali1:
            ' Both dates are formatted to the day only, so the times of day do not affect the day
            ' count.
            DataGridView1.CurrentRow.Cells("hari").Value = HitungTanggal(CDate(Format(DataGridView1.CurrentRow.Cells("tanggal_in").Value, "yyyy/MM/dd")), CDate(Format(DataGridView1.CurrentRow.Cells("tanggal_out").Value, "yyyy/MM/dd")))

            ' In percent mode, rupiah is derived from the price. For example, harga 300000 with 10
            ' percent gives diskon_rupiah 30000. Otherwise, the percent is derived from the rupiah
            ' value.
            If rbDiscPersen.Checked = True Then
                DataGridView1.CurrentRow.Cells("diskon_rupiah").Value = DataGridView1.CurrentRow.Cells("harga").Value * (DataGridView1.CurrentRow.Cells("diskon_persen").Value / 100)
            Else
                DataGridView1.CurrentRow.Cells("diskon_persen").Value = HitungLabaPersen_DariHargaJual(DataGridView1.CurrentRow.Cells("harga").Value, DataGridView1.CurrentRow.Cells("diskon_rupiah").Value)
            End If

            DataGridView1.CurrentRow.Cells("total").Value = HitungTotalTextbox1(DataGridView1.CurrentRow.Cells("hari").Value, DataGridView1.CurrentRow.Cells("harga").Value, DataGridView1.CurrentRow.Cells("diskon_rupiah").Value, 0, 0)

            ' A null harga_m becomes 0 so the total_m calculation below has a number.
            If IsDBNull(DataGridView1.CurrentRow.Cells("harga_m").Value) Then
                DataGridView1.CurrentRow.Cells("harga_m").Value = 0
            End If

        Else
            ' Jumps back into the recompute branch for the invoice's own schedule.
            If IdNotaCek = idEdit Then
                GoTo cekKembali1
            End If
            ' On a clash the row keeps its old day count, total and penalty, and the invoice
            ' totals are not recomputed.
            msgboxError("Ada Jadwal Kamar ini")
            Exit Sub
        End If

        ' A penalty is worked out only when both check-in and checkout times are present.
        ' Otherwise hotel_denda_nominal keeps its previous value.
        If DataGridView1.CurrentRow.Cells("tanggal_checkin").Value IsNot Nothing And DataGridView1.CurrentRow.Cells("tanggal_checkout").Value IsNot Nothing Then
            If antiNullString(DataGridView1.CurrentRow.Cells("tanggal_checkin").Value) <> "" And antiNullString(DataGridView1.CurrentRow.Cells("tanggal_checkout").Value) <> "" Then
                ' Hours the checkout time lies past JamCheckoutMax o'clock on today's date.
                DataGridView1.CurrentRow.Cells("hotel_denda_time").Value = HitungJam(DataGridView1.CurrentRow.Cells("tanggal_checkout").Value, JamCheckoutMax) '//digunakan hanya jika tanggal_checkin dan tanggal_checkout ada

                Dim denda As Double = HitunDendaJam(DataGridView1.CurrentRow.Cells("hotel_denda_time").Value)
                ' A full-charge criterion turns the penalty into the row's room price.
                If denda = 1234567890 Then denda = DataGridView1.CurrentRow.Cells("harga").Value
                DataGridView1.CurrentRow.Cells("hotel_denda_nominal").Value = denda
            End If
        End If
        ' Asset total is computed the same way as total, using harga_m instead of harga and the
        ' same rupiah discount.
        DataGridView1.CurrentRow.Cells("total_m").Value = HitungTotalTextbox1(DataGridView1.CurrentRow.Cells("hari").Value, antiNullNumber(DataGridView1.CurrentRow.Cells("harga_m").Value), DataGridView1.CurrentRow.Cells("diskon_rupiah").Value, 0, 0)

        ' Re-sums all rows and recomputes the payment, then commits again so the values set here
        ' are accepted.
        Call HitungTotalDGV()
        SelesaiEditing_EndEdit_AcceptChange()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        DataGridView1.EndEdit()

        ' The search dialog's options depend on DariMana. Its selection comes back through
        ' CariItemVarPOS and DTDaftarCariItemRetur.
        Dim FormPanggil As New cariItem
        FormPanggil.Darimana = "item"

        If DariMana = "salesretur" Or DariMana = "buyretur" Then
            FormPanggil.dariIDCustSupp = IDCustomer
            If DariMana = "salesretur" Then
                FormPanggil.ApakahReturJual = True
            Else
                FormPanggil.ApakahReturBeli = True
            End If
        End If
        If DariMana = "koreksistok" Or DariMana = "stokopname" Then
            FormPanggil.Darimana2 = DariMana
        End If
        FormPanggil.ShowDialog()

        If DariMana = "salesretur" Or DariMana = "buyretur" Then
            ' For returns, nothing is added when the dialog left neither a code list nor a return
            ' table.
            If IsNothing(DTDaftarCariItemRetur) And String.IsNullOrEmpty(CariItemVarPOS) Then Exit Sub

            If (IsNothing(DTDaftarCariItemRetur) And CariItemVarPOS <> "") Then
                GoTo lanjut
            End If

            If DTDaftarCariItemRetur.Rows.Count = 0 And CariItemVarPOS <> "" Then
                GoTo lanjut
            End If

        End If

        If CariItemVarPOS <> "" Then
lanjut:
            ' A list without any comma splits into one part and is discarded. Only lists
            ' containing a comma are queried.
            Dim ApakahNomorTerakhirKoma As String() = CariItemVarPOS.Split(",")
            Dim JumlahArray99 As Integer = (ApakahNomorTerakhirKoma.Count - 1)
            If JumlahArray99 = 0 Then
                CariItemVarPOS = ""
                GoTo lanjutTidakAda
            End If

            ' Strips one trailing comma, e.g. "A1,B2," becomes "A1,B2".
            Dim jika As String = Microsoft.VisualBasic.Right(CariItemVarPOS, 1)
            If jika = "," Then
                CariItemVarPOS = Microsoft.VisualBasic.Left(CariItemVarPOS, Len(CariItemVarPOS) - 1)
            End If
lanjutQuery:
            Dim sqlCari As String = ""

            sqlCari += "select if(m_barang.statusbarangjasa=1,'ITEM','JASA') as jenis,"
            ' A null komisi reads as 9.
            sqlCari += "ifnull(m_barang.komisi,9) as komisi,"
            sqlCari += " m_barang.kodebarang,m_barang.idrec as idbarang,m_barang.barcode,m_barang.nama_barang,"
            sqlCari += " m_barang_detail.idrec_satuan,m_barang_detail.`harga_jual`,m_barang_detail.`harga_beli`,"
            sqlCari += " (select nama_satuan from m_satuan where idrec=m_barang_detail.idrec_satuan) as nama_satuan "
            If DariMana = "koreksistok" Or DariMana = "stokopname" Then
                ' Both columns hold the same net stock, total masuk minus total keluar from
                ' kartu_stok, so they start equal.
                sqlCari += " ,(SELECT ifnull((SUM(masuk)-SUM(keluar)),0) FROM kartu_stok WHERE idbarang=m_barang.idrec) as stok_awal "
                sqlCari += " ,(SELECT ifnull((SUM(masuk)-SUM(keluar)),0) FROM kartu_stok WHERE idbarang=m_barang.idrec) as stok_akhir "
            End If

            If DariMana = "salesretur" Or DariMana = "buyretur" Then
                ' Return rows get the fixed status text and code from the query.
                sqlCari += " ,'GANTI' as status_retur_text,'2' as status_retur "
            End If

            sqlCari += "  from m_barang, m_barang_detail "
            sqlCari += " where m_barang.aktif=1 and m_barang.`idrec`=m_barang_detail.`idrec_barang` "
            ' CariItemVarPOS goes verbatim into IN (...), so it must already be a valid SQL value
            ' list.
            sqlCari += " and m_barang.kodebarang in (" & CariItemVarPOS & ") "

            Dim dt As New DataTable
            LoadTable(sqlCari, dt)
            If SuksesKoneksi = True Then
                Try

                    '//add row by row
                    Dim rowNewPOS As DataRow
                    ' Adds one detail row per item found. Codes that match no active item add
                    ' nothing.
                    For i As Integer = 0 To dt.Rows.Count - 1
                        rowNewPOS = dtPOSTransaksi.NewRow
                        rowNewPOS("jenis") = dt(i)("jenis")
                        rowNewPOS("kodebarang") = dt(i)("kodebarang")
                        rowNewPOS("nama_barang") = dt(i)("nama_barang")
                        rowNewPOS("satuan") = dt(i)("nama_satuan")
                        ' Stock correction modes add rows with zero prices and carry the stock
                        ' figures. Other modes add one unit at harga_jual.
                        If DariMana = "koreksistok" Or DariMana = "stokopname" Then
                            rowNewPOS("qty") = 0
                            rowNewPOS("harga") = 0
                            rowNewPOS("diskon") = 0
                            rowNewPOS("diskon_rupiah") = 0
                            rowNewPOS("total") = 0
                            rowNewPOS("harga_beli") = 0
                            rowNewPOS("komisi") = 0
                            rowNewPOS("hasil_komisi") = 0
                            rowNewPOS("stok_awal") = dt(i)("stok_awal")
                            rowNewPOS("stok_akhir") = dt(i)("stok_akhir")
                        Else
                            rowNewPOS("qty") = 1
                            rowNewPOS("harga") = dt(i)("harga_jual")
                            rowNewPOS("diskon") = 0
                            rowNewPOS("diskon_rupiah") = 0
                            rowNewPOS("total") = dt(i)("harga_jual")
                            rowNewPOS("harga_beli") = dt(i)("harga_beli")
                            rowNewPOS("komisi") = dt(i)("komisi")
                            ' Commission is komisi percent of total times qty. For example, komisi
                            ' 9 on a total of 50000 with qty 1 gives 4500.
                            rowNewPOS("hasil_komisi") = (dt(i)("komisi") / 100) * rowNewPOS("total") * rowNewPOS("qty")
                        End If

                        rowNewPOS("barcode") = dt(i)("barcode")
                        ' The row count before adding, so numbering starts at 0. This value is
                        ' joined into UrutanSemuaTanpaSplitBill by HitungTotalDGV.
                        rowNewPOS("urutan") = dtPOSTransaksi.Rows.Count
                        rowNewPOS("idbarang") = dt(i)("idbarang")
                        rowNewPOS("idsatuan") = dt(i)("idrec_satuan")
                        rowNewPOS("qty_satuan") = 0
                        rowNewPOS("nama_gudang") = "NORMAL"
                        rowNewPOS("idgudang") = idGudangVariabel
                        rowNewPOS("is_ksg") = 0
                        If DariMana = "salesretur" Or DariMana = "buyretur" Then
                            rowNewPOS("status_retur") = dt(i)("status_retur")
                            rowNewPOS("status_retur_text") = dt(i)("status_retur_text")
                        End If
                        dtPOSTransaksi.Rows.Add(rowNewPOS)
                    Next
                Catch ex As Exception
                    msgboxError(ex.Message)
                End Try
                ' Copies nama_gudang into the gudang cell of every grid row, not only the new
                ' ones.
                For i As Integer = 0 To DataGridView1.Rows.Count - 1
                    DataGridView1.Rows(i).Cells("gudang").Value = DataGridView1.Rows(i).Cells("nama_gudang").Value
                Next
                ' Cleared so the next click does not add the same items again.
                CariItemVarPOS = ""
                Call HitungTotalDGV()
            Else
                ' A failed load leaves CariItemVarPOS set and skips the reset of
                ' statusReturAwalGlobal.
                Exit Sub
            End If
lanjutTidakAda:
        Else
            ' Reached with an empty code list. For returns, a non-empty DTDaftarCariItemRetur
            ' still runs the query with CariItemVarPOS as it stands.
            If DariMana = "salesretur" Or DariMana = "buyretur" Then
                If IsNothing(DTDaftarCariItemRetur) Then Exit Sub
                If DTDaftarCariItemRetur.Rows.Count > 0 Then
                    GoTo lanjutQuery
                End If
            End If
        End If
        ' Reset on every path that does not exit early.
        statusReturAwalGlobal = 0
    End Sub

End Class
