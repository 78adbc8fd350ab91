' Handles the toolbar button that opens the item search dialog for the current transaction and
' copies the chosen items into the transaction grid. The handler sets up a cariItem dialog
' according to DariMana and shows it modally. After it closes, the handler reads shared state:
' CariItemVarPOS (a comma-separated string), DTDaftarCariItemRetur (rows used for returns) and
' dtPilihan_Cari_ItemBarang. Labels and GoTo jumps route control. One code is loaded through
' PanggilDataPertama, return rows become AWAL lines, and search rows become new lines. Every path
' that does not exit early ends at lewati2, which clears that shared state.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.CrystalReports

Partial Public Class transakiForm
    Inherits System.Windows.Forms.Form

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' For a sales invoice with the motorbike workshop module on, a vehicle type must be chosen
        ' first, because its id is passed to the dialog below; without it, nothing opens.
        If DariMana = "salesinvoice" And Modul_BengkelMotor Then
            If cbTipeKendaraan.SelectedValue = Nothing Then
                msgboxError("Harap Pilih Dulu Tipe Kendaraan")
                Exit Sub
            End If
        End If

        ' A new table is built on each click, shaped by BuatTableTransaksi for this transaction
        ' kind. Rows left from an earlier search are never re-added, and its columns match what
        ' the langsung loop reads.
        dtPilihan_Cari_ItemBarang = New DataTable()
        BuatTableTransaksi(dtPilihan_Cari_ItemBarang, DariMana)

        Dim cariitemform As New cariItem
        ' With no vehicle type selected, IDTipeKendaraan is not assigned, so the dialog keeps its
        ' own value for it.
        If cbTipeKendaraan.SelectedValue = Nothing Then
        Else
            cariitemform.IDTipeKendaraan = cbTipeKendaraan.SelectedValue
        End If
        cariitemform.Darimana = "item"
        ' Only sales documents ask the dialog for price-level info, using the customer's level.
        ' Sales returns turn it on again in the block below.
        Select Case DariMana
            Case "salesinvoice", "salesretur", "salesorder"
                cariitemform.perluInfoLevelharga = True
                cariitemform.level_harga_customer = LevelhargaCust
            Case Else
                cariitemform.perluInfoLevelharga = False
        End Select
        ' For returns, the dialog gets the customer/supplier id and a flag for the return
        ' direction, and it opens maximized.
        If DariMana = "salesretur" Or DariMana = "buyretur" Then
            cariitemform.dariIDCustSupp = IDCustomer
            If DariMana = "salesretur" Then
                cariitemform.ApakahReturJual = True
                cariitemform.perluInfoLevelharga = True
                cariitemform.level_harga_customer = LevelhargaCust
            Else
                cariitemform.ApakahReturBeli = True
            End If
            cariitemform.WindowState = FormWindowState.Maximized
        End If
        If DariMana = "salesinvoice" Or DariMana = "salesorder" Or DariMana = "buyorder" Or DariMana = "buyinvoice" Or DariMana = "salesretur" Or DariMana = "buyretur" Then
            cariitemform.ApakahPerluSatuan2 = True
        End If
        If DariMana = "buyinvoice" Or DariMana = "buyretur" Then
            cariitemform.dariBeli = True
        End If
        ' For stock correction and stock opname, the dialog gets the moment from DateTimePicker1
        ' as text with date and time, so it can work relative to that time.
        If DariMana = "koreksistok" Or DariMana = "stokopname" Then
            cariitemform.Darimana2 = DariMana
            cariitemform.apakahKoreksiOpname = True
            cariitemform.WaktuKoreksi = Format(DateTimePicker1.Value, "yyyy/MM/dd HH:mm:ss")
        End If
        ' ShowDialog blocks until the dialog closes. Only after that are CariItemVarPOS,
        ' DTDaftarCariItemRetur and dtPilihan_Cari_ItemBarang read.
        cariitemform.ShowDialog()
        cariitemform.Dispose()

        ' For returns there are three outcomes. No return table, or an empty one with an empty
        ' code string, exits. An empty table with codes goes to lanjutGan, and so does a filled
        ' table with codes. A filled table with no codes falls through and reaches lanjutGan2 by
        ' way of cekRetur.
        If (DariMana = "salesretur" Or DariMana = "buyretur") Then
            If IsNothing(DTDaftarCariItemRetur) And IsNothing(CariItemVarPOS) Then
                Exit Sub
            ElseIf IsNothing(DTDaftarCariItemRetur) And CariItemVarPOS <> "" Then
                Exit Sub
            ElseIf IsNothing(DTDaftarCariItemRetur) And CariItemVarPOS = "" Then
                Exit Sub
            ElseIf Not IsNothing(DTDaftarCariItemRetur) Then
                If DTDaftarCariItemRetur.Rows.Count = 0 And CariItemVarPOS <> "" Then
                    GoTo lanjutGan
                ElseIf DTDaftarCariItemRetur.Rows.Count = 0 And CariItemVarPOS = "" Then
                    Exit Sub
                End If
            End If
            If Not IsNothing(DTDaftarCariItemRetur) And CariItemVarPOS <> "" Then
                GoTo lanjutGan
            End If
        End If
        If CariItemVarPOS <> "" Then
            GoTo lanjutGan
        End If

        ' With no codes, non-return documents go straight on to the cleanup at lewati2 through
        ' cekRetur.
        GoTo cekRetur

lanjutGan:
        Dim CexplodeVariablePOS As String
        Dim CleftCariItemVarPOS As String
        CexplodeVariablePOS = CariItemVarPOS
        ' Example: "A01" splits into one element, but "A01,B02," gives three, the last one empty.
        Dim CexplodeVariablePOSArray = CexplodeVariablePOS.Split(CChar(","))

        ' A single code, with no comma, is put in the barcode box and loaded by
        ' PanggilDataPertama. After that, control reaches lewati2 past the end of this If, unless
        ' a return also has source rows to add.
        If CexplodeVariablePOSArray.Count - 1 = 0 Then
            tbkodebarangbarcode.Text = CexplodeVariablePOSArray(0)
            PanggilDataPertama(tbkodebarangbarcode.Text, "")
            CariItemVarPOS = ""
            If (DariMana = "salesretur" Or DariMana = "buyretur") AndAlso Not IsNothing(DTDaftarCariItemRetur) AndAlso DTDaftarCariItemRetur.Rows.Count > 0 Then
                GoTo lanjutGan2
            End If
        Else
            ' With several codes, a trailing comma is removed from CariItemVarPOS. The rows
            ' themselves come from dtPilihan_Cari_ItemBarang, or from the return table.
            CleftCariItemVarPOS = Microsoft.VisualBasic.Right(CariItemVarPOS, 1)
            If CleftCariItemVarPOS = "," Then
                CariItemVarPOS = Microsoft.VisualBasic.Left(CariItemVarPOS, Len(CariItemVarPOS) - 1)
            End If
lanjutGan2:
            Dim kodebarangvar2 = ""
            ' When a return has source rows, only those rows are added, and the jump to lewati
            ' skips the search rows. With no source rows, the search rows are used as replacement
            ' lines instead.
            If (DariMana = "salesretur" Or DariMana = "buyretur") Then
                If DTDaftarCariItemRetur.Rows.Count = 0 Then
                    GoTo langsung
                Else
                    For i As Integer = 0 To DTDaftarCariItemRetur.Rows.Count - 1
                        Dim dr As DataRow = dtTransaksiTable.NewRow
                        dr("update_harga_beli") = False
                        dr("update_harga_jual") = False
                        dr("idnota_retur") = DTDaftarCariItemRetur(i).Item("idnota_retur")
                        dr("is_promo") = DTDaftarCariItemRetur(i).Item("is_promo")
                        dr("jenis") = DTDaftarCariItemRetur(i).Item("jenis")
                        dr("kodebarang") = DTDaftarCariItemRetur(i).Item("kodebarang")
                        dr("nama_barang") = DTDaftarCariItemRetur(i).Item("nama_barang")
                        dr("satuan") = DTDaftarCariItemRetur(i).Item("satuan")
                        ' The return quantity defaults to 1. Only when the remaining returnable
                        ' amount is a fraction is that fraction used, e.g. sisa_bisa_retur 0.5
                        ' gives qty 0.5, while 3 gives 1.
                        If DTDaftarCariItemRetur(i).Item("sisa_bisa_retur") > 0 And DTDaftarCariItemRetur(i).Item("sisa_bisa_retur") < 1 Then
                            dr("qty") = DTDaftarCariItemRetur(i).Item("sisa_bisa_retur")
                        Else
                            dr("qty") = 1
                        End If
                        dr("harga") = DTDaftarCariItemRetur(i).Item("harga_jual")
                        dr("diskon") = DTDaftarCariItemRetur(i).Item("diskon_persen1")
                        dr("diskon_qty") = DTDaftarCariItemRetur(i).Item("diskon_qty")
                        dr("diskon_rupiah") = DTDaftarCariItemRetur(i).Item("diskon_persen_nominal_1")
                        dr("diskon_rupiah_qty") = DTDaftarCariItemRetur(i).Item("diskon_rupiah_qty")
                        dr("diskon_rupiah_global") = DTDaftarCariItemRetur(i).Item("diskon_rupiah_global")
                        ' The line total comes from HitungTotalTextbox1 using the source note's
                        ' price and discounts. A null global discount is treated as a number
                        ' through antiNullNumber.
                        dr("total") = HitungTotalTextbox1(dr("qty"), dr("harga"), dr("diskon_rupiah"), dr("diskon_qty"), antiNullNumber(dr("diskon_rupiah_global")))
                        dr("tot_before_disc") = dr("qty") * dr("harga")
                        dr("harga_beli") = antiNullNumber(DTDaftarCariItemRetur(i).Item("hbeli"))
                        dr("komisi") = antiNullNumber(DTDaftarCariItemRetur(i).Item("komisi"))
                        ' Commission is worked out on the total minus the rupiah discount, at the
                        ' source row's commission rate.
                        dr("hasil_komisi") = HitungKomisi(dr("total") - dr("diskon_rupiah"), antiNullNumber(DTDaftarCariItemRetur(i).Item("komisi")))
                        dr("status_retur_text") = "AWAL"
                        dr("status_retur") = 1
                        dr("kode_nota") = DTDaftarCariItemRetur(i).Item("kode_nota")
                        dr("barcode") = DTDaftarCariItemRetur(i).Item("barcode")
                        dr("urutan") = dtTransaksiTable.Rows.Count + 1
                        dr("idbarang") = DTDaftarCariItemRetur(i).Item("idbarang")
                        dr("idsatuan") = DTDaftarCariItemRetur(i).Item("idsatuan")
                        dr("qty_satuan") = DTDaftarCariItemRetur(i).Item("qty_satuan")
                        dr("sisa_bisa_retur") = DTDaftarCariItemRetur(i).Item("sisa_bisa_retur")
                        dr("idgudang") = DTDaftarCariItemRetur(i).Item("idgudang")
                        dr("is_ksg") = False
                        dr("level_harga") = DTDaftarCariItemRetur(i).Item("level_harga")
                        dr("total_beli") = antiNullNumber(DTDaftarCariItemRetur(i).Item("hbeli")) * dr("qty")
                        ' Profit is total minus cost. Example: qty 1 with hbeli 7000 gives
                        ' total_beli 7000, and profit is total minus 7000.
                        dr("total_profit") = dr("total") - dr("total_beli")
                        dtTransaksiTable.Rows.Add(dr)
                    Next
                    GoTo lewati
                End If
            End If
langsung:
            ' Any error ends the loop with a message. Rows added before it stay in the grid,
            ' and flow continues at lewati.
            Try
                For i As Integer = 0 To dtPilihan_Cari_ItemBarang.Rows.Count - 1
                    Dim dr As DataRow = dtTransaksiTable.NewRow
                    If DariMana = "buyinvoice" Then
                        dr("update_harga_beli") = False
                        dr("update_harga_jual") = False
                    End If
                    dr("jenis") = dtPilihan_Cari_ItemBarang(i).Item("jenis")
                    dr("kodebarang") = dtPilihan_Cari_ItemBarang(i).Item("kodebarang")
                    dr("nama_barang") = dtPilihan_Cari_ItemBarang(i).Item("nama_barang")
                    dr("satuan") = dtPilihan_Cari_ItemBarang(i).Item("satuan")
                    ' Stock correction and opname lines carry no money: quantity and every amount
                    ' start at 0, and only the stock figures are copied from the search row.
                    If DariMana = "koreksistok" Or DariMana = "stokopname" Then
                        dr("qty") = 0
                        dr("harga") = 0
                        dr("diskon") = 0
                        dr("diskon_rupiah") = 0
                        dr("diskon_qty") = 0
                        dr("diskon_rupiah_qty") = 0
                        dr("diskon_rupiah_global") = 0
                        dr("total") = 0
                        dr("harga_beli") = 0
                        dr("komisi") = 0
                        dr("hasil_komisi") = 0
                        dr("stok_awal") = dtPilihan_Cari_ItemBarang(i).Item("stok_awal")
                        dr("stok_akhir") = dtPilihan_Cari_ItemBarang(i).Item("stok_akhir")
                        dr("tot_before_disc") = 0
                    Else
                        ' Other documents start each line at quantity 1 with no discount, so the
                        ' total equals the unit price.
                        dr("qty") = 1
                        dr("harga") = dtPilihan_Cari_ItemBarang(i).Item("harga")
                        dr("diskon") = 0
                        dr("diskon_rupiah") = 0
                        dr("diskon_qty") = 0
                        dr("diskon_rupiah_qty") = 0
                        dr("diskon_rupiah_global") = 0
                        dr("total") = dtPilihan_Cari_ItemBarang(i).Item("harga")
                        dr("harga_beli") = antiNullNumber(dtPilihan_Cari_ItemBarang(i).Item("harga_beli"))
                        dr("komisi") = antiNullNumber(dtPilihan_Cari_ItemBarang(i).Item("komisi"))
                        dr("hasil_komisi") = HitungKomisi(dr("total") - dr("diskon_rupiah"), antiNullNumber(dtPilihan_Cari_ItemBarang(i).Item("komisi")))
                        dr("tot_before_disc") = dr("qty") * dr("harga")
                    End If
                    dr("barcode") = dtPilihan_Cari_ItemBarang(i).Item("barcode")
                    dr("urutan") = dtTransaksiTable.Rows.Count + 1
                    dr("idbarang") = dtPilihan_Cari_ItemBarang(i).Item("idbarang")
                    dr("idsatuan") = dtPilihan_Cari_ItemBarang(i).Item("idsatuan")
                    dr("qty_satuan") = dtPilihan_Cari_ItemBarang(i).Item("qty_satuan")
                    ' Every search line is booked to the current warehouse and the customer's
                    ' price level, not to values from the search row.
                    dr("idgudang") = idGudangVariabel
                    dr("is_ksg") = False
                    dr("level_harga") = LevelhargaCust
                    ' Search rows added to a return are replacement goods, marked status 2 GANTI,
                    ' as opposed to status 1 AWAL for lines taken from the source note.
                    If DariMana = "salesretur" Or DariMana = "buyretur" Then
                        dr("status_retur") = 2
                        dr("status_retur_text") = "GANTI"
                    End If
                    dr("harga_jual") = dtPilihan_Cari_ItemBarang(i).Item("harga_jual")
                    dr("harga_jual2") = dtPilihan_Cari_ItemBarang(i).Item("harga_jual2")
                    dr("harga_jual3") = dtPilihan_Cari_ItemBarang(i).Item("harga_jual3")
                    dr("harga_jual4") = dtPilihan_Cari_ItemBarang(i).Item("harga_jual4")
                    dr("harga_jual5") = dtPilihan_Cari_ItemBarang(i).Item("harga_jual5")
                    dr("satuan_kecil") = dtPilihan_Cari_ItemBarang(i).Item("satuan_kecil")

                    ' Example: qty 1 of a unit holding 12 base units gives total_qty_satuan 12.
                    dr("total_qty_satuan") = dr("qty") * dr("qty_satuan")
                    dr("total_beli") = dr("qty") * antiNullNumber(dr("harga_beli"))
                    dr("total_profit") = dr("total") - dr("total_beli")

                    ' With the expedition module, sales invoice lines get the date from
                    ' DateTimePicker1, date only.
                    If DariMana = "salesinvoice" And Modul_Expedisi Then
                        dr("tanggal_expedisi") = Format(DateTimePicker1.Value, "yyyy/MM/dd")
                    End If
                    dtTransaksiTable.Rows.Add(dr)
                Next
                CariItemVarPOS = ""
                CariItemUrutanVarPOS = ""
            Catch ex As Exception
                msgboxError(ex.Message)
            End Try
lewati:
            ' Both success and the error path reach here. The search rows are cleared so a later
            ' click cannot add them twice, and then the grid totals are recalculated.
            CariItemUrutanVarPOS = ""
            CariItemVarPOS = ""
            dtPilihan_Cari_ItemBarang.Rows.Clear()
            HitungTotalDGV()

            ' After the totals, the grid and its urutan column are passed to
            ' GridviewPindahkanBarisDanFokus.
            GridviewPindahkanBarisDanFokus(DataGridView1, "urutan")
        End If
        GoTo lewati2

cekRetur:
        ' Returns without codes still add the source note's rows when any were returned. A missing
        ' return table exits without the cleanup below.
        If (DariMana = "salesretur" Or DariMana = "buyretur") Then
            If IsNothing(DTDaftarCariItemRetur) Then
                Exit Sub
            End If
            If DTDaftarCariItemRetur.Rows.Count > 0 Then
                GoTo lanjutGan2
            End If
        End If
lewati2:
        ' Shared search state is reset so the next click starts empty, including the return rows
        ' and the return status flag.
        CariItemUrutanVarPOS = ""
        CariItemVarPOS = ""
        CariBarcodeVarPOS = ""

        If Not IsNothing(DTDaftarCariItemRetur) Then DTDaftarCariItemRetur.Rows.Clear()
        statusReturAwalGlobal = 0

        ' The item list is reloaded only when PerluRefresh was set, and the flag is cleared so the
        ' reload happens once.
        If PerluRefresh Then
            LoadBarang()
            PerluRefresh = False
        End If
    End Sub

End Class
