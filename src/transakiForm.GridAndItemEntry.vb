Partial Public Class transakiForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Armada and sopir of expedition sales lines are picked from these, like gudang from cols.
    ''' </summary>
    Dim colsArmada As New DataGridViewComboBoxColumn
    ''' <summary>
    ''' Both columns are created once per form. PasangKolomCombo reattaches them after each rebind
    ''' and skips adding one when that same instance is already in the grid.
    ''' </summary>
    Dim colsSopir As New DataGridViewComboBoxColumn

#Region "tampilan grid"
    ''' <summary>
    ''' Before the data (False) the lookup tables are (re)loaded; both times the combo columns are
    ''' put in place and the columns shown/editable for DariMana are set, since rebinding the grid
    ''' regenerates its columns.
    ''' </summary>
    Sub UbahViewDGV(ByVal setelahLoad As Boolean)
        ' Expedition mode needs both a sales invoice and the expedition module. jual covers every
        ' DariMana that starts with "sales": invoice, order and retur.
        Dim expedisi As Boolean = DariMana = "salesinvoice" And Modul_Expedisi
        Dim jual As Boolean = DariMana.StartsWith("sales")
        If Not setelahLoad Then
            ' The lookup tables are reloaded only on the before-data pass. Warehouses are the
            ' active m_satuan rows of status 3, sorted by name.
            LoadTable("select idrec,nama_satuan from m_satuan where `status`=3 and aktif=1 order by nama_satuan", dtGudang)
            If expedisi Then
                ' Vehicles are the active m_supp_cust rows of status 4. The armada column shows
                ' kota, and jenis_armada carries the name of the vehicle's type from m_satuan.
                LoadTable("select idrec,kota,(select nama_satuan from m_satuan where idrec=m_supp_cust.id_jeniskendaraan) as jenis_armada from m_supp_cust where `status`=4 and aktif=1 order by kota", dtPlatNomer)
                ' A throwaway ComboBox is passed in; only the filled dtSopir is used here.
                loadSopirnya(New ComboBox, dtSopir)
            End If
        End If
        ' The gudang combo is bound to idgudang, so a cell holds the warehouse idrec while it
        ' shows the warehouse name.
        PasangKolomCombo(cols, "gudang", "idgudang", dtGudang, "nama_satuan")
        If expedisi Then
            PasangKolomCombo(colsArmada, "armada", "armada", dtPlatNomer, "kota")
            PasangKolomCombo(colsSopir, "sopir", "sopir", dtSopir, "nama")
        End If

        ' Each name is wrapped in commas and matched as ",name,", so only whole names match. For
        ' example, ",qty," does not match inside ",diskon_qty,". The leading comma lets the first
        ' name match too.
        Dim tampil As String = ",urutan,jenis,kodebarang,barcode,nama_barang,qty,satuan,status_retur_text,kode_nota,sisa_bisa_retur,stok_awal,stok_akhir,tanggal_expedisi,armada,sopir,jenis_armada,"
        ' Stock corrections show no price, discount or total columns.
        If Not (DariMana = "koreksistok" Or DariMana = "stokopname") Then tampil &= "harga,diskon,diskon_rupiah,diskon_qty,diskon_rupiah_qty,diskon_rupiah_global,total,"
        ' Expedition lines pick armada and sopir and do not show a warehouse column.
        If Not expedisi Then tampil &= "gudang,"
        ' The price level column is shown on sales only when the expedition module is off.
        If jual And Not Modul_Expedisi Then tampil &= "level_harga,"
        If jual And Modul_BengkelMotor Then tampil &= "komisi,hasil_komisi,is_ksg,"
        If jual And Modul_SNIMEI Then tampil &= "serial_number,"
        If jual And Umum_var_bisalihatprofit_dipenjualan Then tampil &= "harga_beli,total_beli,total_profit,"
        If jual And Modul_PromoPaket Then tampil &= "is_promo,"
        If DariMana = "buyinvoice" Then
            If Umum_Var_cb_tampil_check_hbeli_di_pembelian Then tampil &= "update_harga_beli,"
            If Umum_Var_cb_tampil_check_hjual_di_pembelian Then tampil &= "update_harga_jual,"
            If Umum_Var_cb_tampil_hjual_pembelian Then tampil &= "harga_jual,"
            If Umum_Var_cb_tampil_hjual2_pembelian Then tampil &= "harga_jual2,"
            If Umum_Var_cb_tampil_hjual3_pembelian Then tampil &= "harga_jual3,"
            If Umum_Var_cb_tampil_hjual4_pembelian Then tampil &= "harga_jual4,"
            If Umum_Var_cb_tampil_hjual5_pembelian Then tampil &= "harga_jual5,"
        End If

        ' Correction by final stock edits stok_akhir; qty then follows from it (CellEndEdit).
        Dim ubah As String = If(rbStokAkhirKoreksi.Checked, ",stok_akhir,", ",qty,") & "diskon,diskon_qty,diskon_rupiah_global,gudang,is_ksg,tanggal_expedisi,armada,sopir,update_harga_beli,update_harga_jual,harga_jual,harga_jual2,harga_jual3,harga_jual4,harga_jual5,"
        ' The price and level columns become editable only when the matching disable setting is
        ' off.
        If Not Umum_Var_disable_edit_harga Then ubah &= "harga,"
        If Not Umum_Var_disable_edit_level_harga Then ubah &= "level_harga,"
        ' Every column, including the combo columns just attached, gets its visibility from tampil
        ' and is read-only unless listed in ubah. For example, in final-stock mode qty is
        ' read-only and stok_akhir is editable.
        For Each c As DataGridViewColumn In DataGridView1.Columns
            c.Visible = tampil.Contains("," & c.Name & ",")
            c.ReadOnly = Not ubah.Contains("," & c.Name & ",")
        Next
    End Sub

    ''' <summary>
    ''' Leaves kolom as the only grid column called nama, bound to properti and showing tampil of
    ''' dt by idrec, so Cells(nama).Value is the id (CellBeginEdit, cekTabelDataExpedisi).
    ''' </summary>
    Private Sub PasangKolomCombo(ByVal kolom As DataGridViewComboBoxColumn, ByVal nama As String, ByVal properti As String, ByVal dt As DataTable, ByVal tampil As String)
        ' ToList copies the matches before removal, so the Columns collection is not changed while
        ' it is being enumerated. This removes any other column with the same name, such as one
        ' generated by binding, that is not this combo instance.
        For Each c As DataGridViewColumn In DataGridView1.Columns.Cast(Of DataGridViewColumn)().Where(Function(x) x.Name = nama And x IsNot kolom).ToList()
            DataGridView1.Columns.Remove(c)
        Next
        ' If the instance is already attached, its earlier settings stay as they are.
        If DataGridView1.Columns.Contains(kolom) Then Exit Sub
        kolom.Name = nama
        ' The header comes from the name in proper case, for example "gudang" becomes "Gudang".
        kolom.HeaderText = StrConv(nama, VbStrConv.ProperCase)
        kolom.DataPropertyName = properti
        kolom.DataSource = dt
        kolom.ValueMember = "idrec"
        kolom.DisplayMember = tampil
        DataGridView1.Columns.Add(kolom)
    End Sub

    Private Sub DataGridView1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        ' A value the cell cannot show (e.g. a warehouse no longer listed) is left as it is.
        e.ThrowException = False
    End Sub

    Private Sub rbQtyKoreksi_CheckedChanged(sender As Object, e As EventArgs) Handles rbQtyKoreksi.CheckedChanged, rbStokAkhirKoreksi.CheckedChanged
        ' The layout is reapplied only when the grid has a stok_akhir column and the first load is
        ' over. True is passed, so the lookup tables are not reloaded; only visibility and
        ' read-only are recomputed.
        If DataGridView1.Columns.Contains("stok_akhir") And Not isPertamaLoad Then UbahViewDGV(True)
    End Sub
#End Region

#Region "isian barang"
    ''' <summary>
    ''' Loads the item of the typed code, barcode or serial (dariKode) or name (dariNama) with all
    ''' its units into dtItem1 and the entry boxes; Enter in an entry box then adds the line.
    ''' </summary>
    Sub PanggilDataPertama(ByVal dariKode As String, ByVal dariNama As String)
        ' The inner query picks one active item id. A non-empty code (@p0) matches kodebarang, any
        ' unit barcode, or an active serial's sn_imei1. Otherwise a non-empty name (@p1) must
        ' match exactly. The outer join gives one row per unit of that item, ordered by urutan.
        ' id_sn is the serial's idrec only when the code is an active serial of that item.
        dtItem1 = BacaTabel("select b.kodebarang,b.nama_barang,if(b.statusbarangjasa=1,'ITEM','JASA') as jenis,ifnull(b.komisi,0) as komisi,s.nama_satuan,d.*" &
            ",(select idrec from m_expired_serialnumber where sn_aktif=1 and sn_imei1=@p0 and idbarang=b.idrec limit 1) as id_sn" &
            " from m_barang b join m_barang_detail d on d.idrec_barang=b.idrec join m_satuan s on s.idrec=d.idrec_satuan" &
            " where b.idrec=(select b2.idrec from m_barang b2 left join m_barang_detail d2 on d2.idrec_barang=b2.idrec where b2.aktif=1 and (" &
            "(@p0<>'' and (b2.kodebarang=@p0 or d2.barcode=@p0 or b2.idrec=(select idbarang from m_expired_serialnumber where sn_aktif=1 and sn_imei1=@p0 limit 1)))" &
            " or (@p1<>'' and b2.nama_barang=@p1)) limit 1) order by d.urutan", dariKode, dariNama)
        ' When nothing is found, the method exits before any item variable changes, so a
        ' previously loaded item, if any, stays loaded.
        If dtItem1.Rows.Count = 0 Then
            msgboxError("Tidak Ada Item Kode/Barcode ini !")
            Exit Sub
        End If

        idbarang_variabel = dtItem1(0)("idrec_barang")
        varJenis1 = dtItem1(0)("jenis")
        komisiVariabel = dtItem1(0)("komisi")
        ' The first unit row, the lowest urutan, is taken as the smallest unit. The stock check
        ' message reports in it.
        satuan_kecil_variabel = dtItem1(0)("nama_satuan")
        VarIDSerialNumber = antiNullNumber(dtItem1(0)("id_sn"))
        ' A serial is kept only when the typed code resolved to an active serial. A line with a
        ' serial is later forced to quantity 1.
        VarSerialNumber = If(VarIDSerialNumber = 0, "", dariKode)
        tbkodebarangbarcode.Text = dtItem1(0)("kodebarang")
        tbnamabarang.Text = dtItem1(0)("nama_barang")
        ' The starting stock is recomputed only for stock corrections.
        If DariMana = "koreksistok" Or DariMana = "stokopname" Then
            ' Stock of the default warehouse up to the note's time, in the smallest unit.
            stokawal_variabel = antiNullNumber(BacaTabel("select ifnull(sum(masuk)-sum(keluar),0) from kartu_stok where idbarang=@p0 and idgudang=@p1 and waktu<=@p2",
                                                         idbarang_variabel, idGudangVariabel, DateTimePicker1.Value)(0)(0))
        End If
        ' In final-stock mode the box starts at the current stock, so the user overtypes the new
        ' stock. Otherwise it starts at 1.
        tbqty.Text = If(rbStokAkhirKoreksi.Checked, stokawal_variabel, 1)
        tbdiskon.Text = 0
        tbDiscQty.Text = 0
        tbDiskonGlobal.Text = 0
        cbsatuan.Items.Clear()
        For Each r As DataRow In dtItem1.Rows
            cbsatuan.Items.Add(r("nama_satuan"))
        Next
        ' Selecting index 0 raises cbsatuan_SelectedIndexChanged, which fills the unit id, its
        ' content and the price.
        cbsatuan.SelectedIndex = 0
        tbqty.Focus()
    End Sub

    ''' <summary>
    ''' Unit picked in cbsatuan (same order as dtItem1): its ids, content and price for DariMana.
    ''' </summary>
    Private Sub cbsatuan_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbsatuan.SelectedIndexChanged
        ' Items.Clear sets the index to -1 and raises this event. The guard also stops any index
        ' that has no matching dtItem1 row.
        If dtItem1 Is Nothing OrElse cbsatuan.SelectedIndex < 0 OrElse cbsatuan.SelectedIndex >= dtItem1.Rows.Count Then Exit Sub
        Dim r As DataRow = dtItem1(cbsatuan.SelectedIndex)
        idsatuan_variabel = r("idrec_satuan")
        qty_satuan_variabel = r("qty_satuan")
        harga_beli_variabel = r("harga_beli")
        barcode_variabel = antiNullString(r("barcode"))
        varHjualUntukBeli = r("harga_jual")
        varHjual2UntukBeli = r("harga_jual2")
        varHjual3UntukBeli = r("harga_jual3")
        varHjual4UntukBeli = r("harga_jual4")
        varHjual5UntukBeli = r("harga_jual5")
        Select Case DariMana
            Case "salesinvoice", "salesorder", "salesretur"
                ' The sales price comes from CariHarga for the customer's price level and the
                ' chosen unit. Corrections price at 0, and purchases use the unit's buy price.
                tbharga.Text = Format(CariHarga(idbarang_variabel, LevelhargaCust, idsatuan_variabel), "#,0.###")
            Case "koreksistok", "stokopname"
                tbharga.Text = 0
            Case Else
                tbharga.Text = Format(harga_beli_variabel, "#,0.###")
        End Select
    End Sub

    Private Sub tbqty_TextChanged(sender As Object, e As EventArgs) Handles tbqty.TextChanged, tbharga.TextChanged, tbdiskon.TextChanged, tbDiscQty.TextChanged
        ' Half-typed numbers leave the last total shown.
        Try
            tbtotal.Text = Format(HitungTotalTextbox1(tbqty.Text, tbharga.Text, tbdiskon.Text, tbDiscQty.Text, tbDiskonGlobal.Text), "#,0.###")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbkodebarangbarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles tbkodebarangbarcode.KeyDown, tbnamabarang.KeyDown
        ' Only a bare Enter with text in the box triggers a lookup. The code box searches by code,
        ' barcode or serial; the name box searches by exact name.
        If e.KeyData <> Keys.Enter OrElse CType(sender, TextBox).Text = "" Then Exit Sub
        If sender Is tbkodebarangbarcode Then
            PanggilDataPertama(tbkodebarangbarcode.Text, "")
        Else
            PanggilDataPertama("", tbnamabarang.Text)
        End If
    End Sub

    ''' <summary>
    ''' Enter in an entry box adds the loaded item as a line, built as the search-dialog lines are
    ''' (transakiForm.ItemSearch.vb); on a correction tbqty is the change or, by final stock, the new stock.
    ''' </summary>
    Private Sub tbqty_KeyDown(sender As Object, e As KeyEventArgs) Handles tbqty.KeyDown, tbharga.KeyDown, tbdiskon.KeyDown, tbDiscQty.KeyDown, tbDiskonGlobal.KeyDown
        ' idbarang_variabel = 0 means no item is loaded; it is reset after every added line.
        If e.KeyData <> Keys.Enter Or idbarang_variabel = 0 Then Exit Sub
        If Not IsNumeric(tbqty.Text) Then
            msgboxError("Harap isi Angka Qty")
            Exit Sub
        End If
        ' A line with a serial always counts one piece.
        If VarSerialNumber <> "" Then tbqty.Text = 1
        ' In final-stock mode the line quantity is the difference. For example, stock 12 with 9
        ' typed gives qty -3. In quantity mode the typed value is used as it is.
        Dim qty As Double = CDbl(tbqty.Text) - If(rbStokAkhirKoreksi.Checked, stokawal_variabel, 0)
        If (DariMana = "salesinvoice" Or DariMana = "salesorder") And Umum_Var_disable_jual_stok_tidak_mencukupi And varJenis1 = "ITEM" Then
            ' Stock is checked in smallest units, for example 2 boxes of 12 gives 24. cekstok(0)
            ' is the pass flag and cekstok(1) is the amount available.
            Dim cekstok As Object = CekLimitStokParamter(dtTransaksiTable, qty * qty_satuan_variabel, idbarang_variabel)
            If Not cekstok(0) Then
                msgboxError("Stok Tidak Mencukupi, stok hanya tersedia => " & cekstok(1) & " " & satuan_kecil_variabel)
                Exit Sub
            End If
        End If

        Dim r As DataRow = dtTransaksiTable.NewRow
        r("is_promo") = False
        If Modul_PromoPaket And DariMana.StartsWith("sales") Then
            ' The promo is checked on the smallest-unit quantity. When promo(0) = 1, the promo
            ' price promo(1) replaces tbharga before harga is read below, and the line is marked
            ' is_promo.
            Dim promo As Double() = cekPromo(dtPromoBarang, tbharga.Text, idbarang_variabel, idsatuan_variabel, qty * qty_satuan_variabel, LevelhargaCust)
            If promo(0) = 1 Then
                tbharga.Text = promo(1)
                r("is_promo") = True
            End If
        End If
        ' urutan is the next 1-based position. Deleting a line finds the row by this value.
        r("urutan") = dtTransaksiTable.Rows.Count + 1
        r("jenis") = varJenis1
        r("kodebarang") = tbkodebarangbarcode.Text
        r("barcode") = barcode_variabel
        r("nama_barang") = tbnamabarang.Text
        r("qty") = qty
        r("satuan") = cbsatuan.Text
        r("harga") = CDbl(tbharga.Text)
        r("diskon") = tbdiskon.Text
        ' diskon_variabel(_qty) are set by this call and read right after it.
        r("total") = HitungTotalTextbox1(qty, r("harga"), tbdiskon.Text, tbDiscQty.Text, tbDiskonGlobal.Text)
        r("diskon_rupiah") = diskon_variabel
        r("diskon_qty") = CDbl(tbDiscQty.Text)
        r("diskon_rupiah_qty") = diskon_variabel_qty
        r("diskon_rupiah_global") = CDbl(tbDiskonGlobal.Text)
        ' tot_before_disc is qty times price. total_profit is total minus qty times buy price: for
        ' example, total 90 with 2 pieces bought at 30 gives 30.
        r("tot_before_disc") = qty * r("harga")
        r("harga_beli") = harga_beli_variabel
        r("total_beli") = qty * harga_beli_variabel
        r("total_profit") = r("total") - r("total_beli")
        r("komisi") = komisiVariabel
        ' The commission is worked out from the discounted line total and the item's komisi.
        r("hasil_komisi") = HitungKomisi(r("total"), komisiVariabel)
        r("level_harga") = LevelhargaCust
        r("is_ksg") = False
        r("serial_number") = VarSerialNumber
        r("id_serialnumber") = VarIDSerialNumber
        r("idbarang") = idbarang_variabel
        r("idsatuan") = idsatuan_variabel
        r("idgudang") = idGudangVariabel
        r("qty_satuan") = qty_satuan_variabel
        r("total_qty_satuan") = qty * qty_satuan_variabel
        r("satuan_kecil") = satuan_kecil_variabel
        r("harga_jual") = varHjualUntukBeli
        r("harga_jual2") = varHjual2UntukBeli
        r("harga_jual3") = varHjual3UntukBeli
        r("harga_jual4") = varHjual4UntukBeli
        r("harga_jual5") = varHjual5UntukBeli
        r("update_harga_beli") = False
        r("update_harga_jual") = False
        Select Case DariMana
            Case "salesretur", "buyretur"
                ' Typed items on a return are replacement goods; returned lines come from the search.
                r("status_retur") = 2
                r("status_retur_text") = "GANTI"
            Case "koreksistok", "stokopname"
                r("stok_awal") = stokawal_variabel
                ' stok_akhir is the stock plus the change, for example 12 + (-3) = 9, which gives
                ' back the typed final stock.
                r("stok_akhir") = stokawal_variabel + qty
            Case "salesinvoice"
                ' Expedition lines start on the note's date. isiPlatNomerDefault fills any date
                ' still missing when the note is saved.
                If Modul_Expedisi Then r("tanggal_expedisi") = DateTimePicker1.Value.Date
        End Select
        dtTransaksiTable.Rows.Add(r)
        ' After the line is added, the grid moves to it and the footer totals are recomputed.
        GridviewPindahkanBarisDanFokus(DataGridView1, "urutan")
        HitungTotalDGV()

        ' These are reset so that Enter without a new item is ignored. tbDiscQty and
        ' tbDiskonGlobal are not cleared and carry over to the next line.
        idbarang_variabel = 0
        VarSerialNumber = ""
        VarIDSerialNumber = 0
        cbsatuan.Items.Clear()
        For Each t As TextBox In {tbkodebarangbarcode, tbnamabarang, tbqty, tbharga, tbdiskon, tbtotal}
            t.Text = ""
        Next
        tbkodebarangbarcode.Focus()
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        If YakinHapus(DataGridView1.CurrentRow.Cells("nama_barang").Value) Then
            ' The row is removed by its urutan value, not by its grid index.
            ClearData(dtTransaksiTable, DataGridView1.CurrentRow.Cells("urutan").Value, True, "urutan")
            HitungTotalDGV()
        End If
    End Sub

    Private Function YakinHapus(ByVal nama As Object) As Boolean
        Return MessageBox.Show("Yakin " & antiNullString(nama) & " Data Dihapus?", "Konfirmasi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
    End Function
#End Region

#Region "total"
    ''' <summary>
    ''' Footer: the note discount (tbdiskonpersen, "10%" of the total or a rupiah amount) gives
    ''' diskonVar, diskon_nominal and NominalAfterDiskon, which queriSimpanTransaksi saves.
    ''' </summary>
    Sub HitungKembali()
        ' An empty discount box is written back as 0.
        If tbdiskonpersen.Text = "" Then tbdiskonpersen.Text = 0
        diskonVar = tbdiskonpersen.Text
        TotalTPOS = tbFooterTotal.Text
        If diskonVar.Contains("%") Then
            ' A "%" discount is a share of the total: "10%" on 200,000 gives 20,000 and a grand
            ' total of 180,000. Without "%", for example "5000", the number is subtracted as
            ' rupiah.
            diskon_nominal = CDbl(diskonVar.Replace("%", "")) / 100 * TotalTPOS
        Else
            diskon_nominal = diskonVar
        End If
        NominalAfterDiskon = TotalTPOS - diskon_nominal
        tbnominalDiskon.Text = Format(diskon_nominal, "#,0.###")
        tbFooterGrandTotal.Text = Format(NominalAfterDiskon, "#,0.###")
    End Sub

    ''' <summary>
    ''' The handler also runs on KeyDown. Partial or non-numeric input makes HitungKembali throw,
    ''' and the previous figures stay shown.
    ''' </summary>
    Private Sub tbFooterTotal_TextChanged(sender As Object, e As EventArgs) Handles tbFooterTotal.TextChanged, tbdiskonpersen.TextChanged, tbdiskonpersen.KeyDown
        Try
            HitungKembali()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "kepala nota"
    ''' <summary>
    ''' Code and name combos share dtCust1 (LoadCust); the flags keep the other box's change from
    ''' coming back here. The chosen customer gives the id, address and price level.
    ''' </summary>
    Private Sub cbKodeCustomer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbKodeCustomer.SelectedIndexChanged, cbNamaCustomer.SelectedIndexChanged
        Dim cb As ComboBox = sender
        ' The handler exits while either flag is set, which means the change came from syncing the
        ' other box. It also exits when the value is not an Integer.
        If dariKodeCust Or dariNamaCust Or Not TypeOf cb.SelectedValue Is Integer Then Exit Sub
        dariKodeCust = sender Is cbKodeCustomer
        dariNamaCust = Not dariKodeCust
        ' Setting the other box's SelectedValue raises this same handler, which exits on the flag
        ' just set.
        If dariKodeCust Then cbNamaCustomer.SelectedValue = cb.SelectedValue Else cbKodeCustomer.SelectedValue = cb.SelectedValue
        dariKodeCust = False
        dariNamaCust = False

        ' Rows.Find looks up by primary key, so dtCust1 must have one on the customer id.
        Dim r As DataRow = dtCust1.Rows.Find(cb.SelectedValue)
        If r Is Nothing Then Exit Sub
        IDCustomer = r("idrec")
        LevelhargaCust = antiNullNumber(r("level_harga"))
        ' Level 0 shows "-". Any other level shows its number with the name from
        ' RubahNamaLevelHarga.
        lbLevelHarga.Text = If(LevelhargaCust = 0, "-", "Level Harga : " & LevelhargaCust & " (" & RubahNamaLevelHarga(LevelhargaCust) & ")")
        tbAlamatCustomer.Text = antiNullString(r("alamat"))
        ' A new workshop sale takes the customer's vehicle; an opened note keeps its own.
        If DariMana = "salesinvoice" And Modul_BengkelMotor And Not StatusEdit Then
            tbPlatNomer.Text = antiNullString(r("plat_nomer"))
            tbNoRangka.Text = antiNullString(r("no_rangka"))
            tbNoMesin.Text = antiNullString(r("no_mesin"))
            cbJenisKendaraan.SelectedValue = CInt(r("id_jeniskendaraan"))
            cbTipeKendaraan.SelectedValue = CInt(r("id_tipekendaraan"))
            FillHistory()
        End If
    End Sub

    Private Sub cbKodeSales_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbKodeSales.SelectedIndexChanged, cbNamaSales.SelectedIndexChanged
        Dim cb As ComboBox = sender
        If dariKodeSales Or dariNamaSales Or Not TypeOf cb.SelectedValue Is Integer Then Exit Sub
        dariKodeSales = sender Is cbKodeSales
        dariNamaSales = Not dariKodeSales
        If dariKodeSales Then cbNamaSales.SelectedValue = cb.SelectedValue Else cbKodeSales.SelectedValue = cb.SelectedValue
        dariKodeSales = False
        dariNamaSales = False
    End Sub

    Private Sub btCariSupCust_Click(sender As Object, e As EventArgs) Handles btCariSupCust.Click
        ' CariCustVarPOS is cleared before the dialog and read after it. If PerluRefresh is set,
        ' the list is reloaded first, so the chosen id can be selected.
        CariCustVarPOS = ""
        Dim cari As New cariItem
        cari.Darimana = If(DariMana.StartsWith("sales"), "customer", "supplier")
        cari.ApakahReturJual = DariMana = "salesretur"
        cari.ApakahReturBeli = DariMana = "buyretur"
        cari.ShowDialog()
        If PerluRefresh Then
            LoadCust(dtCust1, cbNamaCustomer, cbKodeCustomer, DariMana)
            PerluRefresh = False
        End If
        ' Selecting by the code combo syncs the name combo and fills the customer details through
        ' the handler above.
        If CariCustVarPOS <> "" Then cbKodeCustomer.SelectedValue = CInt(CariCustVarPOS)
        CariCustVarPOS = ""
    End Sub

    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        ' A new note's number carries its date.
        If StatusEdit Or DariMana = "" Then Exit Sub
        tbKodeNota.Text = NoNotaJualBeli(DateTimePicker1.Value, DariMana)
    End Sub

    Private Sub cbCabang_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCabang.SelectedIndexChanged
        ' The branch code changes only when the selected value is an Integer.
        If TypeOf cbCabang.SelectedValue Is Integer Then KodeCabangCombo = cbCabang.SelectedValue
    End Sub

    Private Sub cbJenisKendaraan_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbJenisKendaraan.SelectedIndexChanged
        ' The first load lists every type, so an opened note finds its own.
        If isPertamaLoad Or Not TypeOf cbJenisKendaraan.SelectedValue Is Integer Then Exit Sub
        LoadTipeKendaraan(cbJenisKendaraan.SelectedValue)
    End Sub

    Private Sub cbKSG_CheckedChanged(sender As Object, e As EventArgs) Handles cbKSG.CheckedChanged
        ' NumericUpDown1 is the KSG number (ksg_ke), only meaningful on a KSG service.
        NumericUpDown1.Enabled = cbKSG.Checked
    End Sub

    Private Sub tbPlatNomer_KeyDown(sender As Object, e As KeyEventArgs) Handles tbPlatNomer.KeyDown
        ' Pressing Enter refreshes the history; leaving the box does the same below.
        If e.KeyData = Keys.Enter Then FillHistory()
    End Sub

    Private Sub tbPlatNomer_Leave(sender As Object, e As EventArgs) Handles tbPlatNomer.Leave
        FillHistory()
    End Sub

    Private Sub btCekBayar_Click(sender As Object, e As EventArgs) Handles btCekBayar.Click
        ' The payment kind is 3 for any return, 1 for sales and 2 for purchases. EndsWith is
        ' tested first, so "salesretur" gives 3.
        LihatPembayaran(If(DariMana.EndsWith("retur"), 3, If(DariMana.StartsWith("sales"), 1, 2)), tbKodeNota.Text)
        RefreshTombolCek(StatusEdit)
    End Sub
#End Region

#Region "simpan dan cetak"
    Private Sub SimpanStandbyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SimpanStandbyToolStripMenuItem.Click, SimpanDanBaruToolStripMenuItem.Click, SimpanDanTutupToolStripMenuItem.Click
        ' The menu item chosen becomes the save mode: standby 1, save and new 2, save and close 3.
        queriSimpanTransaksi(If(sender Is SimpanStandbyToolStripMenuItem, 1, If(sender Is SimpanDanBaruToolStripMenuItem, 2, 3)))
    End Sub

    Private Sub PreviewNotaJualToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PreviewNotaJualToolStripMenuItem.Click, PreviewNotaBesarSJToolStripMenuItem.Click, StrukNotaToolStripMenuItem.Click, StrukSJToolStripMenuItem.Click, tsbPrintNotaStok.Click
        ' The two receipt items set struk, and the two delivery-note items set suratJalan. The
        ' stock-note button sets neither, so it opens the large note.
        CetakNota(sender Is StrukNotaToolStripMenuItem Or sender Is StrukSJToolStripMenuItem, sender Is PreviewNotaBesarSJToolStripMenuItem Or sender Is StrukSJToolStripMenuItem)
    End Sub

    ''' <summary>
    ''' Prints the saved note: a receipt through CetakStrukPOS, or the large note / delivery note
    ''' (stock note for corrections) in ReportViewerForm.
    ''' </summary>
    Sub CetakNota(ByVal struk As Boolean, ByVal suratJalan As Boolean)
        ' Printing uses idEdit, so the note must already be saved.
        If Not StatusEdit Then
            msgboxError(pesanPrintError)
            Exit Sub
        End If
        Dim jenis As enum_global.enum_kode_transaksi
        Dim kunci As String
        Select Case DariMana
            Case "salesinvoice"
                jenis = enum_global.enum_kode_transaksi.jual
                kunci = If(suratJalan, "salesinvoicesurat-besar", "salesinvoice-besar")
            Case "salesorder"
                jenis = enum_global.enum_kode_transaksi.order_jual
                kunci = If(suratJalan, "salesorder-surat-besar", "salesorder-invoice-besar")
            Case "salesretur"
                jenis = enum_global.enum_kode_transaksi.retur_jual
                kunci = If(suratJalan, "retursales-surat-besar", "retursales-invoice-besar")
            Case "buyinvoice"
                jenis = enum_global.enum_kode_transaksi.beli
                kunci = If(suratJalan, "buy-invoicesurat-besar", "buy-invoice-besar")
            Case "buyorder"
                jenis = enum_global.enum_kode_transaksi.order_beli
                kunci = If(suratJalan, "buyorder-invoicesurat-besar", "buyorder-invoice-besar")
            Case "buyretur"
                jenis = enum_global.enum_kode_transaksi.retur_beli
                kunci = If(suratJalan, "returbeli-surat-besar", "returbeli-invoice-besar")
            Case Else
                ' For stock corrections jenis is not set; only the report key is chosen.
                kunci = If(DariMana = "stokopname", "nota_opnamestok", "nota_koreksistok")
        End Select
        If struk Then
            CetakStrukPOS(idEdit, jenis, suratJalan)
        Else
            Dim ReportView As New ReportViewerForm
            ReportView.DariMana = kunci
            ReportView.IdNotaIdRec = idEdit
            ReportView.WindowState = FormWindowState.Maximized
            ReportView.Show()
        End If
    End Sub
#End Region

#Region "biaya expedisi"
    ''' <summary>
    ''' The note's expedition costs live in the shared dtBiayaExpedisi, which
    ''' tambah_trxbiaya_expedisi adds to; InsertTransaksiDetilBiaya saves the grid's rows.
    ''' </summary>
    Sub BuatTableBiayaExpedisi()
        dtBiayaExpedisi = New DataTable
        For Each c As DataGridViewColumn In dgvDetilBiayaExpedisi.Columns
            ' The table columns come from the grid's DataPropertyName. Columns named waktu are
            ' typed Date, jumlah_biaya is Double and the rest are String, so the SUM in
            ' HitungTotalBiaya can work on jumlah_biaya.
            dtBiayaExpedisi.Columns.Add(c.DataPropertyName, If(c.Name = "waktu", GetType(Date), If(c.Name = "jumlah_biaya", GetType(Double), GetType(String))))
        Next
        ' AutoGenerateColumns is off, so binding keeps the designer columns and their order.
        dgvDetilBiayaExpedisi.AutoGenerateColumns = False
        dgvDetilBiayaExpedisi.DataSource = dtBiayaExpedisi
        HitungTotalBiaya()
    End Sub

    ''' <summary>
    ''' The same rows DeleteRincianDetilBiaya removes: transaksi_uang kolom2=30 of the note or of
    ''' its lines.
    ''' </summary>
    Sub LoadDetilBiayaExpedisi(ByVal idNota As Integer)
        ' The rows are cost entries with kolom2 = 30, linked to the note through id_reftrx or to
        ' one of its lines through kolom1. nama_ref is that line's item name.
        dtBiayaExpedisi = BacaTabel("select u.idbiaya,u.kolom1 as idref,(select nama_barang from m_barang where idrec=d.idbarang) as nama_ref,u.waktu" &
            ",(select nama_satuan from m_satuan where idrec=u.idbiaya) as nama_biaya,u.nominal as jumlah_biaya,u.keterangan,u.uuid,d.idbarang" &
            " from transaksi_uang u left join transaksi_detail d on d.idrec=u.kolom1" &
            " where u.kolom2=30 and (u.id_reftrx=@p0 or u.kolom1 in (select idrec from transaksi_detail where idnota=@p0)) order by u.idrec", idNota)
        dgvDetilBiayaExpedisi.DataSource = dtBiayaExpedisi
        HitungTotalBiaya()
    End Sub

    Sub HitungTotalBiaya()
        ' The total is the sum of jumlah_biaya over the rows now in dtBiayaExpedisi.
        tbTotalBiaya.Text = Format(antiNullNumber(dtBiayaExpedisi.Compute("SUM(jumlah_biaya)", "")), "#,0.###")
    End Sub

    Private Sub tsbTambahBiaya_Click(sender As Object, e As EventArgs) Handles tsbTambahBiaya.Click
        ' Costs are tied to the saved lines of the note.
        If Not StatusEdit Then
            msgboxError("Simpan nota dahulu")
            Exit Sub
        End If
        Dim biaya As New tambah_trxbiaya_expedisi
        biaya.idNotaPilihan = idEdit
        biaya.ShowDialog()
        ' The dialog adds to the shared table, so the total is recomputed after it closes.
        HitungTotalBiaya()
    End Sub

    Private Sub tsbHapusBiaya_Click(sender As Object, e As EventArgs) Handles tsbHapusBiaya.Click
        If dgvDetilBiayaExpedisi.CurrentRow Is Nothing Then Exit Sub
        If YakinHapus(dgvDetilBiayaExpedisi.CurrentRow.Cells("nama_biaya").Value) Then
            ' Delete followed by AcceptChanges removes the row outright, so no row is left in the
            ' deleted state.
            CType(dgvDetilBiayaExpedisi.CurrentRow.DataBoundItem, DataRowView).Delete()
            dtBiayaExpedisi.AcceptChanges()
            HitungTotalBiaya()
        End If
    End Sub

    Private Sub dgvDetilBiayaExpedisi_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDetilBiayaExpedisi.CellEndEdit
        HitungTotalBiaya()
    End Sub

    ''' <summary>
    ''' The detail SQL reads the plate, driver and date of each expedition line from id_platnomer,
    ''' id_sopir and tanggal_expedisi; they are taken from the grid's armada and sopir, and the
    ''' note's date when a line has none.
    ''' </summary>
    Sub isiPlatNomerDefault()
        For Each r As DataRow In dtTransaksiTable.Rows
            ' The ids are copied from the grid's combo cells, and a DBNull value is copied as
            ' DBNull.
            r("id_platnomer") = r("armada")
            r("id_sopir") = r("sopir")
            If IsDBNull(r("tanggal_expedisi")) Then r("tanggal_expedisi") = DateTimePicker1.Value.Date
        Next
    End Sub
#End Region

End Class
