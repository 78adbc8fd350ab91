Partial Public Class pos
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        LabelWaktuPOS.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
    End Sub

    ''' <summary>
    ''' Mirror of cbNamaCust_SelectedIndexChanged: dariNamaCust stops the name box's change from
    ''' bouncing back here.
    ''' </summary>
    Private Sub cbKodeCust_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbKodeCust.SelectedIndexChanged
        If SelesaiLoadPertama Then
            If dariNamaCust Then Exit Sub
            dariKodeCust = True
            cbNamaCust.SelectedValue = cbKodeCust.SelectedValue
            dariKodeCust = False
            cariCust()
        End If
    End Sub

    ''' <summary>
    ''' Code and name boxes show the same salesperson; dariKodeSales/dariNamaSales stop the other
    ''' box's change from coming back here.
    ''' </summary>
    Private Sub cbSales_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbKodeSales.SelectedIndexChanged, cbNamaSales.SelectedIndexChanged
        If Not SelesaiLoadPertama Or dariKodeSales Or dariNamaSales Then Exit Sub
        If sender Is cbKodeSales Then
            dariKodeSales = True
            cbNamaSales.SelectedValue = cbKodeSales.SelectedValue
            dariKodeSales = False
        Else
            dariNamaSales = True
            cbKodeSales.SelectedValue = cbNamaSales.SelectedValue
            dariNamaSales = False
        End If
    End Sub

    Private Sub cbKodeSales_KeyDown(sender As Object, e As KeyEventArgs) Handles cbKodeSales.KeyDown
        If e.KeyData = Keys.Enter Then tbkodebarangbarcode.Focus()
    End Sub

    Private Sub btDefaultCust_Click(sender As Object, e As EventArgs) Handles btDefaultCust.Click
        ' The change of selection loads the customer through cbKodeCust_SelectedIndexChanged. The
        ' combo's values are Integer idrecs, which a String key does not match.
        cbKodeCust.SelectedValue = CInt(var_default_Kode_cust)
    End Sub

    Private Sub btDefaultSales_Click(sender As Object, e As EventArgs) Handles btDefaultSales.Click
        cbKodeSales.SelectedValue = CInt(var_default_Kode_Sales)
    End Sub

    Private Sub btCariCustomer_Click(sender As Object, e As EventArgs) Handles btCariCustomer.Click
        CariCustVarPOS = ""
        Using cari As New cariItem
            cari.Darimana = "customer"
            cari.ShowDialog()
        End Using
        If PerluRefresh Then
            LoadCust(dtCust1, cbNamaCust, cbKodeCust, "salesinvoice")
            PerluRefresh = False
        End If
        If CariCustVarPOS <> "" Then cbKodeCust.SelectedValue = CInt(CariCustVarPOS)
        CariCustVarPOS = ""
    End Sub

    Private Sub btCariSales_Click(sender As Object, e As EventArgs) Handles btCariSales.Click
        cariVarSales = ""
        Using cari As New cariItem
            cari.Darimana = "pegawai"
            cari.ShowDialog()
        End Using
        If PerluRefresh Then
            LoadDaftarSales(dtDaftarSales, cbNamaSales, cbKodeSales)
            PerluRefresh = False
        End If
        ' The staff search hands back the kode, which is what cbKodeSales shows.
        If cariVarSales <> "" Then cbKodeSales.SelectedIndex = cbKodeSales.FindStringExact(cariVarSales)
        cariVarSales = ""
    End Sub

    Private Sub btLihatProfile_Click(sender As Object, e As EventArgs) Handles btLihatProfile.Click
        Using profil As New tambah_customer
            profil.StatusEdit = True
            profil.idEdit = IDCustomer
            profil.Darimana = "customer"
            profil.btSimpan.Enabled = False
            profil.ShowDialog()
        End Using
    End Sub

    Private Sub cbJenisKendaraan_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbJenisKendaraan.SelectedIndexChanged
        LoadTipeKendaraan()
    End Sub

    Private Sub cbKSG_CheckedChanged(sender As Object, e As EventArgs) Handles cbKSG.CheckedChanged
        ' NumericUpDown1 is the KSG number (ksg_ke), only meaningful on a KSG service.
        NumericUpDown1.Enabled = cbKSG.Checked
    End Sub

    Private Sub tbPlatNomer_KeyDown(sender As Object, e As KeyEventArgs) Handles tbPlatNomer.KeyDown
        If e.KeyData = Keys.Enter Then FillHistory()
    End Sub

    Private Sub tbPlatNomer_Leave(sender As Object, e As EventArgs) Handles tbPlatNomer.Leave
        FillHistory()
    End Sub

    Private Sub tbPlatNomer_TextChanged(sender As Object, e As EventArgs) Handles tbPlatNomer.TextChanged
        ' The last-service km shown belongs to the previous plate until it is looked up again.
        TextBox1.Text = 0
        Label22.Text = ""
    End Sub

    ''' <summary>
    ''' The open note as bayarPOS takes it: head values plus the line and stock-card SQL, with
    ''' xx11xx standing for the note's idrec. The held note is saved from the same values.
    ''' </summary>
    Function NotaUntukBayar() As bayarPOS
        DataGridView1.EndEdit()
        CekJamServer()
        Dim waktu As String = Format(JamServer, "yyyy-MM-dd HH:mm:ss")
        Dim detail As String = ""
        Dim stok As String = ""
        Dim tambahan As String = ""
        For i As Integer = 0 To dtPOSTransaksi.Rows.Count - 1
            Dim r As DataRow = dtPOSTransaksi(i)
            ' Lines taken from the item search carry no warehouse; they go to the default one.
            Dim gudang As String = If(IsDBNull(r("idgudang")), "(select idrec from m_satuan where status=3 and default_pakai=1)", SqlAngka(r("idgudang")))
            detail &= If(i = 0, "", ",") & "(xx11xx," & SqlAngka(r("idbarang")) & "," & SqlAngka(r("qty")) & "," & SqlAngka(r("harga")) & "," & SqlAngka(r("idsatuan")) & "," & SqlAngka(r("qty_satuan")) _
                & "," & fungsi_replace_persendiskon(r("diskon")) & "," & SqlAngka(r("diskon_rupiah")) & "," & SqlAngka(r("total")) & ",'" & waktu & "'," & SqlAngka(r("harga_beli")) _
                & "," & SqlAngka(r("diskon_qty")) & "," & SqlAngka(r("diskon_rupiah_qty")) & "," & SqlAngka(r("diskon_rupiah_global")) & "," & gudang & "," & (i + 1) _
                & "," & SqlAngka(r("komisi")) & "," & SqlAngka(r("hasil_komisi")) & "," & SqlAngka(r("is_ksg")) & "," & SqlAngka(r("id_serialnumber")) & "," & SqlAngka(r("level_harga")) _
                & "," & If(r("is_promo").Equals(True), 1, 0) & ")"
            If r("jenis") = "ITEM" Then
                stok &= If(stok = "", "", ",") & "(xx11xx,0,0," & SqlAngka(r("total_qty_satuan")) & ",0," & SqlAngka(r("idbarang")) & ",'" & waktu & "'," & gudang & ")"
                tambahan &= PotongStokExpiredFIFO(r("idbarang"), r("qty"), 0, r("satuan"), 0)
            End If
            If antiNullString(r("serial_number")) <> "" Then tambahan &= UpdatePakaiSN(0, 0, "xx11xx", r("id_serialnumber"))
        Next

        Dim nota As New bayarPOS
        nota.TotalTPOS = antiNullNumber(dtPOSTransaksi.Compute("SUM(total)", ""))
        nota.idCustomer_bayarPOS = cbKodeCust.SelectedValue
        nota.idSalesBayar = antiNullNumber(cbKodeSales.SelectedValue)
        nota.IDTeknisivar = antiNullNumber(cbNamaTeknisi.SelectedValue)
        nota.IDTipeKendaraanVar = antiNullNumber(cbTipeKendaraan.SelectedValue)
        nota.idJenisKendaraan = antiNullNumber(cbJenisKendaraan.SelectedValue)
        nota.KMSekarangVar = Val(tbKMSekarang.Text)
        nota.NoPlatVar = tbPlatNomer.Text
        nota.NoRangkaVar = tbNoRangka.Text
        nota.NoMesinVar = tbNoMesin.Text
        nota.isKSG = If(cbKSG.Checked, 1, 0)
        nota.var_KSG_Ke = NumericUpDown1.Value
        nota.QueriDetailItem = "insert into transaksi_detail (idnota,idbarang,qty,harga,idsatuan,qty_satuan,diskon_persen1,diskon_persen_nominal_1,grand_total,waktu_input,hbeli" _
            & ",diskon_qty,diskon_qty_nominal,diskon_rupiah,idgudang,urutan,komisi,hasil_komisi,is_ksg,id_serialnumber,level_harga,is_promo) values " & detail & ";"
        nota.QueriPotongStok = If(stok = "", "", "insert into kartu_stok (idtransaksi,awal,masuk,keluar,akhir,idbarang,waktu,idgudang) values " & stok & ";") & tambahan
        Return nota
    End Function

    ''' <summary>
    ''' True when the note has lines and a customer, as paying and holding both need.
    ''' </summary>
    Function NotaBolehSimpan() As Boolean
        If dtPOSTransaksi.Rows.Count = 0 Then
            msgboxError("Tidak ada rincian data, Data Tidak dapat disimpan")
            Return False
        End If
        If cbKodeCust.SelectedValue = Nothing Then
            msgboxError("Harap isi customer dahulu")
            Return False
        End If
        Return True
    End Function

    Private Sub btBayarNota_Click(sender As Object, e As EventArgs) Handles btBayarNota.Click
        If Not NotaBolehSimpan() Then Exit Sub
        PaymentSukses = False
        Using bayar As bayarPOS = NotaUntukBayar()
            bayar.ShowDialog()
        End Using
        ' bayarPOS raises PaymentSukses once the note is saved; the screen is then ready for the
        ' next customer.
        If PaymentSukses Then
            PaymentSukses = False
            BersihTombolTotal()
        End If
    End Sub

    ''' <summary>
    ''' A held note is saved as a sales order (jenis 10) with its lines and no stock movement;
    ''' cariItem's "tunda" mode lists these.
    ''' </summary>
    Private Sub btTunda_Click(sender As Object, e As EventArgs) Handles btTunda.Click
        If Not NotaBolehSimpan() Then Exit Sub
        Using n As bayarPOS = NotaUntukBayar()
            Dim kodeNota As String = NoNotaJualBeli(JamServer, "salesorder")
            Dim idTunda As Integer = DataExecuteDML(QueriInsertHeadPOS(10, n.idSalesBayar, kodeNota, n.TotalTPOS, "0", 0, n.idCustomer_bayarPOS, 0, n.TotalTPOS, Format(JamServer, "yyyy-MM-dd"),
                n.IDTipeKendaraanVar, n.IDTeknisivar, n.NoPlatVar, n.NoRangkaVar, n.KMSekarangVar, n.NoMesinVar, n.idJenisKendaraan, n.isKSG, 0, 0, 0, n.var_KSG_Ke), False)
            If idTunda > 0 Then
                DataExecuteDML(n.QueriDetailItem.Replace("xx11xx", idTunda), False)
                msgboxInfo("Nota " & kodeNota & " Ditunda")
                BersihTombolTotal()
            Else
                msgboxError("Nota Gagal Ditunda")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Brings a held note back onto the screen, replacing the open lines, and takes it off the
    ''' held list.
    ''' </summary>
    Private Sub btPanggilYangTunda_Click(sender As Object, e As EventArgs) Handles btPanggilYangTunda.Click
        CariKodeNotaVarPOS = ""
        Using cari As New cariItem
            cari.Darimana = "tunda"
            cari.ShowDialog()
        End Using
        If CariKodeNotaVarPOS = "" Then Exit Sub
        Dim idTunda As Integer = CariKodeNotaVarPOS
        CariKodeNotaVarPOS = ""

        Dim dtHead As New DataTable
        LoadTable(QueriCari("id_suppcust,id_petugas,plat_nomer,no_rangka,no_mesin,km_sekarang,id_jeniskendaraan,id_tipekendaraan,id_teknisi,is_ksg,ksg_ke", "transaksi_head", "idrec=" & idTunda), dtHead)
        If dtHead.Rows.Count = 0 Then Exit Sub

        BersihTombolTotal()
        cbKodeCust.SelectedValue = dtHead(0)("id_suppcust")
        cbKodeSales.SelectedValue = dtHead(0)("id_petugas")
        cbJenisKendaraan.SelectedValue = dtHead(0)("id_jeniskendaraan")
        cbTipeKendaraan.SelectedValue = dtHead(0)("id_tipekendaraan")
        cbNamaTeknisi.SelectedValue = dtHead(0)("id_teknisi")
        tbPlatNomer.Text = antiNullString(dtHead(0)("plat_nomer"))
        tbNoRangka.Text = antiNullString(dtHead(0)("no_rangka"))
        tbNoMesin.Text = antiNullString(dtHead(0)("no_mesin"))
        tbKMSekarang.Text = antiNullNumber(dtHead(0)("km_sekarang"))
        cbKSG.Checked = antiNullNumber(dtHead(0)("is_ksg")) = 1
        NumericUpDown1.Value = antiNullNumber(dtHead(0)("ksg_ke"))

        ' Columns named as in BuatTable, so the lines load straight into the note's table. The line
        ' discount comes back as its rupiah value per unit, which gives the same total.
        Dim q As String = "select if(b.statusbarangjasa=1,'ITEM','JASA') as jenis,b.kodebarang,b.nama_barang,d.qty,s.nama_satuan as satuan,d.harga" _
            & ",d.diskon_persen_nominal_1 as diskon,d.diskon_persen_nominal_1 as diskon_rupiah,d.diskon_qty,d.diskon_qty_nominal as diskon_rupiah_qty,d.diskon_rupiah as diskon_rupiah_global" _
            & ",d.grand_total as total,d.hbeli as harga_beli,ifnull((select barcode from m_barang_detail where idrec_barang=d.idbarang and idrec_satuan=d.idsatuan limit 1),'') as barcode" _
            & ",d.urutan,d.idbarang,d.idsatuan,d.komisi,d.hasil_komisi,d.is_ksg,d.id_serialnumber,'' as serial_number,d.level_harga,d.qty_satuan,d.qty*d.qty_satuan as total_qty_satuan" _
            & ",(select nama_satuan from m_satuan where idrec=(select idrec_satuan from m_barang_detail where idrec_barang=d.idbarang order by urutan limit 1)) as satuan_kecil,d.idgudang,d.is_promo=1 as is_promo" _
            & " from transaksi_detail d join m_barang b on b.idrec=d.idbarang left join m_satuan s on s.idrec=d.idsatuan where d.idnota=" & idTunda & " order by d.urutan"
        LoadTable(q, dtPOSTransaksi)
        DataExecuteDML("delete from transaksi_detail where idnota=" & idTunda & ";delete from transaksi_head where idrec=" & idTunda & " and jenis=10;", False)
        HitungTotalDGV()
    End Sub

    Private Sub btPrintUlang_Click(sender As Object, e As EventArgs) Handles btPrintUlang.Click
        Using tanya As New formTanyaPrint
            tanya.DariPrintUlang = True
            tanya.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' A sales return is its own document (jenis 5); it is made on the Sales Retur screen.
    ''' </summary>
    Private Sub btRetur_Click(sender As Object, e As EventArgs) Handles btRetur.Click
        Using retur As New transakiForm
            retur.DariMana = "salesretur"
            retur.ShowDialog()
        End Using
    End Sub
End Class
