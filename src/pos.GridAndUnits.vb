' Sets up the point-of-sale item grid and turns a chosen product unit into a new transaction row.
' PilihSatuan runs when cbsatuan's selection changes. It looks the unit up in dtItem1, fills the
' entry boxes and sets form-level variables such as var_kodebarang_search, harga_beli_variabel,
' idsatuan_variabel and qty_satuan_variabel. Pressing Enter in any entry control then reads those
' variables and the boxes, checks customer, quantity, serial number, stock and promo, and appends
' a row to dtPOSTransaksi. After adding the row it moves focus, recomputes totals and clears the
' inputs. PerbaikiTampilanUrutanDGV sets which grid columns show, their order and their read-only
' state from the module flags and the pos settings.
Imports MySql.Data.MySqlClient
Partial Public Class pos
    Inherits System.Windows.Forms.Form

    Sub PerbaikiTampilanUrutanDGV()

        ' Columns(name) returns Nothing when the grid has no column of that name, so these
        ' optional columns are hidden only if present; the columns touched from here on are used
        ' without a check and must exist.
        If Not IsNothing((DataGridView1.Columns("update_harga_jual"))) Then DataGridView1.Columns("update_harga_jual").Visible = False
        If Not IsNothing((DataGridView1.Columns("update_harga_beli"))) Then DataGridView1.Columns("update_harga_beli").Visible = False
        If Not IsNothing((DataGridView1.Columns("harga_jual"))) Then DataGridView1.Columns("harga_jual").Visible = False
        If Not IsNothing((DataGridView1.Columns("harga_jual2"))) Then DataGridView1.Columns("harga_jual2").Visible = False
        If Not IsNothing((DataGridView1.Columns("harga_jual3"))) Then DataGridView1.Columns("harga_jual3").Visible = False
        If Not IsNothing((DataGridView1.Columns("harga_jual4"))) Then DataGridView1.Columns("harga_jual4").Visible = False
        If Not IsNothing((DataGridView1.Columns("harga_jual5"))) Then DataGridView1.Columns("harga_jual5").Visible = False
        If Not IsNothing((DataGridView1.Columns("tot_before_disc"))) Then DataGridView1.Columns("tot_before_disc").Visible = False
        If Not IsNothing((DataGridView1.Columns("idgudang"))) Then DataGridView1.Columns("idgudang").Visible = False
        If Not IsNothing((DataGridView1.Columns("update_harga"))) Then DataGridView1.Columns("update_harga").Visible = False
        If Not IsNothing((DataGridView1.Columns("total_beli"))) Then DataGridView1.Columns("total_beli").Visible = False
        If Not IsNothing((DataGridView1.Columns("total_profit"))) Then DataGridView1.Columns("total_profit").Visible = False
        If Not IsNothing((DataGridView1.Columns("keterangan1"))) Then DataGridView1.Columns("keterangan1").Visible = False
        If Not IsNothing((DataGridView1.Columns("keterangan2"))) Then DataGridView1.Columns("keterangan2").Visible = False

        '=========tambah kolom sesuai cb_pos_kolom_isi_otomatis =======================
        DataGridView1.Columns("is_promo").Visible = Modul_PromoPaket
        ' Resets the counter so that the PenambahDisplayIndex calls below start from the beginning
        ' each time this runs, making the call order the left-to-right column order.
        NilaiDisplayIndex = 0
        ' is_promo only gets a position when the promo module is on; otherwise urutan is placed
        ' first.
        If Modul_PromoPaket = True Then DataGridView1.Columns("is_promo").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("urutan").DisplayIndex = PenambahDisplayIndex()

        DataGridView1.Columns("kodebarang").DisplayIndex = PenambahDisplayIndex() 'modfungsi99
        DataGridView1.Columns("barcode").DisplayIndex = PenambahDisplayIndex() 'modfungsi99

        DataGridView1.Columns("nama_barang").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("qty").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("satuan").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("harga").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("diskon").DisplayIndex = PenambahDisplayIndex()

        DataGridView1.Columns("diskon_qty").DisplayIndex = PenambahDisplayIndex() 'Modfungsi99
        DataGridView1.Columns("diskon_rupiah").DisplayIndex = PenambahDisplayIndex() 'Modfungsi99
        DataGridView1.Columns("diskon_rupiah_qty").DisplayIndex = PenambahDisplayIndex() 'Modfungsi99
        DataGridView1.Columns("diskon_rupiah_global").DisplayIndex = PenambahDisplayIndex() 'Modfungsi99

        DataGridView1.Columns("harga_beli").DisplayIndex = PenambahDisplayIndex() 'modfungsi99
        DataGridView1.Columns("komisi").DisplayIndex = PenambahDisplayIndex()


        DataGridView1.Columns("total").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("hasil_komisi").DisplayIndex = PenambahDisplayIndex()

        DataGridView1.Columns("jenis").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("is_ksg").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("serial_number").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("level_harga").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("qty_satuan").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("qty_satuan").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("total_qty_satuan").DisplayIndex = PenambahDisplayIndex()

        DataGridView1.ColumnHeadersDefaultCellStyle.Font = New Font("Century Gothic", 12, FontStyle.Bold)
        ' Visibility is set after ordering, so hidden columns still keep their slot in the
        ' sequence.
        DataGridView1.Columns("komisi").Visible = Modul_BengkelMotor
        DataGridView1.Columns("hasil_komisi").Visible = Modul_BengkelMotor
        DataGridView1.Columns("is_ksg").Visible = Modul_BengkelMotor 'modfungsi99

        'level harga customer
        DataGridView1.Columns("level_harga").ReadOnly = Umum_Var_disable_edit_level_harga


        '=======================

        '================Tampilkan kolom ditransaksi =======================
        DataGridView1.Columns("jenis").Visible = var_cb_pos_kolom_jenis
        DataGridView1.Columns("diskon").Visible = var_cb_pos_kolom_diskon
        DataGridView1.Columns("diskon_qty").Visible = var_cb_pos_kolom_diskon_qty
        DataGridView1.Columns("diskon_rupiah_global").Visible = var_cb_pos_kolom_diskon_global

        DataGridView1.Columns("kodebarang").Visible = var_cb_pos_kolom_kodebarang
        DataGridView1.Columns("barcode").Visible = var_cb_pos_kolom_barcode

        ' Because = binds tighter than And, this reads as barcode And (kodebarang = True), so both
        ' must be on; when both are off, none of the branches runs and Label1 keeps its current
        ' text.
        If var_cb_pos_kolom_barcode And var_cb_pos_kolom_kodebarang = True Then
            Label1.Text = "Kode / Barcode"
        ElseIf var_cb_pos_kolom_barcode = True And var_cb_pos_kolom_kodebarang = False Then
            Label1.Text = "Barcode"
        ElseIf var_cb_pos_kolom_barcode = False And var_cb_pos_kolom_kodebarang = True Then
            Label1.Text = "Kode"
        End If

        '=======================

        '======= All Disable edit harga===========
        If Umum_Var_disable_edit_harga = True Then
            tbharga.ReadOnly = True
            DataGridView1.Columns("harga").ReadOnly = True
        Else
            tbharga.ReadOnly = False
            DataGridView1.Columns("harga").ReadOnly = False
        End If

    End Sub

    Sub PerbaikiDGV()

        ' Each column sizes to its displayed cells only, so width follows the visible rows rather
        ' than the whole table.
        For x As Integer = 0 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(x).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        Next


    End Sub


    ''' <summary>
    ''' One handler serves six entry controls. The customer and unit checks below run on every key
    ''' press, not just Enter.
    ''' </summary>
    Private Sub TextBox4_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tbqty.KeyDown, tbharga.KeyDown, tbDiscQty.KeyDown, tbdiskonglobal.KeyDown, tbdiskon.KeyDown, cbsatuan.KeyDown

        If cbNamaCust.Text = "" And cbKodeCust.Text = "" Then
            msgboxError("Harap isi customer dahulu")
            Exit Sub
        End If

        If cbsatuan.Items.Count = 0 Then
            Call msgboxError("Data Barang ERROR ! Harap Perbaiki Satuan Barang")
            Exit Sub
        End If

        Dim Resp As Integer
        If e.KeyData = Keys.Enter Then

            ' IsNumeric is tested first so the comparison with 0 below gets text it can convert;
            ' zero or negative quantities are then rejected.
            If IsNumeric(tbqty.Text) = False Then
                msgboxError("Harap isi Agka Qty > 0")
                Exit Sub
            End If

            If tbqty.Text > 0 Then
            Else
                msgboxError("Harap isi Agka Qty > 0")
                Exit Sub
            End If

            ' A row carrying a serial number is forced to quantity 1 and the serial_number column
            ' is shown so it can be seen.
            If VarSerialNumber <> "" Then
                If tbqty.Text <> "1" Then
                    Call msgboxError("Serial Number Hanya boleh Qty 1, Qty akan dirubah menjadi 1")
                    tbqty.Text = 1
                End If

                DataGridView1.Columns("serial_number").Visible = True

            End If


            ' A row is added only after PilihSatuan has set var_kodebarang_search; with no product
            ' chosen, Enter does nothing.
            If var_kodebarang_search <> "" Then
                If pisahpos = True Then

                Else

                End If

                ' The stock check covers only ITEM rows. Hasil(0) says whether the quantity fits,
                ' and Hasil(1) is the available amount, shown with the smallest unit name.
                If Umum_Var_disable_jual_stok_tidak_mencukupi = True And JenisVar = "ITEM" Then
                    Dim Hasil = CekLimitStokParamter(dtPOSTransaksi, tbqty.Text, idbarang_variabel, False)
                    Dim Validasi As Boolean = Hasil(0)
                    Dim HasilLimitNew As Double = Hasil(1)

                    If Validasi = True Then
                        'lanjut
                    Else
                        Call msgboxError("Stok Tidak Mencukupi, stok hanya tersedia => " & HasilLimitNew & " " & satuan_kecil_variabel)
                        Exit Sub
                    End If
                End If

                ' The row combines text from the entry boxes with the variables PilihSatuan set
                ' for the selected unit.
                Dim row = dtPOSTransaksi.NewRow
                row("jenis") = JenisVar
                row("kodebarang") = var_kodebarang_search
                row("nama_barang") = tbnamabarang.Text
                row("satuan") = cbsatuan.Text
                row("qty") = tbqty.Text
                row("harga") = tbharga.Text
                row("harga_beli") = harga_beli_variabel
                row("diskon") = tbdiskon.Text
                row("diskon_rupiah") = diskon_variabel
                row("diskon_qty") = antiNullNumber(tbDiscQty.Text)
                row("diskon_rupiah_global") = antiNullNumber(tbdiskonglobal.Text)
                ' The quantity discount is computed from the gross amount; for example, harga
                ' 10000 and qty 3 pass 30000.
                row("diskon_rupiah_qty") = HitungDiscQty(row("harga") * row("qty"), diskon_variabel, row("qty"), antiNullNumber(row("diskon_qty")))
                row("total") = tbtotal.Text
                row("komisi") = komisiVariabel
                row("hasil_komisi") = HasilKomisiVariabel * tbqty.Text
                row("barcode") = barcode_variabel 'modfungsi99
                ' urutan numbers rows in entry order; with 2 rows already present the new one gets
                ' 3, and that column is what GridviewPindahkanBarisDanFokus uses.
                row("urutan") = dtPOSTransaksi.Rows.Count + 1
                row("idbarang") = idbarang_variabel
                row("idsatuan") = idsatuan_variabel
                row("is_ksg") = 0 'modfungsi99
                row("level_harga") = levelHargaCust 'modnaspo9
                row("qty_satuan") = qty_satuan_variabel 'modnaspo9
                ' The quantity converted to the smallest unit; a 12-piece unit bought twice gives
                ' 24, which is also what the promo check receives.
                row("total_qty_satuan") = qty_satuan_variabel * tbqty.Text 'modnaspo9
                row("satuan_kecil") = satuan_kecil_variabel 'modnaspo9
                row("id_serialnumber") = VarIDSerialNumber 'modnaspo9
                row("serial_number") = VarSerialNumber 'modnaspo9
                row("idgudang") = idGudangVarPOS
                row("is_promo") = False
                'Implementasi promo

                If Modul_PromoPaket = True Then
                    ' The promo lookup uses the smallest-unit quantity and the customer's price
                    ' level. Hasil(0) = 1 marks a matching promo and Hasil(1) supplies the price
                    ' that replaces harga.
                    Dim Hasil = cekPromo(dtPromoBarang, row("harga"), idbarang_variabel, idsatuan_variabel, row("total_qty_satuan"), levelHargaCust)
                    If Hasil(0) = 1 Then
                        Resp = MessageBox.Show("Ada Promo barang dan satuan ini, rubah ke PROMO ?", "Konfirmasi", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If Resp = DialogResult.Yes Then
                            row("harga") = Hasil(1)
                            ' The total must be recomputed because the tbtotal value copied
                            ' earlier was based on the old price.
                            row("total") = HitungTotalTextbox1(antiNullNumber(row("qty")), antiNullNumber(row("harga")), row("diskon"), antiNullNumber(row("diskon_qty")), antiNullNumber(row("diskon_rupiah_global")))

                            ' With a promo, commission is derived from the new total rather than
                            ' from HasilKomisiVariabel times qty.
                            row("hasil_komisi") = HitungKomisi(row("total"), komisiVariabel)

                            row("is_promo") = True
                        End If
                    End If
                End If

                ' The row is added first so that the move-and-focus, the grid total and the input
                ' clearing all see it.
                dtPOSTransaksi.Rows.Add(row)
                GridviewPindahkanBarisDanFokus(DataGridView1, "urutan")
                HitungTotalDGV()
                BersihTextbox()

            End If

        End If

    End Sub

    Sub PilihSatuan()
        ' Single quotes are doubled for the DataTable.Select filter, so O'Ring is searched as
        ' O''Ring. With several matches only the first is used; with none, nothing below runs and
        ' the fields keep their values.
        Dim BarisSatuan = dtItem1.Select("nama_satuan='" & cbsatuan.Text.Replace("'", "''") & "'")

        If BarisSatuan.Length > 0 Then
            var_kodebarang_search = BarisSatuan(0)("kodebarang")


            '======================Kodebarang kolom pivot dipisah =================================
            If var_cb_pos_kolom_kodebarang = True Then
                tbkodebarangbarcode.Text = BarisSatuan(0)("kodebarang")
            Else
                tbkodebarangbarcode.Text = antiNullString(BarisSatuan(0)("barcode"))
            End If

            barcode_variabel = antiNullString(BarisSatuan(0)("barcode"))

            ' Quantity defaults to 1 and discount to 0 so HitungTotalTextbox1 always receives
            ' values.
            If tbqty.Text = "" Then
                tbqty.Text = 1
            End If

            tbnamabarang.Text = BarisSatuan(0)("nama_barang")
            ' Formats with a thousands separator and up to three decimals, so 12500.5 shows as
            ' 12,500.5 under a culture that uses these separators.
            tbharga.Text = Format(BarisSatuan(0)("harga_jual"), "#,0.###")
            harga_beli_variabel = BarisSatuan(0)("harga_beli")
            cbsatuan.Text = BarisSatuan(0)("nama_satuan")
            idsatuan_variabel = CInt(BarisSatuan(0)("idrec_satuan"))
            qty_satuan_variabel = BarisSatuan(0)("qty_satuan")
            ' This is set to the size of one unit; the total for the entered quantity is worked
            ' out when the row is built.
            total_qty_satuan_variabel = BarisSatuan(0)("qty_satuan")
            If tbdiskon.Text = "" Then
                tbdiskon.Text = 0
            End If

            tbtotal.Text = HitungTotalTextbox1(tbqty.Text, tbharga.Text, tbdiskon.Text, antiNullNumber(tbDiscQty.Text), antiNullNumber(tbdiskonglobal.Text))

        End If

    End Sub

    ''' <summary>
    ''' Each change of unit reloads the price, code and unit variables for the current item.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbsatuan.SelectedIndexChanged
        PilihSatuan()
    End Sub
End Class
