' Loads the item (goods or service) form: the Load handler picks between a stock-only view and the
' full add/edit view, and fills the grids, combo boxes and text boxes from database queries. In
' the stock-only view it removes the editing tabs and shows only the per-warehouse stock and the
' stock detail. In the full view it loads unit, category and supplier lists, builds the
' unit-detail grid and the promo grid, and in edit mode reads the m_barang row for idEdit and
' copies it into the controls. StatusEdit and idEdit choose between a new item and an existing
' one. Each LoadTable call is followed by a SuksesKoneksi check that ends the current method when
' it is False. dgv_satuanDetil must be built by isiDGVSatuan before Load touches its columns.
Partial Public Class tambah_barang
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds dgv_satuanDetil from the m_barang_detail rows of the item, ordered by urutan. When
    ''' not editing, the filter uses -1 as the item id, so the grid gets the same column set and
    ''' shows rows only if some detail row carries that id.
    ''' </summary>
    Sub isiDGVSatuan()
        Dim queriDetil As String = ""
        dtDetilTableSatuanBarang = New DataTable
        ' NULL barcodes come back as an empty string, the unit name is looked up from m_satuan by
        ' idrec_satuan, and sat1 starts as an empty column that the loop at the end of this method
        ' fills.
        Dim queriSementaraSatuan As String = "idrec_satuan,ifnull(barcode,'') as barcode"
        queriSementaraSatuan += ",(select nama_satuan from m_satuan where idrec=m_barang_detail.idrec_satuan) as nama_satuan"
        queriSementaraSatuan += ",qty_satuan,'' sat1,harga_beli,laba_persen,laba_selisih"
        queriSementaraSatuan += ",harga_jual,harga_jual2,harga_jual3,harga_jual4,harga_jual5"

        If StatusEdit = True Then
            queriDetil = QueriCari(queriSementaraSatuan, "m_barang_detail", "idrec_barang =" & idEdit, "order by urutan asc")
        Else
            queriDetil = QueriCari(queriSementaraSatuan, "m_barang_detail", "idrec_barang =-1", "order by urutan asc")
        End If
        'untuk satuan detil//////////////////////////////////

        LoadTable(queriDetil, dtDetilTableSatuanBarang)
        ' Load checks SuksesKoneksi right after this call, so an early exit here also stops the
        ' rest of Load before it reaches dgv_satuanDetil columns that do not exist yet.
        If SuksesKoneksi = False Then Exit Sub
        Dim queri As String
        'untuk satuan master////////////////////////////////////////
        queri = "select idrec,nama_satuan from m_satuan where status=1 and aktif=1 order by nama_satuan asc"
        ' dtSatuanPilihan is a form-level table, and isiDGVPromoDetil reloads it with the same
        ' query.
        LoadTable(queri, dtSatuanPilihan)
        If SuksesKoneksi = False Then Exit Sub

        ' The combo column is added before DataSource is set and uses DataPropertyName
        ' nama_satuan, so the grid binds that field to this column instead of generating a text
        ' column for it. The combo items are unit names, not ids, so each cell value is a name
        ' string.
        cols = New DataGridViewComboBoxColumn
        Dim dgvButton As DataGridViewButtonColumn
        If 1 = 1 Then
            cols.DataPropertyName = "nama_satuan"
            cols.DisplayMember = "nama_satuan"

            cols.HeaderText = "Satuan"
            cols.Name = "nama_satuan"
            ' Only units with status=1 and aktif=1 become choices, so a stored unit name must be
            ' one of these to match an item.
            For a = 0 To dtSatuanPilihan.Rows.Count - 1
                cols.Items.Add(dtSatuanPilihan.Rows(a)("nama_satuan"))
            Next
            dgv_satuanDetil.Columns.Add(cols)
            dgv_satuanDetil.DataSource = dtDetilTableSatuanBarang

            ' An unbound button column; UseColumnTextForButtonValue makes every row show the
            ' column Text "Hapus".
            dgvButton = New DataGridViewButtonColumn
            dgvButton.HeaderText = "Hapus"
            dgvButton.Text = "Hapus"
            dgvButton.Name = "btnDelete"
            dgvButton.UseColumnTextForButtonValue = True
            dgv_satuanDetil.Columns.Add(dgvButton)
            dgv_satuanDetil.Columns("btnDelete").Width = 60

            dgv_satuanDetil.Columns("idrec_satuan").Visible = False
            ' The counter is reset before the AturDGVNamadanIndex calls below, which take their
            ' display positions from PenambahDisplayIndex, so the order of these calls sets the
            ' left-to-right column order.
            NilaiDisplayIndex = 0
            AturDGVNamadanIndex("nama_satuan", "Satuan", PenambahDisplayIndex(), "")
            dgv_satuanDetil.Columns("nama_satuan").Width = 85
            AturDGVNamadanIndex("qty_satuan", "Qty Sat", PenambahDisplayIndex(), "#,0.###")
            dgv_satuanDetil.Columns("qty_satuan").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgv_satuanDetil.Columns("qty_satuan").Width = 50

            AturDGVNamadanIndex("sat1", "Sat 1", PenambahDisplayIndex(), "")
            dgv_satuanDetil.Columns("sat1").Width = 60
            ' When purchase prices are shown, the two profit columns follow the profit setting.
            ' When purchase prices are hidden, the Else branch below hides them whatever this
            ' setting says.
            dgv_satuanDetil.Columns("laba_persen").Visible = var_cb_daftarbarang_labaprofit
            dgv_satuanDetil.Columns("laba_selisih").Visible = var_cb_daftarbarang_labaprofit

            ' Only in this branch do purchase price and both profit columns get a display
            ' position. Otherwise all three are hidden together.
            If var_cb_daftarbarang_hbeli = True Then
                AturDGVNamadanIndex("harga_beli", "Harga Beli", PenambahDisplayIndex(), "#,0.###")
                dgv_satuanDetil.Columns("harga_beli").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                dgv_satuanDetil.Columns("harga_beli").Width = 80
                dgv_satuanDetil.Columns("harga_beli").DefaultCellStyle.BackColor = Color.Beige

                AturDGVNamadanIndex("laba_persen", "Laba %", PenambahDisplayIndex(), "#,0.###")
                dgv_satuanDetil.Columns("laba_persen").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                dgv_satuanDetil.Columns("laba_persen").Width = 50

                AturDGVNamadanIndex("laba_selisih", "Laba Selisih", PenambahDisplayIndex(), "#,0.###")
                dgv_satuanDetil.Columns("laba_selisih").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                dgv_satuanDetil.Columns("laba_selisih").Width = 70
            Else
                dgv_satuanDetil.Columns("harga_beli").Visible = False
                dgv_satuanDetil.Columns("laba_persen").Visible = False
                dgv_satuanDetil.Columns("laba_selisih").Visible = False
            End If
            AturDGVNamadanIndex("harga_jual", "Harga Jual", PenambahDisplayIndex(), "#,0.###")
            dgv_satuanDetil.Columns("harga_jual").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgv_satuanDetil.Columns("harga_jual").Width = 80
            dgv_satuanDetil.Columns("harga_jual").DefaultCellStyle.BackColor = Color.Cornsilk

            AturDGVNamadanIndex("harga_jual2", "Harga Jual2", PenambahDisplayIndex(), "#,0.###")
            dgv_satuanDetil.Columns("harga_jual2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgv_satuanDetil.Columns("harga_jual2").Width = 80
            dgv_satuanDetil.Columns("harga_jual2").DefaultCellStyle.BackColor = Color.Cornsilk

            AturDGVNamadanIndex("harga_jual3", "Harga Jual3", PenambahDisplayIndex(), "#,0.###")
            dgv_satuanDetil.Columns("harga_jual3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgv_satuanDetil.Columns("harga_jual3").Width = 80
            dgv_satuanDetil.Columns("harga_jual3").DefaultCellStyle.BackColor = Color.Cornsilk

            AturDGVNamadanIndex("harga_jual4", "Harga Jual4", PenambahDisplayIndex(), "#,0.###")
            dgv_satuanDetil.Columns("harga_jual4").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgv_satuanDetil.Columns("harga_jual4").Width = 80
            dgv_satuanDetil.Columns("harga_jual4").DefaultCellStyle.BackColor = Color.Cornsilk

            AturDGVNamadanIndex("harga_jual5", "Harga Jual5", PenambahDisplayIndex(), "#,0.###")
            dgv_satuanDetil.Columns("harga_jual5").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgv_satuanDetil.Columns("harga_jual5").Width = 80
            dgv_satuanDetil.Columns("harga_jual5").DefaultCellStyle.BackColor = Color.Cornsilk

            ' Runs after AturDGVNamadanIndex has set the headers, so these configurable label
            ' names replace "Harga Jual" to "Harga Jual5".
            dgv_satuanDetil.Columns("harga_jual").HeaderText = NamaLabelHJual1
            dgv_satuanDetil.Columns("harga_jual2").HeaderText = NamaLabelHJual2
            dgv_satuanDetil.Columns("harga_jual3").HeaderText = NamaLabelHJual3
            dgv_satuanDetil.Columns("harga_jual4").HeaderText = NamaLabelHJual4
            dgv_satuanDetil.Columns("harga_jual5").HeaderText = NamaLabelHJual5
            ' In expedition mode the barcode stays hidden and gets no display position; Load
            ' repeats this visibility choice.
            If Modul_Expedisi = True Then
                dgv_satuanDetil.Columns("barcode").Visible = False
            Else
                AturDGVNamadanIndex("barcode", "Barcode", PenambahDisplayIndex(), "")
                dgv_satuanDetil.Columns("barcode").Width = 120
                dgv_satuanDetil.Columns("barcode").AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                dgv_satuanDetil.Columns("barcode").DefaultCellStyle.BackColor = Color.Cornsilk
            End If


            ' Takes the next display position after every other positioned column, so the delete
            ' button comes last.
            dgv_satuanDetil.Columns("btnDelete").DisplayIndex = PenambahDisplayIndex()
            dgv_satuanDetil.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Copies the first row's unit name into sat1 of each row up to Rows.Count - 2,
            ' skipping the last row. With units PCS, BOX and DUS plus one more row, the first
            ' three rows all get sat1 = PCS. With fewer than two rows the loop does not run.
            For a = 0 To dgv_satuanDetil.Rows.Count - 2
                dgv_satuanDetil.Rows(a).Cells("sat1").Value = dgv_satuanDetil.Rows(0).Cells("nama_satuan").Value
            Next
        End If
    End Sub
    ''' <summary>
    ''' Builds Dgv_barang_promo from the m_barang_program rows of the item, using the same -1 filter
    ''' as isiDGVSatuan when not editing. Unlike the unit grid, columns get no widths, formats or
    ''' display positions here.
    ''' </summary>
    Sub isiDGVPromoDetil()
        Dim queriDetil As String = ""
        dtDetilTableSatuanPromoBarang = New DataTable
        Dim queriSementaraSatuan As String = "idsatuan,(select nama_satuan from m_satuan where idrec=m_barang_program.idsatuan) as nama_satuan,qty_kriteria,'' kriteria,start_date,end_date,hjual1,hjual2,hjual3,hjual4,hjual5"

        If StatusEdit = True Then
            queriDetil = QueriCari(queriSementaraSatuan, "m_barang_program", "idbarang =" & idEdit, "order by urutan asc")
        Else
            queriDetil = QueriCari(queriSementaraSatuan, "m_barang_program", "idbarang =-1", "order by urutan asc")
        End If
        'untuk satuan detil//////////////////////////////////

        LoadTable(queriDetil, dtDetilTableSatuanPromoBarang)
        If SuksesKoneksi = False Then Exit Sub
        Dim queri As String
        'untuk satuan master////////////////////////////////////////
        queri = "select idrec,nama_satuan from m_satuan where status=1 and aktif=1 order by nama_satuan asc"
        ' Reloads the same active-unit list that isiDGVSatuan already loaded.
        LoadTable(queri, dtSatuanPilihan)
        If SuksesKoneksi = False Then Exit Sub

        colsSatPromo = New DataGridViewComboBoxColumn
        Dim dgvButton As DataGridViewButtonColumn
        If 1 = 1 Then
            colsSatPromo.DataPropertyName = "nama_satuan"
            colsSatPromo.DisplayMember = "nama_satuan"

            colsSatPromo.HeaderText = "Satuan"
            colsSatPromo.Name = "nama_satuan"
            For a = 0 To dtSatuanPilihan.Rows.Count - 1
                colsSatPromo.Items.Add(dtSatuanPilihan.Rows(a)("nama_satuan"))
            Next
            Dgv_barang_promo.Columns.Add(colsSatPromo)

            dgvButton = New DataGridViewButtonColumn
            dgvButton.HeaderText = "Hapus"
            dgvButton.Text = "Hapus"
            dgvButton.Name = "btnDelete"
            dgvButton.UseColumnTextForButtonValue = True
            Dgv_barang_promo.Columns.Add(dgvButton)
            Dgv_barang_promo.Columns("btnDelete").Width = 60
            ' Bound only after the combo and button columns are added, so the nama_satuan field
            ' fills the combo column.
            Dgv_barang_promo.DataSource = dtDetilTableSatuanPromoBarang

            NilaiDisplayIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Shows registered serial numbers against stock, and runs only when the SN/IMEI module is on.
    ''' total_stok is the sum of masuk minus the sum of keluar in kartu_stok, limited to the listed
    ''' warehouses when Umum_Var_gudang_tampil is True. The serial count has no warehouse filter.
    ''' With stock 10 and 7 active serials, kurangsn is 3.
    ''' </summary>
    Sub Prosedur_CekSNIMEI()
        'Cek SN//////////////////////////////////////////////////////////////////////////////////
        If Modul_SNIMEI = False Then Exit Sub
        Dim queri As String
        Dim queriKondisiGudang As String

        queri = ""
        queriKondisiGudang = ""
        If Umum_Var_gudang_tampil = True Then
            ' varString_IDGudang is pasted straight into an IN (...) list, so it must already be a
            ' comma-separated list of ids.
            queriKondisiGudang = " and idgudang in (" & varString_IDGudang & ") "
        Else
            queriKondisiGudang = ""
        End If
        ' When the item has no kartu_stok rows the SUM is NULL, so total_stok and kurangsn both
        ' come out as 0 through ifnull.
        queri += "SELECT ifnull(total_stok,0) as total_stok,ifnull(total_sn_daftar,0) as total_sn_daftar,ifnull((total_stok-total_sn_daftar),0) AS kurangsn FROM ("

        queri += "SELECT (SELECT SUM(masuk)-SUM(keluar) FROM kartu_stok WHERE idbarang=" & idEdit & queriKondisiGudang & ") AS total_stok"
        queri += ",(SELECT COUNT(sn_aktif) FROM `m_expired_serialnumber` WHERE sn_aktif=1 AND idbarang=" & idEdit & ") AS total_sn_daftar) AS hasilx"
        Dim dt As New DataTable
        LoadTable(queri, dt)
        If SuksesKoneksi = False Then Exit Sub
        If dt.Rows.Count > 0 Then
            tbtotalSNDaftar.Text = dt(0)("total_sn_daftar")
            tbBelumAdaSN.Text = dt(0)("kurangsn")
            tbTotalStok.Text = dt(0)("total_stok")
        Else
            tbtotalSNDaftar.Text = 0
            tbBelumAdaSN.Text = 0
            tbTotalStok.Text = 0
        End If
        'Cek SN//////////////////////////////////////////////////////////////////////////////////
    End Sub
    ''' <summary>
    ''' Fills cbSupplier with active m_supp_cust rows of status 2, sorted by name, with idrec as the
    ''' value. When there are no rows the combo is left unbound.
    ''' </summary>
    Sub LoadSupplierCBnya()
        'Isi Combobox////////////////////////////////////////////////////////////////////////////////////
        Dim queri_supp As String
        queri_supp = "SELECT idrec,nama FROM `m_supp_cust` WHERE aktif=1 AND STATUS=2 ORDER BY nama ASC"
        Dim dtSupp As New DataTable
        LoadTable(queri_supp, dtSupp)
        If SuksesKoneksi = False Then Exit Sub
        If dtSupp.Rows.Count > 0 Then
            ' The primary key on idrec lets a lookup by id find the row in the table the combo is
            ' bound to.
            dtSupp.PrimaryKey = New DataColumn() {dtSupp.Columns("idrec")}
            cbSupplier.DataSource = dtSupp
            cbSupplier.ValueMember = "idrec"
            cbSupplier.DisplayMember = "nama"
        End If
        'Isi Combobox////////////////////////////////////////////////////////////////////////////////////
    End Sub
    Private Sub tambah_barang_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UbahProfileForm(Me)
        TabOrdernya(Me)
        UbahDgv(DataGridView1)
        UbahDgv(dgv_rincianStok)

        ' Stock-only view: the unit, general, price-table and promo tabs are removed, Panel1 is
        ' hidden, and only the two stock grids are filled.
        If LihatRinciSatuanStok = True Then
            TabControl1.TabPages.Remove(TabPage1Umum)
            TabControl1.TabPages.Remove(TabPage2Satuan)
            TabControl1.TabPages.Remove(TabPageHargaTabel)
            TabControl1.TabPages.Remove(TabPagePromo)

            Panel1.Visible = False
            LihatStokGudang()
            LihatRincianStok()
        Else
            UbahDgv(Dgv_barang_promo)
            UbahDgv(dgvTabelHargaKategori)
            UbahDgv(dgvTabelHargaTipe)

            UbahTombolSimpan(btSimpan)
            UbahTombolBatal(btTutup)

            ' The serial-number panel follows the module setting.
            If Modul_SNIMEI = True Then
                PanelSN.Visible = True
            Else
                PanelSN.Visible = False
            End If
            If Modul_BengkelMotor = False Then
                TabControl1.TabPages.Remove(TabPageHargaTabel)
            End If
            Me.Text = "Barang & Jasa"
            ' Replaces the XXXX placeholder in the shared success and failure messages with
            ' "Barang".
            PesanSukses = PesanSukses.Replace("XXXX", "Barang")
            pesanGagal = pesanGagal.Replace("XXXX", "Barang")
            Dim queri As String
            ' All units with status 1, with no aktif filter, unlike the unit combo lists.
            ' Categories are read from the same m_satuan table with status 11.
            queri = "select idrec,nama_satuan from m_satuan where `status`=1 ORDER BY nama_satuan ASC"
            LoadTable(queri, dtSatuan1)
            If SuksesKoneksi = False Then Exit Sub
            ''kategori

            queri = "select idrec,nama_satuan from m_satuan where `status`=11 ORDER BY nama_satuan ASC"
            LoadTable(queri, dtKategori1)
            If SuksesKoneksi = False Then Exit Sub

            ' The category combo is keyed by idrec, and the edit branch selects it by id_kategori.
            dtKategori1.PrimaryKey = New DataColumn() {dtKategori1.Columns("idrec")}
            ComboBox4.DataSource = dtKategori1
            ComboBox4.ValueMember = "idrec"
            ComboBox4.DisplayMember = "nama_satuan"

            LoadSupplierCBnya()
            Label15.Visible = False
            tbKomisi.Visible = False
            Label14.Visible = False

            ' Within this Else branch LihatRinciSatuanStok is False, so the unit and promo grids
            ' are always built here.
            If LihatRinciSatuanStok = True Then
            Else
                isiDGVSatuan()
                If SuksesKoneksi = False Then Exit Sub
                isiDGVPromoDetil()
                ' Must come after isiDGVSatuan, because these columns exist only once the grid is
                ' bound. Both profit columns are read-only in the grid.
                dgv_satuanDetil.Columns("laba_persen").ReadOnly = True
                dgv_satuanDetil.Columns("laba_selisih").ReadOnly = True

                dgv_satuanDetil.Columns("idrec_satuan").Visible = False
            End If
            ' The promo tab is removed in both add and edit mode, after its grid has been built.
            TabControl1.TabPages.Remove(TabPagePromo)
            If Modul_Expedisi = True Then
                dgv_satuanDetil.Columns("barcode").Visible = False
            Else
                dgv_satuanDetil.Columns("barcode").Visible = True
            End If

            ' Edit mode: reads one m_barang row for idEdit and copies it into the controls. If no
            ' row is found, only the images are loaded.
            If StatusEdit = True Then
                Dim quriSata As String
                quriSata = ""
                quriSata += "kodebarang,barcode,nama_barang,keterangan,id_kategori,komisi,statusbarangjasa"  '7 
                quriSata += ",aktif,keterangan_2,keterangan_3,keterangan_4,max_stok,min_stok,id_supplier"
                Dim querix As String
                querix = QueriCari(quriSata, "m_barang", "idrec=" & idEdit & "", "")
                Dim dt As New DataTable

                LoadTable(querix, dt)
                If SuksesKoneksi = False Then Exit Sub
                If dt.Rows.Count > 0 Then
                    tbkode.Text = antiNullString(dt(0)("kodebarang"))
                    ' KodeAwalEdit and BarcodeAwalEdit store the values as loaded, before the user
                    ' can change them.
                    KodeAwalEdit = tbkode.Text

                    tbbarcode.Text = antiNullString(dt(0)("barcode"))
                    BarcodeAwalEdit = tbbarcode.Text

                    tbnama.Text = antiNullString(dt(0)("nama_barang"))
                    tbketerangan.Text = antiNullString(dt(0)("keterangan"))
                    ' If setting the category by id throws, the combo text is cleared instead of
                    ' stopping the load.
                    Try
                        ComboBox4.SelectedValue = CInt(antiNullNumber(dt(0)("id_kategori")))
                    Catch ex As Exception
                        ComboBox4.Text = ""
                    End Try
                    tbKeterangan2.Text = antiNullString(dt(0)("keterangan_2"))
                    tbKeterangan3.Text = antiNullString(dt(0)("keterangan_3"))

                    tbKeterangan4.Text = antiNullString(dt(0)("keterangan_4"))
                    tbMinStok.Text = antiNullNumber(dt(0)("min_stok"))
                    tbMaxStok.Text = antiNullNumber(dt(0)("max_stok"))

                    ' A NULL supplier becomes 0 through antiNullNumber before it is assigned as
                    ' the combo value.
                    Dim idsupplier As Integer = antiNullNumber(dt(0)("id_supplier"))
                    cbSupplier.SelectedValue = idsupplier

                    tbKomisi.Text = antiNullString(dt(0)("komisi"))

                    statusBarangJasa = dt(0)("statusbarangjasa")

                    ' An aktif value of 1 ticks the box, and any other value clears it.
                    statusAktif = dt(0)("aktif") '1 Aktif 2 tdk aktif
                    If statusAktif = 1 Then
                        cbaktif.Checked = True
                    Else
                        cbaktif.Checked = False
                    End If

                    ' statusbarangjasa 1 means goods: the price-table tab is removed. Any other
                    ' value means service: the type price grid is shown, the stock tab is removed,
                    ' purchase-price editing is turned off, and statusAwalJasa records 2.
                    If statusBarangJasa = 1 Then
                        statusAwalJasa = 1
                        rbbarang.Checked = True
                        rbjasa.Checked = False
                        TabControl1.TabPages.Remove(TabPageHargaTabel)
                    Else
                        statusAwalJasa = 2
                        rbbarang.Checked = False
                        rbjasa.Checked = True
                        dgvTabelHargaTipe.Visible = True
                        TabControl1.TabPages.Remove(TabPage3Stok)
                        EnableHbeli(False)
                    End If
                    ' These run only when the row was found. LihatStokGudang reads the radio
                    ' buttons set just above, so for a service it does nothing.
                    Prosedur_CekSNIMEI()
                    LihatStokGudang()
                    LihatRincianStok()
                End If
                LoadGambar()
            Else
                ' A new item has no stock yet, so the stock tab is removed.
                TabControl1.TabPages.Remove(TabPage3Stok)
            End If
            ' The commission tables load in both add and edit mode.
            PanggilTabelKomisiKategori()
            PanggilTabelKomisiBertingkat()


        End If
    End Sub
    ''' <summary>
    ''' Lists stock per warehouse for goods only; for services it does nothing. Each warehouse's
    ''' stock is the sum of masuk minus the sum of keluar, and its name comes from m_satuan by
    ''' idgudang.
    ''' </summary>
    Sub LihatStokGudang()
        If rbbarang.Checked = True And rbjasa.Checked = False Then
            Dim queri As String

            queri = ""
            queri += "SELECT ifnull((SUM(masuk)-SUM(keluar)),0) AS stok,idbarang,idgudang, "
            queri += " (SELECT nama_satuan FROM m_satuan WHERE idrec=kartu_stok.`idgudang`) AS nama_gudang"
            queri += " FROM kartu_stok WHERE idbarang=" & idEdit
            If Umum_Var_gudang_tampil = True Then
                queri += " and idgudang in (" & varString_IDGudang & ") "
            Else

            End If
            queri += " GROUP BY idgudang,idbarang"
            ' Lowercases the whole query text, including the pasted warehouse id list.
            queri = queri.ToLower
            Dim dt As New DataTable

            LoadTable(queri, dt)
            If SuksesKoneksi = False Then Exit Sub
            DataGridView1.DataSource = dt
            Dim subtotalX As Double = 0
            For i = 0 To dt.Rows.Count - 1
                subtotalX += dt(i)("stok")
            Next
            ' The total row is added after binding, so it shows as the last grid row. Its values
            ' go by column position: stok, idbarang, idgudang, nama_gudang. Two warehouses holding
            ' 5 and 12 give a row with stok 17 named "Total Stok".
            dt.Rows.Add(subtotalX, 0, 0, "Total Stok")
        End If
    End Sub
    ''' <summary>
    ''' Loads the stock detail for idEdit with the query that RincianStokDetil builds. An empty
    ''' result unbinds the grid instead of showing empty columns.
    ''' </summary>
    Sub LihatRincianStok()
        Dim queri As String = RincianStokDetil(idEdit)
        Dim dt As New DataTable
        LoadTable(queri, dt)
        If SuksesKoneksi = False Then Exit Sub
        If dt.Rows.Count > 0 Then
            dgv_rincianStok.DataSource = dt
        Else
            dgv_rincianStok.DataSource = Nothing
        End If
    End Sub
End Class
