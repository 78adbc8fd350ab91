''' <summary>Angka hari ini: nota penjualan, total jual, kas masuk/keluar, dan barang di bawah stok minimum.</summary>
Public Class dashboard_form
    ''' <summary>
    ''' Kept as a field so the grid stays bound to this table; each LoadDashboard call fills it
    ''' again through LoadTable.
    ''' </summary>
    Dim dtMinStok As New DataTable

    Private Sub dashboard_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabOrdernya(Me)
        UbahProfileForm(Me)
        UbahDgv(dgvMinStok)
        LoadDashboard()
    End Sub

    ''' <summary>File &gt; Dashboard menampilkan dasbor yang sudah terbuka: angkanya dibaca lagi.</summary>
    Public Shadows Sub Show()
        ' A dashboard that is not yet visible gets its figures from the Load handler. Only an
        ' already visible one is requeried here before it is brought forward.
        If Visible Then LoadDashboard()
        MyBase.Show()
    End Sub

    Sub LoadDashboard()
        Dim str As String = ""
        ' One row of four scalar subqueries. Each is limited to today by DATE(waktu)=CURDATE(),
        ' which uses the database server's date. IFNULL turns a day with no rows into 0, so Format
        ' always gets a number.
        str &= "SELECT (SELECT COUNT(idrec) FROM transaksi_head WHERE jenis=1 AND DATE(waktu)=CURDATE()) AS jumlah_nota"
        str &= ",(SELECT IFNULL(SUM(grand_total_after),0) FROM transaksi_head WHERE jenis=1 AND DATE(waktu)=CURDATE()) AS total_jual"
        str &= ",(SELECT IFNULL(SUM(nominal),0) FROM transaksi_uang WHERE `status`=1 AND IFNULL(jangan_jumlah,0)=0 AND DATE(waktu)=CURDATE()) AS kas_masuk"
        str &= ",(SELECT IFNULL(SUM(nominal),0) FROM transaksi_uang WHERE `status`=2 AND IFNULL(jangan_jumlah,0)=0 AND DATE(waktu)=CURDATE()) AS kas_keluar"
        Dim dt As New DataTable
        LoadTable(str, dt)
        ' On a failed query the labels keep their old values, and the low-stock grid is not
        ' reloaded.
        If Not SuksesKoneksi Then Exit Sub
        lbJumlahNota.Text = Format(dt(0)("jumlah_nota"), "#,0")
        lbTotalJual.Text = Format(dt(0)("total_jual"), "#,0.###")
        lbKasMasuk.Text = Format(dt(0)("kas_masuk"), "#,0.###")
        lbKasKeluar.Text = Format(dt(0)("kas_keluar"), "#,0.###")

        ' Stock is the sum of masuk minus the sum of keluar in kartu_stok. For example, min_stok 5
        ' with 12 in and 8 out gives 4, which is 5 or less, so the item is listed. An item with no
        ' stock rows counts as 0 and is listed whenever its min_stok is above 0.
        str = "SELECT kode,nama,min_stok,stok_total FROM (SELECT kodebarang AS kode,nama_barang AS nama,min_stok"
        str &= ",(SELECT IFNULL(SUM(masuk),0)-IFNULL(SUM(keluar),0) FROM kartu_stok WHERE idbarang=m_barang.idrec) AS stok_total"
        str &= " FROM m_barang WHERE aktif=1 AND statusbarangjasa=1 AND min_stok>0) AS hasil WHERE stok_total<=min_stok ORDER BY nama"
        LoadTable(str, dtMinStok)
        dgvMinStok.DataSource = dtMinStok
    End Sub
End Class
