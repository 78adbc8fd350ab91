''' <summary>
''' Holds application-wide settings and shared state as module properties, plus helpers that fill
''' combo boxes from MySQL-syntax queries, build a per-unit stock query, mark invoices as paid,
''' check stock limits and turn images into JPEG bytes. The data helpers run SQL through LoadTable,
''' DataExecuteDML or HasilDataScalar, and most stop early when SuksesKoneksi is false after a load.
''' Umum_Var_gudang_tampil and varString_IDGudang are read inside RincianStokDetil, so they must be
''' set before it is called. ResizeImage and HasilMSnya chain: the first makes a thumbnail bitmap,
''' the second encodes it to bytes and disposes it.
''' </summary>
Module mod_umum_variabel

    Public Property Umum_Var_disable_jual_stok_tidak_mencukupi As Boolean
    Public Property Umum_Var_disable_edit_harga As Boolean
    Public Property Umum_Var_disable_edit_level_harga As Boolean
    Public Property Umum_Var_gudang_tampil As Boolean
    Public Property Umum_var_bisalihatprofit_dipenjualan As Boolean

    Public Function UUID_Random()
        Dim hasilUUID As String
        ' Guid.ToString() with no format gives the 36-character hyphenated form, so each call
        ' returns a new lowercase id string.
        hasilUUID = System.Guid.NewGuid().ToString()
        Return hasilUUID
    End Function
    Sub isiComboKasbank_module(namaCombo As ComboBox, namaTable As DataTable)
        Dim namaQuerynya As String
        Dim dr As DataRow

        namaQuerynya = "select idrec,nama_satuan from m_satuan where `status`=4 and aktif=1 order by nama_satuan asc"
        LoadTable(namaQuerynya, namaTable)
        If Not SuksesKoneksi Then
            Exit Sub
        End If

        ' The table is bound first and the "SEMUA" row is added afterwards, so it lands at the end
        ' of the already sorted list rather than at the top; its idrec of -1 lets callers tell
        ' "all" apart from a real unit id.
        namaCombo.DataSource = namaTable
        dr = namaTable.NewRow
        dr("idrec") = "-1"
        dr("nama_satuan") = "SEMUA"
        namaTable.Rows.Add(dr)

        namaCombo.DisplayMember = "nama_satuan"
        namaCombo.ValueMember = "idrec"
        namaCombo.AutoCompleteMode = AutoCompleteMode.Suggest
        namaCombo.AutoCompleteSource = AutoCompleteSource.ListItems
        namaCombo.Text = "SEMUA"
    End Sub

    Public Function ResizeImage(namaFileAsalnya As String, dir As String, fileName As String, percentResize As Double)

        Dim sourceFileNamE As String = namaFileAsalnya
        ' The bitmap is read from fileName; the thumbnail is always a fixed 150x130 whatever the
        ' source size.
        Dim myImage = New Bitmap(fileName)

        Dim w As Integer = 150
        Dim h As Integer = 130
        Dim myThumb = New Bitmap(w, h)
        Dim g As System.Drawing.Graphics
        Try
            g = System.Drawing.Graphics.FromImage(myThumb)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            ' The whole source rectangle is stretched into the 150x130 target, so the aspect ratio
            ' is not kept; for example, a 300x100 image is squeezed to 150x130.
            g.DrawImage(myImage, New Rectangle(0, 0, w, h), New Rectangle(0, 0, myImage.Width, myImage.Height), GraphicsUnit.Pixel)
            g.Dispose()
            myImage.Dispose()

        Catch ex As Exception
        End Try
        ' Any error while drawing is caught, and the thumbnail bitmap is returned as far as it was
        ' drawn.
        Return myThumb

    End Function
    Public Function HasilMSnya(thumb As Drawing.Bitmap)
        Dim ms As New System.IO.MemoryStream
        Dim fileBytes As Byte()
        Try
            ms = New System.IO.MemoryStream
            ' The bitmap is encoded as JPEG and then disposed, so the caller must not use it after
            ' this call; if saving fails, fileBytes stays Nothing.
            thumb.Save(ms, Drawing.Imaging.ImageFormat.Jpeg)
            fileBytes = ms.ToArray()
            ms.Close()
            thumb.Dispose()
        Catch ex As Exception
        End Try
        Return fileBytes
    End Function


    Public Function RincianStokDetil(idBarang As Integer)
        Dim strCari, hasilSQL As String

        strCari = ""
        strCari += "SELECT idrec_satuan,urutan,qty_satuan"
        ' For each unit row of the item, stock is the net of kartu_stok in and out divided by that
        ' unit's qty_satuan, e.g. 120 pieces net with qty_satuan 12 gives stok 10. "WHERE 1" lets
        ' the optional warehouse clause start with AND.
        strCari += ",((SELECT SUM(masuk)-SUM(keluar) FROM kartu_stok WHERE 1 "
        strCari += "AND idbarang=m_barang_detail.`idrec_barang`"
        If Umum_Var_gudang_tampil Then
            ' varString_IDGudang is placed straight inside IN ( ), so it must hold a
            ' comma-separated id list when the warehouse flag is on.
            strCari += " and idgudang in (" & varString_IDGudang & ") "
        End If
        strCari += ")/qty_satuan) AS stok"
        strCari += ",(SELECT nama_satuan FROM m_satuan WHERE idrec=m_barang_detail.`idrec_satuan`) AS nama_satuan"
        strCari += " FROM m_barang_detail"
        strCari += " WHERE idrec_barang = " & idBarang
        strCari += " ORDER BY urutan ASC"

        hasilSQL = strCari
        Return hasilSQL

    End Function

    Public Sub cekNotaLunas(IdNota As Integer, apakahDariJual As Boolean)
        Dim str As String
        Dim dt As DataTable
        Dim cekLunas As Integer
        Dim hasilLunas As Integer
        Dim strUpdate As String
        Dim jenisTransaksiUang As Integer

        ' Status 1 marks payments against a sale and 2 against a purchase; only payments of the
        ' matching kind are summed.
        If apakahDariJual Then
            jenisTransaksiUang = 1
        Else
            jenisTransaksiUang = 2
        End If
        str = ""
        ' The total paid is every transaksi_uang row with that status for the same invoice, and
        ' the invoice total comes from transaksi_head; LIMIT 0,1 keeps a single result row.
        str += " SELECT (SELECT IFNULL(SUM(trau.nominal),0) FROM `transaksi_uang` trau WHERE trau.status=" & jenisTransaksiUang & " AND trau.id_reftrx=transaksi_uang.`id_reftrx`)AS total_bayar"
        str += " ,(SELECT grand_total_after FROM transaksi_head WHERE idrec=transaksi_uang.`id_reftrx`) AS total_nota"
        str += " FROM `transaksi_uang` WHERE id_reftrx=" & IdNota & " LIMIT 0,1;"
        dt = New DataTable
        LoadTable(str, dt)
        If Not SuksesKoneksi Then
            Exit Sub
        Else
            If dt.Rows.Count > 0 Then
                ' Paid minus total at or above zero counts as settled, e.g. paid 500000 against
                ' 450000 gives 50000, so lunas becomes 1.
                If antiNullNumber(dt(0).Item("total_bayar")) - antiNullNumber(dt(0).Item("total_nota")) >= 0 Then
                    cekLunas = 1
                Else
                    cekLunas = 0
                End If
            End If
            ' If the invoice has no payment rows, cekLunas keeps its default of 0 and the update
            ' still runs, setting lunas to 0.
            strUpdate = ""
            strUpdate = "update transaksi_head set lunas=" & cekLunas & " where idrec=" & IdNota
            DataExecuteDML(strUpdate, False)
            Exit Sub
        End If
    End Sub

    Public Sub ClearData(NamaTable As DataTable, strTest As String, Optional LangsungRubahUrutan As Boolean = True, Optional namaKolomDelete As String = "urutan")

        If strTest = String.Empty Then Exit Sub
        Dim dr As DataRow
        For Each dr In NamaTable.Rows()
            ' Values are compared as strings, and only the first matching row is deleted.
            If dr(namaKolomDelete).ToString = strTest Then
                dr.Delete()
                Exit For
            End If
        Next
        If LangsungRubahUrutan Then
            ' Accepting changes removes the deleted row from Rows; without it, the renumbering
            ' loop would reach the deleted row and reading it would throw.
            NamaTable.AcceptChanges()
            For i As Integer = 0 To NamaTable.Rows.Count - 1
                ' Survivors are renumbered from 1, e.g. urutan 1,2,3 with "2" removed becomes 1,2.
                ' When renumbering is off, the row stays only marked Deleted.
                NamaTable(i)(namaKolomDelete) = i + 1
            Next
            NamaTable.AcceptChanges()
        End If
    End Sub

    Public Sub LoadDaftarSales(DtDaftarSales As DataTable, cbNamaSales As ComboBox, cbKodeSales As ComboBox)
        Dim str As String

        ' Status 3 rows are listed, leaving out anyone whose id_jabatan is the m_satuan row named
        ' TEKNISI.
        str = "select idrec,nama,kode,default_nota from m_supp_cust where aktif=1 and status=3 and id_jabatan not in (SELECT idrec FROM m_satuan WHERE nama_satuan='TEKNISI') order by nama asc"
        LoadTable(str, DtDaftarSales)
        If Not SuksesKoneksi Then
            Exit Sub
        End If
        If DtDaftarSales.Rows.Count > 0 Then
            ' Both combos share one DataTable as data source, so within one form they share a
            ' binding position and picking a name also moves the code combo; SelectedIndex -1
            ' starts both empty.
            cbNamaSales.DataSource = DtDaftarSales
            cbNamaSales.ValueMember = "idrec"
            cbNamaSales.DisplayMember = "nama"
            cbNamaSales.SelectedIndex = -1
            cbKodeSales.DataSource = DtDaftarSales
            cbKodeSales.ValueMember = "idrec"
            cbKodeSales.DisplayMember = "kode"
            cbKodeSales.SelectedIndex = -1
            ' The primary key on idrec lets callers look up a sales row with Rows.Find.
            DtDaftarSales.PrimaryKey = {DtDaftarSales.Columns("idrec")}
        End If
    End Sub

    Public Sub LoadCust(dtCustomerRef1 As DataTable, cbNamaCust As ComboBox, cbKodeCust As ComboBox, darimana As String)
        Dim str, whereNya As String

        str = ""
        whereNya = ""

        'where nya nya ini statusnya jadi 
        'kl jual = "1"
        'kl retur jual = "cust" ditransaksi_head = 1

        'kl beli = "2"
        'kl retur beli = "supp" ditransaksi_head = 2

        Select Case darimana
            ' Customers have status 1 and suppliers status 2; the retur cases also limit the list
            ' to parties that appear in transaksi_head with the matching jenis. Any other darimana
            ' leaves whereNya empty when it is passed to QueriCari.
            Case "salesinvoice", "salesorder"
                whereNya = "aktif=1 and status=1 and nama<>'' group by kode"
            Case "salesretur"
                whereNya = "aktif=1 and status=1 and idrec in (SELECT id_suppcust FROM transaksi_head WHERE jenis=1 AND ISNULL(id_suppcust)=FALSE GROUP BY id_suppcust) and nama<>'' group by kode"
            Case "buyinvoice", "buyorder"
                whereNya = "aktif=1 and status=2 and nama<>'' group by kode"
            Case "buyretur"
                whereNya = "aktif=1 and status=2 and idrec in (SELECT id_suppcust FROM transaksi_head WHERE jenis=2 AND ISNULL(id_suppcust)=FALSE GROUP BY id_suppcust) and nama<>'' group by kode"
        End Select

        ' This column list has no SELECT keyword; QueriCari gets it together with the table,
        ' filter and ordering. The nama column is shown as "nama (kode)", and vehicle ids fall
        ' back to 0 when null.
        str += "kode,concat(nama,' (',kode,')') as nama,idrec,alamat,level_harga,default_nota"
        str += ",plat_nomer,no_rangka,no_mesin,ifnull(id_tipekendaraan,0) as id_tipekendaraan,(select nama_satuan from m_satuan where idrec=m_supp_cust.id_tipekendaraan) as nama_tipe,ifnull(id_jeniskendaraan,0) as id_jeniskendaraan,(select nama_satuan from m_satuan where idrec=m_supp_cust.id_jeniskendaraan) as nama_jenis"
        str = QueriCari(str, "m_supp_cust", whereNya, "order by nama asc")
        LoadTable(str, dtCustomerRef1)
        dtCustomerRef1.PrimaryKey = {dtCustomerRef1.Columns("idrec")}
        If Not SuksesKoneksi Then
            Exit Sub
        End If
        If dtCustomerRef1.Rows.Count > 0 Then
            cbKodeCust.DataSource = dtCustomerRef1
            cbKodeCust.ValueMember = "idrec"
            cbKodeCust.DisplayMember = "kode"
            cbKodeCust.SelectedIndex = -1
            cbNamaCust.DataSource = dtCustomerRef1
            cbNamaCust.ValueMember = "idrec"
            cbNamaCust.DisplayMember = "nama"
            cbNamaCust.SelectedIndex = -1
        End If
    End Sub

    Public Function CekLimitStokParamter(NamaDataTabel As DataTable, TotqtyRequest As Double, idBarangCari As Integer, Optional dariGrid As Boolean = False)
        Dim TotPermintaan As Double
        For i = 0 To NamaDataTabel.Rows.Count - 1
            ' The table's rows for this item are added up through total_qty_satuan to get the
            ' quantity already on the grid.
            If NamaDataTabel(i)("idbarang") = idBarangCari Then
                TotPermintaan += antiNullNumber(NamaDataTabel(i)("total_qty_satuan"))
            End If
        Next
        Dim totAdaDiGrid As Double = 0
        ' When the check comes from the grid, the requested quantity is already among those rows,
        ' so it is not added twice; e.g. grid rows 3 and 2 plus a request of 4 needs 9.
        If dariGrid Then
            totAdaDiGrid = TotPermintaan
        Else
            totAdaDiGrid = TotqtyRequest + TotPermintaan
        End If
        Dim stokSemua As Double
        Dim cekstok As Boolean
        Dim strCari As String = ""
        ' Stock is the net of all kartu_stok rows for the item, with no warehouse filter.
        strCari = "select ifnull(sum(masuk)-sum(keluar),0) from kartu_stok where idbarang=" & idBarangCari
        stokSemua = antiNullNumber(HasilDataScalar(strCari))
        If stokSemua >= totAdaDiGrid Then
            cekstok = True
        Else
            cekstok = False
        End If
        ' Returns a two-element Object array: whether stock covers the need, and the stock amount
        ' itself, e.g. {True, 10} when 10 covers 9.
        Return {cekstok, stokSemua}
    End Function

    Public Property Umum_Var_cb_tampil_check_hbeli_di_pembelian As Boolean
    Public Property Umum_Var_cb_tampil_check_hjual_di_pembelian As Boolean
    Public Property Umum_Var_cb_tampil_hjual_pembelian As Boolean
    Public Property Umum_Var_cb_tampil_hjual2_pembelian As Boolean
    Public Property Umum_Var_cb_tampil_hjual3_pembelian As Boolean
    Public Property Umum_Var_cb_tampil_hjual4_pembelian As Boolean
    Public Property Umum_Var_cb_tampil_hjual5_pembelian As Boolean
    Public Property var_limit_kode_supplier As Integer
    Public Property var_limit_kode_customer As Integer
    Public Property var_limit_kode_pegawai As Integer
    Public Property var_limit_kode_barang As Integer
    Public Property var_cb_pos_kolom_kodebarang As Boolean
    Public Property var_cb_pos_kolom_barcode As Boolean
    Public Property var_cb_pos_kolom_gudang As Boolean
    Public Property var_cb_pos_kolom_jenis As Boolean
    Public Property var_cb_pos_kolom_diskon As Boolean
    Public Property var_cb_pos_kolom_diskon_qty As Boolean
    Public Property var_cb_pos_kolom_diskon_global As Boolean
    Public Property var_cb_tanya_mode_print As Boolean
    Public Property var_cb_history_kolom_kodebarang As Boolean
    Public Property var_cb_history_kolom_barcode As Boolean
    Public Property var_cb_history_kolom_jenis As Boolean
    Public Property var_cb_history_kolom_diskon As Boolean
    Public Property var_cb_daftarbarang_hbeli As Boolean
    Public Property var_cb_daftarbarang_hjual1 As Boolean
    Public Property var_cb_daftarbarang_hjual2 As Boolean
    Public Property var_cb_daftarbarang_hjual3 As Boolean
    Public Property var_cb_daftarbarang_hjual4 As Boolean
    Public Property var_cb_daftarbarang_hjual5 As Boolean

    Public Property var_cb_daftarbarang_labaprofit As Boolean

    Public Property varTabelGudangPilihan As DataTable

    ''' <summary>
    ''' Read by RincianStokDetil as the contents of a SQL IN list.
    ''' </summary>
    Public Property varString_IDGudang As String

    Public Property urutanSplitBill As String

    Public Property var_persen_cicilan_pembayaran As Double

    'var'
    Public Property Modul_Poin_Var_Sistem_aktif As Boolean
    Public Property Poin_Var_POIN_BELANJA_RP As Double
    Public Property Poin_Var_POIN_BELANJA_DAPAT As Double
    Public Property Poin_Var_POIN_REFUND_TUKAR As Double
    Public Property Poin_Var_POIN_REFUND_RUPIAH As Double
    Public Property Poin_Var_POIN_KATEGORI As String

    Public Property DtDaftarCabangLogin As DataTable
    Public Property KodeCabangLoginPilihan As String
    Public Property LihatRinciSatuanStok As Boolean

    Friend hasilMemoriStream1 As Byte() 'for save MSimage1 di database
    Friend hasilMemoriStream2 As Byte() 'for save MSimage1 di database
    Friend hasilMemoriStream3 As Byte() 'for save MSimage1 di database
    Friend hasilMemoriStream4 As Byte() 'for save MSimage1 di database

    Public Property MS1 As IO.MemoryStream
    Public Property MS2 As IO.MemoryStream
    Public Property MS3 As IO.MemoryStream
    Public Property MS4 As IO.MemoryStream

    Public Property DefaultKodePOS_Adalah_Barcode As Boolean

    ''' <summary>
    ''' Both tables are created when the module starts, so they are not Nothing before first use.
    ''' </summary>
    Public Property dtBiayaExpedisi As New DataTable
    Public Property dtPilihan_Cari_ItemBarang As New DataTable

    Public Property MultiLogin_Fungsi As Boolean
    Public Property MultiLogin_IDPerusahaan As Integer

    Public Property sp_totjual As Double
    Public Property sp_totreturawal As Double
    Public Property sp_totreturganti As Double
    Public Property sp_totakhir As Double
End Module
