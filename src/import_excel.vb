''' <summary>
''' Import nota penjualan dari sheet pertama file .xlsx. Kolom: kode nota, tanggal, kode customer,
''' kode barang, satuan, qty, harga; baris pertama judul. Baris dengan customer atau barang/satuan
''' yang tidak dikenal tidak disimpan, tetapi ditampilkan di grid.
''' </summary>
Public Class import_excel
    ''' <summary>
    ''' Replaced by a new table on every ImportFile call; btImport_Click reads its row count after
    ''' the import.
    ''' </summary>
    Friend dtGagal As New DataTable

    Private Sub import_excel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabOrdernya(Me)
        UbahProfileForm(Me)
        UbahDgv(dgvGagal)
    End Sub

    ''' <summary>
    ''' Returns "" for a missing cell, a Date for a date-formatted number, a Double for other
    ''' numbers, and trimmed text otherwise.
    ''' </summary>
    Private Function Sel(ByVal baris As NPOI.SS.UserModel.IRow, ByVal i As Integer) As Object
        Dim c As NPOI.SS.UserModel.ICell = baris.GetCell(i)
        If c Is Nothing Then Return ""
        If c.CellType = NPOI.SS.UserModel.CellType.Numeric Then
            If NPOI.SS.UserModel.DateUtil.IsCellDateFormatted(c) Then Return c.DateCellValue
            Return c.NumericCellValue
        End If
        Return c.ToString().Trim()
    End Function

    ''' <summary>
    ''' Invariant culture keeps the decimal point as '.', whatever the machine culture is, so 1.5
    ''' goes into the SQL text as 1.5 and not as 1,5.
    ''' </summary>
    Private Function Angka(ByVal nilai As Double) As String
        Return nilai.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Membaca file dan menyimpan nota-notanya; mengembalikan jumlah nota tersimpan, baris yang ditolak ada di dtGagal.</summary>
    Public Function ImportFile(ByVal alamatFile As String) As Integer
        Dim sheet As NPOI.SS.UserModel.ISheet
        Using fs As New IO.FileStream(alamatFile, IO.FileMode.Open, IO.FileAccess.Read)
            sheet = New NPOI.XSSF.UserModel.XSSFWorkbook(fs).GetSheetAt(0)
        End Using

        dtGagal = New DataTable
        For Each kolom As String In {"baris", "kode_nota", "kode_customer", "kode_barang", "satuan", "keterangan"}
            dtGagal.Columns.Add(kolom)
        Next
        Dim dtBaris As New DataTable
        For Each kolom As String In {"kode_nota", "waktu", "idcust", "idbarang", "idsatuan", "qty_satuan", "hbeli", "statusbarangjasa", "qty", "harga"}
            dtBaris.Columns.Add(kolom, GetType(Object))
        Next

        ' Row 0 holds the headings. Rows with an empty note code in column A are skipped and are
        ' not listed in dtGagal.
        For r As Integer = 1 To sheet.LastRowNum
            Dim baris As NPOI.SS.UserModel.IRow = sheet.GetRow(r)
            If baris Is Nothing OrElse CStr(Sel(baris, 0)) = "" Then Continue For
            Dim kodeCust As String = CStr(Sel(baris, 2))
            Dim kodeBarang As String = CStr(Sel(baris, 3))
            Dim satuan As String = CStr(Sel(baris, 4))
            Dim dtCust As DataTable = BacaTabel("select idrec from m_supp_cust where status=1 and kode=@p0 limit 1", kodeCust)
            Dim idcust As String = If(dtCust.Rows.Count = 0, "", dtCust(0)(0).ToString())
            Dim dtBarang As DataTable = BacaTabel("select b.idrec,d.idrec_satuan,d.qty_satuan,d.harga_beli,b.statusbarangjasa from m_barang b join m_barang_detail d on d.idrec_barang=b.idrec join m_satuan s on s.idrec=d.idrec_satuan" &
                      " where b.kodebarang=@p0 and s.nama_satuan=@p1 limit 1", kodeBarang, satuan)
            ' The customer is checked first, so a row with both codes unknown is reported as an
            ' unknown customer. r + 1 gives the 1-based row number that Excel shows.
            If idcust = "" Or dtBarang.Rows.Count = 0 Then
                dtGagal.Rows.Add(r + 1, Sel(baris, 0), kodeCust, kodeBarang, satuan, If(idcust = "", "Customer tidak dikenal", "Barang/Satuan tidak dikenal"))
                Continue For
            End If
            ' CDate and CDbl throw on a bad date or number. Nothing has been saved at this stage,
            ' so such a cell ends the import before any note is written.
            dtBaris.Rows.Add(Sel(baris, 0), CDate(Sel(baris, 1)), idcust, dtBarang(0)("idrec"), dtBarang(0)("idrec_satuan"), dtBarang(0)("qty_satuan"),
                             dtBarang(0)("harga_beli"), dtBarang(0)("statusbarangjasa"), CDbl(Sel(baris, 5)), CDbl(Sel(baris, 6)))
        Next

        ' The first m_satuan row with status 3 and default_pakai 1 is used as the warehouse for
        ' every detail and stock row.
        Dim idgudang As String = HasilDataScalar(QueriCari("idrec", "m_satuan", "status=3 and default_pakai=1 limit 1"))
        Dim jumlahNota As Integer = 0
        ' Rows are grouped by note code even when they are scattered through the sheet. The time
        ' and customer come from the group's first row.
        For Each kodeNota As String In dtBaris.AsEnumerable().Select(Function(x) CStr(x("kode_nota"))).Distinct().ToList()
            Dim lines() As DataRow = dtBaris.Select("kode_nota='" & kodeNota.Replace("'", "''") & "'")
            Dim waktu As String = Format(lines(0)("waktu"), "yyyy-MM-dd HH:mm:ss")
            ' Sum of qty × harga. For example, 2 × 15000 + 1 × 5000 = 35000, stored as both total
            ' and grand_total_after with no discount.
            Dim total As Double = lines.Sum(Function(x) CDbl(x("qty")) * CDbl(x("harga")))
            Dim queri As String = "insert into `transaksi_head` (kode_nota,waktu,total,diskon_persen,diskon_persen_nominal,grand_total_after,kode_user,id_suppcust,waktu_input,jenis,jatuh_tempo,tanggal_jatuh_tempo,keterangan1,id_petugas,is_import)"
            queri &= "values ('" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(kodeNota) & "','" & waktu & "'," & Angka(total) & ",'0',0," & Angka(total) & "," & idlogin & "," & lines(0)("idcust") & ",NOW(),1,'0','" & Format(lines(0)("waktu"), "yyyy-MM-dd") & "','',0,1);"
            queri &= "select LAST_INSERT_ID();"
            ' The result is used as the new head id. A value of 0 or less skips the note's lines,
            ' and that note is not counted.
            Dim idnota As Integer = DataExecuteDML(queri, False)
            If idnota <= 0 Then Continue For

            Dim detil As String = "insert into `transaksi_detail` (idnota,idbarang,qty,harga,idsatuan,qty_satuan,diskon_persen1,diskon_persen_nominal_1,total_bersih_item,grand_total,waktu_input,hbeli" &
                ",diskon_qty,diskon_qty_nominal,diskon_rupiah,idgudang,urutan,komisi,hasil_komisi,is_ksg,keterangan1,keterangan2,id_serialnumber,level_harga) values "
            Dim stok As String = ""
            For i As Integer = 0 To lines.Length - 1
                Dim l As DataRow = lines(i)
                detil &= If(i > 0, ",", "") & "(" & idnota & "," & l("idbarang") & "," & Angka(l("qty")) & "," & Angka(l("harga")) & "," & l("idsatuan") & "," & Angka(l("qty_satuan")) &
                    ",0,0,0," & Angka(l("qty") * l("harga")) & ",NOW()," & Angka(l("hbeli")) & ",0,0,0," & idgudang & "," & i + 1 & ",0,0,0,'','',0,1)"
                ' Only lines with statusbarangjasa 1 write stock. Keluar is qty × qty_satuan, so 3
                ' units of 12 give 36, dated at the note time.
                If l("statusbarangjasa") = 1 Then
                    stok &= If(stok = "", " insert into kartu_stok (idtransaksi,awal,masuk,keluar,akhir,idbarang,waktu,idgudang) VALUES", ",") &
                        " (" & idnota & ",0,0," & Angka(l("qty") * l("qty_satuan")) & ",0," & l("idbarang") & ",'" & waktu & "'," & idgudang & ")"
                End If
            Next
            ' Details and stock rows go in one call; the stock insert is left out when the note
            ' has no such lines.
            DataExecuteDML(detil & ";" & If(stok = "", "", stok & ";"), False)
            jumlahNota += 1
        Next
        dgvGagal.DataSource = dtGagal
        Return jumlahNota
    End Function

    Private Sub btImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btImport.Click
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            Dim jumlah As Integer = ImportFile(OpenFileDialog1.FileName)
            msgboxInfo(jumlah & " Nota berhasil diimport, " & dtGagal.Rows.Count & " baris ditolak")
            ' Reached only when ImportFile returns without throwing.
            PerluRefresh = True
        Catch ex As Exception
            msgboxError("Import Gagal : " & ex.Message)
        End Try
    End Sub
End Class
