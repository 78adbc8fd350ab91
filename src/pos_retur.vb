' Looks up a scanned code, serial number or name in the item master and fills the point-of-sale
' entry fields with its price, unit, type and commission. It also keeps the running totals of the
' transaction grid. Pressing Enter in the code box calls PanggilDataPertama with order 0. That
' method first tries to resolve the code as an active serial/IMEI and then loads every unit row of
' the matching item. Results go into form-level variables shared with the rest of the class, such
' as dtItem1, idbarang_variabel and komisiVariabel; BersihTextbox resets them between lines, and
' HitungTotalDGV sums dtPOSTransaksi into the summary labels.
Imports MySql.Data.MySqlClient
Imports System.Data
Partial Public Class pos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DariUrutan 0 loads every unit row of the item, while any other value restricts the query to
    ''' the detail row with that urutan. Every LoadTable call is followed by a SuksesKoneksi check
    ''' that leaves the method without touching the fields.
    ''' </summary>
    Sub PanggilDataPertama(ByVal dariKode As String, ByVal DariNama As String, Optional ByVal DariUrutan As Integer = 1)


        Dim varhargaret As Double
        Dim varkomisiret As Double

        Dim textselect As String = ""

        Dim dtCheckSerialIMEI As New DataTable

        ' Only sn_imei1 of an active serial (sn_aktif=1) is matched, and at most one row is taken.
        ' On a hit, the code is swapped for the item's kodebarang and DariNama is blanked so the
        ' name filter is skipped. The serial and its idrec are kept in VarSerialNumber and
        ' VarIDSerialNumber.
        If dariKode <> "" Then
            textselect = ""
            textselect &= "SELECT idrec,idbarang,sn_imei1,sn_imei2,sn_aktif,(select kodebarang from m_barang where idrec=m_expired_serialnumber.idbarang) as kode_barang "
            textselect &= " FROM `m_expired_serialnumber` WHERE 1 AND sn_aktif=1 AND sn_imei1='" & MySqlHelper.EscapeString(dariKode) & "' LIMIT 0,1"
            LoadTable(textselect, dtCheckSerialIMEI)


            If Not SuksesKoneksi Then Exit Sub


            If Not IsNothing(dtCheckSerialIMEI) Then
                If dtCheckSerialIMEI.Rows.Count > 0 Then
                    VarSerialNumber = dariKode
                    VarIDSerialNumber = dtCheckSerialIMEI(0)("idrec")
                    dariKode = dtCheckSerialIMEI(0)("kode_barang")
                    tbkodebarangbarcode.Text = dtCheckSerialIMEI(0)("kode_barang")
                    DariNama = ""
                End If

            End If
        End If

        dtItem1 = New DataTable

        Dim kodebarang As String = tbkodebarangbarcode.Text
        Dim qry As String = ""
        ' jenis is ITEM when statusbarangjasa is 1 and JASA otherwise. HitungTotalDGV and the
        ' per-vehicle-type price lookup both branch on this value.
        qry &= "SELECT if(m_barang.statusbarangjasa=1,'ITEM','JASA') as jenis,ifnull(m_barang.komisi,0) as komisi,m_barang.kodebarang,m_barang.idrec as idbarang,ifnull(m_barang_detail.barcode,'') as barcode,m_barang.nama_barang,"
        qry &= " m_barang_detail.idrec_satuan"
        ' With TanpaHarga set, both the buy and the sell price come back as 0.
        If TanpaHarga Then
            qry &= " ,0 as `harga_beli`"
            qry &= " ,0 as harga_jual"
        Else
            qry &= "  ,m_barang_detail.`harga_beli`"
            ''''''''''''logika harga berdasarkan level
            Select Case levelHargaCust
                ' The customer level picks the price column: level 3 reads harga_jual3, and level
                ' 1 or any value outside 2 to 5 reads plain harga_jual.
                Case 1
                    qry &= " ,m_barang_detail.`harga_jual` as harga_jual"
                Case 2, 3, 4, 5
                    qry &= " ,m_barang_detail.harga_jual" & levelHargaCust & " as harga_jual"
                Case Else
                    qry &= " ,m_barang_detail.`harga_jual` as harga_jual"
            End Select
            '''''''''end logika
        End If

        qry &= " ,m_barang_detail.qty_satuan"
        ' This subquery must yield at most one m_satuan row with status 3 and default_pakai 1, or
        ' MySQL rejects the whole query.
        qry &= " ,(select idrec from m_satuan where status=3 and default_pakai=1) as idgudang"
        qry &= " ,(SELECT nama_satuan FROM m_satuan WHERE idrec=m_barang_detail.idrec_satuan) as satuan_kecil"
        qry &= " ,(SELECT nama_satuan FROM m_satuan WHERE idrec=m_barang_detail.idrec_satuan) as nama_satuan "
        qry &= "  FROM m_barang, m_barang_detail "
        If DariUrutan = 0 Then
            qry &= " WHERE m_barang.aktif=1 AND m_barang.`idrec`=m_barang_detail.`idrec_barang` "
        Else
            qry &= " WHERE m_barang_detail.urutan=" & DariUrutan & " and m_barang.aktif=1 AND m_barang.`idrec`=m_barang_detail.`idrec_barang` "
        End If
        ' The filter reads tbkodebarangbarcode.Text, which after a serial hit already holds the
        ' item code, and matches either kodebarang or barcode.
        If dariKode <> "" Then
            qry &= " and (m_barang.kodebarang ='" & MySqlHelper.EscapeString(tbkodebarangbarcode.Text) & "' or m_barang_detail.barcode ='" & MySqlHelper.EscapeString(tbkodebarangbarcode.Text) & "') "
        End If
        ' The name must match exactly, taken from tbnamabarang.Text.
        If DariNama <> "" Then
            qry &= " and m_barang.nama_barang ='" & MySqlHelper.EscapeString(tbnamabarang.Text) & "' "
        End If
        ' Ordering by urutan makes row 0 the lowest-order unit, and every default below is taken
        ' from that row.
        qry &= " order by urutan asc "

        LoadTable(qry, dtItem1)

        If Not SuksesKoneksi Then Exit Sub
        If dtItem1.Rows.Count > 0 Then


            PilihSatuan()

            var_kodebarang_search = dtItem1(0)("kodebarang")
            ' The barcode is shown only when the barcode column is on and the code column is off.
            ' In every other combination the item code is shown.
            If var_cb_pos_kolom_barcode And Not var_cb_pos_kolom_kodebarang Then
                tbkodebarangbarcode.Text = dtItem1(0)("barcode")
            Else
                tbkodebarangbarcode.Text = dtItem1(0)("kodebarang")
            End If


            tbqty.Text = 1
            barcode_variabel = dtItem1(0)("barcode")
            idbarang_variabel = dtItem1(0)("idbarang")
            idsatuan_variabel = dtItem1(0)("idrec_satuan")
            JenisVar = dtItem1(0)("jenis")
            qty_satuan_variabel = dtItem1(0)("qty_satuan")
            total_qty_satuan_variabel = dtItem1(0)("qty_satuan")
            satuan_kecil_variabel = antiNullString(dtItem1(0)("satuan_kecil"))
            idGudangVarPOS = dtItem1(0)("idgudang")

            ' An item without a unit name is rejected before any price is written.
            If satuan_kecil_variabel = "" Then
                msgboxError("Barang Ini ERROR ! Harap perbaiki dahulu satuan barang !")
                Exit Sub
            End If


            Dim dtHargaTabelTipe As New DataTable
            'cari harga di tabel tipe
            If cbTipeKendaraan.SelectedValue = Nothing Then
            Else
                If JenisVar = "JASA" Then
                    Dim select_tabeltipe As String
                    select_tabeltipe = "SELECT * FROM m_barang_tabeltipe WHERE idbarang=" & idbarang_variabel & " and idtipe=" & cbTipeKendaraan.SelectedValue
                    select_tabeltipe = select_tabeltipe.ToLower

                    LoadTable(select_tabeltipe, dtHargaTabelTipe)
                    If Not SuksesKoneksi Then Exit Sub
                End If
            End If
            komisiVariabel = dtItem1(0)("komisi")
            tbharga.Text = Format(dtItem1(0)("harga_jual"), "#,0.###")
            ' A type-table row overrides both the master price and the commission. For example, a
            ' master price of 50,000 with a type price of 65,000 shows 65,000, and komisi_persen
            ' replaces komisiVariabel.
            If dtHargaTabelTipe.Rows.Count > 0 Then
                varhargaret = dtHargaTabelTipe(0)("harga_jual")
                varkomisiret = dtHargaTabelTipe(0)("komisi_persen")
            End If
            If dtHargaTabelTipe.Rows.Count > 0 Then
                tbharga.Text = Format(varhargaret, "#,0.###")
                komisiVariabel = varkomisiret
            Else
                tbharga.Text = Format(dtItem1(0)("harga_jual"), "#,0.###")
            End If


            tbnamabarang.Text = dtItem1(0)("nama_barang")
            harga_beli_variabel = dtItem1(0)("harga_beli")
            cbsatuan.Text = antiNullString(dtItem1(0)("nama_satuan"))

            '''''' cek satuan
            If cbsatuan.Text = "" Then
                msgboxError("Data Barang ERROR ! Harap Perbaiki Satuan Barang !")
                Exit Sub
            End If
            tbdiskon.Text = 0
            tbDiscQty.Text = 0
            tbdiskonglobal.Text = 0
            ' The line total is computed with all three discounts set to 0, and the commission is
            ' then derived from that formatted total text.
            tbtotal.Text = Format(HitungTotalTextbox1(tbqty.Text, tbharga.Text, tbdiskon.Text, tbDiscQty.Text, antiNullNumber(tbdiskonglobal.Text)), "#,0.###")
            HasilKomisiVariabel = HitungKomisi(tbtotal.Text, komisiVariabel)
            ' Appends each loaded unit name that is not already listed. BersihTextbox clears the
            ' list between lines.
            For i As Integer = 0 To dtItem1.Rows.Count - 1
                If Not cbsatuan.Items.Contains(dtItem1(i)("nama_satuan")) Then
                    cbsatuan.Items.Add(dtItem1(i)("nama_satuan"))
                End If
            Next
            tbqty.Focus()
        Else
            msgboxError("Tidak Ada Item Kode/Barcode ini !")
        End If
    End Sub


    ''' <summary>
    ''' In the workshop module this check runs on every key press, not only Enter, and blocks the
    ''' lookup until a vehicle type is chosen. dtItem1 is also replaced on every key.
    ''' </summary>
    Private Sub TextBox3_KeyDown(sender As Object, e As KeyEventArgs) Handles tbkodebarangbarcode.KeyDown
        If Modul_BengkelMotor Then
            If cbTipeKendaraan.SelectedValue = Nothing Then
                msgboxError("Harap Pilih Dulu Tipe Kendaraan")
                Exit Sub
            End If
        End If
        dtItem1 = New DataTable

        If e.KeyData = Keys.Enter Then
            If tbkodebarangbarcode.Text <> "" Then
                PanggilDataPertama(tbkodebarangbarcode.Text, "", 0)
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty field is set to 0, which raises TextChanged again before the total is recomputed.
    ''' Non-numeric input is swallowed by the Catch, so tbtotal keeps its last value. Unlike the
    ''' lookup, this total is written unformatted.
    ''' </summary>
    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles tbqty.TextChanged, tbdiskon.TextChanged, tbharga.TextChanged
        Try
            If tbharga.Text = "" Then tbharga.Text = 0
            If tbdiskon.Text = "" Then tbdiskon.Text = 0
            If tbqty.Text = "" Then tbqty.Text = 0

            tbtotal.Text = HitungTotalTextbox1(tbqty.Text, tbharga.Text, tbdiskon.Text, tbDiscQty.Text, antiNullNumber(tbdiskonglobal.Text))

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the workshop fields to their start state and zeroes the item and service totals and
    ''' their headings.
    ''' </summary>
    Sub bersihBengkelNew()

        tbKMSekarang.Text = 0
        tbPlatNomer.Text = ""
        tbNoRangka.Text = ""
        tbNoMesin.Text = ""
        cbKSG.Checked = False
        cbNamaTeknisi.SelectedIndex = -1
        cbJenisKendaraan.SelectedIndex = -1

        cbNamaTeknisi.Text = ""
        ' cbTipeKendaraan resets SelectedIndex and text, like the other two combos.
        cbTipeKendaraan.SelectedIndex = -1
        cbTipeKendaraan.Text = ""
        cbJenisKendaraan.Text = ""
        TextBox1.Text = 0 'biaya lain
        Label22.Text = "" 'keterangan
        lbJudulItem.Text = "Total Item"
        lbJudulJasa.Text = "Total Jasa"
        lbTotalItem.Text = 0
        lbTotalJasa.Text = 0
    End Sub

    ''' <summary>
    ''' Clears the entry line and the per-line variables, including the serial number, so the next
    ''' scan starts fresh. Clearing the cbsatuan items stops units from the previous item from
    ''' carrying over.
    ''' </summary>
    Sub BersihTextbox()
        tbkodebarangbarcode.Text = ""
        tbnamabarang.Text = ""
        tbqty.Text = ""
        cbsatuan.Text = ""
        tbharga.Text = ""
        tbdiskon.Text = ""
        tbdiskonglobal.Text = ""
        tbDiscQty.Text = ""

        tbtotal.Text = ""

        tbkodebarangbarcode.Focus()
        cbsatuan.Items.Clear()
        barcode_variabel = ""
        diskon_variabel = 0
        diskon_variabel_qty = 0
        harga_beli_variabel = 0
        VarIDSerialNumber = 0
        VarSerialNumber = ""
        var_kodebarang_search = ""
    End Sub

    ''' <summary>
    ''' A row whose jenis is neither ITEM nor JASA adds to the grand total only. For example, ITEM
    ''' rows of 10,000 and 5,000 plus one JASA row of 20,000 give "Total Item (2)" 15,000, "Total
    ''' Jasa (1)" 20,000 and a top figure of 35,000.
    ''' </summary>
    Sub HitungTotalDGV()


        Dim total As Double = 0

        Dim totaljasa As Double = 0
        Dim hitungJasa As Double = 0

        Dim totalItem As Double = 0
        Dim hitungItem As Double = 0

        For i As Integer = 0 To dtPOSTransaksi.Rows.Count - 1
            total += dtPOSTransaksi(i)("total")

            If dtPOSTransaksi(i)("jenis") = "JASA" Then
                totaljasa += dtPOSTransaksi(i)("total")
                hitungJasa += 1
            End If

            If dtPOSTransaksi(i)("jenis") = "ITEM" Then
                totalItem += dtPOSTransaksi(i)("total")
                hitungItem += 1
            End If
        Next

        LabelNominalAtas.Text = Format(total, "#,0.###")

        lbTotalItem.Text = Format(totalItem, "#,0.###")
        lbTotalJasa.Text = Format(totaljasa, "#,0.###")

        lbJudulItem.Text = "Total Item (" & hitungItem & ")"
        lbJudulJasa.Text = "Total Jasa (" & hitungJasa & ")"
    End Sub

    ''' <summary>
    ''' Increments the shared counter before returning it, so each call yields a value one above the
    ''' previous one.
    ''' </summary>
    Function PenambahDisplayIndex()
        NilaiDisplayIndex += 1
        Return NilaiDisplayIndex
    End Function


End Class
