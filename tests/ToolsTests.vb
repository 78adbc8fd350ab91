''' <summary>
''' Drives the dashboard, Excel import and export, branch sync, the KSG entry form, temp cleanup,
''' and the About, Update, Status Bar and Close All menu items, plus the customer lookup of a sales
''' invoice. Each test starts from SiapDatabase in the constructor, which xUnit runs once per test.
''' It seeds rows with Skalar or BarangBaru, acts through menu items, buttons or public form
''' methods, and then checks the form controls or reads the database back with Skalar. The tests
''' that change global state or open the main form dispose it at the end. The sync test also writes
''' to a separate branch database it creates itself.
''' </summary>
Public Class ToolsTests
    Public Sub New()
        SiapDatabase()
    End Sub

    ''' <summary>
    ''' Adds an active product whose only unit line is PCS, with purchase price 700 and sale price
    ''' 1000. The chosen min_stok decides whether it falls below minimum stock. The new idrec is
    ''' returned as text.
    ''' </summary>
    Private Function BarangBaru(kode As String, minStok As Integer) As String
        Dim id = Skalar("insert into m_barang (kodebarang,nama_barang,statusbarangjasa,aktif,min_stok,waktu_input) values ('" & kode & "','" & kode & "',1,1," & minStok & ",NOW());select LAST_INSERT_ID();")
        Skalar("insert into m_barang_detail (idrec_barang,idrec_satuan,urutan,qty_satuan,harga_beli,harga_jual) values (" & id & ",(select idrec from m_satuan where status=1 and nama_satuan='PCS'),1,1,700,1000)")
        Return id
    End Function

    <Fact>
    Public Sub DashboardDariMenuMenampilkanAngkaHariIni()
        ' A minimum of 5 with no stock entries is expected to put the product in the dashboard's
        ' min-stock grid.
        BarangBaru("FRM-MIN", 5)
        Skalar("insert into transaksi_head (kode_nota,waktu,jenis,grand_total_after,waktu_input) values ('FRM-DASH',NOW(),1,12345,NOW())")
        Dim utama = BukaUtama()
        Tangkap(Sub() utama.DashboardToolStripMenuItem.PerformClick())
        Dim dash = utama.MdiChildren.OfType(Of dashboard_form)().Single()
        ' The comparisons use >= because other notes dated today can also be counted.
        Assert.True(CInt(dash.lbJumlahNota.Text) >= 1)
        ' NumberStyles.Any lets the label text parse with group separators or a currency symbol.
        Assert.True(Double.Parse(dash.lbTotalJual.Text, Globalization.NumberStyles.Any) >= 12345)
        Assert.Contains(dash.dgvMinStok.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells("kode").Value) = "FRM-MIN")
        utama.Dispose()
    End Sub

    ' File > Dashboard on the dashboard already open since the login reads the day's figures again
    <Fact>
    Public Sub DashboardTerbukaDibacaUlangDariMenu()
        Dim utama = BukaUtama()
        ' BukaUtama already leaves one dashboard open, which is read here before new data is
        ' added.
        Dim dash = utama.MdiChildren.OfType(Of dashboard_form)().Single()
        Dim nota = CInt(dash.lbJumlahNota.Text)
        Dim kas = Double.Parse(dash.lbKasMasuk.Text, Globalization.NumberStyles.Any)
        Skalar("insert into transaksi_head (kode_nota,waktu,jenis,grand_total_after,waktu_input) values ('FRM-DASH2',NOW(),1,5000,NOW())")
        ' A status 1 money row of 7000 should raise the cash-in figure by exactly that amount.
        Skalar("insert into transaksi_uang (kode_trx,waktu,`status`,nominal,waktu_input) values ('FRM-KAS',NOW(),1,7000,NOW())")
        Tangkap(Sub() utama.DashboardToolStripMenuItem.PerformClick())
        Assert.Equal(nota + 1, CInt(dash.lbJumlahNota.Text))
        Assert.Equal(kas + 7000, Double.Parse(dash.lbKasMasuk.Text, Globalization.NumberStyles.Any))
        utama.Dispose()
    End Sub

    <Fact>
    Public Sub ImportMenyimpanNotaDanMenolakBarangTakDikenal()
        Dim idBarang = BarangBaru("FRM-IMP", 0)
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "frm_import.xlsx")
        Dim wb As New NPOI.XSSF.UserModel.XSSFWorkbook()
        Dim sheet = wb.CreateSheet("Jual")
        ' Row 0 is the header. The second data row names a product that does not exist and must be
        ' rejected.
        Dim isi = {New Object() {"Nota", "Tanggal", "Customer", "Barang", "Satuan", "Qty", "Harga"},
                   New Object() {"FRM-IMP-1", "2024-03-05", "UMUM", "FRM-IMP", "PCS", 3, 1500},
                   New Object() {"FRM-IMP-2", "2024-03-05", "UMUM", "FRM-TIDAKADA", "PCS", 1, 1000}}
        For r = 0 To isi.Length - 1
            Dim baris = sheet.CreateRow(r)
            For c = 0 To 6
                ' Text goes in as string cells and numbers as numeric cells, the way a typed sheet
                ' would hold them.
                If TypeOf isi(r)(c) Is String Then baris.CreateCell(c).SetCellValue(CStr(isi(r)(c))) Else baris.CreateCell(c).SetCellValue(CDbl(isi(r)(c)))
            Next
        Next
        ' Using closes the stream, so the file is complete before ImportFile opens it.
        Using fs As New IO.FileStream(file, IO.FileMode.Create)
            wb.Write(fs)
        End Using

        Assert.True(CekLogin("admin", "admin"))
        Dim form As New import_excel
        form.Show()
        ' One note is saved and the unknown product's row goes to dtGagal.
        Assert.Equal(1, form.ImportFile(file))
        Assert.Equal("FRM-TIDAKADA", Assert.Single(form.dtGagal.Rows.Cast(Of DataRow)())("kode_barang"))
        ' The stored grand total is 3 x 1500 = 4500, and the note is flagged is_import.
        Dim idNota = Skalar("select idrec from transaksi_head where kode_nota='FRM-IMP-1' and jenis=1 and is_import=1 and grand_total_after=4500")
        Assert.False(String.IsNullOrEmpty(idNota))
        Assert.Equal("3", Skalar("select cast(qty as signed) from transaksi_detail where idnota=" & idNota & " and idbarang=" & idBarang))
        ' The sold quantity is also written to the stock card as an outgoing 3.
        Assert.Equal("3", Skalar("select cast(keluar as signed) from kartu_stok where idtransaksi=" & idNota & " and idbarang=" & idBarang))
        ' The rejected note leaves no head row at all.
        Assert.Equal("0", Skalar("select count(*) from transaksi_head where kode_nota='FRM-IMP-2'"))
        form.Dispose()
    End Sub

    <Fact>
    Public Sub SinkronCabangKeduaKaliTidakMenyalinApaApa()
        BarangBaru("FRM-SYNC", 0)
        ' The branch database gets empty copies of the four master tables through CREATE TABLE
        ' LIKE.
        Skalar("drop database if exists zenvovel_frm_cabang; create database zenvovel_frm_cabang;" &
               String.Concat({"m_satuan", "m_supp_cust", "m_barang", "m_barang_detail"}.Select(Function(t) "create table zenvovel_frm_cabang." & t & " like " & t & ";")))
        ' Copy keeps the change to NamaDB away from DtDaftarCabangLogin itself.
        Dim cabang = DtDaftarCabangLogin.Copy().Rows(0)
        cabang("NamaDB") = "zenvovel_frm_cabang"
        Dim form As New sinkronData
        form.Show()
        Assert.True(form.Sinkron(cabang) > 0)
        ' The copied product must join to its copied unit, so the detail's unit id has to match in
        ' the branch.
        Assert.Equal("PCS", Skalar("select s.nama_satuan from zenvovel_frm_cabang.m_barang b join zenvovel_frm_cabang.m_barang_detail d on d.idrec_barang=b.idrec join zenvovel_frm_cabang.m_satuan s on s.idrec=d.idrec_satuan where b.kodebarang='FRM-SYNC'"))
        ' A second run with nothing new copies zero rows.
        Assert.Equal(0, form.Sinkron(cabang))
        form.Dispose()
    End Sub

    <Fact>
    Public Sub KsgDisimpanDanDiubahDenganFasilitas()
        Dim idModel = Skalar("insert into m_satuan (nama_satuan,status,aktif,waktu_input) values ('FRM-MODEL',5,1,NOW());select LAST_INSERT_ID();")
        Dim baru As New tambah_ksg
        Tangkap(Sub() baru.Show())
        baru.TextBox1.Text = "KSG FRM"
        baru.ComboBox1.SelectedValue = CInt(idModel)
        baru.TextBox3.Text = "25000"
        ' Each line of the facility text is expected to become its own status 9 row under the new
        ' KSG.
        baru.TextBox4.Text = "Ganti Oli" & vbCrLf & "Servis"
        Assert.Equal({"KSG Tersimpan"}, Tangkap(Sub() baru.btSimpan.PerformClick()))
        Dim idKsg = Skalar("select idrec from m_satuan where status=9 and id_induk=" & idModel & " and komisi=25000 and nama_satuan='KSG FRM'")
        ' The rows are ordered by idrec, so the facilities come back in the order they were typed.
        Assert.Equal("Ganti Oli, Servis", Skalar("select group_concat(nama_satuan order by idrec separator ', ') from m_satuan where status=9 and id_induk=" & idKsg))

        ' In edit mode the form loads the existing KSG by idEdit and shows its model.
        Dim ubah As New tambah_ksg With {.StatusEdit = True, .idEdit = CInt(idKsg)}
        Tangkap(Sub() ubah.Show())
        Assert.Equal("FRM-MODEL", ubah.ComboBox1.Text)
        ubah.TextBox4.Text = "Servis"
        Tangkap(Sub() ubah.btSimpan.PerformClick())
        ' Saving with a single facility line leaves only that child row under the KSG.
        Assert.Equal("Servis", Skalar("select group_concat(nama_satuan) from m_satuan where status=9 and id_induk=" & idKsg))
    End Sub

    <Fact>
    Public Sub KsgKeduaUntukModelYangSamaDitolak()
        Dim idModel = Skalar("insert into m_satuan (nama_satuan,status,aktif,waktu_input) values ('FRM-MODEL2',5,1,NOW());select LAST_INSERT_ID();")
        ' An existing KSG for this model causes the new one to be refused on save.
        Skalar("insert into m_satuan (nama_satuan,status,aktif,id_induk,komisi) values ('KSG LAMA',9,1," & idModel & ",10000)")
        Dim form As New tambah_ksg
        Tangkap(Sub() form.Show())
        form.TextBox1.Text = "KSG BARU"
        form.ComboBox1.SelectedValue = CInt(idModel)
        Assert.Equal({"KSG untuk model ini sudah ada"}, Tangkap(Sub() form.btSimpan.PerformClick()))
        Assert.Equal("0", Skalar("select count(*) from m_satuan where nama_satuan='KSG BARU'"))
        form.Dispose()
    End Sub

    <Fact>
    Public Sub ClearTempDariMenuMenghapusFileRpt()
        ' A leftover .rpt file in the temp folder is what the cleanup is expected to remove.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "frm_sisa.rpt")
        IO.File.WriteAllText(file, "x")
        Dim utama = BukaUtama()
        Assert.Equal({"Selesai Bersih File Temp"}, Tangkap(Sub() utama.ClearTempFolderToolStripMenuItem.PerformClick()))
        Assert.False(IO.File.Exists(file))
        utama.Dispose()
    End Sub
    <Fact>
    Public Sub ExportDaftarDibacaKembaliSelDemiSel()
        Dim daftar = BukaDaftar(BukaUtama(), "SatuanToolStripMenuItem")
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "frm_export.xlsx")
        TulisExcel(daftar.DataGridView1, file)
        ' The sheet follows the grid's visible columns in display order, so sheet column c maps to
        ' the c-th of these.
        Dim kolom = daftar.DataGridView1.Columns.Cast(Of DataGridViewColumn)().Where(Function(k) k.Visible).OrderBy(Function(k) k.DisplayIndex).ToList()
        Using fs As New IO.FileStream(file, IO.FileMode.Open)
            Dim sheet = New NPOI.XSSF.UserModel.XSSFWorkbook(fs).GetSheetAt(0)
            For c = 0 To kolom.Count - 1
                Assert.Equal(kolom(c).HeaderText, sheet.GetRow(0).GetCell(c).ToString())
                For r = 0 To daftar.DataGridView1.Rows.Count - 1
                    Dim sel = daftar.DataGridView1.Rows(r).Cells(kolom(c).Index)
                    ' Sheet row 0 holds the headers, which shifts grid row r to sheet row r + 1.
                    Dim xl = sheet.GetRow(r + 1).GetCell(c)
                    ' Numeric cells are compared as numbers, and all other cells against the
                    ' grid's formatted text.
                    If xl.CellType = NPOI.SS.UserModel.CellType.Numeric Then
                        Assert.Equal(Convert.ToDouble(sel.Value), xl.NumericCellValue)
                    Else
                        Assert.Equal(Convert.ToString(sel.FormattedValue), xl.StringCellValue)
                    End If
                Next
            Next
        End Using
        ' The main form is reached through MdiParent because BukaUtama's result was not kept.
        daftar.MdiParent.Dispose()
    End Sub

    ' About shows the company and the database version; Update Apps finds the database current; Status Bar and Close All
    <Fact>
    Public Sub TentangUpdateDanJendela()
        Dim utama = BukaUtama()
        Dalam(Of AboutBox1)(Sub() utama.AboutToolStripMenuItem.PerformClick(),
                            Sub(f)
                                Assert.Equal(NamaPerusahaan, f.lbPerusahaan.Text)
                                ' The About box shows the database version at the end of the
                                ' version label.
                                Assert.EndsWith("(Database v.34)", f.lbVersi.Text)
                            End Sub)
        Assert.Equal({"Sudah Versi Terbaru"}, Tangkap(Sub() utama.UpdateVersiToolStripMenuItem.PerformClick()))
        utama.StatusBarToolStripMenuItem.PerformClick()
        Assert.False(utama.StatusStrip.Visible)
        BukaDaftar(utama, "SatuanToolStripMenuItem")
        BukaDaftar(utama, "GudangToolStripMenuItem")
        Assert.NotEmpty(utama.MdiChildren)
        ' Close All is expected to close every MDI child opened above.
        utama.CloseAllToolStripMenuItem.PerformClick()
        Assert.Empty(utama.MdiChildren)
        utama.Dispose()
    End Sub

    ' the customer lookup of a sales invoice makes a new customer through Buat Baru, finds it, and the invoice takes it when chosen
    <Fact>
    Public Sub CariCustomerBuatBaruDitemukanDanDipilih()
        Dim utama = BukaUtama()
        Dim daftar = BukaDaftar(utama, "SalesInvoiceToolStripMenuItem")
        ' dipilih is set inside the nested handlers and read once they return.
        Dim dipilih = ""
        Tangkap(Sub() Dalam(Of transakiForm)(Sub() daftar.tsbTambah.PerformClick(),
                                             Sub(f)
                                                 Dalam(Of cariItem)(Sub() f.btCariSupCust.PerformClick(), Sub(c) BuatCustomerLaluPilih(c, "FRM-CARI", "FRM CARI BARU"))
                                                 dipilih = f.cbKodeCustomer.Text & "|" & f.cbNamaCustomer.Text
                                             End Sub))
        Assert.Equal("1", Skalar("select count(*) from m_supp_cust where status=1 and kode='FRM-CARI' and nama='FRM CARI BARU'"))
        ' The name combo shows the customer name followed by its code in brackets.
        Assert.Equal("FRM-CARI|FRM CARI BARU (FRM-CARI)", dipilih)
        utama.Dispose()
    End Sub
End Class
