' Numbers the transaction grid's rows and recalculates each row, and then the form's footer
' totals, after a cell edit, with branches chosen by the DariMana mode string (sales, purchase
' return, stock correction and so on). DataGridView1_CellEndEdit commits the edit and then adjusts
' the current row's cells in a fixed order: price level and price, quantity limits, stock lookups,
' promo price, discount, total and commission. It then calls HitungTotalDGV, which totals
' dtTransaksiTable into the footer controls and finishes with HitungKembali. Stock-correction
' modes take a shorter path that skips pricing and the footer recount.
Partial Public Class transakiForm
    Inherits System.Windows.Forms.Form

    Private Sub btTutup_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click
        Me.Close()
    End Sub

    Private Sub DataGridView1_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        'Untuk memberikan nomor pada kolom row header
        Try
            ' The row number is 1-based, so row index 0 shows "1".
            Dim strRowNumber As String = (e.RowIndex + 1).ToString()
            Dim size As SizeF = e.Graphics.MeasureString(strRowNumber, Me.Font)
            ' The header width only grows, to the text width plus 20 pixels, so wider numbers such
            ' as "100" are never clipped and later narrow numbers don't shrink it back.
            If (DataGridView1.RowHeadersWidth < (size.Width + 20)) Then
                DataGridView1.RowHeadersWidth = CType((size.Width + 20), Integer)
            End If
            Dim b As Brush = SystemBrushes.ControlText
            ' The text starts 15 pixels into the row and is centred vertically by taking half of
            ' the space left over after the text height. Any exception during painting is caught
            ' and ignored, so the grid keeps drawing.
            e.Graphics.DrawString(strRowNumber, Me.Font, b, (e.RowBounds.Location.X + 15), (e.RowBounds.Location.Y + ((e.RowBounds.Height - size.Height) / 2)))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Totals every row of dtTransaksiTable in one pass and writes the results to the footer
    ''' controls. A row whose jenis is neither JASA nor ITEM still counts toward the grand total but
    ''' toward neither sub-total.
    ''' </summary>
    Sub HitungTotalDGV()
        'Keterangan:item,jasa
        Dim temp_total_rp_pee_dan_pus As Double
        Dim temp_total_rp_item, temp_total_rp_jasa, temp_count_item, temp_count_jasa As Double
        Dim temp_total_awal_retur, temp_total_ganti_retur, temp_total_selisih_retur As Double

        temp_total_awal_retur = 0
        temp_total_ganti_retur = 0
        temp_total_selisih_retur = 0
        temp_total_rp_pee_dan_pus = 0
        temp_total_rp_item = 0
        temp_total_rp_jasa = 0
        temp_count_item = 0
        temp_count_jasa = 0

        'hitung total rupiah keseluruhan
        For i As Integer = 0 To dtTransaksiTable.Rows.Count - 1
            temp_total_rp_pee_dan_pus += dtTransaksiTable(i).Item("total")
            If dtTransaksiTable(i).Item("jenis") = "JASA" Then
                temp_total_rp_jasa += dtTransaksiTable(i).Item("total")
                temp_count_jasa += 1
            End If

            If dtTransaksiTable(i).Item("jenis") = "ITEM" Then
                temp_total_rp_item += dtTransaksiTable(i).Item("total")
                temp_count_item += 1
            End If

            ' Return amounts are only collected in the two return modes: status_retur 1 adds to
            ' the original amount and 2 adds to the replacement amount.
            If DariMana = "salesretur" Or DariMana = "buyretur" Then
                If dtTransaksiTable(i).Item("status_retur") = 1 Then
                    temp_total_awal_retur += dtTransaksiTable(i).Item("total")
                ElseIf dtTransaksiTable(i).Item("status_retur") = 2 Then
                    temp_total_ganti_retur += dtTransaksiTable(i).Item("total")
                End If
            End If
        Next

        ' The difference is replacement minus original, e.g. originals worth 50,000 and
        ' replacements worth 65,000 give 15,000; it is negative when less is replaced.
        temp_total_selisih_retur = temp_total_ganti_retur - temp_total_awal_retur

        tbTotalAwal.Text = Format(temp_total_awal_retur, "#,0.###")
        tbTotalGanti.Text = Format(temp_total_ganti_retur, "#,0.###")
        tbTotalSelisih.Text = Format(temp_total_selisih_retur, "#,0.###")
        ' In return modes the footer shows that difference rather than the grand total.
        If DariMana = "salesretur" Or DariMana = "buyretur" Then
            tbFooterTotal.Text = Format(temp_total_selisih_retur, "#,0.###")
        Else
            tbFooterTotal.Text = Format(temp_total_rp_pee_dan_pus, "#,0.###")
        End If

        lbTotalItem.Text = Format(temp_total_rp_item, "#,0.###")
        lbTotalJasa.Text = Format(temp_total_rp_jasa, "#,0.###")
        lbJudulItem.Text = "Total Item (" & temp_count_item & ")"
        lbJudulJasa.Text = "Total Jasa (" & temp_count_jasa & ")"

        HitungKembali()

    End Sub

    ''' <summary>
    ''' Runs after every cell edit; the steps depend on each other's results, so their order
    ''' matters.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        DataGridView1.EndEdit()
        ' AcceptChanges marks the table rows as unchanged once the grid edit has been committed.
        dtTransaksiTable.AcceptChanges()

        If DariMana = "salesinvoice" Or DariMana = "salesorder" Or DariMana = "salesretur" Then
            If e.ColumnIndex = DataGridView1.Columns("level_harga").Index Then
                Dim level_harga As Object = DataGridView1.CurrentRow.Cells("level_harga").Value
                ' Only price levels 1 to 5 are kept; any other value, e.g. 7, is reset to 1 before
                ' the price is looked up again for the item, level and unit.
                If Not level_harga = 1 AndAlso Not level_harga = 2 AndAlso Not level_harga = 3 AndAlso Not level_harga = 4 AndAlso Not level_harga = 5 Then
                    DataGridView1.CurrentRow.Cells("level_harga").Value = 1
                End If
                DataGridView1.CurrentRow.Cells("harga").Value = CariHarga(DataGridView1.CurrentRow.Cells("idbarang").Value, DataGridView1.CurrentRow.Cells("level_harga").Value, DataGridView1.CurrentRow.Cells("idsatuan").Value)
            End If
        End If

        Select Case DariMana
            Case "salesinvoice", "salesretur", "salesorder"
                ' A row that has a serial number is forced to quantity 1, so entering 3 for it
                ' becomes 1.
                If (DataGridView1.CurrentRow.Cells("qty").Value <> 1 And Not (antiNullString(DataGridView1.CurrentRow.Cells("serial_number").Value) = "")) Then
                    DataGridView1.CurrentRow.Cells("qty").Value = 1
                End If
        End Select

        ' berfungsi untuk menghitung jumlah yang harus di koreksi, jika satuan terkecil barang yang di koreksi belum muncul di daftar barang koreksi 
        If DariMana = "koreksistok" Or DariMana = "stokopname" Then
            Dim idgudang As Integer = DataGridView1.CurrentRow.Cells("gudang").Value
            ' Stock is only read again when the warehouse differs from the one used on the
            ' previous edit; IdGudangKoreksiAwal is updated at the end of this block.
            If idgudang <> IdGudangKoreksiAwal Then
                Dim sql As String = ""

                ' Opening stock is stock in minus stock out in kartu_stok for this item and
                ' warehouse up to the picker's date and time, and 0 when there is no movement.
                sql &= " SELECT ifnull((SUM(masuk)-SUM(keluar)),0) as hasil1 FROM kartu_stok "
                sql &= " WHERE idbarang=" & antiNullNumber(DataGridView1.CurrentRow.Cells("idbarang").Value)
                sql &= " and UNIX_TIMESTAMP(waktu)<=UNIX_TIMESTAMP('" & Format(DateTimePicker1.Value, "yyyy/MM/dd HH:mm:ss") & "')  "
                sql &= " and idgudang=" & idgudang & " limit 0,1"

                Dim dt_koreksi As New DataTable
                LoadTable(sql, dt_koreksi)
                ' If the query fails, the handler stops here and the row is left partly updated.
                If Not SuksesKoneksi Then Exit Sub

                ' The stored value is used only when exactly one row comes back; otherwise opening
                ' stock becomes 0.
                If dt_koreksi.Rows.Count - 1 = 0 Then
                    DataGridView1.CurrentRow.Cells("stok_awal").Value = dt_koreksi(0)(0)
                Else
                    DataGridView1.CurrentRow.Cells("stok_awal").Value = 0
                End If
            End If

            ' The radio buttons pick which value is derived: the closing stock from opening stock
            ' plus quantity, or the quantity from closing minus opening stock.
            If rbQtyKoreksi.Checked Then
                DataGridView1.CurrentRow.Cells("stok_akhir").Value = DataGridView1.CurrentRow.Cells("stok_awal").Value + DataGridView1.CurrentRow.Cells("qty").Value
            End If

            If rbStokAkhirKoreksi.Checked Then
                DataGridView1.CurrentRow.Cells("qty").Value = DataGridView1.CurrentRow.Cells("stok_akhir").Value - DataGridView1.CurrentRow.Cells("stok_awal").Value
            End If
            ' berfungsi untuk menghitung jumlah yang harus di koreksi, jika satuan terkecil barang yang di koreksi belum muncul di daftar barang koreksi 
            IdGudangKoreksiAwal = idgudang
        End If

        If DariMana = "salesretur" Or DariMana = "buyretur" Then
            'Terdapat 2 keterangan kolom di salesretur atau buyretur yakni (Setuju retur) dan (Ganti barang)
            'Hanya sesuai dengan jumlah retur saja yang boleh dipilih (Tidak diperbolehkan melebihi jumlah retur);
            If DataGridView1.CurrentRow.Cells("status_retur").Value = 1 Then
                If DataGridView1.CurrentRow.Cells("qty").Value > DataGridView1.CurrentRow.Cells("sisa_bisa_retur").Value Then
                    DataGridView1.CurrentRow.Cells("qty").Value = DataGridView1.CurrentRow.Cells("sisa_bisa_retur").Value
                End If
            End If
        End If

        ' The quantity in base units, e.g. 2 boxes with qty_satuan 12 gives 24.
        DataGridView1.CurrentRow.Cells("total_qty_satuan").Value = DataGridView1.CurrentRow.Cells("qty").Value * DataGridView1.CurrentRow.Cells("qty_satuan").Value

        ' And binds tighter than Or, so the Nothing check on DTDaftarCariItemRetur only applies to
        ' salesretur.
        If DariMana = "salesinvoice" Or DariMana = "salesorder" Or (DariMana = "salesretur") And IsNothing(DTDaftarCariItemRetur) Then
            If Umum_Var_disable_jual_stok_tidak_mencukupi And DataGridView1.CurrentRow.Cells("jenis").Value = "ITEM" Then
                ' The result is read as a pair: index 0 tells whether the quantity fits the stock,
                ' and index 1 gives the stock available in base units.
                Dim temp_cekstok As Object = CekLimitStokParamter(dtTransaksiTable, DataGridView1.CurrentRow.Cells("qty").Value, DataGridView1.CurrentRow.Cells("idbarang").Value, True)
                Dim yes_no As Boolean = temp_cekstok(0)
                Dim jumlah_stok_tersedia As Double = temp_cekstok(1)

                If Not yes_no Then
                    msgboxError("Stok Tidak Mencukupi, stok hanya tersedia => " & jumlah_stok_tersedia & " " & satuan_kecil_variabel)
                    ' The quantity is cut to what the stock allows in this row's unit, e.g. 30
                    ' available with qty_satuan 12 gives 2.5, which is then 30 base units again.
                    DataGridView1.CurrentRow.Cells("qty").Value = jumlah_stok_tersedia / DataGridView1.CurrentRow.Cells("qty_satuan").Value
                End If
                DataGridView1.CurrentRow.Cells("total_qty_satuan").Value = DataGridView1.CurrentRow.Cells("qty").Value * DataGridView1.CurrentRow.Cells("qty_satuan").Value
            End If
        End If

        'promo
        If Modul_PromoPaket And (DariMana = "salesinvoice" Or DariMana = "salesretur" Or DariMana = "salesorder") Then
            ' In salesretur mode only rows marked GANTI get promo pricing; all other rows skip it.
            If DariMana = "salesretur" Then
                If DataGridView1.CurrentRow.Cells("status_retur_text").Value = "GANTI" Then
                Else
                    GoTo Lewateng
                End If
            End If
            Dim array_cekPromo As Double()
            array_cekPromo = cekPromo(dtPromoBarang, DataGridView1.CurrentRow.Cells("harga").Value, DataGridView1.CurrentRow.Cells("idbarang").Value, DataGridView1.CurrentRow.Cells("idsatuan").Value, DataGridView1.CurrentRow.Cells("total_qty_satuan").Value, DataGridView1.CurrentRow.Cells("level_harga").Value)
            ' cekPromo returns 1 at index 0 when a promo applies, with the promo price at index 1;
            ' otherwise the normal price for the level is restored.
            If array_cekPromo(0) = 1 Then
                DataGridView1.CurrentRow.Cells("harga").Value = array_cekPromo(1)
                DataGridView1.CurrentRow.Cells("is_promo").Value = True
            Else
                DataGridView1.CurrentRow.Cells("harga").Value = CariHarga(DataGridView1.CurrentRow.Cells("idbarang").Value, DataGridView1.CurrentRow.Cells("level_harga").Value, DataGridView1.CurrentRow.Cells("idsatuan").Value)
                DataGridView1.CurrentRow.Cells("is_promo").Value = False
            End If
        End If
Lewateng:
        If Modul_BengkelMotor And DariMana = "salesinvoice" Then
            'saat armada yang bekerja adalah karyawan atau konsigna, maka total diskon 100 persen
            Dim is_ksg As Boolean = DataGridView1.CurrentRow.Cells("is_ksg").Value
            If is_ksg Then
                DataGridView1.CurrentRow.Cells("diskon").Value = "100%"
            End If
        End If

        Dim hasil_cari() As DataRow
        ' Finds the warehouse row whose nama_satuan equals the grid's gudang text and copies its
        ' idrec into idgudang; with no match, idgudang is left as it was.
        hasil_cari = dtGudang.Select("nama_satuan='" & DataGridView1.Rows(e.RowIndex).Cells("gudang").Value & "'")
        If hasil_cari.Length > 0 Then
            DataGridView1.Rows(e.RowIndex).Cells("idgudang").Value = hasil_cari(0)("idrec")
        End If

        ' Stock-correction modes recompute closing stock and skip pricing, commission and the
        ' footer totals.
        If DariMana = "koreksistok" Or DariMana = "stokopname" Then
            DataGridView1.CurrentRow.Cells("stok_akhir").Value = DataGridView1.CurrentRow.Cells("stok_awal").Value + DataGridView1.CurrentRow.Cells("qty").Value
            GoTo skip_jika_vcoo
        End If

        ' reset harga
        DataGridView1.CurrentRow.Cells("tot_before_disc").Value = CDbl(DataGridView1.CurrentRow.Cells("qty").Value) * CDbl(DataGridView1.CurrentRow.Cells("harga").Value)
        ' HitungTotalTextbox1 sets diskon_variabel and diskon_variabel_qty as well, so the two
        ' lines after it must stay after the call.
        DataGridView1.CurrentRow.Cells("total").Value = HitungTotalTextbox1(DataGridView1.CurrentRow.Cells("qty").Value, DataGridView1.CurrentRow.Cells("harga").Value, DataGridView1.CurrentRow.Cells("diskon").Value, antiNullNumber(DataGridView1.CurrentRow.Cells("diskon_qty").Value), antiNullNumber(DataGridView1.CurrentRow.Cells("diskon_rupiah_global").Value))
        DataGridView1.CurrentRow.Cells("diskon_rupiah").Value = diskon_variabel
        DataGridView1.CurrentRow.Cells("diskon_rupiah_qty").Value = diskon_variabel_qty

        ' Commission is worked out on the row total minus its rupiah discount.
        DataGridView1.CurrentRow.Cells("hasil_komisi").Value = HitungKomisi(DataGridView1.CurrentRow.Cells("total").Value - DataGridView1.CurrentRow.Cells("diskon_rupiah").Value, antiNullNumber(DataGridView1.CurrentRow.Cells("komisi").Value))
        ' The footer totals are refreshed only after this row's total is final.
        HitungTotalDGV()
skip_jika_vcoo:

        If (DariMana = "salesinvoice" Or DariMana = "salesretur" Or DariMana = "salesorder") And Umum_var_bisalihatprofit_dipenjualan Then
            ' Purchase cost and profit are only filled in when the user may see profit on sales.
            DataGridView1.CurrentRow.Cells("total_beli").Value = DataGridView1.CurrentRow.Cells("qty").Value * antiNullNumber(DataGridView1.CurrentRow.Cells("harga_beli").Value)
            DataGridView1.CurrentRow.Cells("total_profit").Value = DataGridView1.CurrentRow.Cells("total").Value - DataGridView1.CurrentRow.Cells("total_beli").Value
        End If

        ' In expedition mode, a driver and then a vehicle must be present before the vehicle type
        ' is copied from dtPlatNomer.
        If DariMana = "salesinvoice" And Modul_Expedisi Then
            If antiNullString(DataGridView1.Rows(e.RowIndex).Cells("sopir").Value) = "" Then
                msgboxError("Harap isi Sopir !")
            ElseIf antiNullString(DataGridView1.Rows(e.RowIndex).Cells("armada").Value) = "" Then
                msgboxError("Harap isi Armada !")
            Else
                hasil_cari = dtPlatNomer.Select("idrec='" & antiNullNumber(DataGridView1.Rows(e.RowIndex).Cells("armada").Value) & "'")
                If hasil_cari.Length > 0 Then
                    DataGridView1.Rows(e.RowIndex).Cells("jenis_armada").Value = hasil_cari(0)("jenis_armada")
                End If
            End If
        End If


        ' These record that a cell was edited and which column and row it was.
        flag_cell_edited = True
        currentColumn = e.ColumnIndex
        currentRow = e.RowIndex
    End Sub

End Class
