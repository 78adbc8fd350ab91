' Sets up the shared transaction form for the mode named in DariMana: sales invoice, order or
' return; buy invoice, order or return; or stock correction and stock opname. The Load handler
' builds and binds the item grid, then shows or hides panels, tabs and grid columns by mode and by
' module flags such as Modul_BengkelMotor and Modul_Expedisi. Next it loads lookup lists, resets
' the entry fields and, when StatusEdit is True, fills the header and detail grid from the record
' idEdit. Grid editing handlers keep the starting warehouse of the edited row and attach combo-box
' events in stock modes. A helper removes or hides the fleet, driver and warehouse columns for
' expedition sales invoices.
Imports System.ComponentModel

Partial Public Class transakiForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of steps matters here. The grid must be bound before any column is hidden by name,
    ''' and lookups must be loaded before the fields are cleared or filled from a saved record.
    ''' </summary>
    Private Sub transakiForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TabOrdernya(Me)
        BuatTableTransaksi(dtTransaksiTable, DariMana)
        ' Clearing DataSource before assigning the table makes the grid build its columns again
        ' from dtTransaksiTable, so the column names used below exist.
        DataGridView1.DataSource = Nothing
        DataGridView1.DataSource = dtTransaksiTable
        UbahViewDGV(False)
        ' isPertamaLoad stays True for the whole load sequence and is set back to False only after
        ' any edit data has been loaded.
        isPertamaLoad = True
        UbahDgv(DataGridView1)
        UbahDgv(dgvDetilBiayaExpedisi)

        ' This runs in every mode. Without the workshop module, the workshop tab and both
        ' commission columns are gone even before the mode-specific setup.
        If Modul_BengkelMotor = False Then
            TabControl1.Controls.Remove(TabPageBengkel)
            DataGridView1.Columns("komisi").Visible = False
            DataGridView1.Columns("hasil_komisi").Visible = False
        End If

        ' These note and extra price-level columns are hidden in every mode.
        DataGridView1.Columns("keterangan1").Visible = False
        DataGridView1.Columns("keterangan2").Visible = False
        DataGridView1.Columns("harga_jual").Visible = False
        DataGridView1.Columns("harga_jual2").Visible = False
        DataGridView1.Columns("harga_jual3").Visible = False
        DataGridView1.Columns("harga_jual4").Visible = False
        DataGridView1.Columns("harga_jual5").Visible = False

        ' Any DariMana value other than these three groups skips all mode-specific layout changes.
        Select Case DariMana
            Case "salesinvoice", "salesretur", "salesorder"

                ' The payment panel is shown for all three sales modes first, then hidden again
                ' for a sales order.
                PanelBayar.Visible = True

                If DariMana = "salesinvoice" Then
                    Me.Text = "Sales Invoice"

                ElseIf DariMana = "salesorder" Then
                    Me.Text = "Sales Order"
                    PanelBayar.Visible = False

                ElseIf DariMana = "salesretur" Then
                    Me.Text = "Sales Retur"
                    TabControl1.Controls.Remove(TabPageBengkel)
                    PanelReturAwalGanti.Visible = True
                End If

                btCariSupCust.Text = "Cari Customer"

                PanelSales.Visible = True

                StrukNotaToolStripMenuItem.Visible = True
                StrukSJToolStripMenuItem.Visible = True

                Label3.Text = "Customer"

                If Modul_Cabang = True Then
                    PanelCabang.Visible = True
                    LoadCabang()
                End If

                ' A new entry shows the old/new KM fields. An edited record hides them and
                ' relabels the field as new KM only.
                If StatusEdit = False Then
                    Label18.Text = "KM New/OLD"
                    TextBox6.Visible = True
                    Label23.Visible = True
                    Label22.Visible = True

                Else
                    TextBox6.Visible = False
                    Label22.Visible = False
                    Label23.Visible = False
                    Label18.Text = "KM New"
                End If
                If Modul_BengkelMotor = True Then
                    DataGridView1.Columns("is_ksg").Visible = True
                End If

                If Modul_Expedisi = True Then
                    DataGridView1.Columns("level_harga").Visible = False
                End If

                rbQtyKoreksi.Visible = False
                rbStokAkhirKoreksi.Visible = False

            ' The buy modes always remove the workshop tab and the commission columns, whatever
            ' the module flags are.
            Case "buyinvoice", "buyretur", "buyorder"

                PanelBayar.Visible = True

                If DariMana = "buyinvoice" Then
                    Me.Text = "Buy Invoice"
                ElseIf DariMana = "buyorder" Then
                    Me.Text = "Buy Order"
                    PanelBayar.Visible = False
                Else
                    Me.Text = "Retur Beli"
                    PanelReturAwalGanti.Visible = True
                End If

                btCariSupCust.Text = "Cari Supplier"
                Label3.Text = "Supplier"

                PanelSales.Visible = True
                Label27.Text = "Petugas"
                PanelPembelian.Visible = True

                TabControl1.Controls.Remove(TabPageBengkel)

                DataGridView1.Columns("komisi").Visible = False
                DataGridView1.Columns("hasil_komisi").Visible = False
                rbQtyKoreksi.Visible = False
                rbStokAkhirKoreksi.Visible = False

            ' The stock modes hide everything to do with price, discount and total, and offer the
            ' two correction options, with quantity correction selected by default.
            Case "koreksistok", "stokopname"
                If DariMana = "stokopname" Then
                    Me.Text = "Stok Opname"
                Else
                    Me.Text = "Koreksi Stok"
                End If


                Label3.Text = "xxxxxxx"
                Panel3.Visible = False
                TabControl1.Visible = False

                TabControl1.Controls.Remove(TabPageBengkel)
                Panel6.Visible = False
                Panel9.Visible = False

                Label7.Visible = False
                Label8.Visible = False
                Label9.Visible = False

                tbharga.Visible = False
                tbdiskon.Visible = False
                tbDiscQty.Visible = False

                Label32.Visible = False
                tbDiskonGlobal.Visible = False
                Label35.Visible = False
                tbtotal.Visible = False
                tsbPrintNota.Visible = False
                tsbPrintSJ.Visible = False
                tsbPrintNotaStok.Visible = True

                rbQtyKoreksi.Visible = True
                rbQtyKoreksi.Checked = True
                rbStokAkhirKoreksi.Visible = True

                DataGridView1.Columns("harga").Visible = False
                DataGridView1.Columns("diskon").Visible = False
                DataGridView1.Columns("diskon_rupiah").Visible = False
                DataGridView1.Columns("diskon_qty").Visible = False
                DataGridView1.Columns("diskon_rupiah_qty").Visible = False
                DataGridView1.Columns("diskon_rupiah_global").Visible = False
                DataGridView1.Columns("total").Visible = False
                DataGridView1.Columns("tot_before_disc").Visible = False
                DataGridView1.Columns("harga_beli").Visible = False
                DataGridView1.Columns("komisi").Visible = False
                DataGridView1.Columns("hasil_komisi").Visible = False

        End Select

        ' Styling is applied after the mode has set visibility, so it works on the final set of
        ' controls.
        UbahProfileForm(Me) 'mengubah warna,ukuran font dll disemua form objek
        TampilanTombolImage()
        LoadLevelHarga()
        LoadDaftarSales(dtDaftarSales, cbNamaSales, cbKodeSales)
        LoadBarang()

        ' Stock modes load no customers or sales staff. Return modes also skip the technician and
        ' vehicle lookups.
        If DariMana = "koreksistok" Or DariMana = "stokopname" Then
            'do nothing
            'tidak perlu ada customer sama sales
        Else
            If DariMana = "salesretur" Or DariMana = "buyretur" Then
                'do nothing
            Else
                LoadTeknisi()
                LoadJenisKendaraan()
                LoadTipeKendaraan(0)
                ' Inside this branch the stock modes are already excluded, so only salesinvoice
                ' and salesorder can meet this condition.
                If Modul_Expedisi = True And (DariMana = "salesinvoice" Or DariMana = "salesorder" Or DariMana = "koreksistok" Or DariMana = "stokopname") Then
                    LoadPlatNomer()
                    BuatTableBiayaExpedisi()
                    TabControlUtama.Visible = True
                    ' PanelTransaksi moves into the first page of TabControlUtama and is docked to
                    ' fill it. Layout is suspended while the control is added.
                    PanelTransaksi.Parent = Me.TabControlUtama.TabPages(0)
                    Me.TabControlUtama.SuspendLayout()
                    Me.TabControlUtama.TabPages(0).Controls.Add(PanelTransaksi)
                    Me.TabControlUtama.ResumeLayout()
                    PanelTransaksi.Dock = DockStyle.Fill
                    PanelTransaksi.Show()
                End If
            End If

            LoadCust(dtCust1, cbNamaCustomer, cbKodeCustomer, DariMana)
        End If

        ' The reset and default warehouse come after all lookups have loaded, so the combos they
        ' touch already have data.
        BaruNewclear()
        UbahViewDGV(False)
        DefaultGudangNormal()


        ' Return modes never loaded the technician and vehicle lists, so their combos are left
        ' alone.
        If DariMana = "salesretur" Or DariMana = "buyretur" Then
        Else
            cbTipeKendaraan.SelectedIndex = -1
            cbNamaTeknisi.SelectedIndex = -1
            cbJenisKendaraan.SelectedIndex = -1
            cbNamaTeknisi.Text = ""
            cbTipeKendaraan.Text = ""
            cbJenisKendaraan.Text = ""
        End If

        LabelJudul.Text = Me.Text

        ' Edit mode first reads the header row where idrec equals idEdit, then the detail rows.
        ' Each query returns from Load at once if SuksesKoneksi is False.
        If StatusEdit = True Then
            CreateTableReturAwal()
            Dim sqlHead As String
            sqlHead = ""

            Dim fielnya As String
            fielnya = QueriTransaksiHead("salesinvoice")

            sqlHead = QueriCari(fielnya, "transaksi_head", "idrec=" & idEdit & "", "")

            dtHead = New DataTable

            LoadTable(sqlHead, dtHead)
            If SuksesKoneksi = False Then Exit Sub

            ' If no header row is found, the header controls keep the cleared values set by
            ' BaruNewclear.
            If dtHead.Rows.Count > 0 Then
                Dim IDTeknisi As Integer
                Dim IDJenisKendaraan As Integer
                Dim IDTipeKendaraan As Integer

                tbKodeNota.Text = antiNullString(dtHead(0).Item("kode_nota"))
                DateTimePicker1.Value = antiNullString(dtHead(0).Item("waktu"))
                ToolStripStatusLabel1.Text = "User : " & antiNullString((dtHead(0).Item("kode_user")))

                ' The code combo and the name combo both get the same id, so they point at the
                ' same customer. The sales pair below works the same way.
                cbKodeCustomer.SelectedValue = dtHead(0).Item("id_suppcust")
                cbNamaCustomer.SelectedValue = dtHead(0).Item("id_suppcust")
                tbAlamatCustomer.Text = antiNullString(dtHead(0).Item("alamat_customer"))

                tbKeteranganNota.Text = antiNullString(dtHead(0).Item("keterangan1"))
                NumericUpDown1.Value = antiNullNumber(dtHead(0).Item("ksg_ke"))

                cbKodeSales.SelectedValue = dtHead(0).Item("id_petugas")
                cbNamaSales.SelectedValue = dtHead(0).Item("id_petugas")
                tbdiskonpersen.Text = antiNullString(dtHead(0).Item("diskon_teks"))

                If DariMana = "buyinvoice" Then
                    tbInvNoSupplier.Text = antiNullString(dtHead(0).Item("nota_supplier"))
                End If

                If DariMana = "salesinvoice" Then
                    tbPlatNomer.Text = antiNullString(dtHead(0).Item("plat_nomer"))
                    tbNoMesin.Text = antiNullString(dtHead(0).Item("no_mesin"))
                    tbNoRangka.Text = antiNullString(dtHead(0).Item("no_rangka"))
                    tbKMSekarang.Text = antiNullString(dtHead(0).Item("km_sekarang"))
                    cbKSG.Checked = dtHead(0).Item("is_ksg")
                    IDTeknisi = antiNullString(dtHead(0).Item("id_teknisi"))
                    cbNamaTeknisi.SelectedValue = IDTeknisi

                    IDJenisKendaraan = antiNullString(dtHead(0).Item("id_jeniskendaraan"))
                    cbJenisKendaraan.SelectedValue = IDJenisKendaraan

                    IDTipeKendaraan = antiNullString(dtHead(0).Item("id_tipekendaraan"))
                    cbTipeKendaraan.SelectedValue = IDTipeKendaraan
                End If

                ' In these modes the armada combo takes its value from the header's
                ' id_jeniskendaraan field.
                If (DariMana = "buyinvoice" Or DariMana = "koreksistok" Or DariMana = "stokopname") And Modul_Expedisi = True Then
                    Dim idarmada As Integer = antiNullString(dtHead(0).Item("id_jeniskendaraan"))
                    cbPlatNomer.SelectedValue = idarmada
                End If

                If DariMana = "salesinvoice" And Modul_Expedisi = True Then
                    cbCabang.SelectedValue = antiNullNumber(dtHead(0).Item("id_cabang"))
                End If
            End If

            Dim fdetail As String
            fdetail = QueriTransaksiDetail(DariMana, idEdit)

            ' A new DataTable replaces the one built at the start, and the grid is bound again to
            ' the loaded detail rows.
            dtTransaksiTable = New DataTable

            LoadTable(fdetail, dtTransaksiTable)

            If SuksesKoneksi = False Then Exit Sub
            DataGridView1.DataSource = dtTransaksiTable

            If Modul_Expedisi = True And (DariMana = "salesinvoice" Or DariMana = "salesorder" Or DariMana = "salesretur") Then
                LoadDetilBiayaExpedisi(idEdit)
            End If

            ' Totals are worked out only after the detail rows, and any expedition costs, are in
            ' place.
            HitungTotalDGV()
        Else
            ToolStripStatusLabel1.Text = "User : " & userlogin1
        End If
        isPertamaLoad = False
        hapusDGvArmada()

        If DariMana = "salesinvoice" And Modul_BengkelMotor = True And cbKSG.Checked = True Then
            DataGridView1.Columns("is_ksg").Visible = True
        End If

        ' Any exception while reading the discount text or recalculating is ignored, so the load
        ' carries on.
        Try
            diskonVar = tbnominalDiskon.Text
            HitungKembali()
        Catch ex As Exception
        End Try

        ' The price text box and the grid's harga column (below) both follow
        ' Umum_Var_disable_edit_harga.
        If Umum_Var_disable_edit_harga = True Then
            tbharga.ReadOnly = True
        Else
            tbharga.ReadOnly = False
        End If

        ' This setting overrides the receipt menu visibility set earlier for sales modes. Without
        ' the POS module the receipt items are hidden in every mode.
        If Modul_Ada_POS = True And (DariMana = "salesinvoice" Or DariMana = "salesorder" Or DariMana = "buyinvoice" Or DariMana = "salesretur" Or DariMana = "buyretur" Or DariMana = "buyorder") Then
            StrukNotaToolStripMenuItem.Visible = True
            StrukSJToolStripMenuItem.Visible = True
        Else
            StrukNotaToolStripMenuItem.Visible = False
            StrukSJToolStripMenuItem.Visible = False
        End If

        DataGridView1.Columns("level_harga").ReadOnly = Umum_Var_disable_edit_level_harga
        DataGridView1.Columns("harga").ReadOnly = Umum_Var_disable_edit_harga

        ' The final grid view update runs only after every column change above has been made.
        UbahViewDGV(True)

        loadPromonya()

        RefreshTombolCek(StatusEdit)
    End Sub

    Private Sub ComboBoxGudangGridview_SelectionChangeCommitted(sender As Object, e As EventArgs)
    End Sub

    Private Sub ComboBoxArmadaGridview_SelectionChangeCommitted(sender As Object, e As EventArgs)
    End Sub

    Private Sub DataGridView1_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DataGridView1.CellBeginEdit
        ' The current row's warehouse value is saved before the edit starts, so the value before
        ' the change is still known.
        IdGudangKoreksiAwal = DataGridView1.CurrentRow.Cells("gudang").Value
    End Sub

    ''' <summary>
    ''' In stock modes, CType throws for editors that are not combo boxes, such as text boxes. The
    ''' empty Catch absorbs this, so only combo editors get the handler.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing

        If DariMana = "koreksistok" Or DariMana = "stokopname" Then
            Try
                Dim cb As ComboBox = CType(e.Control, ComboBox)

                If cb IsNot Nothing Then
                    ' First remove event handler to keep from attaching multiple
                    ' event handlers if user switches between cells multiple times.
                    RemoveHandler cb.SelectionChangeCommitted, AddressOf ComboBoxGudangGridview_SelectionChangeCommitted

                    ' Now attach the event handler.
                    AddHandler cb.SelectionChangeCommitted, AddressOf ComboBoxGudangGridview_SelectionChangeCommitted
                End If
            Catch ex As Exception
            End Try
        ElseIf DariMana = "salesinvoice" And Modul_Expedisi = True Then

        End If
    End Sub

    ''' <summary>
    ''' Increments the shared NilaiDisplayIndex and returns the new value. For example, 3 becomes 4
    ''' and 4 is returned, so each call hands out the next index.
    ''' </summary>
    Public Function PenambahDisplayIndex()
        NilaiDisplayIndex = NilaiDisplayIndex + 1
        Return NilaiDisplayIndex
    End Function

    ''' <summary>
    ''' Only for sales invoices with the expedition module. The armada and sopir columns are removed
    ''' whether they are text or combo columns, and the gudang column is hidden in either form.
    ''' </summary>
    Sub hapusDGvArmada()
        If DariMana = "salesinvoice" And Modul_Expedisi = True Then
            Dim tipe As Type

            tipe = DataGridView1.Columns("armada").GetType
            If tipe.Name = "DataGridViewTextBoxColumn" Then
                DataGridView1.Columns.Remove("armada")
            End If

            tipe = DataGridView1.Columns("sopir").GetType
            If tipe.Name = "DataGridViewTextBoxColumn" Then
                DataGridView1.Columns.Remove("sopir")
            End If

            ' The Contains check keeps the lookup from failing when the first check has already
            ' removed the column.
            If DataGridView1.Columns.Contains("armada") Then tipe = DataGridView1.Columns("armada").GetType
            If tipe.Name = "DataGridViewComboBoxColumn" Then
                DataGridView1.Columns.Remove("armada")
            End If

            If DataGridView1.Columns.Contains("sopir") Then tipe = DataGridView1.Columns("sopir").GetType
            If tipe.Name = "DataGridViewComboBoxColumn" Then
                DataGridView1.Columns.Remove("sopir")
            End If
            tipe = DataGridView1.Columns("gudang").GetType

            If tipe.Name = "DataGridViewTextBoxColumn" Then
                DataGridView1.Columns("gudang").Visible = False
            End If
            tipe = DataGridView1.Columns("gudang").GetType

            If tipe.Name = "DataGridViewComboBoxColumn" Then
                DataGridView1.Columns("gudang").Visible = False
            End If
        End If
    End Sub
End Class
