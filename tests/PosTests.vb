''' <summary>Transaksi &gt; POS and POS (Tanpa Harga), as the admin: the window as TampilkanPOS opens it, paid through bayarPOS.</summary>
Public Class PosTests
    Private Shared utama As MDIParent1

    Public Sub New()
        SiapDatabase()
        If utama Is Nothing Then
            Dim login As New LoginForm1
            Tangkap(Sub() login.Show())
            login.UsernameTextBox.Text = "admin"
            login.PasswordTextBox.Text = "admin"
            Tangkap(Sub() login.OK.PerformClick())
            utama = Application.OpenForms.OfType(Of MDIParent1)().Single()
        End If
    End Sub

    ''' <summary>An item of the test's own: one PCS unit at harga, opening stock stok.</summary>
    Private Shared Function Barang(kode As String, harga As Double, stok As Double) As Integer
        Dim id = CInt(Skalar("insert into m_barang (kodebarang,nama_barang,statusbarangjasa,aktif,komisi,waktu_input) values ('" & kode & "','BARANG " & kode & "',1,1,0,now());select last_insert_id();"))
        Skalar("insert into m_barang_detail (idrec_barang,idrec_satuan,urutan,qty_satuan,harga_beli,harga_jual,harga_jual2,harga_jual3,harga_jual4,harga_jual5,barcode) values (" & id & ",(select idrec from m_satuan where nama_satuan='PCS' and status=1),1,1," & harga / 2 & "," & harga & "," & harga & "," & harga & "," & harga & "," & harga & ",'" & kode & "');select 1;")
        Skalar("insert into kartu_stok (idtransaksi,awal,masuk,keluar,akhir,idbarang,waktu,idgudang) values (0,0," & stok & ",0,0," & id & ",now(),(select idrec from m_satuan where status=3 and default_pakai=1));select 1;")
        Return id
    End Function

    ''' <summary>Raises KeyDown on the control as a key press would (the form's KeyPreview handler for the form itself).</summary>
    Private Shared Sub Tekan(c As Control, k As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    ''' <summary>Runs pemicu; once a form T is shown meanwhile, aksi runs on it. Message boxes are closed; their texts are returned.</summary>
    Private Shared Function SaatTerbuka(Of T As Form)(pemicu As Action, aksi As Action(Of T)) As List(Of String)
        Return Tangkap(Sub()
                           Using w As New Timer With {.Interval = 50}
                               AddHandler w.Tick, Sub()
                                                      Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                                      If f Is Nothing Then Return
                                                      w.Stop()
                                                      aksi(f)
                                                  End Sub
                               w.Start()
                               pemicu()
                           End Using
                       End Sub)
    End Function

    Private Shared Function BukaPOS(Optional tanpaHarga As Boolean = False) As pos
        Tangkap(Sub() If tanpaHarga Then utama.POSSJToolStripMenuItem.PerformClick() Else utama.POSToolStripMenuItem.PerformClick())
        Dim p = Application.OpenForms.OfType(Of pos)().Last()
        p.btDefaultCust.PerformClick()
        p.btDefaultSales.PerformClick()
        Return p
    End Function

    ''' <summary>Scans the code and enters the quantity, as the cashier does.</summary>
    Private Shared Function Scan(p As pos, kode As String, qty As Double, Optional diskon As String = "") As List(Of String)
        Return Tangkap(Sub()
                           p.tbkodebarangbarcode.Text = kode
                           Tekan(p.tbkodebarangbarcode, Keys.Enter)
                           p.tbqty.Text = qty
                           If diskon <> "" Then p.tbdiskon.Text = diskon
                           Tekan(p.tbqty, Keys.Enter)
                       End Sub)
    End Function

    Private Shared Function NotaDari(idBarang As Integer) As String
        Return Skalar("select ifnull(max(idnota),0) from transaksi_detail where idbarang=" & idBarang)
    End Function

    <Fact>
    Public Sub JualTunaiDuaBarang()
        Dim a = Barang("POSA1", 10000, 10)
        Dim b = Barang("POSB1", 2500, 10)
        Dim p = BukaPOS()
        Assert.Empty(Scan(p, "POSA1", 1))
        Assert.Empty(Scan(p, "POSB1", 2))
        Assert.Equal(2, p.DataGridView1.Rows.Count)
        Assert.Equal("15,000", p.LabelNominalAtas.Text)

        Dim pesan = SaatTerbuka(Of bayarPOS)(Sub() Tekan(p, Keys.F10), Sub(f)
                                                                         f.Button6.PerformClick()
                                                                         f.btSimpan.PerformClick()
                                                                     End Sub)
        Dim nota = NotaDari(a)
        Assert.Equal(nota, NotaDari(b))
        Assert.Equal("15000.000", Skalar("select grand_total_after from transaksi_head where jenis=1 and idrec=" & nota))
        Assert.Equal("1.000", Skalar("select sum(keluar) from kartu_stok where idbarang=" & a & " and idtransaksi=" & nota))
        Assert.Equal("2.000", Skalar("select sum(keluar) from kartu_stok where idbarang=" & b & " and idtransaksi=" & nota))
        Assert.Equal("100000.000", Skalar("select nominal from transaksi_uang where status=1 and id_reftrx=" & nota))
        Assert.Equal("85000.000", Skalar("select nominal from transaksi_uang where status=2 and keterangan='KEMBALIAN POS' and id_reftrx=" & nota))
        Assert.Contains(pesan, Function(m) m.StartsWith("Payment "))
        Assert.Equal(0, p.DataGridView1.Rows.Count)
        p.Close()
    End Sub
End Class
