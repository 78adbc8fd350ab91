' Shows one of three panels on this form (profit and loss report, payslip, or KSG refund list),
' chosen by the value of Darimana. The Load handler applies the form profile and tab order,
' relabels fields for the active module, and then calls reload1. The refund path builds the dtKSG
' schema once, binds it to the grid, and fills it with KSG transactions in the picked date range.
' It then updates the count and total labels and formats the grid.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class lap_labarugi
    Inherits System.Windows.Forms.Form

    Public Sub reload1()

        ' A Darimana value that matches no case leaves every panel unchanged and loads nothing.
        Select Case Darimana
            Case "labarugi_bengkelmotor", "labarugi_hotel", "labarugi_normal"
                PanelLabaRugi.BringToFront()
                PanelLabaRugi.Visible = True
                PanelSlipGaji.Visible = False
                PanelKSG.Visible = False


                ' The regional-tax panel and the PPN controls are shown only when Modul_Hotel is
                ' true.
                PanelPajakDaerah.Visible = Modul_Hotel
                cbCentangPPN.Visible = Modul_Hotel
                Label51.Visible = Modul_Hotel
                TextBox3.Visible = Modul_Hotel

                LoadReportLabaRugi()
            Case "slipgaji"
                PanelSlipGaji.BringToFront()
                PanelLabaRugi.Visible = False
                PanelSlipGaji.Visible = True
                PanelKSG.Visible = False
                LoadTeknisi()

            ' "refundksglap" hides Panel4 and then jumps into the "refundksg" branch, so both
            ' values load the same refund list.
            Case "refundksglap"
                Panel4.Visible = False
                GoTo reloadKSG

            Case "refundksg"
reloadKSG:
                PanelKSG.BringToFront()
                PanelKSG.Visible = True
                PanelLabaRugi.Visible = False
                PanelSlipGaji.Visible = False
                loadRefundKSG()
        End Select
    End Sub

    Private Sub lap_labarugi_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        UbahProfileForm(Me)
        TabOrdernya(Me)
        ' Labels and panels are changed only when Modul_BengkelMotor is false; the motor workshop
        ' setup keeps the designer defaults.
        If Modul_BengkelMotor = False Then
            If Modul_Hotel = True Then
                Label1.Text = "Penjualan Kamar"
                Label7.Text = "Penjualan Non Kamar"

                PanelModalSparepart.Visible = False
            Else
                Label7.Text = "Penjualan Barang"
                Label2.Text = "Modal Barang"
            End If

            PanelJualKSG.Visible = False
            PanelBiayaKaryawanBengkel.Visible = False

        End If


        ' Panel selection runs after the relabeling, so the chosen report loads with its final
        ' labels.
        reload1()
    End Sub
    Public Sub BuatTabelKSG()
        ' Columns are added only on the first call, because adding an existing column name again
        ' to a DataTable throws.
        If dtKSG.Columns.Count = 0 Then
            dtKSG.Columns.Add("idrec", GetType(Integer))
            dtKSG.Columns.Add("waktu", GetType(Date))
            dtKSG.Columns.Add("kode_nota", GetType(String))
            dtKSG.Columns.Add("plat_nomer", GetType(String))
            dtKSG.Columns.Add("nama_customer", GetType(String))
            dtKSG.Columns.Add("tipe", GetType(String))
            dtKSG.Columns.Add("nominal_ksg", GetType(Double))
            dtKSG.Columns.Add("lunas", GetType(Boolean))
            dtKSG.Columns.Add("tanggal_lunas", GetType(Date))
        End If
        ' Clearing the DataSource before rebinding makes the grid regenerate its columns from
        ' dtKSG.
        DataGridView1.DataSource = Nothing
        DataGridView1.DataSource = dtKSG
    End Sub

    Sub loadRefundKSG()
        BuatTabelKSG()
        Dim ssql As String = ""
        ssql &= " SELECT idrec,waktu,kode_nota,plat_nomer,nama_customer,tipe,nominal_ksg,"
        ' The outer query wraps derived table hasil1 so that IFNULL turns a missing payment row
        ' into lunas = 0 instead of NULL.
        ssql &= " IFNULL(lunas,0) AS lunas,tanggal_lunas from ("


        ssql &= " SELECT transaksi_head.idrec,transaksi_head.waktu,transaksi_head.kode_nota,transaksi_head.plat_nomer,"
        ssql &= " (SELECT nama FROM  m_supp_cust WHERE idrec=transaksi_head.`id_suppcust`) AS nama_customer,"
        ssql &= " (SELECT nama_satuan FROM m_satuan WHERE idrec=transaksi_head.id_tipekendaraan) AS tipe,"
        ' The nominal comes from the m_satuan child row with STATUS 9 under the vehicle type.
        ssql &= " (SELECT komisi FROM m_satuan WHERE id_induk=transaksi_head.id_tipekendaraan AND STATUS=9) AS nominal_ksg,"
        ' A transaksi_uang row with status 3 pointing at the transaction marks it paid, and its
        ' waktu becomes tanggal_lunas.
        ssql &= "   (SELECT IF(ISNULL(waktu),0,1) FROM transaksi_uang WHERE id_reftrx=transaksi_head.`idrec` AND `status`=3) AS lunas,"
        ssql &= " (SELECT waktu FROM transaksi_uang WHERE id_reftrx=transaksi_head.`idrec` AND `status`=3) AS tanggal_lunas"
        ssql &= "    FROM transaksi_head "
        ssql &= "   WHERE transaksi_head.jenis = 1 And transaksi_head.is_ksg = 1"
        ' DATE() makes both ends whole days, so a range from 1 to 31 January includes a sale at 31
        ' January 23:59.
        ssql &= " AND DATE(transaksi_head.waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "' ORDER BY transaksi_head.waktu ASC"
        ssql &= " ) AS hasil1"
        LoadTable(ssql, dtKSG)
        ' On a failed connection the method stops before touching the labels or the grid.
        If SuksesKoneksi = False Then Exit Sub
        If dtKSG.Rows.Count > 0 Then
            ' queriTableisi keeps the query only when it returned rows.
            queriTableisi = ssql
            Dim jumlahNotanya As Double = dtKSG.Compute("count(kode_nota)", "")
            lbJumlahNota.Text = "Jumlah Nota => " & Format(jumlahNotanya, "#,0.###")
            Dim hasilTotal As Object = dtKSG.Compute("SUM(nominal_ksg)", "")
            Dim totalKSGnya As Double = 0
            ' SUM returns DBNull when no nominal_ksg value is present, so the total stays 0
            ' instead of failing the cast.
            If Not IsDBNull(hasilTotal) Then totalKSGnya = hasilTotal
            lbTotalKSG.Text = "Total KSGG => Rp." & Format(totalKSGnya, "#,0.###")
            Dim totalblm As Double = 0
            ' Example: one paid row of 50,000 and one unpaid row of 30,000 give Total 80,000 and
            ' Belum 30,000.
            Dim hasilBelum As Object = dtKSG.Compute("SUM(nominal_ksg)", "lunas<>true")
            If Not IsDBNull(hasilBelum) Then totalblm = hasilBelum
            lbTotalBelum.Text = "Total Belum => Rp." & Format(totalblm, "#,0.###")
            DataGridView1.Columns("waktu").HeaderText = "Waktu"
            DataGridView1.Columns("kode_nota").HeaderText = "Nota"
            DataGridView1.Columns("plat_nomer").HeaderText = "Plat No"
            DataGridView1.Columns("nominal_ksg").HeaderText = "Nominal KSG"
            DataGridView1.Columns("lunas").HeaderText = "Lunas"
            DataGridView1.Columns("tanggal_lunas").HeaderText = "Tanggal Lunas"
            DataGridView1.Columns("idrec").Visible = False
            DataGridView1.Columns("nama_customer").HeaderText = "Customer"
            DataGridView1.Columns("tipe").HeaderText = "Tipe"
            DataGridView1.Columns("nominal_ksg").DefaultCellStyle.Format = "#,0.###"
            DataGridView1.Columns("nominal_ksg").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns("waktu").DefaultCellStyle.Format = "dd/MM/yyyy HH:mm:ss"
            DataGridView1.Columns("tanggal_lunas").DefaultCellStyle.Format = "dd/MM/yyyy HH:mm:ss"

            ' Every column is first locked, and then only lunas and tanggal_lunas are reopened for
            ' editing.
            For h = 0 To DataGridView1.Columns.Count - 1
                DataGridView1.Columns(h).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                DataGridView1.Columns(h).ReadOnly = True
            Next
            DataGridView1.Columns("lunas").ReadOnly = False
            DataGridView1.Columns("tanggal_lunas").ReadOnly = False
        Else
            ' An empty result unbinds the grid, but the labels keep the previous figures.
            msgboxError("Tidak ada data yang ditampilkan")
            DataGridView1.DataSource = Nothing
        End If

    End Sub
End Class
