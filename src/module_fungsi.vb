Module module_fungsi
    ''' <summary>
    ''' The MD5 digest is 16 bytes, which makes the AES key 128 bits; it is computed once when the
    ''' module initialises and shared by Encrypt and Decrypt.
    ''' </summary>
    Private ReadOnly KunciEnkripsi As Byte() = System.Security.Cryptography.MD5.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes("zenvovel"))

    Public BahasaSpell As Boolean
    Public KodeCabangCombo As Integer
    Public KodeCustExpedisi As String
    Public statusReturAwalGlobal As Integer
    Public Hotel_Var_DisableEditCheckout As Boolean
    'diskon rupiah per satuan dan diskon qty (rupiah) dari HitungTotalTextbox1 terakhir
    Public diskon_variabel As Double
    ''' <summary>
    ''' Both values are overwritten on each HitungTotalTextbox1 call, so they must be read right
    ''' after the call they belong to.
    ''' </summary>
    Public diskon_variabel_qty As Double

    'nomor kode_trx terakhir yang dibagi di sesi ini per awalan (satu simpan bisa minta beberapa nomor sebelum commit)
    Private NomorDiberikan As New Dictionary(Of String, Integer)

    'Reversible one-line encoding of login.password9 and the ip.dll lines: AES-128 ECB, Base64 (never holds a ';')
    Public Function Encrypt(ByVal teks As String) As String
        ' Nothing passes straight through; an empty string still encrypts to one padded block and
        ' so gives a non-empty Base64 string.
        If teks Is Nothing Then Return Nothing
        Using aes As System.Security.Cryptography.Aes = System.Security.Cryptography.Aes.Create()
            aes.Key = KunciEnkripsi
            ' ECB takes no IV, so with this key the same text always produces the same Base64
            ' string.
            aes.Mode = System.Security.Cryptography.CipherMode.ECB
            aes.Padding = System.Security.Cryptography.PaddingMode.PKCS7
            Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(teks)
            Return Convert.ToBase64String(aes.CreateEncryptor().TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function

    Public Function Decrypt(ByVal teks As String) As String
        If teks Is Nothing Then Return Nothing
        ' Empty input returns early because decoding "" gives no bytes, which is not a valid PKCS7
        ' block and would make the decryptor throw.
        If teks = "" Then Return ""
        Using aes As System.Security.Cryptography.Aes = System.Security.Cryptography.Aes.Create()
            aes.Key = KunciEnkripsi
            aes.Mode = System.Security.Cryptography.CipherMode.ECB
            aes.Padding = System.Security.Cryptography.PaddingMode.PKCS7
            ' Text that is not Base64 throws FormatException here, and bytes made under another
            ' key usually fail the padding check with a CryptographicException; neither is caught.
            Dim data As Byte() = Convert.FromBase64String(teks)
            Return System.Text.Encoding.UTF8.GetString(aes.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function

    'Perintah dengan parameter @p0, @p1 ... di koneksi sendiri (setting koneksi sama dengan BukaKoneksi)
    Private Function PerintahSendiri(ByVal sql As String, ByVal nilai() As Object) As MySql.Data.MySqlClient.MySqlCommand
        ' Each call builds a new unpooled connection from the global settings without opening it;
        ' the caller owns it and must dispose it along with the command.
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, New MySql.Data.MySqlClient.MySqlConnection(String.Format("server={0};user id={1};password={2};database={3};port={4};pooling=false;Allow User Variables=True;Convert Zero Datetime=True;", addressDB, userDB, PassDB, NamaDB, PortDB)))
        ' Values bind by position, so the first argument after the SQL is @p0 and the second @p1.
        For i As Integer = 0 To nilai.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, nilai(i))
        Next
        Return cmd
    End Function

    'SELECT dengan parameter @p0, @p1 ...
    Public Function BacaTabel(ByVal sql As String, ByVal ParamArray nilai() As Object) As DataTable
        Dim dt As New DataTable
        ' The connection is in the Using list so it is disposed with the command; Fill opens and
        ' closes it by itself.
        Using cmd As MySql.Data.MySqlClient.MySqlCommand = PerintahSendiri(sql, nilai), con As MySql.Data.MySqlClient.MySqlConnection = cmd.Connection, da As New MySql.Data.MySqlClient.MySqlDataAdapter(cmd)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    'INSERT/UPDATE/DELETE dengan parameter @p0, @p1 ...: idrec baru bila menyisipkan, selain itu jumlah baris
    Public Function JalankanSql(ByVal sql As String, ByVal ParamArray nilai() As Object) As Integer
        Using cmd As MySql.Data.MySqlClient.MySqlCommand = PerintahSendiri(sql, nilai), con As MySql.Data.MySqlClient.MySqlConnection = cmd.Connection
            ' Opened explicitly, since ExecuteNonQuery does not open the connection the way Fill
            ' does.
            con.Open()
            Dim jumlah As Integer = cmd.ExecuteNonQuery()
            ' An INSERT into an auto-increment table returns the new idrec; otherwise
            ' LastInsertedId is not positive and the affected-row count is returned, e.g. 3 for an
            ' UPDATE touching three rows.
            Return If(cmd.LastInsertedId > 0, CInt(cmd.LastInsertedId), jumlah)
        End Using
    End Function

    '"nama:Tipe,..." -> kolom baru, urut seperti ditulis
    Private Sub TambahKolom(ByVal dt As DataTable, ByVal daftar As String)
        For Each k As String In daftar.Split(","c)
            Dim p As String() = k.Split(":"c)
            ' The type part must be a simple name in the System namespace, so "qty:Double" gives a
            ' System.Double column.
            dt.Columns.Add(p(0), Type.GetType("System." & p(1)))
        Next
    End Sub

#Region "UI"
    'Urutkan Tabfocus: atas ke bawah, kiri ke kanan, di setiap wadah
    Public Sub TabOrdernya(ByVal wadah As Control)
        ' Sorting by Top then Left numbers each container's children from 0 in reading order; the
        ' recursive call restarts at 0 inside every child.
        Dim urut = wadah.Controls.Cast(Of Control)().OrderBy(Function(c) c.Top).ThenBy(Function(c) c.Left).ToList()
        For i As Integer = 0 To urut.Count - 1
            urut(i).TabIndex = i
            TabOrdernya(urut(i))
        Next
    End Sub

    Public Sub UbahDgv(ByVal dgv As DataGridView)
        dgv.EnableHeadersVisualStyles = False
        dgv.ColumnHeadersDefaultCellStyle.BackColor = Color.SteelBlue
        dgv.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        dgv.ColumnHeadersDefaultCellStyle.Font = New Font(dgv.Font, FontStyle.Bold)
        dgv.AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
        dgv.BackgroundColor = Color.White
        dgv.AllowUserToResizeRows = False
        'baris baru setinggi teks fontnya (baris bawaan 22 px memuat font bawaan 13 px); lebih rendah, Mono tidak menggambar teksnya
        Dim hurufBaris As Font = If(dgv.RowsDefaultCellStyle.Font, If(dgv.DefaultCellStyle.Font, dgv.Font))
        ' Math.Max only ever raises the template height; a 20 px font lifts it to 29 px.
        dgv.RowTemplate.Height = Math.Max(dgv.RowTemplate.Height, hurufBaris.Height + 9)
    End Sub

    Public Sub AturDGVNamadanIndex_Regen(ByVal dgv As DataGridView, ByVal kolom As String, ByVal header As String, ByVal urutanTampil As Integer, ByVal formatnya As String, ByVal bacaSaja As Boolean, ByVal ukuran As DataGridViewAutoSizeColumnMode, ByVal posisi As DataGridViewContentAlignment)
        ' Columns(kolom) looks up by name, so the column must already exist in the grid.
        With dgv.Columns(kolom)
            .HeaderText = header
            .DisplayIndex = urutanTampil
            ' An empty format leaves the column's current format untouched.
            If formatnya <> "" Then .DefaultCellStyle.Format = formatnya
            .ReadOnly = bacaSaja
            .AutoSizeMode = ukuran
            .DefaultCellStyle.Alignment = posisi
        End With
    End Sub

    Public Sub GridviewPindahkanBarisDanFokus(ByVal dgv As DataGridView, ByVal kolom As String)
        Dim i As Integer = dgv.Rows.Count - 1
        ' The placeholder new row at the bottom is skipped; an empty grid leaves focus where it
        ' is.
        If i >= 0 AndAlso dgv.Rows(i).IsNewRow Then i -= 1
        If i < 0 Then Exit Sub
        dgv.CurrentCell = dgv.Rows(i).Cells(kolom)
        dgv.Focus()
    End Sub

    'pola LIKE tanpa tanda kutip: 1 mengandung, 2 awalan, 3 akhiran, 4 sama
    Public Function CariSearch(ByVal mode As Integer, ByVal teks As String) As String
        Select Case mode
            Case 1 : Return "%" & teks & "%"
            Case 2 : Return teks & "%"
            Case 3 : Return "%" & teks
            ' Mode 4 and any other number land here and give an exact match; teks is not escaped,
            ' so its own % or _ still act as wildcards.
            Case Else : Return teks
        End Select
    End Function

    Public Function JumlahPaginasi(ByVal jumlahData As Integer) As Integer
        ' Ceiling division, with a page size below 1 treated as 1: 45 rows at 20 per page give 3
        ' pages, and 0 rows give 0.
        Return CInt(Math.Ceiling(jumlahData / Math.Max(PaginasiData, 1)))
    End Function

    Public Sub LoadLevelHarga()
        Dim dt As New DataTable
        LoadTable("select nama,isi from setting where nama like 'nama_hargajual%'", dt)
        For Each r As DataRow In dt.Rows
            ' Names compare in lower case; a label whose setting row is absent keeps its previous
            ' value.
            Select Case LCase(r("nama"))
                Case "nama_hargajual1" : NamaLabelHJual1 = antiNullString(r("isi"))
                Case "nama_hargajual2" : NamaLabelHJual2 = antiNullString(r("isi"))
                Case "nama_hargajual3" : NamaLabelHJual3 = antiNullString(r("isi"))
                Case "nama_hargajual4" : NamaLabelHJual4 = antiNullString(r("isi"))
                Case "nama_hargajual5" : NamaLabelHJual5 = antiNullString(r("isi"))
            End Select
        Next
    End Sub

    Public Function RubahNamaLevelHarga(ByVal level As Integer) As String
        Select Case level
            Case 1 : Return NamaLabelHJual1
            Case 2 : Return NamaLabelHJual2
            Case 3 : Return NamaLabelHJual3
            Case 4 : Return NamaLabelHJual4
            Case 5 : Return NamaLabelHJual5
            Case Else : Return ""
        End Select
    End Function

    'Mode 1 (kolom dan tabel diisi): huruf depan + nomor berikut yang belum ada (A001); Mode 2: acak
    Public Function KodeRandom(ByVal nama As String, Optional ByVal kolom As String = "", Optional ByVal tabel As String = "") As String
        Dim huruf As String = Left(Trim(nama), 1).ToUpper()
        ' Without a table the code is the letter plus the first seven characters of UUID_Random's
        ' text, upper-cased.
        If tabel = "" Then Return huruf & CStr(UUID_Random()).Substring(0, 7).ToUpper()
        ' Only codes with the same first letter followed purely by digits count: with A001, A002
        ' and AB01 present, AB01 is ignored, the max is 2 and the result is A003. kolom and tabel
        ' go into the SQL text, while the letter is bound as @p0.
        Dim dt As DataTable = BacaTabel("select ifnull(max(cast(substring(" & kolom & ",2) as unsigned)),0) from " & tabel &
                                        " where left(" & kolom & ",1)=@p0 and substring(" & kolom & ",2) regexp '^[0-9]+$'", huruf)
        ' "000" pads to at least three digits; past 999 the number simply grows to four.
        Return huruf & (CInt(dt(0)(0)) + 1).ToString("000")
    End Function

    'baris pembayaran (transaksi_uang) nota; jenis 1 jual, 2 beli, 3 retur
    Public Sub LihatPembayaran(ByVal jenis As Integer, ByVal kodeNota As String)
        ' The nota is found by kode_nota with limit 1; status 2 shows as KELUAR and anything else
        ' as MASUK, ordered by time and then idrec.
        Dim dt As DataTable = BacaTabel("select u.waktu,u.kode_trx,if(u.status=2,'KELUAR','MASUK') as arus,(select nama_satuan from m_satuan where idrec=u.idkasbank) as kas_bank" &
                                        ",u.nominal,u.keterangan from transaksi_uang u where u.id_reftrx=(select idrec from transaksi_head where kode_nota=@p0 limit 1) order by u.waktu,u.idrec", kodeNota)
        Using frm As New Form, dgv As New DataGridView
            ' Choose returns Nothing for a jenis outside 1 to 3, which leaves that word out of the
            ' title.
            frm.Text = "Pembayaran " & Choose(jenis, "Penjualan", "Pembelian", "Retur") & " " & kodeNota
            frm.Size = New Size(800, 400)
            dgv.Dock = DockStyle.Fill
            dgv.ReadOnly = True
            dgv.AllowUserToAddRows = False
            frm.Controls.Add(dgv)
            UbahProfileForm(frm)
            UbahDgv(dgv)
            dgv.DataSource = dt
            ' ShowDialog blocks until the window closes; the Using then disposes the form and the
            ' grid.
            frm.ShowDialog()
        End Using
    End Sub

    'Dari login (BackgroundWorker, dariLogin=True) tanpa kotak pesan; dari menu Tools > Update dengan pesan
    Public Sub CekUpdate()
        Try
            ' Errors are shown only when not called from login; during login they are swallowed.
            Update1(dariLogin)
        Catch ex As Exception
            If Not dariLogin Then msgboxError("Gagal Update : " & ex.Message)
        End Try
        ' dariLogin is reset after every attempt, so a later call from the menu reports its
        ' errors.
        dariLogin = False
    End Sub

    Public Sub exportExcelStandard(ByVal dgv As DataGridView)
        Using dlg As New SaveFileDialog
            dlg.Filter = "Excel (*.xlsx)|*.xlsx"
            dlg.FileName = "export.xlsx"
            ' Cancelling exits before both the export and the completion message.
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            TulisExcel(dgv, dlg.FileName)
        End Using
        msgboxInfo("Export Excel selesai")
    End Sub

    'kolom tampil (urut DisplayIndex, judul = HeaderText) dan baris tampil ke file .xlsx
    Public Sub TulisExcel(ByVal dgv As DataGridView, ByVal namaFile As String)
        ' Hidden columns are left out, and the rest are written in on-screen order, with their
        ' header text in row 0.
        Dim kolom = dgv.Columns.Cast(Of DataGridViewColumn)().Where(Function(k) k.Visible).OrderBy(Function(k) k.DisplayIndex).ToList()
        Dim wb As New NPOI.XSSF.UserModel.XSSFWorkbook()
        Dim sheet = wb.CreateSheet("Data")
        Dim baris = sheet.CreateRow(0)
        For c As Integer = 0 To kolom.Count - 1
            baris.CreateCell(c).SetCellValue(kolom(c).HeaderText)
        Next
        Dim r As Integer = 1
        For Each row As DataGridViewRow In dgv.Rows
            ' The placeholder new row and rows hidden by filtering are skipped, so written data
            ' rows are numbered consecutively from 1.
            If row.IsNewRow OrElse Not row.Visible Then Continue For
            baris = sheet.CreateRow(r)
            r += 1
            For c As Integer = 0 To kolom.Count - 1
                Dim sel As DataGridViewCell = row.Cells(kolom(c).Index)
                Dim tipe As TypeCode = If(sel.Value Is Nothing, TypeCode.Empty, Type.GetTypeCode(sel.Value.GetType()))
                ' TypeCode SByte through Decimal covers every built-in numeric type, and these go
                ' in as numeric cells from the raw value; booleans, dates, DBNull and strings go
                ' in as the grid's formatted text.
                If tipe >= TypeCode.SByte AndAlso tipe <= TypeCode.Decimal Then
                    baris.CreateCell(c).SetCellValue(Convert.ToDouble(sel.Value))
                Else
                    baris.CreateCell(c).SetCellValue(Convert.ToString(sel.FormattedValue))
                End If
            Next
        Next
        ' FileMode.Create overwrites an existing file of that name.
        Using fs As New System.IO.FileStream(namaFile, System.IO.FileMode.Create, System.IO.FileAccess.Write)
            wb.Write(fs)
        End Using
    End Sub
#End Region

#Region "Hitung"
    'teks diskon: "10%" = persen dari harga, selain itu rupiah (per satuan); "" = 0
    Private Function AngkaDiskon(ByVal diskon As Object) As Double
        ' Nothing becomes ""; CDbl parses with the current culture and throws on non-numeric text.
        Dim teks As String = Convert.ToString(diskon).Replace("%", "").Trim()
        If teks = "" Then Return 0
        Return CDbl(teks)
    End Function

    'total baris = qty*harga - diskon per satuan*qty - diskon qty - diskon global (rupiah)
    Public Function HitungTotalTextbox1(ByVal qty As Double, ByVal harga As Double, ByVal diskon As Object, ByVal diskonQty As Double, ByVal diskonGlobal As Double) As Double
        ' Example: qty 3, harga 10000, diskon "10%", diskonQty 1 and diskonGlobal 0 give
        ' diskon_variabel 1000, diskon_variabel_qty (10000-1000)*1 = 9000, and a total of
        ' 30000-3000-9000 = 18000. Without "%" the number is taken as rupiah per unit.
        If Convert.ToString(diskon).Contains("%") Then
            diskon_variabel = harga * AngkaDiskon(diskon) / 100
        Else
            diskon_variabel = AngkaDiskon(diskon)
        End If
        diskon_variabel_qty = HitungDiscQty(qty * harga, diskon_variabel, qty, diskonQty)
        Return qty * harga - diskon_variabel * qty - diskon_variabel_qty - diskonGlobal
    End Function

    'diskon qty = jumlah satuan gratis, dihargai harga bersih per satuan (setelah diskon per satuan)
    Public Function HitungDiscQty(ByVal subtotal As Double, ByVal diskonRupiah As Double, ByVal qty As Double, ByVal diskonQty As Double) As Double
        ' Zero quantity returns 0 instead of dividing by zero; subtotal/qty recovers the unit
        ' price.
        If qty = 0 Then Return 0
        Return (subtotal / qty - diskonRupiah) * diskonQty
    End Function

    'komisi barang dalam persen dari total
    Public Function HitungKomisi(ByVal total As Double, ByVal komisi As Double) As Double
        ' e.g. 200000 at 5 gives 10000.
        Return total * komisi / 100
    End Function

    Public Function HitungSelisihProfir_dariModaldanJual(ByVal hargaBeli As Double, ByVal hargaJual As Double) As Double
        Return hargaJual - hargaBeli
    End Function

    Public Function HitungLabaPersen_DariHargaJual(ByVal hargaBeli As Double, ByVal labaSelisih As Double) As Double
        ' The percentage is taken against the buying price: beli 8000 with selisih 2000 gives 25.
        ' A zero buying price returns 0.
        If hargaBeli = 0 Then Return 0
        Return labaSelisih / hargaBeli * 100
    End Function

    Public Function HitungHargaJual_dariLabaPersen(ByVal hargaBeli As Double, ByVal labaPersen As Double) As Double
        ' Inverse of the percentage above: 8000 at 25 gives 10000.
        Return hargaBeli * (1 + labaPersen / 100)
    End Function

    Public Function HitungHargaJual_dariModalSelisih(ByVal hargaBeli As Double, ByVal labaSelisih As Double) As Double
        Return hargaBeli + labaSelisih
    End Function

    'kriteria promo: > >= = < <= (kosong = >=) terhadap qty satuan terkecil
    Private Function CocokKriteria(ByVal kriteria As Object, ByVal qty As Double, ByVal batas As Object) As Boolean
        Dim b As Double = antiNullNumber(batas)
        ' ">=" itself, empty text and any unrecognised operator all land in Case Else.
        Select Case Trim(antiNullString(kriteria))
            Case ">" : Return qty > b
            Case "=" : Return qty = b
            Case "<" : Return qty < b
            Case "<=" : Return qty <= b
            Case Else : Return qty >= b
        End Select
    End Function

    '{1, harga promo} bila ada promo barang+satuan yang kriterianya cocok (yang qty_kriteria terbesar), selain itu {0, harga}
    Public Function cekPromo(ByVal dtPromo As DataTable, ByVal harga As Double, ByVal idbarang As Integer, ByVal idsatuan As Integer, ByVal totalQtySatuan As Double, ByVal levelHarga As Integer) As Double()
        ' Index 0 is the promo flag and index 1 the price; if no row matches, the normal price is
        ' kept.
        Dim hasil As Double() = {0, harga}
        Dim batasTerbaik As Double = Double.MinValue
        For Each r As DataRow In dtPromo.Select("idbarang=" & idbarang & " and idsatuan=" & idsatuan)
            ' A level outside 1 to 5 reads hjual1.
            Dim hargaPromo As Double = antiNullNumber(r("hjual" & If(levelHarga >= 1 And levelHarga <= 5, levelHarga, 1)))
            Dim batas As Double = antiNullNumber(r("qty_kriteria"))
            ' Both criteria must hold and the price must be positive. Among matches the highest
            ' qty_kriteria wins, and the strict > keeps the earlier row on a tie. With rows at 5
            ' for 9000 and 10 for 8500 under ">=", a total of 12 gives 8500 and a total of 7 gives
            ' 9000.
            If hargaPromo > 0 AndAlso batas > batasTerbaik AndAlso CocokKriteria(r("kriteria"), totalQtySatuan, r("qty_kriteria")) AndAlso CocokKriteria(r("kriteria2"), totalQtySatuan, r("qty_kriteria2")) Then
                batasTerbaik = batas
                hasil = {1, hargaPromo}
            End If
        Next
        Return hasil
    End Function

    'harga jual normal barang+satuan untuk level harga 1..5
    Public Function CariHarga(ByVal idbarang As Integer, ByVal levelHarga As Integer, ByVal idsatuan As Integer) As Double
        ' Level 1, or anything outside 2 to 5, reads harga_jual.
        Dim kolom As String = If(levelHarga >= 2 And levelHarga <= 5, "harga_jual" & levelHarga, "harga_jual")
        Dim dt As DataTable = BacaTabel("select " & kolom & " from m_barang_detail where idrec_barang=@p0 and idrec_satuan=@p1 limit 1", idbarang, idsatuan)
        ' No price row for that item and unit returns 0.
        If dt.Rows.Count = 0 Then Return 0
        Return antiNullNumber(dt(0)(0))
    End Function

    'poin = kelipatan POIN_BELANJA_RP dari grand total x POIN_BELANJA_DAPAT
    Public Function CekTotalPoinNonKategori(ByVal grandTotal As Double) As Double
        ' A non-positive step returns 0 rather than dividing by it. With a step of 50000 and 2
        ' points per step, 175000 floors to 3 steps and gives 6.
        If Poin_Var_POIN_BELANJA_RP <= 0 Then Return 0
        Return Math.Floor(grandTotal / Poin_Var_POIN_BELANJA_RP) * Poin_Var_POIN_BELANJA_DAPAT
    End Function

    'nilai SQL (bertanda kutip) transaksi_detail.diskon_persen1: angka teks diskon tanpa %
    Public Function fungsi_replace_persendiskon(ByVal diskon As Object) As String
        ' Invariant culture writes a "." decimal point into the SQL literal; "10%" gives '10'.
        Return "'" & AngkaDiskon(diskon).ToString(Globalization.CultureInfo.InvariantCulture) & "'"
    End Function
#End Region

#Region "Penomoran"
    'awalan + nomor urut 4 angka berikut di tabel.kolom; ingat=True juga melewati nomor yang sudah dibagi di sesi ini
    Private Function NomorBerikut(ByVal awalan As String, ByVal tabel As String, ByVal kolom As String, Optional ByVal ingat As Boolean = False) As String
        ' Reads the largest numeric tail after the prefix among existing codes that start with it,
        ' or 0 if there are none; the prefix is inserted into the LIKE and substring as text.
        Dim n As Integer = CInt(HasilDataScalar(QueriCari("ifnull(max(cast(substring(" & kolom & "," & awalan.Length + 1 & ") as unsigned)),0)", tabel, kolom & " like '" & awalan & "%'")))
        ' With ingat, numbers already handed out this session but not yet saved are also skipped,
        ' so two requests before a commit get consecutive numbers.
        If ingat AndAlso NomorDiberikan.ContainsKey(awalan) Then n = Math.Max(n, NomorDiberikan(awalan))
        n += 1
        If ingat Then NomorDiberikan(awalan) = n
        ' Four-digit padding: prefix X with a highest code of X0007 gives X0008; past 9999 the
        ' number widens.
        Return awalan & n.ToString("0000")
    End Function

    Private Function TanggalKode(ByVal tanggal As Date) As String
        ' Invariant culture keeps a Gregorian two-digit year, month and day whatever the local
        ' calendar.
        Return tanggal.ToString("yyMMdd", Globalization.CultureInfo.InvariantCulture)
    End Function

    'kode_nota: JL SO BL PO RJ RB KS SE JH ML + yyMMdd + 0001
    Public Function NoNotaJualBeli(ByVal tanggal As Date, ByVal jenis As String) As String
        Dim awalan As String = ""
        Select Case jenis
            Case "salesinvoice" : awalan = "JL"
            Case "salesorder" : awalan = "SO"
            Case "buyinvoice" : awalan = "BL"
            Case "buyorder" : awalan = "PO"
            Case "salesretur" : awalan = "RJ"
            Case "buyretur" : awalan = "RB"
            Case "koreksistok" : awalan = "KS"
            Case "stokopname" : awalan = "SE"
            Case "transaksihotel" : awalan = "JH"
            Case "meter_listrik_kamar" : awalan = "ML"
        End Select
        ' An unrecognised jenis leaves the prefix empty, so the code is only the date part and the
        ' counter.
        Return NomorBerikut(awalan & TanggalKode(tanggal), "transaksi_head", "kode_nota")
    End Function

    'kode_trx: TD (terimadana) / BD (bayardana) + yyMMdd + 0001
    Public Function NoBayarTerimaDana(ByVal tanggal As Date, ByVal jenis As String) As String
        ' Any jenis other than "terimadana" gets BD; only this numbering passes ingat=True.
        Return NomorBerikut(If(jenis = "terimadana", "TD", "BD") & TanggalKode(tanggal), "transaksi_uang", "kode_trx", True)
    End Function

    'kode_jurnal: JU + yyMMdd + 0001
    Public Function NoJurnalUmum(ByVal tanggal As Date) As String
        Return NomorBerikut("JU" & TanggalKode(tanggal), "transaksi_jurnal", "kode_jurnal")
    End Function
#End Region

#Region "Tabel bersama"
    Public Sub CreateTableReturAwal()
        ' Each call replaces the shared table with a new empty one.
        DTDaftarCariItemRetur = New DataTable
        TambahKolom(DTDaftarCariItemRetur, "kode_nota:String,idnota_retur:Int32,kodebarang:String,nama_barang:String,barcode:String,qty_jual:Double,harga_asli:Double" &
                    ",diskon_persen1:Double,diskon_persen_nominal_1:Double,diskon_qty:Double,diskon_rupiah_qty:Double,diskon_rupiah_global:Double,harga_jual:Double" &
                    ",satuan:String,sudah_retur:Double,sisa_bisa_retur:Double,idgudang:Int32,kodegudang:String,jenis:String,hbeli:Double,komisi:Double" &
                    ",qty_satuan:Double,idbarang:Int32,idsatuan:Int32,level_harga:Int32,is_promo:Boolean")
    End Sub

    'kolom baris transaksi transakiForm (dtTransaksiTable, dtPilihan_Cari_ItemBarang) untuk jenis layar dariMana
    Public Sub BuatTableTransaksi(ByRef dt As DataTable, ByVal dariMana As String)
        ' Columns are added to dt as given, so dt must not already hold any of these names or Add
        ' throws.
        TambahKolom(dt, "urutan:Int32,jenis:String,kodebarang:String,barcode:String,nama_barang:String,qty:Double,satuan:String,harga:Double" &
                    ",diskon:String,diskon_rupiah:Double,diskon_qty:Double,diskon_rupiah_qty:Double,diskon_rupiah_global:Double,tot_before_disc:Double,total:Double" &
                    ",harga_beli:Double,total_beli:Double,total_profit:Double,komisi:Double,hasil_komisi:Double,gudang:String,level_harga:Int32,is_ksg:Boolean,is_promo:Boolean" &
                    ",serial_number:String,id_serialnumber:Int32,idbarang:Int32,idsatuan:Int32,idgudang:Int32,qty_satuan:Double,total_qty_satuan:Double,satuan_kecil:String" &
                    ",keterangan1:String,keterangan2:String,harga_jual:Double,harga_jual2:Double,harga_jual3:Double,harga_jual4:Double,harga_jual5:Double" &
                    ",update_harga_beli:Boolean,update_harga_jual:Boolean")
        ' Extra columns per screen: retur source fields, stock before and after, or expedisi
        ' fields for salesinvoice when that module is on.
        Select Case dariMana
            Case "salesretur", "buyretur"
                TambahKolom(dt, "status_retur_text:String,status_retur:Int32,kode_nota:String,idnota_retur:Int32,sisa_bisa_retur:Double")
            Case "koreksistok", "stokopname"
                TambahKolom(dt, "stok_awal:Double,stok_akhir:Double")
            Case "salesinvoice"
                If Modul_Expedisi Then TambahKolom(dt, "tanggal_expedisi:DateTime,armada:Int32,sopir:Int32,jenis_armada:String,id_platnomer:Int32,id_sopir:Int32")
        End Select
    End Sub

    'servis terakhir plat nomer: km_sekarang, waktu (0 atau 1 baris)
    Public Function cariKMHistory(ByVal platNomer As String) As DataTable
        ' jenis=1 limits the search to sales invoices; @p0<>'' makes an empty plate return no rows
        ' rather than every blank-plate invoice.
        Return BacaTabel("select km_sekarang,waktu from transaksi_head where jenis=1 and plat_nomer=@p0 and @p0<>'' order by waktu desc limit 1", platNomer)
    End Function

    Public Sub loadSopirnya(ByVal cb As ComboBox, ByRef dt As DataTable)
        ' Active staff (status 3) whose jabatan is the m_satuan status-2 entry named SOPIR, in any
        ' letter case.
        LoadTable("select idrec,nama from m_supp_cust where `status`=3 and aktif=1 and id_jabatan in (select idrec from m_satuan where `status`=2 and upper(nama_satuan)='SOPIR') order by nama asc", dt)
        cb.DisplayMember = "nama"
        cb.ValueMember = "idrec"
        ' DisplayMember and ValueMember are set before DataSource so the bound list shows names
        ' from the start.
        cb.DataSource = dt
    End Sub
#End Region
End Module
