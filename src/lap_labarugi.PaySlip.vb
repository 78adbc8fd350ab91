' Builds a technician pay slip on this form and records paid KSG refunds. LoadTeknisi fills the
' technician combo. LoadReportGaji uses the selected technician and the two date pickers to count
' attendance, then runs three more queries: allowance, commission, deduction, loan and bonus
' totals, target commission, and outstanding loan. It writes each result to a text box and adds
' them into a total. The save button calls reload1 and, only when Darimana is "slipgaji", rebuilds
' the slip. Button1 goes through dtKSG and inserts a receipt, built by LunasQueri, for each row
' newly marked as paid.
Imports MySql.Data.MySqlClient
Partial Public Class lap_labarugi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the slip in stages, and each stage feeds the next: the attendance count multiplies the
    ''' daily rates, and the per-label totals are read back from the text boxes to form the grand
    ''' total. After each LoadTable it stops early if the connection flag reports failure.
    ''' </summary>
    Sub LoadReportGaji()
        If cbNamaTeknisi.Text = "" Then
            Exit Sub
        End If
        BersihkanSlipGaji()
        Try
            Dim idteknisi As Integer = cbNamaTeknisi.SelectedValue
            ' SelectedValue is converted to Integer, so this comparison with Nothing is a
            ' comparison with 0, and a technician whose idrec is 0 is never reported.
            If idteknisi = Nothing Then
                Exit Sub
            End If
            Dim QueriAbsen As String
            Dim cRowAbsen As Integer = 0

            ' Counts attendance rows rather than distinct days, so two records on one day count as
            ' two. DATE() drops the time, which makes both picker dates inclusive.
            QueriAbsen = "(SELECT ifnull(COUNT(id_pegawai),0) FROM transaksi_absensi where id_pegawai=" & idteknisi _
            & " and DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") + "')"

            Dim DConnAbsen As New DataTable
            LoadTable(QueriAbsen, DConnAbsen)
            If suksesKoneksi = False Then
                Exit Sub
            End If

            If DConnAbsen.Rows.Count > 0 Then
                ' COUNT always returns exactly one row. The Rows.Count guard therefore passes
                ' whenever the query ran.
                cRowAbsen = DConnAbsen(0)(0)
                TextBox2.Text = cRowAbsen
                Dim QueriGaji As String = ""
                QueriGaji &= " (SELECT 'uanghadir' AS statusnya"
                ' Each daily rate is the technician's nilai for the option named 'UANG HADIR',
                ' 'UANG MAKAN' or 'UANG TRANSPORT', multiplied by the attendance count. For
                ' example, a rate of 25000 over 20 days gives 500000. If the technician has no
                ' such detail row, the outer subquery yields NULL.
                QueriGaji &= " ,(SELECT ifnull(nilai*" & cRowAbsen & ",0) FROM `m_supp_cust_detail` WHERE `option`=(select idrec from m_satuan where nama_satuan='UANG HADIR') AND idsuppcust=" & idteknisi & ") AS nominal)"

                ' Each branch carries its own label, so UNION never merges two of the eight rows
                ' even when the amounts are equal.
                QueriGaji &= "      UNION "

                QueriGaji &= " (SELECT 'uangmakan' AS statusnya"
                QueriGaji &= " ,(SELECT ifnull(nilai*" & cRowAbsen & ",0) FROM `m_supp_cust_detail` WHERE `option`=(select idrec from m_satuan where nama_satuan='UANG MAKAN') AND idsuppcust=" & idteknisi & ")  AS nominal)"


                QueriGaji &= " UNION"

                QueriGaji &= " (SELECT 'uangtransport' AS statusnya"
                QueriGaji &= " ,(SELECT ifnull(nilai*" & cRowAbsen & ",0) FROM `m_supp_cust_detail` WHERE `option`=(select idrec from m_satuan where nama_satuan='UANG TRANSPORT') AND idsuppcust=" & idteknisi & ") AS nominal)"

                QueriGaji &= "  UNION "
                ' Service commission is the sum of hasil_komisi on detail lines whose item has
                ' statusbarangjasa=2. Only notes where this technician is id_teknisi and the note
                ' date falls in the range are included.
                QueriGaji &= " SELECT 'komisijasa' AS statusnya"
                QueriGaji &= " ,(SELECT ifnull(SUM(hasil_komisi),0) FROM `transaksi_detail` AS nominal"
                QueriGaji &= " WHERE idbarang IN (SELECT idrec FROM m_barang WHERE statusbarangjasa=2)"
                QueriGaji &= " AND idnota IN (SELECT idrec FROM transaksi_head WHERE id_teknisi=" & idteknisi _
                & " AND DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") + "' ) ) AS nominal"

                QueriGaji &= "     UNION "

                ' Same as the service commission, but for statusbarangjasa=1 lines, which feed the
                ' spare-part commission box.
                QueriGaji &= " SELECT 'komisibarang' AS statusnya"
                QueriGaji &= " ,(SELECT ifnull(SUM(hasil_komisi),0) FROM `transaksi_detail` AS nominal"
                QueriGaji &= "  WHERE idbarang IN (SELECT idrec FROM m_barang WHERE statusbarangjasa=1)"
                QueriGaji &= " AND idnota IN (SELECT idrec FROM transaksi_head WHERE id_teknisi=" & idteknisi _
                & " AND DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") + "' ) ) AS nominal"

                QueriGaji &= "  UNION "

                ' Deductions sum every STATUS=1 money transaction of the employee in the range,
                ' whatever its idbiaya.
                QueriGaji &= " SELECT 'potongan' AS statusnya"
                QueriGaji &= " ,(SELECT IFNULL(SUM(nominal),0) FROM `transaksi_uang` AS nominal"
                QueriGaji &= " WHERE STATUS=1 AND  id_pegawai=" & idteknisi _
                & " AND DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") + "' ) AS nominal"

                QueriGaji &= "      UNION "

                ' Loans taken in the range are STATUS=2 rows whose idbiaya is the 'PINJAMAN' unit
                ' with status 7.
                QueriGaji &= " SELECT 'pinjaman' AS statusnya"
                QueriGaji &= " ,(SELECT IFNULL(SUM(nominal),0) FROM `transaksi_uang` AS nominal"
                QueriGaji &= "  WHERE STATUS=2 AND idbiaya=(SELECT idrec FROM m_satuan WHERE nama_satuan='PINJAMAN' AND `status`=7) AND  id_pegawai=" & idteknisi & " AND DATE(waktu) between '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' and '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") + "' ) "
                QueriGaji &= "AS nominal"

                QueriGaji &= "      UNION "

                ' Bonus is STATUS=2 rows booked to 'BONUS PEGAWAI' in the range. No status filter
                ' is applied on that unit lookup.
                QueriGaji &= " SELECT 'bonuspegawai' AS statusnya"
                QueriGaji &= " ,(SELECT IFNULL(SUM(nominal),0) FROM `transaksi_uang` AS nominal"
                QueriGaji &= "  WHERE STATUS=2 AND idbiaya=(SELECT idrec FROM m_satuan WHERE nama_satuan='BONUS PEGAWAI') AND  id_pegawai=" & idteknisi _
                & " AND DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") + "' ) AS nominal"

                Dim dtGaji As New DataTable
                LoadTable(QueriGaji, dtGaji)
                If SuksesKoneksi = False Then
                    Exit Sub
                End If
                ' The union returns eight labelled rows. The slip is filled only when more than
                ' four arrived.
                If dtGaji.Rows.Count > 4 Then
                    Dim foundRows() As DataRow
                    ' Each label is looked up with DataTable.Select and formatted with thousands
                    ' separators and up to three decimals, so 1234567.5 shows as "1,234,567.5". A
                    ' box left empty is set to 0.
                    foundRows = dtGaji.Select("statusnya='uanghadir'")
                    If foundRows.Length > 0 Then
                        tbSlipUangHadir.Text = Format(antiNullNumber(foundRows(0)("nominal")), "#,0.###")
                    End If
                    If tbSlipUangHadir.Text = "" Then
                        tbSlipUangHadir.Text = 0
                    End If

                    foundRows = dtGaji.Select("statusnya='uangmakan'")
                    If foundRows.Length > 0 Then
                        tbSlipUangMakan.Text = Format(antiNullNumber(foundRows(0)("nominal")), "#,0.###")
                    End If
                    If tbSlipUangMakan.Text = "" Then
                        tbSlipUangMakan.Text = 0
                    End If

                    foundRows = dtGaji.Select("statusnya='uangtransport'")
                    If foundRows.Length > 0 Then
                        tbSlipUangTransport.Text = Format(antiNullNumber(foundRows(0)("nominal")), "#,0.###")
                    End If
                    If tbSlipUangTransport.Text = "" Then
                        tbSlipUangTransport.Text = 0
                    End If

                    foundRows = dtGaji.Select("statusnya='komisijasa'")
                    If foundRows.Length > 0 Then
                        tbSlipKomisiJasa.Text = Format(antiNullNumber(foundRows(0)("nominal")), "#,0.###")
                    End If
                    If tbSlipKomisiJasa.Text = "" Then
                        tbSlipKomisiJasa.Text = 0
                    End If

                    foundRows = dtGaji.Select("statusnya='komisibarang'")
                    If foundRows.Length > 0 Then
                        tbSlipKomisiSparePart.Text = Format(antiNullNumber(foundRows(0)("nominal")), "#,0.###")
                    End If
                    If tbSlipKomisiSparePart.Text = "" Then
                        tbSlipKomisiSparePart.Text = 0
                    End If

                    foundRows = dtGaji.Select("statusnya='potongan'")
                    If foundRows.Length > 0 Then
                        tbSlipPotongan.Text = Format(antiNullNumber(foundRows(0)("nominal")), "#,0.###")
                    End If
                    If tbSlipPotongan.Text = "" Then
                        tbSlipPotongan.Text = 0
                    End If

                    foundRows = dtGaji.Select("statusnya='pinjaman'")
                    If foundRows.Length > 0 Then
                        tbSlipPinjaman.Text = Format(antiNullNumber(foundRows(0)("nominal")), "#,0.###")
                    End If
                    If tbSlipPinjaman.Text = "" Then
                        tbSlipPinjaman.Text = 0
                    End If

                    foundRows = dtGaji.Select("statusnya='bonuspegawai'")
                    If foundRows.Length > 0 Then
                        tbSlipBonusTambahan.Text = Format(antiNullNumber(foundRows(0)("nominal")), "#,0.###")
                    End If
                    If tbSlipBonusTambahan.Text = "" Then
                        tbSlipBonusTambahan.Text = 0
                    End If


                    ' Target commission comes from totals of grand_total for service lines (status
                    ' 2) and item lines (status 1) in the range. When a total reaches its target,
                    ' the commission is the fixed nominal if the flag is 1, and otherwise a
                    ' percentage. For example, totalitem 1500000 against a target of 1000000 at
                    ' rate 5 gives 5/100*1500000 = 75000. With no sales the SUM is NULL, the
                    ' comparison fails, and the result is 0.
                    Dim QueriSumSP As String
                    QueriSumSP = ""
                    QueriSumSP &= "SELECT metode,target_item,totalitem,target_jasa,totaljasa"
                    QueriSumSP &= ",IF(totalitem>=target_item,IF(target_item_hitungan_persen_nom=1,target_item_hitung_nom,(target_item_hitung_nom/100*totalitem)),0) AS hasil_komisi_item"
                    QueriSumSP &= ",IF(totaljasa>=target_jasa,IF(target_jasa_hitungan_persen_nom=1,target_jasa_hitung_nom,(target_jasa_hitung_nom/100*totaljasa)),0) AS hasil_komisi_jasa"
                    QueriSumSP &= " FROM ("
                    QueriSumSP &= " SELECT target_jasa,target_item,target_item_hitungan_persen_nom,target_jasa_hitungan_persen_nom"
                    QueriSumSP &= ",target_item_hitung_nom,target_jasa_hitung_nom"
                    ' metode_7_hr_bln_thn values 1 to 4 map to '7 HARI', 'HARI', 'BULAN' and
                    ' 'TAHUN'. Any other value becomes 'LAIN'.
                    QueriSumSP &= " ,IF(metode_7_hr_bln_thn=1,'7 HARI',IF(metode_7_hr_bln_thn=2,'HARI',IF(metode_7_hr_bln_thn=3,'BULAN',IF(metode_7_hr_bln_thn=4,'TAHUN','LAIN')))) AS metode"
                    QueriSumSP &= ",(SELECT SUM(grand_total)"
                    QueriSumSP &= " FROM transaksi_detail WHERE idbarang IN (SELECT idrec FROM m_barang WHERE statusbarangjasa=2) AND idnota IN (SELECT idrec FROM transaksi_head WHERE id_teknisi=" & idteknisi _
                    & " AND DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") + "')) AS totaljasa"
                    QueriSumSP &= ",(SELECT SUM(grand_total)"
                    QueriSumSP &= " FROM transaksi_detail WHERE idbarang IN (SELECT idrec FROM m_barang WHERE statusbarangjasa=1) AND idnota IN (SELECT idrec FROM transaksi_head WHERE id_teknisi=" & idteknisi _
                    & " AND DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") + "')) AS totalitem"

                    QueriSumSP &= " FROM `m_supp_cust`"
                    QueriSumSP &= " WHERE idrec=" & idteknisi & ") AS hasilx"


                    Dim Dkinerja As New DataTable
                    Dim StrMetodeK As String = ""
                    mod_koneksi.LoadTable(QueriSumSP, Dkinerja)
                    Dim tTargetKomisi As Double = 0
                    ' The technician's own m_supp_cust row drives this query. Without that row
                    ' both target boxes and tTargetKomisi are 0.
                    If Dkinerja.Rows.Count > 0 Then
                        StrMetodeK = Dkinerja(0)("metode")
                        Dim nkspr As Double = Dkinerja(0)("hasil_komisi_item")
                        Dim nkjs As Double = Dkinerja(0)("hasil_komisi_jasa")
                        tbTargetJasa.Text = Format(nkjs, "#,0.###")
                        tbTargetSparepart.Text = Format(nkspr, "#,0.###")
                        tTargetKomisi = nkjs + nkspr
                    Else
                        tbTargetJasa.Text = 0
                        tbTargetSparepart.Text = 0
                        tTargetKomisi = 0
                        StrMetodeK = ""
                    End If
                    Dim totalGAJI As Double = 0
                    ' Because tTargetKomisi is a Double, VB converts each text box to Double under
                    ' the current culture and adds numerically. The total is target commission
                    ' plus attendance, meal, transport, service and spare-part commission, minus
                    ' deductions, plus bonus. The loan box is displayed but takes no part in this
                    ' sum.
                    totalGAJI = tTargetKomisi + tbSlipUangHadir.Text + tbSlipUangMakan.Text + tbSlipUangTransport.Text + tbSlipKomisiJasa.Text + tbSlipKomisiSparePart.Text - tbSlipPotongan.Text + tbSlipBonusTambahan.Text
                    tbSlipTotalGaji.Text = Format(totalGAJI, "#,0.###")

                    'query sisapinjaman sampai saat ini ------------- jumlah pinjaman - (dikurangi ) angsuran
                    Dim QeuriJoinP As String = ""
                    ' Outstanding loan has no start date. It covers all history up to
                    ' DateTimePicker2, taking STATUS=1 'PINJAMAN' status 8 rows minus STATUS=2
                    ' 'PINJAMAN' status 7 rows. For example, 3000000 minus 1000000 leaves 2000000.
                    QeuriJoinP &= "   SELECT (SELECT IFNULL(SUM(nominal),0) FROM `transaksi_uang`"
                    QeuriJoinP &= " WHERE STATUS=1 AND idbiaya=(SELECT idrec FROM m_satuan WHERE nama_satuan='PINJAMAN' AND `status`=8) and id_pegawai=" & idteknisi & "  AND DATE(waktu) <='" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' ) -"
                    QeuriJoinP &= " (SELECT IFNULL(SUM(nominal),0) FROM `transaksi_uang`"
                    QeuriJoinP &= " WHERE STATUS=2 AND idbiaya=(SELECT idrec FROM m_satuan WHERE nama_satuan='PINJAMAN' AND `status`=7) AND id_pegawai=" & idteknisi & "  "
                    QeuriJoinP &= " AND DATE(waktu) <= '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "')as sisapinjaman"

                    Dim dtsisaP As New DataTable
                    mod_koneksi.LoadTable(QeuriJoinP, dtsisaP)
                    If SuksesKoneksi = False Then
                        Exit Sub
                    End If
                    ' The query is a single scalar SELECT, so row 0 always exists when it
                    ' succeeds.
                    Dim nsp As Double = mod_koneksi.antiNullNumber(dtsisaP(0)(0))
                    tbSisaPinjaman.Text = Format(nsp, "#,0.###")

                End If
            End If
        Catch ex As Exception
            ' Any failure, including a text box that cannot convert to a number, is only reported.
            ' Boxes filled before the failure keep their values.
            msgboxError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists only rows with aktif=1 and STATUS=3 whose id_jabatan is the 'TEKNISI' unit, sorted by
    ''' name, with idrec as the value and nama as the display text.
    ''' </summary>
    Sub LoadTeknisi()
        Dim QueriTeknisi As String = "SELECT idrec,nama FROM m_supp_cust WHERE aktif=1 AND STATUS=3 AND id_jabatan IN (SELECT idrec FROM m_satuan WHERE " _
            & "nama_satuan='TEKNISI') ORDER BY nama ASC "
        ' Lowercases the whole statement, including the 'TEKNISI' literal, so the match relies on
        ' the column comparing case-insensitively.
        QueriTeknisi = QueriTeknisi.ToLower
        Dim DConn As New DataTable
        LoadTable(QueriTeknisi, DConn)
        If suksesKoneksi = False Then
            Exit Sub
        End If
        cbNamaTeknisi.DataSource = DConn
        cbNamaTeknisi.ValueMember = "idrec"
        cbNamaTeknisi.DisplayMember = "nama"
        ' Index 0 is chosen only when the list holds an active technician.
        If cbNamaTeknisi.Items.Count > 0 Then
            cbNamaTeknisi.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' reload1 runs first. The slip is rebuilt only when the form was opened for "slipgaji".
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles btSimpan.Click
        reload1()
        If Darimana = "slipgaji" Then LoadReportGaji()
    End Sub

    ''' <summary>
    ''' Builds the receipt INSERT only; the caller executes it. kode_trx uses the local clock, waktu
    ''' the paid date given, while waktu_input uses JamServer. Status 3 marks the receipt, booked to the cash or
    ''' bank account flagged status=4 and default_pakai=1.
    ''' </summary>
    Function LunasQueri(ByVal TanggalnyaLunas As String, ByVal idNota As Integer, ByVal NominalNota As Double)
        Dim QueriInsert As String
        ' Values must stay in the same order as the column list. idkasbank is a scalar subquery,
        ' so MySQL rejects the insert if more than one cash or bank row matches. id_reftrx links
        ' the receipt to the KSG note.
        QueriInsert = mod_koneksi.QueriInsert("transaksi_uang", "kode_trx,waktu,nominal,status,idkasbank,waktu_input,keterangan,user,id_reftrx",
                                  "'" & NoBayarTerimaDana(Format(Date.Now, "yyyy-MM-dd HH:mm:ss"), "terimadana") _
                                  & "','" & TanggalnyaLunas _
                                  & "'," & NominalNota & ",3," _
                                  & "(select idrec from m_satuan where status=4 and default_pakai=1)" _
                                  & ",'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") _
                                  & "','PELUNASAN KSG'," & idlogin & "," & idNota _
                                  )

        Return QueriInsert
    End Function

    ''' <summary>
    ''' Posts a receipt for each KSG row the user has ticked as paid that has no paid date yet. Rows
    ''' that already carry a date are skipped, so pressing the button again does not post them
    ''' twice.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim adaUpdate As Boolean = False
        For x As Integer = 0 To dtKSG.Rows.Count - 1
            If dtKSG(x)("lunas") = True And antiNullString(dtKSG(x)("tanggal_lunas")) = "" Then
                dtKSG(x)("lunas") = True
                ' The paid date is the local clock. That stored value is reformatted to
                ' "yyyy-MM-dd HH:mm:ss" before being passed to LunasQueri.
                dtKSG(x)("tanggal_lunas") = Format(Date.Now, "")
                adaUpdate = True
                Dim mstr As String
                mstr = LunasQueri(Format(dtKSG(x)("tanggal_lunas"), "yyyy-MM-dd HH:mm:ss"), dtKSG(x)("idrec"), dtKSG(x)("nominal_ksg"))
                ' Each insert runs immediately inside the loop. If a later row fails, receipts
                ' already inserted for earlier rows remain.
                mod_koneksi.DataExecuteDML(mstr, False)
            End If
        Next

        ' adaUpdate is set only when at least one receipt was posted, and it chooses which message
        ' is shown.
        If adaUpdate = True Then
            msgboxInfo("Data Refund KSG sudah di update dan entry auto ke Dana Terima")
        Else
            msgboxInfo("Tidak ada perubahan data Update yang terjadi")
        End If
        reload1()
    End Sub

End Class
