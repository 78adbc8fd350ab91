' Fills a profit-and-loss screen for the date range chosen in DateTimePicker1 and DateTimePicker2.
' LoadReportLabaRugi builds one SQL text from many one-row SELECTs joined by UNION, each tagged
' with a label in the statusnya column. It runs that text into the shared HasilDTReport table,
' copies each labelled value into its textbox, and then calls HitungLabarugi. HitungLabarugi reads
' those textboxes back as numbers, so they must already hold numeric text. The two Bersihkan
' methods put "0" into their groups of boxes so that a later calculation can parse them.
Partial Public Class lap_labarugi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every block filters on DATE(waktu) BETWEEN the two picker dates formatted as yyyy-MM-dd, so
    ''' both end days count in full. If the first picker is later than the second, no row matches
    ''' and the sums come back empty or zero.
    ''' </summary>
    Public Sub LoadReportLabaRugi()
        ' UNION drops duplicate rows, but each block carries a different statusnya label, so every
        ' block stays as its own row.
        Dim sql As String = ""

        '======================  PENDAPATAN UANG HADIR ==================================
        sql = sql & " SELECT 'uanghadir' AS statusnya,SUM(hasilkali) AS nominal"
        sql = sql & " FROM (SELECT nominal,jumlah_masuk,jumlah_masuk*nominal AS hasilkali FROM (SELECT id_pegawai"
        sql = sql & " ,IFNULL((SELECT IFNULL(nilai,0) FROM `m_supp_cust_detail` WHERE idsuppcust=transaksi_absensi.`id_pegawai` AND `option`=(SELECT idrec FROM m_satuan WHERE nama_satuan='UANG HADIR')),0) AS nominal"
        ' COUNT(waktu) counts every attendance row, so two rows for one employee on the same day
        ' are counted twice.
        sql = sql & " ,COUNT(waktu) AS jumlah_masuk"
        sql = sql & " FROM transaksi_absensi"
        sql = sql & " WHERE DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' "
        sql = sql & " GROUP BY id_pegawai) AS hasil1) AS hasil2 "

        '===============================================================================

        sql = sql & "  UNION "

        '======================  Laporan KSG ==================================
        sql = sql & "  SELECT 'laporanksg' AS statusnya,SUM(nominal_ksg) AS nominal"
        sql = sql & "  FROM ( SELECT "
        ' For each sale head, the correlated subquery sums harga times qty over only those detail
        ' lines that are also flagged is_ksg. The outer query then totals these per-head amounts.
        ' A head with no flagged lines gives NULL, which SUM skips.
        sql = sql & "(SELECT SUM(harga * qty) FROM transaksi_detail WHERE idnota=transaksi_head.`idrec` AND is_ksg=1) AS nominal_ksg"
        sql = sql & "   FROM transaksi_head"
        ' Only heads with jenis 1 and is_ksg 1 are visited, and the ORDER BY inside the derived
        ' table leaves the total unchanged.
        sql = sql & "   WHERE transaksi_head.jenis = 1 And transaksi_head.is_ksg = 1"
        sql = sql & "  AND DATE(transaksi_head.waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' ORDER BY transaksi_head.waktu ASC ) AS hasil1"
        '===============================================================================
        sql = sql & "  UNION "

        '======================  PENDAPATAN UANG MAKAN ==================================
        sql = sql & " SELECT 'uangmakan' AS statusnya,SUM(hasilkali) AS nominal"
        ' Same computation as the UANG HADIR block, using the UANG MAKAN rate; the block below
        ' repeats it with UANG TRANSPORT. A change to how attendance amounts are computed has to
        ' be made in all three.
        sql = sql & " FROM (SELECT nominal,jumlah_masuk,jumlah_masuk*nominal AS hasilkali FROM (SELECT id_pegawai"
        sql = sql & " ,IFNULL((SELECT IFNULL(nilai,0) FROM `m_supp_cust_detail` WHERE idsuppcust=transaksi_absensi.`id_pegawai` AND `option`=(SELECT idrec FROM m_satuan WHERE nama_satuan='UANG MAKAN')),0) AS nominal"
        sql = sql & " ,COUNT(waktu) AS jumlah_masuk"
        sql = sql & " FROM transaksi_absensi"
        sql = sql & " WHERE DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' "
        sql = sql & " GROUP BY id_pegawai) AS hasil1) AS hasil2 "
        '===============================================================================

        sql = sql & "  UNION "

        '======================  PENDAPATAN UANG TRANSPORT ==================================
        sql = sql & " SELECT 'uangtransport' AS statusnya,SUM(hasilkali) AS nominal"
        sql = sql & " FROM (SELECT nominal,jumlah_masuk,jumlah_masuk*nominal AS hasilkali FROM (SELECT id_pegawai"
        sql = sql & " ,IFNULL((SELECT IFNULL(nilai,0) FROM `m_supp_cust_detail` WHERE idsuppcust=transaksi_absensi.`id_pegawai` AND `option`=(SELECT idrec FROM m_satuan WHERE nama_satuan='UANG TRANSPORT')),0) AS nominal"
        sql = sql & " ,COUNT(waktu) AS jumlah_masuk"
        sql = sql & " FROM transaksi_absensi"
        sql = sql & " WHERE DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' "
        sql = sql & " GROUP BY id_pegawai) AS hasil1) AS hasil2 "
        '===============================================================================

        sql = sql & "  UNION "

        '=======================  REPORT PENDAPATAN JASA =================================
        If Modul_Hotel = True Then
            ' When Modul_Hotel is true, service income is the grand_total of every detail line on
            ' heads with jenis 7, whatever the item type.
            sql = sql & "SELECT 'totaljasa' AS statusnya,ifnull(SUM(grand_total),0) AS nominal"
            sql = sql & " FROM transaksi_detail WHERE "
            sql = sql & " idnota IN (SELECT idrec FROM transaksi_head WHERE jenis=7 and DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' )"

            sql = sql & "  UNION "
            ' Same sum narrowed to heads flagged is_ppn=1. Each branch emits both labels, so the
            ' display code finds both in either mode.
            sql = sql & "SELECT 'totaljasa_pajak_centang' AS statusnya,ifnull(SUM(grand_total),0) AS nominal"
            sql = sql & " FROM transaksi_detail WHERE "
            sql = sql & " idnota IN (SELECT idrec FROM transaksi_head WHERE is_ppn=1 and jenis=7 and DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' )"
        Else
            ' Otherwise only items whose m_barang statusbarangjasa is 2 count, on heads whose
            ' jenis is anything but 7.
            sql = sql & "SELECT 'totaljasa' AS statusnya,ifnull(SUM(grand_total),0) AS nominal"
            sql = sql & " FROM transaksi_detail WHERE idbarang IN (SELECT idrec FROM m_barang WHERE statusbarangjasa=2)"
            sql = sql & " AND idnota IN (SELECT idrec FROM transaksi_head WHERE jenis<>7 and DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' )"

            sql = sql & "  UNION "
            sql = sql & "SELECT 'totaljasa_pajak_centang' AS statusnya,ifnull(SUM(grand_total),0) AS nominal"
            sql = sql & " FROM transaksi_detail WHERE idbarang IN (SELECT idrec FROM m_barang WHERE statusbarangjasa=2)"
            sql = sql & " AND idnota IN (SELECT idrec FROM transaksi_head WHERE is_ppn=1 and jenis<>7 and DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' )"
        End If
        '========================================'==============================

        sql = sql & "  UNION "

        '=======================  REPORT PENJUALAN BARANG =================================
        sql = sql & " SELECT 'totalbarang' AS statusnya,ifnull(SUM(grand_total),0) AS nominal"
        ' Goods sales: detail lines whose item has statusbarangjasa 1, on heads with jenis 1.
        ' IFNULL turns an empty range into 0 rather than NULL.
        sql = sql & " FROM transaksi_detail WHERE idbarang IN (SELECT idrec FROM m_barang WHERE statusbarangjasa=1)"
        sql = sql & " AND idnota IN (SELECT idrec FROM transaksi_head WHERE jenis=1 and DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "'  )"
        '========================================'==============================

        sql = sql & "  UNION "

        '=======================  Modal BARANG =================================
        sql = sql & " SELECT 'modalbarang' AS statusnya,ifnull(SUM(hbeli*qty),0) AS nominal"
        ' Cost of goods is hbeli times qty per line, over the same lines as totalbarang; for
        ' example, 3 units bought at 10,000 add 30,000.
        sql = sql & " FROM transaksi_detail WHERE idbarang IN (SELECT idrec FROM m_barang WHERE statusbarangjasa=1)"
        sql = sql & " AND idnota IN (SELECT idrec FROM transaksi_head WHERE jenis=1 and DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "'  )"
        '========================================'==============================

        sql = sql & "      UNION "

        '=======================  Modal JASA =================================
        sql = sql & " SELECT 'modaljasa' AS statusnya,ifnull(SUM(hbeli*qty),0) AS nominal"
        ' Service cost uses statusbarangjasa 2 lines but, unlike the non-hotel totaljasa block,
        ' takes only heads with jenis 1.
        sql = sql & " FROM transaksi_detail WHERE idbarang IN (SELECT idrec FROM m_barang WHERE statusbarangjasa=2)"
        sql = sql & " AND idnota IN (SELECT idrec FROM transaksi_head WHERE jenis=1 and DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "'  )"
        '========================================'==============================

        sql = sql & "      UNION "

        '=======================  DISKON GLOBAL =================================
        sql = sql & " SELECT 'diskonglobal' AS statusnya,ifnull(SUM(diskon_persen_nominal),0) AS nominal"
        ' The global discount comes from the head rather than from detail lines, summing
        ' diskon_persen_nominal over jenis 1 heads in range.
        sql = sql & " FROM  transaksi_head WHERE jenis=1 and DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' "
        '========================================'==============================

        sql = sql & "    UNION "

        '=======================  REPORT KOMISI JASA =================================
        sql = sql & " SELECT 'komisijasa' AS statusnya,ifnull(SUM(hasil_komisi),0) AS nominal"
        ' Commissions are split by item type: hasil_komisi of service lines here and of goods
        ' lines in the next block, both on jenis 1 heads.
        sql = sql & " FROM transaksi_detail WHERE idbarang IN (SELECT idrec FROM m_barang WHERE statusbarangjasa=2)"
        sql = sql & " AND idnota IN (SELECT idrec FROM transaksi_head WHERE jenis=1 and DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' )"
        '========================================'==============================

        sql = sql & "   UNION "

        '=======================  REPORT KOMISI Sparepart =================================
        sql = sql & " SELECT 'komisibarang' AS statusnya,ifnull(SUM(hasil_komisi),0) AS nominal"
        sql = sql & " FROM transaksi_detail WHERE idbarang IN (SELECT idrec FROM m_barang WHERE statusbarangjasa=1)"
        sql = sql & " AND idnota IN (SELECT idrec FROM transaksi_head WHERE jenis=1 and DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "'  )"
        '========================================'==============================

        sql = sql & "   UNION "

        '=======================  PENDAPATAN PERUSAHAAN =================================
        sql = sql & " SELECT 'pendapatanperusahaan' AS statusnya,ifnull(SUM(nominal),0) AS nominal"
        ' The three transaksi_uang blocks split money entries by STATUS. STATUS 1 with id_reftrx 0
        ' is other income. STATUS 2 with id_pegawai above 0 is staff cost, with no id_reftrx
        ' filter. STATUS 2 with id_pegawai 0 and id_reftrx 0 is company spending.
        sql = sql & " FROM transaksi_uang WHERE STATUS=1 AND id_reftrx=0 and DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' "
        '========================================'==============================

        sql = sql & "   UNION "

        '=======================  AKUMULASI BIAYA PEGAWAI =================================
        sql = sql & " SELECT 'biayapegawai' AS statusnya,IFNULL(SUM(nominal),0) AS nominal"
        sql = sql & " FROM transaksi_uang WHERE STATUS=2 AND id_pegawai>0 AND DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' "
        '========================================'==============================

        sql = sql & "      UNION "

        '=======================  AKUMULASI PENGELUARAN PERUSAHAAN =================================
        sql = sql & " SELECT 'pengeluaranperusahaan' AS statusnya,IFNULL(SUM(nominal),0) AS nominal"
        sql = sql & " FROM transaksi_uang WHERE STATUS=2 AND id_pegawai=0 and id_reftrx=0 AND DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' "
        '========================================'==============================

        HasilDTReport = New DataTable

        ' HasilDTReport was replaced with a new DataTable just above, so rows from an earlier
        ' range cannot be matched by the label lookups below. LoadTable receives the query text
        ' and that table.
        LoadTable(sql, HasilDTReport)

        ' When SuksesKoneksi is false, the method leaves before touching any textbox, so the
        ' screen keeps its previous figures and HitungLabarugi does not run.
        If Not SuksesKoneksi Then Exit Sub
        ' With zero rows, likewise, nothing is updated or recalculated.
        If HasilDTReport.Rows.Count > 0 Then

            '============================ UANG HADIR ===========================================
            Dim dr_check As DataRow() = HasilDTReport.Select("statusnya='uanghadir'")
            ' Each label appears at most once, so only the first match is read. If a label is
            ' missing, its textbox keeps whatever it held. The attendance sums are the only values
            ' here that can arrive as NULL before antiNullNumber.
            If dr_check.Length > 0 Then
                ' The "#,0.###" pattern groups thousands and keeps up to three decimals, so
                ' 1234567.5 shows as 1,234,567.5 where the culture groups with commas, and zero
                ' shows as 0.
                tbUangHadir.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")
            End If
            '============================ UANG HADIR ==========================================

            '============================ MODAL JASA ===========================================
            dr_check = HasilDTReport.Select("statusnya='modaljasa'")
            If dr_check.Length > 0 Then
                tbModalJasa.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")
            End If
            '============================ MODAL JASA ==========================================

            '============================ KSG ===========================================
            dr_check = HasilDTReport.Select("statusnya='laporanksg'")
            If dr_check.Length > 0 Then
                ' The KSG total lands in TextBox1, which HitungLabarugi does not read; the three
                ' attendance figures are likewise display-only.
                TextBox1.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")
            End If
            '============================ KSG ==========================================

            '============================ UANG MAKAN ===========================================
            dr_check = HasilDTReport.Select("statusnya='uangmakan'")
            If dr_check.Length > 0 Then
                tbUangMakan.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")
            End If
            '============================ UANG MAKAN ==========================================

            '============================ UANG TRANSPORT ===========================================
            dr_check = HasilDTReport.Select("statusnya='uangtransport'")
            If dr_check.Length > 0 Then
                tbUangTransport.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")
            End If
            '============================ UANG TRANSPORT ==========================================

            '============================ TOTAL JASA ===========================================
            dr_check = HasilDTReport.Select("statusnya='totaljasa'")
            If dr_check.Length > 0 Then
                ' tbPenjualanJasa holds the service total from whichever Modul_Hotel branch built
                ' the query.
                tbPenjualanJasa.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")

            End If
            '===========================   TOTAL JASA  ==================================================

            '============================ TOTAL BARANG ===========================================
            dr_check = HasilDTReport.Select("statusnya='totalbarang'")
            If dr_check.Length > 0 Then
                tbPenjualanSparepart.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")
            End If
            '===========================   TOTAL BARANG  ==================================================

            '============================ MODAL BARANG ===========================================
            dr_check = HasilDTReport.Select("statusnya='modalbarang'")
            If dr_check.Length > 0 Then
                tbModalSparepart.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")
            End If
            '===========================   MODAL BARANG  ==================================================

            '============================ DISKON GLOBAL ===========================================
            dr_check = HasilDTReport.Select("statusnya='diskonglobal'")
            If dr_check.Length > 0 Then
                tbDiskonGlobal.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")
            End If
            '===========================   DISKON GLOBAL  ==================================================

            '============================ KOMISI JASA ===========================================
            dr_check = HasilDTReport.Select("statusnya='komisijasa'")
            If dr_check.Length > 0 Then
                tbKomisiJasa.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")
            End If
            '===========================   KOMISI JASA  ==================================================

            '========================= KOMISI BARANG ===========================================
            dr_check = HasilDTReport.Select("statusnya='komisibarang'")
            If dr_check.Length > 0 Then
                tbKomisiSparepart.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")
            End If
            '===========================   KOMISI BARANG  ==================================================

            '========================= PENDAPATAN PERUSAHAAN ===========================================
            dr_check = HasilDTReport.Select("statusnya='pendapatanperusahaan'")
            If dr_check.Length > 0 Then
                ' Other income feeds total_masuk only; it plays no part in laba_bersih.
                tbPendapatanLain.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")
            End If
            '===========================   PENDAPATAN PERUSAHAAN  ==================================================

            '========================= BIAYA PEGAWAI ===========================================
            dr_check = HasilDTReport.Select("statusnya='biayapegawai'")
            If dr_check.Length > 0 Then
                ' Staff cost and company spending below feed only total_keluar.
                tbAkumulasiBiayaKaryawan.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")
            End If
            '===========================   BIAYA PEGAWAI  ==================================================

            '========================= PENGELUARAN PERUSAHAAN ===========================================
            dr_check = HasilDTReport.Select("statusnya='pengeluaranperusahaan'")
            If dr_check.Length > 0 Then
                tbPengeluaranPerus.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")
            End If
            '===========================   PENGELUARAN PERUSAHAAN  ==================================================

            '============================ TOTAL JASA DENGAN CENTANG PAJAK ===========================================
            dr_check = HasilDTReport.Select("statusnya='totaljasa_pajak_centang'")
            If dr_check.Length > 0 Then
                ' The taxed-service total goes to TextBox3 and, like KSG, is not part of the
                ' profit calculation.
                TextBox3.Text = Format(antiNullNumber(dr_check(0).Item("nominal")), "#,0.###")
            End If
            '===========================   TOTAL JASA DENGAN CENTANG PAJAK  ==================================================

            HitungLabarugi()

        End If

    End Sub

    ''' <summary>
    ''' Reads the component textboxes with CDbl, derives four results and writes them back
    ''' formatted. CDbl parses the grouped text that Format produced under the same culture, and it
    ''' throws on an empty or non-numeric box.
    ''' </summary>
    Public Sub HitungLabarugi()
        Dim total_masuk, total_keluar, laba_rugi, laba_bersih As Double
        ' tbTotalPajak is not set by LoadReportLabaRugi, so it is the one box given a default
        ' here; an empty string would make CDbl throw.
        If tbTotalPajak.Text = "" Then
            tbTotalPajak.Text = CStr(0)
        End If
        ' laba_bersih is service plus goods sales, minus goods cost, service cost and global
        ' discount. It ignores commissions, other income, staff cost, company spending and tax.
        ' Example: 500 + 1,000 - (600 + 100 + 50) = 750.
        laba_bersih = CDbl(tbPenjualanJasa.Text) + CDbl(tbPenjualanSparepart.Text) - (CDbl(tbModalSparepart.Text) + CDbl(tbModalJasa.Text) + CDbl(tbDiskonGlobal.Text))
        total_masuk = CDbl(tbPenjualanJasa.Text) + CDbl(tbPenjualanSparepart.Text) + CDbl(tbPendapatanLain.Text)
        ' Continuing the example with other income 200, commissions 30 and 20, staff cost 300,
        ' company spending 100 and tax 0: total_masuk is 1,700, total_keluar is 1,200, and
        ' laba_rugi below is 500.
        total_keluar = CDbl(tbModalSparepart.Text) + CDbl(tbModalJasa.Text) + CDbl(tbDiskonGlobal.Text) + CDbl(tbKomisiJasa.Text) + CDbl(tbKomisiSparepart.Text) + CDbl(tbAkumulasiBiayaKaryawan.Text) + CDbl(tbPengeluaranPerus.Text) + CDbl(tbTotalPajak.Text)
        laba_rugi = total_masuk - total_keluar

        ' The results are written back with the same pattern as the inputs, so a later call can
        ' parse them again.
        tbtotalMasuk.Text = Format(total_masuk, "#,0.###")
        tbTotalKeluar.Text = Format(total_keluar, "#,0.###")
        tbLabaBersih.Text = Format(laba_bersih, "#,0.###")
        tbLabaRugi.Text = Format(laba_rugi, "#,0.###")
    End Sub

    ''' <summary>
    ''' Puts "0" into the sales, cost, commission, income, expense and total boxes so HitungLabarugi
    ''' can parse them. tbModalJasa, tbLabaBersih, tbTotalPajak and the attendance, KSG and
    ''' taxed-service boxes are not touched and keep their values.
    ''' </summary>
    Public Sub BersihkanLabarugi()
        tbPenjualanJasa.Text = CStr(0)
        tbPenjualanSparepart.Text = CStr(0)
        tbModalSparepart.Text = CStr(0)
        tbDiskonGlobal.Text = CStr(0)
        tbKomisiJasa.Text = CStr(0)
        tbKomisiSparepart.Text = CStr(0)
        tbPendapatanLain.Text = CStr(0)
        tbAkumulasiBiayaKaryawan.Text = CStr(0)
        tbPengeluaranPerus.Text = CStr(0)
        tbtotalMasuk.Text = CStr(0)
        tbTotalKeluar.Text = CStr(0)
        tbLabaRugi.Text = CStr(0)
    End Sub

    ''' <summary>
    ''' Puts "0" into each pay-slip box, including TextBox2 and the two target boxes; nothing in
    ''' this file reads these boxes.
    ''' </summary>
    Public Sub BersihkanSlipGaji()

        TextBox2.Text = CStr(0)
        tbSlipUangHadir.Text = CStr(0)
        tbSlipUangMakan.Text = CStr(0)
        tbSlipUangTransport.Text = CStr(0)
        tbSlipKomisiJasa.Text = CStr(0)
        tbSlipKomisiSparePart.Text = CStr(0)
        tbSlipPotongan.Text = CStr(0)
        tbSlipPinjaman.Text = CStr(0)
        tbSlipBonusTambahan.Text = CStr(0)
        tbSlipTotalGaji.Text = CStr(0)
        tbSisaPinjaman.Text = CStr(0)
        tbTargetJasa.Text = CStr(0)
        tbTargetSparepart.Text = CStr(0)

    End Sub
End Class
