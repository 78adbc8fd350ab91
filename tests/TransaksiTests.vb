''' <summary>Sales, purchase and stock documents (jobs 27-33, 55, 74, 75): transakiForm as its list opens it
''' (master_satuan with DariMana set, Tambah; Edit = PanggilTransaksi of the row), the admin logged in.</summary>
Public Class TransaksiTests
    Implements IDisposable

    Private ReadOnly login As LoginForm1
    Private ReadOnly utama As MDIParent1
    Private Shared pelanggan, pemasok, sales As Integer

    Public Sub New()
        SiapDatabase()
        If pelanggan = 0 Then
            pelanggan = Sql("insert into m_supp_cust (kode,nama,alamat,status,aktif,level_harga) values ('TRXC','TRX PELANGGAN','JL TRX',1,1,1)")
            pemasok = Sql("insert into m_supp_cust (kode,nama,alamat,status,aktif) values ('TRXS','TRX PEMASOK','JL PASOK',2,1)")
            sales = CInt(Skalar("select idrec from m_supp_cust where kode='SALES' and status=3"))
        End If
        login = New LoginForm1
        Tangkap(Sub() login.Show())
        Do While login.BackgroundWorker1.IsBusy
            Application.DoEvents()
        Loop
        login.UsernameTextBox.Text = "admin"
        login.PasswordTextBox.Text = "admin"
        Tangkap(Sub() login.OK.PerformClick())
        utama = Application.OpenForms.OfType(Of MDIParent1)().Single()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub

    Private Shared Function Sql(q As String) As Integer
        Return DataExecuteDML(q & ";select last_insert_id();")
    End Function

    ''' <summary>An item with one PCS unit (buy hbeli, sell hjual) and stok in the default warehouse since yesterday.</summary>
    Private Shared Function Barang(kode As String, hbeli As Double, hjual As Double, stok As Double) As Integer
        Dim id = Sql("insert into m_barang (kodebarang,nama_barang,statusbarangjasa,aktif,komisi) values ('" & kode & "','BARANG " & kode & "',1,1,0)")
        Sql("insert into m_barang_detail (idrec_barang,idrec_satuan,urutan,qty_satuan,harga_beli,harga_jual,harga_jual2,harga_jual3,harga_jual4,harga_jual5) values (" & id &
            ",(select idrec from m_satuan where nama_satuan='PCS' and status=1),1,1," & hbeli & "," & hjual & "," & hjual & "," & hjual & "," & hjual & "," & hjual & ")")
        Sql("insert into kartu_stok (idtransaksi,masuk,keluar,idbarang,waktu,idgudang) values (0," & stok & ",0," & id & ",now()-interval 1 day,(select idrec from m_satuan where status=3 and default_pakai=1))")
        Return id
    End Function

    Private Shared Function Stok(idBarang As Integer) As Double
        Return CDbl(Skalar("select sum(masuk)-sum(keluar) from kartu_stok where idbarang=" & idBarang))
    End Function

    Private Shared Function NotaDari(idBarang As Integer) As Integer
        Return CInt(Skalar("select ifnull(max(idnota),0) from transaksi_detail where idbarang=" & idBarang))
    End Function

    Private Function BukaDaftar(menu As ToolStripMenuItem) As master_satuan
        Tangkap(Sub() menu.PerformClick())
        Return utama.MdiChildren.OfType(Of master_satuan)().Last()
    End Function

    ''' <summary>Runs buka; once transakiForm shows (modal), runs isi on it and closes it if still open. Returns the messages.</summary>
    Private Shared Function Nota(buka As Action, isi As Action(Of transakiForm)) As List(Of String)
        Dim dijalankan = False
        Dim salah As Exception = Nothing
        Dim pesan = Tangkap(Sub()
                                Using tm As New Timer With {.Interval = 50}
                                    AddHandler tm.Tick, Sub()
                                                            Dim f = Application.OpenForms.OfType(Of transakiForm)().FirstOrDefault(Function(x) x.Visible)
                                                            If f Is Nothing Then Return
                                                            tm.Stop()
                                                            dijalankan = True
                                                            Try
                                                                isi(f)
                                                            Catch ex As Exception
                                                                salah = ex
                                                            End Try
                                                            If f.Visible Then f.Close()
                                                        End Sub
                                    tm.Start()
                                    buka()
                                End Using
                            End Sub)
        If salah IsNot Nothing Then Throw New Exception("di transakiForm", salah)
        Assert.True(dijalankan, "transakiForm tidak terbuka")
        Return pesan
    End Function

    Private Shared Sub Tekan(c As Control, k As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    ''' <summary>Types the code, Enter, the quantity, Enter: one line, as the user adds it.</summary>
    Private Shared Sub Ketik(f As transakiForm, kode As String, qty As Double)
        f.tbkodebarangbarcode.Text = kode
        Tekan(f.tbkodebarangbarcode, Keys.Enter)
        f.tbqty.Text = qty
        Tekan(f.tbqty, Keys.Enter)
    End Sub

    ''' <summary>Types nilai into a grid cell and leaves it, as the user does.</summary>
    Private Shared Sub Isi(dgv As DataGridView, baris As Integer, kolom As String, nilai As Object)
        dgv.CurrentCell = dgv.Rows(baris).Cells(kolom)
        dgv.CurrentCell.Value = nilai
        GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, {New DataGridViewCellEventArgs(dgv.CurrentCell.ColumnIndex, baris)})
    End Sub

    Private Shared Sub Kepala(f As transakiForm, idSuppCust As Integer)
        f.cbKodeCustomer.SelectedValue = idSuppCust
        f.cbKodeSales.SelectedValue = sales
    End Sub

    <Fact>
    Public Sub JualDuaBarisBukaLagiUbahDanCetak()
        Dim a = Barang("TRXJ1", 4000, 10000, 20), b = Barang("TRXJ2", 1000, 2500, 20)
        Dim daftar = BukaDaftar(utama.SalesInvoiceToolStripMenuItem)
        Dim pesan = Nota(Sub() daftar.tsbTambah.PerformClick(),
                         Sub(f)
                             Kepala(f, pelanggan)
                             Assert.Equal("JL TRX", f.tbAlamatCustomer.Text)
                             Ketik(f, "TRXJ1", 2)
                             Ketik(f, "TRXJ2", 4)
                             f.tbdiskonpersen.Text = "10%"
                             f.SimpanDanTutupToolStripMenuItem.PerformClick()
                         End Sub)
        Dim id = NotaDari(a)
        Assert.Equal(1, pesan.Count)
        Assert.Equal("1|" & pelanggan & "|30000.000|3000.000|27000.000", Skalar("select concat_ws('|',jenis,id_suppcust,total,diskon_persen_nominal,grand_total_after) from transaksi_head where idrec=" & id))
        Assert.Equal("2:20000.000:0,4:10000.000:0", Skalar("select group_concat(concat_ws(':',qty+0,grand_total,is_ksg) order by urutan) from transaksi_detail where idnota=" & id))
        Assert.Equal(18, Stok(a))
        Assert.Equal(16, Stok(b))

        pesan = Nota(Sub() daftar.PanggilTransaksi("salesinvoice", True, id, False),
                     Sub(f)
                         Assert.Equal(pelanggan, f.cbKodeCustomer.SelectedValue)
                         Assert.Equal(2, f.DataGridView1.Rows.Count)
                         Isi(f.DataGridView1, 0, "qty", 3)
                         f.SimpanStandbyToolStripMenuItem.PerformClick()
                         f.PreviewNotaJualToolStripMenuItem.PerformClick()
                     End Sub)
        Assert.Equal(1, pesan.Count)
        Assert.Equal("40000.000", Skalar("select total from transaksi_head where idrec=" & id))
        Assert.Equal(17, Stok(a))
        Dim cetak = Application.OpenForms.OfType(Of ReportViewerForm)().Single()
        Dim doc = DirectCast(cetak.CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Assert.Equal(2, doc.Database.Tables("pos_bengkel_detail_item").DataTable.Rows.Count)
    End Sub

End Class
