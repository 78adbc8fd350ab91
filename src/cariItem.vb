''' <summary>
''' A search-and-pick dialog whose behaviour is chosen by the caller, mainly through Darimana and
''' the public flags, before the form is shown. The Load handler fills the filter and order combo
''' boxes and shows or hides panels for the chosen mode. loadnya1 then turns the search text, the
''' filter column and the sort choice into a mode-specific SQL query. PanggilPaginasi counts that
''' query's rows and fetches one LIMIT page into the grid, after which loadnya1 hides, renames and
''' orders the columns. The four toolbar buttons move Current_Page and call loadnya1 again, while
''' lbNoPaginasi and lbTotalPaginasi hold the page numbers as text. btSimpan copies the ticked or
''' current row into shared variables and tables (dtPilihan_Cari_ItemBarang, DTDaftarCariItemRetur,
''' CariCustVarPOS and others) and closes the form, so the caller reads its result from there.
''' </summary>
Public Class cariItem

    ''' <summary>
    ''' When True in "item" mode, Load ticks rbJasa and hides the goods/service panel, so the user
    ''' cannot change the filter and loadnya1 builds the statusbarangjasa=2 condition.
    ''' </summary>
    Public Property JasaSajaLihat As Boolean
    ''' <summary>
    ''' Controls whether cbSatuanMerger is visible, both in Load and in the non-AWAL retur layout
    ''' set by CekTampilRetur.
    ''' </summary>
    Public Property ApakahPerluSatuan2 As Boolean
    ''' <summary>
    ''' Opname mode: the stock column is summed only up to WaktuKoreksi for the default warehouse,
    ''' and picked rows are added with qty 0 and with stok_awal and stok_akhir both set to that
    ''' stock.
    ''' </summary>
    Public Property apakahKoreksiOpname As Boolean
    ''' <summary>
    ''' Purchase context: it changes which price subqueries are built, copies harga_beli into the
    ''' picked row's harga, and copies all five harga_jual levels as well.
    ''' </summary>
    Public Property dariBeli As Boolean
    ''' <summary>
    ''' Placed as-is inside UNIX_TIMESTAMP('...') in the opname stock subquery, so it must be a
    ''' date-time text that the database accepts.
    ''' </summary>
    Public Property WaktuKoreksi As String
    ''' <summary>
    ''' Mode selector read by Load, loadnya1, btSimpan and btBuatBaru: "tunda", "item", "customer",
    ''' "supplier", "akun", "biaya", "pegawai" or "rinci_expedisi". Any other value leaves the
    ''' combos empty, and loadnya1 then runs no query.
    ''' </summary>
    Public Darimana As String
    ''' <summary>
    ''' Only the value "koreksistok" is tested; it forces rbBarang and hides the goods/service
    ''' panel, so only goods are listed.
    ''' </summary>
    Public Darimana2 As String
    ''' <summary>
    ''' A value above zero switches the item query to a UNION that takes per-type prices from
    ''' m_barang_tabeltipe; zero or less uses the plain item query.
    ''' </summary>
    Public IDTipeKendaraan As Integer
    ''' <summary>
    ''' Party id that the AWAL retur query matches against transaksi_head.id_suppcust, so only that
    ''' customer's or supplier's past transactions are offered.
    ''' </summary>
    Public dariIDCustSupp As Integer

    ''' <summary>
    ''' Either retur flag turns on the retur path: extra panels in Load, the transaction-based AWAL
    ''' query, and a retur table in btSimpan. ReturJual selects sales transactions (jenis 1) and
    ''' ReturBeli selects purchases (jenis 2).
    ''' </summary>
    Public ApakahReturJual As Boolean
    Public ApakahReturBeli As Boolean
    ''' <summary>
    ''' When True, the chkPilih column is hidden and btSimpan ticks the current row itself, so
    ''' exactly one row is picked.
    ''' </summary>
    Public ApakahSingleSelectionOnly As Boolean

    ''' <summary>
    ''' Price level used by the item query: 0 is rewritten to 1, level 1 selects all five harga_jual
    ''' columns, and levels 2 to 5 (outside dariBeli) select only that level's price, renamed
    ''' harga_jual. The value is also stored on every picked row.
    ''' </summary>
    Public level_harga_customer As Integer
    ''' <summary>
    ''' Shows the level label on Load in item mode and adds the level_harga column to the AWAL retur
    ''' grid.
    ''' </summary>
    Public perluInfoLevelharga As Boolean

    ''' <summary>
    ''' Writes the level into lbLevelHarga, with "-" for 0. For example, level 3 gives "Level Harga
    ''' : 3 (" followed by what RubahNamaLevelHarga returns for 3 and ")".
    ''' </summary>
    Public Sub ReloadLevelHarga()
        lbLevelHarga.Visible = True
        If level_harga_customer = 0 Then
            lbLevelHarga.Text = "-"
        Else
            lbLevelHarga.Text = "Level Harga : " & level_harga_customer & " (" & RubahNamaLevelHarga(level_harga_customer) & ")"
        End If
    End Sub


    ''' <summary>
    ''' Enables or disables all four navigation buttons together; Paginasi_cek_disable_tombol is its
    ''' only caller here.
    ''' </summary>
    Public Sub PrevNextFirstLast_TrueSemua(ByVal NilaiBool As Boolean)
        tsbLast.Enabled = NilaiBool
        tsbNext.Enabled = NilaiBool
        tsbFirst.Enabled = NilaiBool
        tsbPrev.Enabled = NilaiBool
    End Sub

    ''' <summary>
    ''' Compares the two page labels as text or numbers through implicit conversion. The three tests
    ''' run in order and a later one can undo an earlier one: with total 5 and page 5, the first
    ''' test disables and the third re-enables. With total 5 and page 1, no test fires and the
    ''' buttons keep their previous state.
    ''' </summary>
    Public Sub Paginasi_cek_disable_tombol()
        If lbNoPaginasi.Text = lbTotalPaginasi.Text Then
            PrevNextFirstLast_TrueSemua(False)
        End If
        If (lbTotalPaginasi.Text = 1) And (lbNoPaginasi.Text = 1) Then
            PrevNextFirstLast_TrueSemua(False)
        End If
        If ((lbTotalPaginasi.Text <> 1) And (lbNoPaginasi.Text <> 1)) Then
            PrevNextFirstLast_TrueSemua(True)
        End If
    End Sub

    ''' <summary>
    ''' Goes to page 1 and reloads. Any exception from the reload is swallowed, so a failed load
    ''' leaves the grid as loadnya1 left it.
    ''' </summary>
    Private Sub tsbFirst_Click(sender As Object, e As EventArgs) Handles tsbFirst.Click
        Try
            Current_Page = 1
            Nilainya = Current_Page - 0
            loadnya1(Nilainya)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves back one page only while the result stays at 1 or more; on page 1 nothing is reloaded.
    ''' </summary>
    Private Sub tsbPrev_Click(sender As Object, e As EventArgs) Handles tsbPrev.Click
        If (Current_Page - 1) >= 1 Then
            Current_Page = Current_Page - 1
            Nilainya = Current_Page - 0
            loadnya1(Nilainya)
        End If
    End Sub

    ''' <summary>
    ''' Increments first and then clamps. With a total of 3 on page 3, Current_Page becomes 4, is
    ''' set back to 3 and no query runs; pages 1 and 2 advance and reload.
    ''' </summary>
    Private Sub tsbNext_Click(sender As Object, e As EventArgs) Handles tsbNext.Click
        If Current_Page <= CInt(lbTotalPaginasi.Text) Then
            Current_Page = Current_Page + 1
            If Current_Page > CInt(lbTotalPaginasi.Text) Then
                ' The label text is converted implicitly to Integer here.
                Current_Page = lbTotalPaginasi.Text
            Else
                Nilainya = Current_Page - 0
                loadnya1(Nilainya)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Jumps to the page number shown in lbTotalPaginasi. Last_Page_Boolean is raised around the
    ''' reload and lowered afterwards, and a failed text-to-number conversion or reload is swallowed
    ''' by the Catch.
    ''' </summary>
    Private Sub tsbLast_Click(sender As Object, e As EventArgs) Handles tsbLast.Click
        Try
            Last_Page_Boolean = True
            Nilainya = lbTotalPaginasi.Text
            Current_Page = Nilainya
            loadnya1(Nilainya)
            Last_Page_Boolean = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Assigns the first/prev/last/next images to the toolbar buttons through SkinToolStripBtn;
    ''' called once from Load.
    ''' </summary>
    Public Sub UbahGambar()
        SkinToolStripBtn(tsbFirst, "first.png")
        SkinToolStripBtn(tsbPrev, "prev.png")
        SkinToolStripBtn(tsbLast, "last.png")
        SkinToolStripBtn(tsbNext, "next.png")
    End Sub


    ''' <summary>
    ''' Runs the shared styling helpers first and then the per-mode setup. The combos must be filled
    ''' before any search, because loadnya1 reads cbPilihanFilter and cborder by their text.
    ''' </summary>
    Private Sub cariItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Focus()
        TabOrdernya(Me)
        UbahGambar()
        UbahProfileForm(Me)
        UbahTombolSimpan(btSimpan)
        UbahTombolBatal(btTutup)
        UbahDgv(DataGridView1)
        ' These fonts are the last grid font settings made in Load, after UbahDgv.
        DataGridView1.ColumnHeadersDefaultCellStyle.Font = New Font("Century Gothic", 10, FontStyle.Bold)
        DataGridView1.RowsDefaultCellStyle.Font = New Font("Century Gothic", 10, FontStyle.Regular)


        ' Each mode gives the filter and order combos the same captions that loadnya1 matches in
        ' its Select Case blocks, so a caption added here needs a matching case there.
        Select Case Darimana
            Case "tunda" 'daftar transaksi penjualan yang ditunda
                Me.Text = "Cari Tunda"
                cbPilihanFilter.Items.Add("Kode Nota")
                cbPilihanFilter.Items.Add("Kode Customer")
                cbPilihanFilter.Items.Add("Nama Customer")
                cbPilihanFilter.Text = "Kode Nota"
                cborder.Items.Add("Kode Nota")
                cborder.Items.Add("Kode Customer")
                cborder.Items.Add("Nama Customer")
                cborder.Text = "Kode Nota"
                PanelBarangJasa.Visible = False
                btBuatBaru.Visible = False
                cbPilihSemua.Visible = False
                ' Only "tunda" searches immediately on opening; the other modes wait for Enter or
                ' btCari.
                btCari.PerformClick()
            Case "item"
                Me.Text = "Cari Item"
                cbPilihanFilter.Items.Add("Kode")
                cbPilihanFilter.Items.Add("Nama")
                cbPilihanFilter.Items.Add("Barcode")
                cbPilihanFilter.Items.Add("Keterangan")
                cbPilihanFilter.Items.Add("Kategori")
                cbPilihanFilter.Items.Add("Status")
                cbPilihanFilter.Text = "Nama"
                cborder.Items.Add("Kode")
                cborder.Items.Add("Nama")
                cborder.Items.Add("Barcode")
                cborder.Items.Add("Keterangan")
                cborder.Items.Add("Kategori")
                cborder.Items.Add("Status")
                cborder.Text = "Nama"
                ' A services-only caller gets the jasa radio button fixed; otherwise the user may
                ' switch between goods, services and all.
                If JasaSajaLihat = True Then
                    rbJasa.Checked = True
                    PanelBarangJasa.Visible = False
                Else
                    PanelBarangJasa.Visible = True
                End If

                ' The level label is filled only when the caller asks for it, after
                ' level_harga_customer has been set.
                If perluInfoLevelharga = True Then
                    ReloadLevelHarga()
                End If
                cbSatuanMerger.Visible = ApakahPerluSatuan2

            ' Customer and supplier share one layout; only the caption differs.
            Case "customer", "supplier"
                If Darimana = "customer" Then
                    Me.Text = "Cari Customer"
                Else
                    Me.Text = "Cari Supplier"
                End If
                cbPilihanFilter.Items.Add("Kode")
                cbPilihanFilter.Items.Add("Nama")
                cbPilihanFilter.Items.Add("Alamat")
                cbPilihanFilter.Items.Add("Kota")
                cbPilihanFilter.Items.Add("Handphone")
                ' The workshop fields are offered only for customers with Modul_BengkelMotor, and
                ' they go into cborder ahead of Kode/Nama.
                If Modul_BengkelMotor = True And Darimana = "customer" Then
                    cbPilihanFilter.Items.Add("No Plat")
                    cbPilihanFilter.Items.Add("No Rangka")
                    cbPilihanFilter.Items.Add("No Mesin")
                    cborder.Items.Add("No Plat")
                    cborder.Items.Add("No Rangka")
                    cborder.Items.Add("No Mesin")
                End If
                cbPilihanFilter.Text = "Nama"
                cborder.Items.Add("Kode")
                cborder.Items.Add("Nama")
                cborder.Items.Add("Alamat")
                cborder.Items.Add("Kota")
                cborder.Items.Add("Handphone")
                cbPilihSemua.Visible = False
                cborder.Text = "Nama"
                'Retur
                PanelReturTanggal.Visible = False
                PanelReturAwalGanti.Visible = False
            Case "akun"
                Me.Text = "Cari Akun"
                cbPilihanFilter.Items.Add("Kode")
                cbPilihanFilter.Items.Add("Nama")
                cbPilihanFilter.Text = "Nama"
                cborder.Items.Add("Kode")
                cborder.Items.Add("Nama")
                cborder.Text = "Nama"
                PanelBarangJasa.Visible = False
                cbPilihSemua.Visible = False
            Case "biaya"
                Me.Text = "Cari Biaya"
                cbPilihanFilter.Items.Add("Nama")
                cbPilihanFilter.Text = "Nama"
                cborder.Items.Add("Nama")
                cborder.Text = "Nama"
                PanelBarangJasa.Visible = False
                cbPilihSemua.Visible = False
            Case "pegawai"
                Me.Text = "Cari Staff"
                cbPilihanFilter.Items.Add("Kode")
                cbPilihanFilter.Items.Add("Nama")
                cbPilihanFilter.Text = "Nama"
                cborder.Items.Add("Kode")
                cborder.Items.Add("Nama")
                cborder.Text = "Nama"
                PanelBarangJasa.Visible = False
                cbPilihSemua.Visible = False
            ' The date panel is shown because the expedition query filters tanggal_checkout
            ' between DateTimePicker1 and DateTimePicker2.
            Case "rinci_expedisi"
                Me.Text = "Cari Rute"
                cbPilihanFilter.Items.Add("Kode Nota")
                cbPilihanFilter.Items.Add("Kode Customer")
                cbPilihanFilter.Items.Add("Nama Customer")
                cbPilihanFilter.Items.Add("Rute")
                cbPilihanFilter.Items.Add("Armada")
                cbPilihanFilter.Items.Add("Sopir")
                cbPilihanFilter.Text = "Kode Nota"
                cborder.Items.Add("Kode Nota")
                cborder.Items.Add("Kode Customer")
                cborder.Items.Add("Nama Customer")
                cborder.Items.Add("Rute")
                cborder.Items.Add("Armada")
                cborder.Items.Add("Sopir")
                cborder.Text = "Kode Nota"
                PanelReturTanggal.Visible = True
                cbPilihSemua.Visible = False
        End Select

        ' Runs after the mode switch, so it overrides whatever the "item" case set for the panel.
        If Darimana2 = "koreksistok" Then
            rbBarang.Checked = True
            PanelBarangJasa.Visible = False
        End If

        ' In item mode with a retur flag, the retur panels replace the goods/service panel, and
        ' CekTampilRetur then adjusts them to the current ComboBox2 value.
        If (ApakahReturJual = True Or ApakahReturBeli = True) And Darimana = "item" Then
            PanelReturAwalGanti.Visible = True
            PanelReturTanggal.Visible = True
            PanelBarangJasa.Visible = False
            CekTampilRetur()
        End If

        ' Selecting the text means the first keystroke replaces any preset search text.
        TextBox1.SelectAll()
        TextBox1.Select()
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Clearing the three POS strings lets the caller see an empty selection after Close (Tutup)
    ''' and not a list left from earlier.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTutup.Click

        CariItemUrutanVarPOS = ""
        CariItemVarPOS = ""
        CariBarcodeVarPOS = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pre-increments the shared counter: after loadnya1 resets it to 0, the first call returns 1,
    ''' the next returns 2, and so on. Declared without a return type, so it returns Object.
    ''' </summary>
    Public Function PenambahDisplayIndex()
        NilaiDisplayIndex = NilaiDisplayIndex + 1
        Return NilaiDisplayIndex
    End Function

    ''' <summary>
    ''' Two-step paging: a COUNT over the query wrapped as a subquery fills the page labels, then
    ''' the same query with LIMIT fills NamaTabel. It returns early, without touching the labels,
    ''' whenever SuksesKoneksi is False after a load.
    ''' </summary>
    Public Sub PanggilPaginasi(ByVal queri As String, ByVal page As Integer, ByVal NamaTabel As DataTable)

        Dim paginasi As Integer
        Dim NoAwalData As Integer
        Dim dt As DataTable
        Dim CountALLDataqueri As Integer
        Dim queriPaginasi As String
        ' Queries that start with MySQL user-variable statements keep their semicolons; every
        ' other query has all ";" removed so it can be nested inside "select count(*) from (...)"
        ' and have LIMIT appended.
        Dim CekQueriStok = queri.Contains("set @row_number=0") Or queri.Contains("set @saldo=0")

        If CekQueriStok Then
        Else
            'menghilangkan ; jika query bukan query stok
            queri = queri.Replace(";", "")
        End If

        ' Menentukan nilai NoAwalData
        If page = 1 Then
            ' Offset of the first row. With PaginasiData at 50, page 1 gives 0 and page 3 gives
            ' (3-1)*50 = 100.
            NoAwalData = 0
        Else
            NoAwalData = (page - 1) * PaginasiData
        End If

        ' Inisialisasi datatable
        dt = New DataTable

        ' The caller's full query, with its ORDER BY, becomes a derived table, so the count covers
        ' exactly the rows that the paged query can return.
        queriPaginasi = "select count(*) from (" & queri & ") as hasilx "
        LoadTable(queriPaginasi, dt)

        ' The count result is read from dt(0)(0) below, so this check must come before that read.
        If Not SuksesKoneksi = True Then Exit Sub

        ' Jumlah seluruh Data 'Step 1'
        CountALLDataqueri = antiNullNumber(dt(0)(0))

        ' Menampilkan data dari database 'Step 2'
        queri = queri & " limit " & NoAwalData & "," & PaginasiData & ";"
        ' Appends " limit offset,size;". For page 3 with a size of 50 this is " limit 100,50;",
        ' which returns rows 101 to 150 of the ordered result.
        LoadTable(queri, NamaTabel)

        If Not SuksesKoneksi = True Then Exit Sub

        ' Menentukan nilai paginasi
        If JumlahPaginasi(CountALLDataqueri) >= 1 Then
            ' A JumlahPaginasi result of 1 or more is shown as is; a smaller result is shown minus
            ' one.
            lbTotalPaginasi.Text = JumlahPaginasi(CountALLDataqueri)
        Else
            lbTotalPaginasi.Text = JumlahPaginasi(CountALLDataqueri) - 1
        End If

        ' Menampilkan nomor Page ke 1 'Step 4'
        lbNoPaginasi.Text = page

        ' Membersihkan memori untuk datatable dt
        ' Step 5'
        dt = Nothing

        ' Must run after both labels are written, because it decides the button state from their
        ' text.
        Paginasi_cek_disable_tombol()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the current mode and page. It clears the grid, derives the search
    ''' pattern and sort, builds the mode's SQL, pages it through PanggilPaginasi, then arranges
    ''' columns by name. The final loop makes every column read-only except chkPilih. Column names
    ''' looked up here must exist in the query result.
    ''' </summary>
    Public Sub loadnya1(Optional ByVal Page As Integer = 1)

        ' Page 0 is treated as page 1.
        If Page = 0 Then
            Page = 1
        End If

        ' Dropping the data source and every column also removes the unbound chkPilih and chkPromo
        ' columns added on the previous load, so they are not added twice.
        DataGridView1.DataSource = Nothing
        DataGridView1.Columns.Clear()

        Dim where As String = ""
        Dim order As String = ""
        Dim queri As String = ""

        Dim cari As String = ""
        ' The radio buttons choose the CariSearch mode (1 to 4); if none is checked, cari stays
        ' "".
        If rbMengandung.Checked = True Then cari = CariSearch(1, TextBox1.Text)
        If rbAwalan.Checked = True Then cari = CariSearch(2, TextBox1.Text)
        If rbAkhiran.Checked = True Then cari = CariSearch(3, TextBox1.Text)
        If rbSama.Checked = True Then cari = CariSearch(4, TextBox1.Text)
        ' Backslashes and single quotes are doubled so the text can sit inside the quoted LIKE
        ' literals built below; "O'Neil" becomes "O''Neil".
        If cari IsNot Nothing Then cari = cari.Replace("\", "\\").Replace("'", "''")

        ' Only the literal words DESC or ASC reach the ORDER BY; any other combo text becomes ASC.
        Dim arahUrut As String = If(cbAscDesc.Text.ToUpper = "DESC", "DESC", "ASC")

        Dim urutanby As String = ""
        Dim order_by As String = ""
        ' Each branch builds its own where/order pair, binds a fresh DataTable and sets up its
        ' columns; only the final loop after the Select is shared.
        Select Case Darimana
            Case "item"
                Dim BarangJasa As String = ""
                ' " 1 " is an always-true condition, so "all" adds no restriction while still
                ' leaving the where clause valid before " and ".
                If rbSemuaBarangjasa.Checked = True Then BarangJasa = " 1 "
                If rbBarang.Checked = True Then BarangJasa = " statusbarangjasa=1 "
                If rbJasa.Checked = True Then BarangJasa = " statusbarangjasa=2 "

                ' "nama" is a placeholder word that the next Select Case rewrites to the chosen
                ' column. For "Kode" and search text abc, the clause becomes " statusbarangjasa=1
                ' and kodebarang like '" + CariSearch's result + "'".
                where = BarangJasa & " and nama like '" & cari & "'"

                Select Case cbPilihanFilter.Text
                    Case "Nama"
                        where = where.Replace("nama", "nama_barang")
                    Case "Kode"
                        where = where.Replace("nama", "kodebarang")
                    Case "Barcode"
                        where = where.Replace("nama", "barcode")
                    Case "Keterangan"
                        where = where.Replace("nama", "keterangan")
                    Case "Kategori"
                        where = where.Replace("nama", "kategori")
                    Case "Status"
                        where = where.Replace("nama", "jenisitemjasa")
                End Select

                ' Maps the order caption to a column of the derived table; a caption with no case
                ' here leaves urutanby empty.
                Select Case cborder.Text
                    Case "Kode"
                        urutanby = "kodebarang"
                    Case "Nama"
                        urutanby = "nama_barang"
                    Case "Barcode"
                        urutanby = "barcode"
                    Case "Kota"
                        urutanby = "kota"
                    Case "Keterangan"
                        urutanby = "keterangan"
                    Case "Status"
                        urutanby = "jenisitemjasa"
                End Select
                ' The ORDER BY is appended outside the derived table "hasilx", so it sorts the
                ' finished rows, including the UNION in the vehicle-type branch.
                order_by = " order by " & urutanby & " " & arahUrut

                ' Vehicle-type listing: the first half takes items that have rows in
                ' m_barang_tabeltipe and prices them for IDTipeKendaraan; the second half takes
                ' items with no such rows and uses their first detail row (urutan=1). The UNION of
                ' both is wrapped as hasilx.
                If IDTipeKendaraan > 0 Then
                    cbSatuanMerger.Visible = False
                    queri = "select * from (select "
                    queri = queri & "idrec,nama_barang,(select nama_satuan from m_satuan where idrec=m_barang.id_kategori) as kategori"
                    queri = queri & ",kodebarang,barcode"
                    ' In purchase mode, the per-type harga_beli is returned under the name
                    ' harga_jual, and no harga_beli column is produced.
                    If dariBeli = True Then
                        queri = queri & ",(select ifnull(harga_beli,0) from m_barang_tabeltipe where idbarang=m_barang.idrec and idtipe=" & IDTipeKendaraan & " limit 0,1) as harga_jual"
                    Else
                        queri = queri & ",(select ifnull(harga_beli,0) from m_barang_detail where idrec_barang=m_barang.idrec and urutan=1 limit 0,1) as harga_beli"
                        ' The outer IFNULL returns 0 when the item has no row for this vehicle
                        ' type.
                        queri = queri & ",IFNULL((select ifnull(harga_jual,0) from m_barang_tabeltipe where idbarang=m_barang.idrec and idtipe=" & IDTipeKendaraan & " limit 0,1),0) as harga_jual"
                    End If
                    queri = queri & ",(select nama_satuan from m_satuan where idrec=(select idrec_satuan from m_barang_detail where urutan=1 and idrec_barang=m_barang.idrec limit 0,1))as satuan"
                    queri = queri & ",statusbarangjasa,if(statusbarangjasa=1,'ITEM','JASA') as jenis"
                    queri = queri & ",0 as komisi,1 as urutan"
                    queri = queri & ",(select idrec_satuan from m_barang_detail where urutan=1 and idrec_barang=m_barang.idrec limit 0,1) as idrec_satuan"
                    queri = queri & ",(select qty_satuan from m_barang_detail where urutan=1 and idrec_barang=m_barang.idrec limit 0,1) as qty_satuan"
                    ' With Umum_Var_gudang_tampil, stock is summed only over the warehouse ids in
                    ' varString_IDGudang, which is placed directly inside IN (...) and so must be
                    ' a comma-separated id list.
                    If Umum_Var_gudang_tampil = True Then
                        queri = queri & ",(select ifnull((SUM(masuk)-SUM(keluar)),0) from kartu_stok where idbarang=m_barang.idrec and idgudang in (" & varString_IDGudang & ")) as stok"
                    Else
                        queri = queri & ",(select ifnull((SUM(masuk)-SUM(keluar)),0) from kartu_stok where idbarang=m_barang.idrec) as stok"
                    End If
                    ' The where text is appended after " and ", which is why its goods/service
                    ' part always starts with a full condition.
                    queri = queri & " from m_barang where 1 and idrec IN (SELECT idbarang FROM m_barang_tabeltipe GROUP BY idbarang) and "
                    queri = queri & where
                    queri = queri & " union "

                    queri = queri & " select "
                    queri = queri & "idrec,nama_barang,(select nama_satuan from m_satuan where idrec=m_barang.id_kategori) as kategori"
                    queri = queri & ",kodebarang,barcode"
                    If dariBeli = True Then
                        queri = queri & ",(select ifnull(harga_beli,0) from m_barang_tabeltipe where idbarang=m_barang.idrec and idtipe=" & IDTipeKendaraan & " limit 0,1) as harga_jual"
                    Else
                        queri = queri & ",(select ifnull(harga_beli,0) from m_barang_detail where idrec_barang=m_barang.idrec and urutan=1 limit 0,1) as harga_beli"
                        queri = queri & ",(select ifnull(harga_jual,0) from m_barang_detail where idrec_barang=m_barang.idrec and urutan=1 limit 0,1) as harga_jual"
                    End If
                    queri = queri & ",(select nama_satuan from m_satuan where idrec=(select idrec_satuan from m_barang_detail where urutan=1 and idrec_barang=m_barang.idrec limit 0,1))as satuan"
                    queri = queri & ",statusbarangjasa,if(statusbarangjasa=1,'ITEM','JASA') as jenis"
                    queri = queri & ",0 as komisi,1 as urutan"
                    queri = queri & ",(select idrec_satuan from m_barang_detail where urutan=1 and idrec_barang=m_barang.idrec limit 0,1) as idrec_satuan"
                    queri = queri & ",(select qty_satuan from m_barang_detail where urutan=1 and idrec_barang=m_barang.idrec limit 0,1) as qty_satuan"
                    If Umum_Var_gudang_tampil = True Then
                        queri = queri & ",(select ifnull((SUM(masuk)-SUM(keluar)),0) from kartu_stok where idbarang=m_barang.idrec and idgudang in (" & varString_IDGudang & ")) as stok"
                    Else
                        queri = queri & ",(select ifnull((SUM(masuk)-SUM(keluar)),0) from kartu_stok where idbarang=m_barang.idrec) as stok"
                    End If
                    ' NOT IN gives the complement of the first half, so each item appears in at
                    ' most one half of the UNION.
                    queri = queri & " from m_barang where 1 and idrec not in (SELECT idbarang FROM m_barang_tabeltipe GROUP BY idbarang) and "
                    queri = queri & where
                    queri = queri & ") as hasilx " & order_by
                Else
                    ' Retur mode: AWAL lists the lines of this party's earlier transactions; any
                    ' other ComboBox2 value jumps to the normal item query.
                    If ApakahReturJual = True Or ApakahReturBeli = True Then
                        If ComboBox2.Text.ToUpper = "AWAL" Then
                            'Tampilkan Optimal
                            Dim FilterTambahan As String = ""
                            FilterTambahan = FilterTambahan & " SELECT * FROM (select transaksi_head.idrec"
                            FilterTambahan = FilterTambahan & " ,transaksi_head.kode_nota,transaksi_head.waktu,transaksi_detail.`idbarang` AS idbarang"
                            FilterTambahan = FilterTambahan & " ,(SELECT if(statusbarangjasa=1,'ITEM','JASA') FROM m_barang WHERE idrec=transaksi_detail.`idbarang`) AS jenis"
                            FilterTambahan = FilterTambahan & " ,(SELECT nama_barang FROM m_barang WHERE idrec=transaksi_detail.`idbarang`) AS nama_barang"
                            FilterTambahan = FilterTambahan & " ,(SELECT kodebarang FROM m_barang WHERE idrec=transaksi_detail.`idbarang`) AS kodebarang"
                            FilterTambahan = FilterTambahan & " ,(SELECT barcode FROM m_barang WHERE idrec=transaksi_detail.`idbarang`) AS barcode"
                            FilterTambahan = FilterTambahan & " ,(qty) AS qty_jual,komisi,qty_satuan"
                            FilterTambahan = FilterTambahan & " ,(harga) AS harga_asli,diskon_persen1,hbeli,diskon_persen_nominal_1"
                            FilterTambahan = FilterTambahan & " ,ifnull(diskon_qty,0) as diskon_qty,ifnull(diskon_qty_nominal,0) as diskon_rupiah_qty,ifnull(diskon_rupiah,0) as diskon_rupiah_global "
                            ' Both prices are the line's net unit price: a line with grand_total
                            ' 90000 and qty 3 gives 30000. harga_asli keeps the undiscounted
                            ' price.
                            FilterTambahan = FilterTambahan & " ,(grand_total/qty) AS harga_jual,(grand_total/qty) AS harga_beli, idsatuan"
                            FilterTambahan = FilterTambahan & " ,(select nama_satuan FROM m_satuan WHERE idrec=transaksi_detail.`idsatuan`) AS satuan"
                            FilterTambahan = FilterTambahan & " ,(select nama_satuan FROM m_satuan WHERE idrec=(SELECT id_kategori FROM m_barang WHERE idrec=transaksi_detail.`idbarang`)) AS kategori"
                            FilterTambahan = FilterTambahan & " ,level_harga,is_promo"
                            FilterTambahan = FilterTambahan & " ,(SELECT sn_imei1 FROM `m_expired_serialnumber` WHERE idrec=transaksi_detail.id_serialnumber) as sn_imei"
                            ' sudah_retur sums qty over every detail row whose idnota_retur points
                            ' at this line's nota, and sisa_bisa_retur is the line qty minus that
                            ' sum. For example, 10 sold with 3 already returned leaves 7.
                            FilterTambahan = FilterTambahan & " ,(SELECT IFNULL(SUM(IFNULL(tds.qty,0)),0) FROM transaksi_detail AS tds WHERE idnota_retur=transaksi_detail.`idnota`) AS sudah_retur  "
                            FilterTambahan = FilterTambahan & "  ,IFNULL(qty-(SELECT IFNULL(SUM(tds.qty),0) FROM transaksi_detail AS tds WHERE idnota_retur=transaksi_detail.`idnota`),transaksi_detail.qty) AS sisa_bisa_retur "
                            FilterTambahan = FilterTambahan & " ,(idgudang) AS idgudang,(select nama_satuan from m_satuan where idrec=transaksi_detail.idgudang) as kodegudang"
                            FilterTambahan = FilterTambahan & " FROM `transaksi_detail`,transaksi_head "
                            FilterTambahan = FilterTambahan & " WHERE transaksi_head.idrec=transaksi_detail.idnota "
                            FilterTambahan = FilterTambahan & " and "
                            ' jenis 1 is chosen for sales retur and jenis 2 for purchase retur,
                            ' matching the transactions the retur can refer back to.
                            If ApakahReturJual = True Then
                                FilterTambahan = FilterTambahan & " transaksi_head.jenis = 1 "
                            Else
                                FilterTambahan = FilterTambahan & " transaksi_head.jenis = 2 "
                            End If
                            ' Both picker dates are formatted as yyyy-MM-dd and compared with
                            ' DATE(waktu), so the whole of the start and end days are included.
                            FilterTambahan = FilterTambahan & " and transaksi_head.id_suppcust = " & dariIDCustSupp & " and DATE(transaksi_head.waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "') "
                            ' The filter is applied outside the derived table, so it works on the
                            ' derived names nama_barang, kodebarang, barcode and the like.
                            FilterTambahan = FilterTambahan & " as hasilx where " & where
                            queri = FilterTambahan & order_by
                        Else
                            'Tampilkan bebas
                            GoTo JahanjaNamaQueriItem
                        End If
                    Else
' Target of the GoTo above: non-AWAL retur searches share the normal item query.
JahanjaNamaQueriItem:
                        ' With cbSatuanMerger unchecked the query is built here from first-detail
                        ' (urutan=1) data; checked, it comes from queri_barangMaster with the same
                        ' where/order and level.
                        If cbSatuanMerger.Checked = False Then
                            If IsNothing(level_harga_customer) Then
                                level_harga_customer = 1
                            End If
                            ' Level 0 means no level was given, so level 1 prices are used, and
                            ' the field keeps 1 afterwards.
                            If level_harga_customer = 0 Then
                                level_harga_customer = 1
                            End If

                            Dim queriSatuanBarang As String

                            ' The fragment carries all five sale prices, so a level-1 or purchase
                            ' pick can copy every level into the chosen row.
                            queriSatuanBarang = ",(select ifnull(harga_jual,0) from m_barang_detail where idrec_barang=m_barang.idrec and urutan=1 limit 0,1) as harga_jual"
                            queriSatuanBarang = queriSatuanBarang & ",(select ifnull(harga_jual2,0) from m_barang_detail where idrec_barang=m_barang.idrec and urutan=1 limit 0,1) as harga_jual2"
                            queriSatuanBarang = queriSatuanBarang & ",(select ifnull(harga_jual3,0) from m_barang_detail where idrec_barang=m_barang.idrec and urutan=1 limit 0,1) as harga_jual3"
                            queriSatuanBarang = queriSatuanBarang & ",(select ifnull(harga_jual4,0) from m_barang_detail where idrec_barang=m_barang.idrec and urutan=1 limit 0,1) as harga_jual4"
                            queriSatuanBarang = queriSatuanBarang & ",(select ifnull(harga_jual5,0) from m_barang_detail where idrec_barang=m_barang.idrec and urutan=1 limit 0,1) as harga_jual5"

                            queri = ""
                            queri = queri & "select * from ("
                            queri = queri & "select idrec,nama_barang,kodebarang,barcode,ifnull(komisi,0) as komisi,1 as urutan"
                            queri = queri & ",(select harga_beli from m_barang_detail where idrec_barang=m_barang.idrec and urutan=1 limit 0,1) as harga_beli"
                            queri = queri & ",(select idrec_satuan from m_barang_detail where idrec_barang=m_barang.idrec and urutan=1 limit 0,1) as idrec_satuan"
                            queri = queri & ",(select qty_satuan from m_barang_detail where idrec_barang=m_barang.idrec and urutan=1 limit 0,1) as qty_satuan"
                            ' Level 1, or any level in purchase mode, adds all five price columns.
                            ' Levels 2 to 5 outside purchase mode add only that level, renamed:
                            ' level 3 gives "select harga_jual3 ... as harga_jual".
                            Select Case level_harga_customer
                                Case 1
                                    queri = queri & queriSatuanBarang

                                Case 2, 3, 4, 5
                                    If dariBeli = True Then
                                        queri = queri & queriSatuanBarang
                                    Else
                                        queri = queri & ",(select harga_jual" & level_harga_customer & " from m_barang_detail where idrec_barang=m_barang.idrec and urutan=1 limit 0,1) as harga_jual"
                                    End If

                            End Select
                            queri = queri & ",(select nama_satuan from m_satuan where idrec=(select idrec_satuan from m_barang_detail where urutan=1 and idrec_barang=m_barang.idrec limit 0,1))as satuan"
                            queri = queri & ",(select nama_satuan from m_satuan where idrec=m_barang.id_kategori) as kategori"
                            queri = queri & ", statusbarangjasa"
                            queri = queri & ", if(statusbarangjasa=1,'ITEM','JASA') as jenis"
                            ' The opname stock is masuk minus keluar up to WaktuKoreksi, counted
                            ' only in the warehouse record in m_satuan with status 3 and
                            ' default_pakai 1.
                            If apakahKoreksiOpname = True Then
                                queri = queri & ", (SELECT ifnull((SUM(masuk)-SUM(keluar)),0) FROM kartu_stok WHERE idbarang=m_barang.idrec AND UNIX_TIMESTAMP(waktu)<=UNIX_TIMESTAMP('" & WaktuKoreksi & "') AND idgudang=(select idrec from m_satuan where `status`=3 and default_pakai=1)) as stok "
                            Else
                                If Umum_Var_gudang_tampil = True Then
                                    queri = queri & ",(select ifnull((SUM(masuk)-SUM(keluar)),0) from kartu_stok where idbarang=m_barang.idrec and idgudang in (" & varString_IDGudang & ")) as stok"
                                Else
                                    queri = queri & ",(select ifnull((SUM(masuk)-SUM(keluar)),0) from kartu_stok where idbarang=m_barang.idrec) as stok"
                                End If
                            End If
                            ' Only items with aktif=1 are listed.
                            queri = queri & " from m_barang where aktif=1) as hasilx where " & where
                            queri = queri & order_by
                        Else
                            queri = queri_barangMaster(where & order_by, True, level_harga_customer)
                        End If
                    End If

                End If
                'load data baru
                Dim dt1 As New DataTable
                ' Count and page query run here; dt1 then becomes the grid source, and its column
                ' names drive every lookup below.
                PanggilPaginasi(queri, Page, dt1)
                DataGridView1.DataSource = dt1

                'Tambah Kolom
                NilaiDisplayIndex = 0
                ' The unbound pick column is added after binding and placed at DisplayIndex 0.
                ' From here, PenambahDisplayIndex hands out 1, 2, 3 … to the columns placed after
                ' it.
                Dim checkCol As New DataGridViewCheckBoxColumn()
                DataGridView1.Columns.Add(checkCol)
                checkCol.HeaderText = "Pilih"
                checkCol.Name = "chkPilih"
                DataGridView1.Columns("chkPilih").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView1.Columns("chkPilih").DisplayIndex = NilaiDisplayIndex
                DataGridView1.Columns("chkPilih").ReadOnly = False
                DataGridView1.Columns("chkPilih").AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                ' Hidden but still present, because btSimpan ticks it on the current row and reads
                ' it in the loop.
                If ApakahSingleSelectionOnly = True Then
                    DataGridView1.Columns("chkPilih").Visible = False
                End If

                ' Looked up by name without a guard, so the item query must return a harga_beli
                ' column.
                DataGridView1.Columns("harga_beli").Visible = False

                ' AWAL rows carry ids, discounts and warehouse data that btSimpan copies but the
                ' user does not need to see.
                If ApakahReturJual = True Or ApakahReturBeli = True Then
                    If ComboBox2.Text = "AWAL" Then
                        DataGridView1.Columns("idrec").Visible = False
                        DataGridView1.Columns("harga_asli").Visible = False
                        DataGridView1.Columns("diskon_persen1").Visible = False
                        DataGridView1.Columns("diskon_persen_nominal_1").Visible = False
                        DataGridView1.Columns("diskon_qty").Visible = False
                        DataGridView1.Columns("diskon_rupiah_qty").Visible = False
                        DataGridView1.Columns("diskon_rupiah_global").Visible = False
                        DataGridView1.Columns("idgudang").Visible = False
                        DataGridView1.Columns("kodegudang").Visible = False
                        DataGridView1.Columns("hbeli").Visible = False
                        DataGridView1.Columns("komisi").Visible = False
                        DataGridView1.Columns("qty_satuan").Visible = False
                        DataGridView1.Columns("idbarang").Visible = False
                        DataGridView1.Columns("idsatuan").Visible = False
                        ' The serial/IMEI column is shown only for sales retur with Modul_SNIMEI;
                        ' otherwise it is hidden.
                        If ApakahReturJual = True And Modul_SNIMEI = True Then
                            DataGridView1.Columns("sn_imei").Visible = True
                            DataGridView1.Columns("sn_imei").HeaderText = "SN/IMEI"
                        Else
                            DataGridView1.Columns("sn_imei").Visible = False
                        End If
                        DataGridView1.Columns("chkPilih").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        DataGridView1.Columns("chkPilih").DisplayIndex = NilaiDisplayIndex
                        DataGridView1.Columns("chkPilih").ReadOnly = False
                        DataGridView1.Columns("chkPilih").AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

                        ' The promo checkbox is bound through DataPropertyName to is_promo, so it
                        ' shows the stored flag and can be changed before picking; btSimpan reads
                        ' chkPromo and not the hidden raw column.
                        If Modul_PromoPaket = True Then
                            Dim promoCheck As New DataGridViewCheckBoxColumn()
                            DataGridView1.Columns.Add(promoCheck)
                            promoCheck.HeaderText = "Promo"
                            promoCheck.Name = "chkPromo"
                            promoCheck.DataPropertyName = "is_promo"
                            DataGridView1.Columns("chkPromo").DisplayIndex = PenambahDisplayIndex()
                            DataGridView1.Columns("chkPromo").Visible = True
                        End If
                        DataGridView1.Columns("is_promo").Visible = False

                        DataGridView1.Columns("kode_nota").HeaderText = "Nota"
                        DataGridView1.Columns("kode_nota").DisplayIndex = PenambahDisplayIndex()
                        DataGridView1.Columns("kode_nota").ReadOnly = True

                        DataGridView1.Columns("waktu").HeaderText = "Waktu"
                        DataGridView1.Columns("waktu").DisplayIndex = PenambahDisplayIndex()
                        DataGridView1.Columns("waktu").ReadOnly = True
                        DataGridView1.Columns("waktu").DefaultCellStyle.Format = "dd/MM/yyyy"
                    End If
                End If

                ' These names appear only in some query variants, so each lookup is guarded.
                If Not IsNothing(DataGridView1.Columns("statusbarangjasa")) Then
                    DataGridView1.Columns("statusbarangjasa").Visible = False
                End If
                If Not IsNothing(DataGridView1.Columns("idrec")) Then
                    DataGridView1.Columns("idrec").Visible = False
                End If
                If Not IsNothing(DataGridView1.Columns("aktif")) Then
                    DataGridView1.Columns("aktif").Visible = False
                End If
                ' Each branch leaves harga_beli hidden at this point; in purchase mode it is
                ' placed again further down through AturDGVNamadanIndex_Regen.
                If dariBeli = True And ApakahReturBeli = False Then
                    If Not IsNothing(DataGridView1.Columns("harga_beli")) Then
                        DataGridView1.Columns("harga_beli").Visible = True
                    Else
                        DataGridView1.Columns("harga_beli").Visible = False
                    End If
                    DataGridView1.Columns("harga_beli").Visible = False
                ElseIf ApakahReturBeli = True And dariBeli = True Then
                    DataGridView1.Columns("harga_beli").Visible = False
                Else
                    DataGridView1.Columns("harga_beli").Visible = False
                End If

                If Not IsNothing(DataGridView1.Columns("waktu_input")) Then
                    DataGridView1.Columns("waktu_input").Visible = False
                End If
                If Not IsNothing(DataGridView1.Columns("waktu_edit")) Then
                    DataGridView1.Columns("waktu_edit").Visible = False
                End If
                If Not IsNothing(DataGridView1.Columns("keterangan")) Then
                    DataGridView1.Columns("keterangan").Visible = False
                End If
                If Not IsNothing(DataGridView1.Columns("urutan")) Then
                    DataGridView1.Columns("urutan").Visible = False
                End If
                If Not IsNothing(DataGridView1.Columns("idrec_satuan")) Then
                    DataGridView1.Columns("idrec_satuan").Visible = False
                End If
                If Not IsNothing(DataGridView1.Columns("harga_jual2")) Then
                    DataGridView1.Columns("harga_jual2").Visible = False
                End If
                If Not IsNothing(DataGridView1.Columns("harga_jual3")) Then
                    DataGridView1.Columns("harga_jual3").Visible = False
                End If
                If Not IsNothing(DataGridView1.Columns("harga_jual4")) Then
                    DataGridView1.Columns("harga_jual4").Visible = False
                End If
                If Not IsNothing(DataGridView1.Columns("harga_jual5")) Then
                    DataGridView1.Columns("harga_jual5").Visible = False
                End If
                ' komisi is always hidden. qty_satuan is hidden only without the merger, because
                ' with the merger it is shown below as Ratio.
                If cbSatuanMerger.Checked = True Then
                    If Not IsNothing(DataGridView1.Columns("komisi")) Then
                        DataGridView1.Columns("komisi").Visible = False
                    End If
                Else
                    DataGridView1.Columns("komisi").Visible = False

                    If Not IsNothing(DataGridView1.Columns("qty_satuan")) Then
                        DataGridView1.Columns("qty_satuan").Visible = False
                    End If
                End If

                ' From here the visible item columns get consecutive display positions: Status,
                ' Kode, Barcode, Nama Item, (Harga Beli), Harga, Stok, Satuan, (Ratio, Sat Ratio),
                ' Kategori, then the retur quantities.
                AturDGVNamadanIndex_Regen(DataGridView1, "jenis", "Status", PenambahDisplayIndex(), "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleCenter)

                AturDGVNamadanIndex_Regen(DataGridView1, "kodebarang", "Kode", PenambahDisplayIndex(), "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "barcode", "Barcode", PenambahDisplayIndex(), "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "nama_barang", "Nama Item", PenambahDisplayIndex(), "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                If dariBeli = True Then
                    AturDGVNamadanIndex_Regen(DataGridView1, "harga_beli", "Harga Beli", PenambahDisplayIndex(), "#,0.###", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.BottomRight)
                End If
                AturDGVNamadanIndex_Regen(DataGridView1, "harga_jual", "Harga", PenambahDisplayIndex(), "#,0.###", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleRight)

                If dariBeli = True Then
                    ' Sales mode takes the caption from NamaLabelHJual1, and purchase mode uses
                    ' the fixed word Harga.
                    DataGridView1.Columns("harga_jual").HeaderText = "Harga"
                Else
                    DataGridView1.Columns("harga_jual").HeaderText = NamaLabelHJual1
                End If

                ' The stock column is formatted with "#,0.###", so 1234.5 shows as 1,234.5.
                If Not IsNothing(DataGridView1.Columns("stok")) Then
                    DataGridView1.Columns("stok").HeaderText = "Stok Total"
                    DataGridView1.Columns("stok").DisplayIndex = PenambahDisplayIndex()
                    DataGridView1.Columns("stok").ReadOnly = True
                    DataGridView1.Columns("stok").AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                    DataGridView1.Columns("stok").DefaultCellStyle.Format = "#,0.###"
                    DataGridView1.Columns("stok").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If

                DataGridView1.Columns("satuan").HeaderText = "Satuan"
                DataGridView1.Columns("satuan").DisplayIndex = PenambahDisplayIndex()
                DataGridView1.Columns("satuan").ReadOnly = True
                DataGridView1.Columns("satuan").AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                DataGridView1.Columns("satuan").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


                ' With the merger, qty_satuan and satuan_kecil are looked up by name, so
                ' queri_barangMaster's result must contain both.
                If cbSatuanMerger.Checked = True Then
                    DataGridView1.Columns("qty_satuan").Visible = True
                    AturDGVNamadanIndex_Regen(DataGridView1, "qty_satuan", "Ratio", PenambahDisplayIndex(), "#,0.###", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleRight)
                    DataGridView1.Columns("satuan_kecil").Visible = True
                    AturDGVNamadanIndex_Regen(DataGridView1, "satuan_kecil", "Sat Ratio", PenambahDisplayIndex(), "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleCenter)
                End If

                AturDGVNamadanIndex_Regen(DataGridView1, "kategori", "Kategori", PenambahDisplayIndex(), "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)

                ' The three AWAL quantities show sold, already returned and still returnable, in
                ' that order.
                If ApakahReturJual = True Or ApakahReturBeli = True Then
                    If ComboBox2.Text = "AWAL" Then
                        AturDGVNamadanIndex_Regen(DataGridView1, "qty_jual", "Q.Jual", PenambahDisplayIndex(), "#,0.###", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleRight)
                        AturDGVNamadanIndex_Regen(DataGridView1, "sudah_retur", "Q.Retur", PenambahDisplayIndex(), "#,0.###", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleRight)
                        AturDGVNamadanIndex_Regen(DataGridView1, "sisa_bisa_retur", "Q.Sisa", PenambahDisplayIndex(), "#,0.###", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.BottomRight)

                        If perluInfoLevelharga = True Then
                            AturDGVNamadanIndex_Regen(DataGridView1, "level_harga", "Level Harga", PenambahDisplayIndex(), "#,0.###", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleCenter)
                        Else
                            DataGridView1.Columns("level_harga").Visible = False
                        End If
                    End If

                End If


            ' Parties all live in m_supp_cust and are told apart by status: 1 customer, 2
            ' supplier, 3 staff. In retur mode, only parties that appear in transaksi_head with
            ' the matching jenis are offered.
            Case "customer", "supplier", "pegawai"
                If Darimana = "customer" And ApakahReturJual = False Then
                    where = "aktif=1 and status=1 and nama like '" & cari & "'"
                ElseIf Darimana = "customer" And ApakahReturJual = True Then
                    where = "aktif=1 and status=1 and idrec in (SELECT id_suppcust FROM transaksi_head WHERE jenis=1 AND ISNULL(id_suppcust)=FALSE GROUP BY id_suppcust) and nama like '" & cari & "'"
                ElseIf Darimana = "supplier" And ApakahReturBeli = False Then
                    where = "aktif=1 and status=2 and nama like '" & cari & "'"
                ElseIf Darimana = "supplier" And ApakahReturBeli = True Then
                    where = "aktif=1 and status=2 and idrec in (SELECT id_suppcust FROM transaksi_head WHERE jenis=2 AND ISNULL(id_suppcust)=FALSE GROUP BY id_suppcust) and nama like '" & cari & "'"
                ElseIf Darimana = "pegawai" Then
                    where = "aktif=1 and status=3 and nama like '" & cari & "'"
                End If


                ' Same placeholder rewrite as in item mode; "Nama" maps to itself, and the others
                ' switch to the column picked by the user.
                Select Case cbPilihanFilter.Text
                    Case "Nama"
                        where = where.Replace("nama", "nama")
                    Case "Kode"
                        where = where.Replace("nama", "kode")
                    Case "Alamat"
                        where = where.Replace("nama", "alamat")
                    Case "Handphone"
                        where = where.Replace("nama", "handphone")
                    Case "Kota"
                        where = where.Replace("nama", "kota")
                    Case "No Plat"
                        where = where.Replace("nama", "plat_nomer")
                    Case "No Rangka"
                        where = where.Replace("nama", "no_rangka")
                    Case "No Mesin"
                        where = where.Replace("nama", "no_mesin")
                End Select

                ' The order caption maps to an m_supp_cust column; Handphone has no case here.
                Select Case cborder.Text
                    Case "Kode"
                        urutanby = "kode"
                    Case "Nama"
                        urutanby = "nama"
                    Case "Alamat"
                        urutanby = "alamat"
                    Case "Kota"
                        urutanby = "kota"
                    Case "No Plat"
                        urutanby = "plat_nomer"
                    Case "No Rangka"
                        urutanby = "no_rangka"
                    Case "No Mesin"
                        urutanby = "no_mesin"
                End Select
                order_by = " order by " & urutanby & " " & arahUrut

                ' QueriCari receives the column list, the table, and the where with ORDER BY
                ' appended; the result is then paged.
                queri = QueriCari("idrec,nama,kode,alamat,plat_nomer,no_rangka,no_mesin,handphone", "m_supp_cust", where & order_by, "")
                Dim dt As New DataTable
                PanggilPaginasi(queri, Page, dt)
                DataGridView1.DataSource = dt
                'Tambah Kolom
                NilaiDisplayIndex = 0
                ' idrec stays in the grid because btSimpan reads it for customer/supplier picks.
                DataGridView1.Columns("idrec").Visible = False

                ' Kode is given position 0, and the next columns get 1, 2, 3 from
                ' PenambahDisplayIndex.
                AturDGVNamadanIndex_Regen(DataGridView1, "kode", "Kode", 0, "", False, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "nama", "Nama", PenambahDisplayIndex(), "", False, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "alamat", "Alamat", PenambahDisplayIndex(), "", False, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "handphone", "Handphone", PenambahDisplayIndex(), "", False, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)

                ' Without the workshop module, the vehicle columns are still selected but kept
                ' hidden.
                If Modul_BengkelMotor = True Then
                    AturDGVNamadanIndex_Regen(DataGridView1, "plat_nomer", "No Plat", PenambahDisplayIndex(), "", False, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                    AturDGVNamadanIndex_Regen(DataGridView1, "no_rangka", "No Rangka", PenambahDisplayIndex(), "", False, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                    AturDGVNamadanIndex_Regen(DataGridView1, "no_mesin", "No Mesin", PenambahDisplayIndex(), "", False, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                Else
                    DataGridView1.Columns("plat_nomer").Visible = False
                    DataGridView1.Columns("no_rangka").Visible = False
                    DataGridView1.Columns("no_mesin").Visible = False
                End If
            ' Held sales are transaksi_head rows with jenis=10; the search placeholder here is
            ' nama_customer.
            Case "tunda"
                where = "jenis=10 and nama_customer like '" & cari & "'"
                Select Case cbPilihanFilter.Text
                    Case "Nama Customer"
                        where = where.Replace("nama_customer", "nama_customer")
                    Case "Kode Customer"
                        where = where.Replace("nama_customer", "kode_customer")
                    Case "Kode Nota"
                        where = where.Replace("nama_customer", "kode_nota")
                End Select
                Select Case cborder.Text
                    Case "Nama Customer"
                        urutanby = "nama_customer"
                    Case "Kode Customer"
                        urutanby = "kode_customer"
                    Case "Kode Nota"
                        urutanby = "kode_nota"
                End Select
                order_by = " order by " & urutanby & " " & arahUrut

                ' User name, customer name and customer code are looked up by subquery, so a held
                ' sale with no matching party shows empty values.
                Dim kolom As String = ""
                kolom = kolom & "idrec,kode_nota,waktu,grand_total_after"
                kolom = kolom & ",(SELECT username9 FROM `login` WHERE idrec=transaksi_head.`kode_user`) AS kode_user"
                kolom = kolom & ",(SELECT nama FROM `m_supp_cust` WHERE idrec=transaksi_head.`id_suppcust`) AS nama_customer "
                kolom = kolom & ",(SELECT kode FROM `m_supp_cust` WHERE idrec=transaksi_head.`id_suppcust`) AS kode_customer"

                queri = QueriCari(kolom, "transaksi_head", where & order_by, "")

                Dim dt3 As New DataTable
                PanggilPaginasi(queri, Page, dt3)
                DataGridView1.DataSource = dt3
                'Tambah Kolom
                NilaiDisplayIndex = 0
                ' Hidden, but btSimpan returns it as CariKodeNotaVarPOS.
                DataGridView1.Columns("idrec").Visible = False

                AturDGVNamadanIndex_Regen(DataGridView1, "waktu", "Waktu", 0, "", False, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "kode_nota", "Kode Nota", PenambahDisplayIndex(), "", False, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "grand_total_after", "Nominal", PenambahDisplayIndex(), "#,0.###", False, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleRight)
                AturDGVNamadanIndex_Regen(DataGridView1, "kode_user", "User", PenambahDisplayIndex(), "", False, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "nama_customer", "Nama Customer", PenambahDisplayIndex(), "", False, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "kode_customer", "Kode Customer", PenambahDisplayIndex(), "", False, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
            ' Expedition lines are sales (jenis 1) detail rows filtered by checkout date. Armada
            ' is the kota field of the party in id_petugas1, and sopir is the name of the party in
            ' id_petugas2.
            Case "rinci_expedisi"
                'Cari Armada Rinci Expedisi

                Select Case cbPilihanFilter.Text
                    ' Each filter builds its where directly on the derived names; a caption with
                    ' no case here leaves where empty.
                    Case "Nama Customer"
                        where = "nama_customer like '" & cari & "'"
                    Case "Kode Customer"
                        where = "kode_customer like '" & cari & "'"
                    Case "Kode Nota"
                        where = "kode_nota like '" & cari & "'"
                    Case "Nama Item"
                        where = "nama_item like '" & cari & "'"
                    Case "Armada"
                        where = "armada like '" & cari & "'"
                    Case "Sopir"
                        where = "sopir like '" & cari & "'"
                End Select
                ' Nama Item, Armada and Sopir all sort by kode_nota.
                Select Case cborder.Text
                    Case "Nama Customer"
                        urutanby = "nama_customer"
                    Case "Kode Customer"
                        urutanby = "kode_customer"
                    Case "Kode Nota"
                        urutanby = "kode_nota"
                    Case "Nama Item"
                        urutanby = "kode_nota"
                    Case "Armada"
                        urutanby = "kode_nota"
                    Case "Sopir"
                        urutanby = "kode_nota"
                End Select
                order_by = " order by " & urutanby & " " & arahUrut

                queri = ""
                ' The SELECT is wrapped as hasil123 so that the outer where and ORDER BY can use
                ' the derived names.
                queri = queri & " SELECT * from (select "
                queri = queri & " transaksi_head.`kode_nota`"
                queri = queri & " ,(SELECT kode FROM m_supp_cust WHERE idrec=transaksi_head.`id_suppcust`) AS kode_customer"
                queri = queri & " ,(SELECT nama FROM m_supp_cust WHERE idrec=transaksi_head.`id_suppcust`) AS nama_customer"
                queri = queri & " ,(SELECT nama_barang FROM m_barang WHERE idrec=transaksi_detail.`idbarang`) AS nama_item"
                queri = queri & " ,(SELECT kota FROM m_supp_cust WHERE idrec=transaksi_detail.`id_petugas1`) AS armada"
                queri = queri & " ,(SELECT nama FROM m_supp_cust WHERE idrec=transaksi_detail.`id_petugas2`) AS sopir"
                queri = queri & " ,IFNULL(transaksi_detail.keterangan2,'') AS keterangan2"
                queri = queri & " ,transaksi_detail.tanggal_checkout as waktu,transaksi_detail.idbarang,transaksi_detail.id_petugas1,transaksi_detail.id_petugas2,transaksi_head.`idrec` AS idnota_head,transaksi_detail.idrec as idnota_detail"
                queri = queri & "  FROM transaksi_detail, transaksi_head"
                queri = queri & " WHERE transaksi_head.jenis=1 and transaksi_detail.idnota=transaksi_head.`idrec`"
                ' Both picker dates are compared with DATE(tanggal_checkout), so the whole of both
                ' end days are included.
                queri = queri & " AND DATE(transaksi_detail.tanggal_checkout) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "') as hasil123 "
                queri = queri & " where " & where
                queri = queri & order_by

                Dim dt As New DataTable
                PanggilPaginasi(queri, Page, dt)
                DataGridView1.DataSource = dt

                'Tambah Kolom
                NilaiDisplayIndex = 0
                ' These ids are hidden but stay in the grid, because btSimpan copies them into the
                ' expedition globals.
                DataGridView1.Columns("idbarang").Visible = False
                DataGridView1.Columns("id_petugas1").Visible = False
                DataGridView1.Columns("id_petugas2").Visible = False
                DataGridView1.Columns("idnota_head").Visible = False
                DataGridView1.Columns("idnota_detail").Visible = False

                AturDGVNamadanIndex_Regen(DataGridView1, "waktu", "Waktu", PenambahDisplayIndex(), "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "kode_nota", "Nota", PenambahDisplayIndex(), "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "kode_customer", "Kode Customer", PenambahDisplayIndex(), "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "nama_customer", "Nama Customer", PenambahDisplayIndex(), "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "nama_item", "Nama Item", PenambahDisplayIndex(), "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "armada", "Armada", PenambahDisplayIndex(), "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "sopir", "Sopir", PenambahDisplayIndex(), "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "keterangan2", "Sistem", PenambahDisplayIndex(), "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)

            ' Accounts and cost types come from m_satuan: status 14 for akun and status 7 for
            ' biaya, with aktif=1 for both.
            Case "akun", "biaya"
                If Darimana = "akun" Then
                    where = "aktif=1 and status=14 and nama like '" & cari & "'"
                ElseIf Darimana = "biaya" Then
                    where = "aktif=1 and status=7 and nama like '" & cari & "'"
                End If


                ' "Kode" searches the keterangan column, which serves as the code for these
                ' records.
                Select Case cbPilihanFilter.Text
                    Case "Nama"
                        where = where.Replace("nama", "nama_satuan")
                    Case "Kode"
                        where = where.Replace("nama", "keterangan")
                End Select

                Select Case cborder.Text
                    Case "Kode"
                        urutanby = "keterangan"
                    Case "Nama"
                        urutanby = "nama_satuan"
                End Select
                order_by = " order by " & urutanby & " " & arahUrut

                ' The aliases give the grid columns the names nama and kode, which the settings
                ' below use.
                queri = QueriCari("idrec,nama_satuan as nama,keterangan as kode", "m_satuan", where & order_by, "")

                Dim dt As New DataTable
                PanggilPaginasi(queri, Page, dt)
                DataGridView1.DataSource = dt
                DataGridView1.Columns("idrec").HeaderText = "idrec"
                DataGridView1.Columns("idrec").Visible = False
                ' Cost types are shown by name only.
                If Darimana = "biaya" Then
                    DataGridView1.Columns("kode").Visible = False
                End If

                AturDGVNamadanIndex_Regen(DataGridView1, "kode", "Kode", 0, "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
                AturDGVNamadanIndex_Regen(DataGridView1, "nama", "Nama", 1, "", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleLeft)
            ' Unknown modes run no query and leave the grid empty.
            Case Else
        End Select

        'UNTUK SEMUA
        For x As Integer = 0 To DataGridView1.Columns.Count - 1
            ' Every column becomes read-only, including the checkbox columns; chkPilih is made
            ' editable again after the loop, so ticking only works if that line stays after it.
            DataGridView1.Columns(x).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            DataGridView1.Columns(x).ReadOnly = True
        Next

        ' RowCount is the number of rows on the current page, not the total; with a page of 50 out
        ' of 120 rows it shows 50.
        tslCountData.Text = Format(DataGridView1.RowCount, "#,0.###")
        If Not IsNothing(DataGridView1.Columns("chkPilih")) Then
            DataGridView1.Columns("chkPilih").ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Searching reloads at the page number currently shown, not page 1; the label text is
    ''' converted to the Integer parameter.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btCari.Click
        loadnya1(lbNoPaginasi.Text)
    End Sub

    ''' <summary>
    ''' Draws a 1-based row number in each row header and widens the header when the number plus 20
    ''' pixels no longer fits. Drawing errors are ignored.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try
            Dim strRowNumber As String = (e.RowIndex + 1).ToString()
            Dim size As SizeF = e.Graphics.MeasureString(strRowNumber, Font)
            If DataGridView1.RowHeadersWidth < (size.Width + 20) Then
                DataGridView1.RowHeadersWidth = CInt(size.Width + 20)
            End If
            Dim b As Brush = SystemBrushes.ControlText
            ' The number is centred vertically: a 22-pixel row with 14-pixel text is drawn 4
            ' pixels below the row top.
            e.Graphics.DrawString(strRowNumber, Font, b, e.RowBounds.Location.X + 15, e.RowBounds.Location.Y + ((e.RowBounds.Height - size.Height) / 2))
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Hands the selection back according to the mode and closes the form. Item mode loops over
    ''' ticked rows; every other mode uses the current row only.
    ''' </summary>
    Private Sub btSimpan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btSimpan.Click
        If ApakahReturJual = True Or ApakahReturBeli = True Then
            ' Called before the loop, which then adds rows to DTDaftarCariItemRetur.
            CreateTableReturAwal()
        End If

        ' With single selection, the current row is ticked so the item loop below picks it like a
        ' ticked row.
        If ApakahSingleSelectionOnly = True Then
            DataGridView1.CurrentRow.Cells("chkPilih").Value = True
        End If


        Select Case Darimana
            Case "rinci_expedisi"
                ' Each expedition value is copied into its own shared variable, for the caller to
                ' read after Close.
                cariItem_Armada_expedisi = DataGridView1.CurrentRow.Cells("id_petugas1").Value
                cariItem_Sopir_expedisi = DataGridView1.CurrentRow.Cells("id_petugas2").Value
                cariItem_uuid_expedisi = DataGridView1.CurrentRow.Cells("keterangan2").Value
                cariItem_idItem_expedisi = DataGridView1.CurrentRow.Cells("idbarang").Value
                cariItem_NamaArmada_expedisi = DataGridView1.CurrentRow.Cells("armada").Value
                cariItem_NamaItem_expedisi = DataGridView1.CurrentRow.Cells("nama_item").Value
                cariItem_NamaSopir_expedisi = DataGridView1.CurrentRow.Cells("sopir").Value
                cariItem_IDNOTA_expedisi = DataGridView1.CurrentRow.Cells("idnota_head").Value
                cariItem_IDNOTADetail_expedisi = DataGridView1.CurrentRow.Cells("idnota_detail").Value
                Me.Close()
            ' statusReturAwalGlobal is 1 for any retur pick and 0 otherwise, so the caller can
            ' tell which table was filled.
            Case "item"
                If ApakahReturJual = True Or ApakahReturBeli = True Then
                    statusReturAwalGlobal = 1
                Else
                    statusReturAwalGlobal = 0
                End If

                For b As Integer = 0 To DataGridView1.Rows.Count - 1
                    With DataGridView1.Rows(b)
                        If .Cells("chkPilih").Value = True Then
                            If ApakahReturJual = True Or ApakahReturBeli = True Then
                                If ComboBox2.Text = "AWAL" Then
                                    ' Only lines with something left to return are added. Each
                                    ' other ticked line shows its own error and is skipped, while
                                    ' the rest continue.
                                    If .Cells("sisa_bisa_retur").Value > 0 Then
                                        Dim drBerandaBaru_Detail = DTDaftarCariItemRetur.NewRow()

                                        drBerandaBaru_Detail("kode_nota") = DataGridView1.Rows(b).Cells("kode_nota").Value
                                        drBerandaBaru_Detail("idnota_retur") = DataGridView1.Rows(b).Cells("idrec").Value
                                        drBerandaBaru_Detail("kodebarang") = DataGridView1.Rows(b).Cells("kodebarang").Value
                                        drBerandaBaru_Detail("nama_barang") = DataGridView1.Rows(b).Cells("nama_barang").Value
                                        drBerandaBaru_Detail("barcode") = DataGridView1.Rows(b).Cells("barcode").Value
                                        drBerandaBaru_Detail("qty_jual") = DataGridView1.Rows(b).Cells("qty_jual").Value
                                        drBerandaBaru_Detail("harga_asli") = DataGridView1.Rows(b).Cells("harga_asli").Value
                                        drBerandaBaru_Detail("diskon_persen1") = DataGridView1.Rows(b).Cells("diskon_persen1").Value
                                        drBerandaBaru_Detail("diskon_persen_nominal_1") = DataGridView1.Rows(b).Cells("diskon_persen_nominal_1").Value
                                        drBerandaBaru_Detail("diskon_qty") = DataGridView1.Rows(b).Cells("diskon_qty").Value
                                        drBerandaBaru_Detail("diskon_rupiah_qty") = DataGridView1.Rows(b).Cells("diskon_rupiah_qty").Value
                                        drBerandaBaru_Detail("diskon_rupiah_global") = DataGridView1.Rows(b).Cells("diskon_rupiah_global").Value
                                        ' harga_jual is filled from harga_asli (the price before
                                        ' line discounts), not from the net unit price column of
                                        ' the same name.
                                        drBerandaBaru_Detail("harga_jual") = DataGridView1.Rows(b).Cells("harga_asli").Value
                                        drBerandaBaru_Detail("satuan") = DataGridView1.Rows(b).Cells("satuan").Value
                                        drBerandaBaru_Detail("sudah_retur") = DataGridView1.Rows(b).Cells("sudah_retur").Value
                                        drBerandaBaru_Detail("sisa_bisa_retur") = DataGridView1.Rows(b).Cells("sisa_bisa_retur").Value
                                        drBerandaBaru_Detail("idgudang") = DataGridView1.Rows(b).Cells("idgudang").Value
                                        drBerandaBaru_Detail("kodegudang") = DataGridView1.Rows(b).Cells("kodegudang").Value
                                        drBerandaBaru_Detail("jenis") = DataGridView1.Rows(b).Cells("jenis").Value
                                        drBerandaBaru_Detail("hbeli") = DataGridView1.Rows(b).Cells("hbeli").Value
                                        drBerandaBaru_Detail("komisi") = DataGridView1.Rows(b).Cells("komisi").Value
                                        drBerandaBaru_Detail("qty_satuan") = DataGridView1.Rows(b).Cells("qty_satuan").Value
                                        drBerandaBaru_Detail("idbarang") = DataGridView1.Rows(b).Cells("idbarang").Value
                                        drBerandaBaru_Detail("idsatuan") = DataGridView1.Rows(b).Cells("idsatuan").Value
                                        drBerandaBaru_Detail("level_harga") = DataGridView1.Rows(b).Cells("level_harga").Value
                                        ' The promo flag is taken from the editable chkPromo
                                        ' column, so a change made in the grid is carried over.
                                        If Modul_PromoPaket = True Then
                                            drBerandaBaru_Detail("is_promo") = DataGridView1.Rows(b).Cells("chkPromo").Value
                                        End If
                                        DTDaftarCariItemRetur.Rows.Add(drBerandaBaru_Detail)
                                    Else
                                        msgboxError("Item " & DataGridView1.Rows(b).Cells("nama_barang").Value & " Sisa Retur Sudah " & DataGridView1.Rows(b).Cells("sisa_bisa_retur").Value)
                                    End If
                                Else
                                    ' A non-AWAL retur tick is handled by the normal pick code at
                                    ' JahanjaNama.
                                    GoTo JahanjaNama
                                End If
                            Else
JahanjaNama:
                                Dim dr_dtCariItem_pilihan = dtPilihan_Cari_ItemBarang.NewRow()
                                If Not IsNothing(dr_dtCariItem_pilihan("jenis")) Then
                                    dr_dtCariItem_pilihan("jenis") = DataGridView1.Rows(b).Cells("jenis").Value
                                End If
                                If Not IsNothing(dr_dtCariItem_pilihan("kodebarang")) Then
                                    dr_dtCariItem_pilihan("kodebarang") = DataGridView1.Rows(b).Cells("kodebarang").Value
                                End If
                                dr_dtCariItem_pilihan("nama_barang") = DataGridView1.Rows(b).Cells("nama_barang").Value
                                dr_dtCariItem_pilihan("satuan") = DataGridView1.Rows(b).Cells("satuan").Value
                                ' Opname picks start at quantity 0, and every other pick starts at
                                ' 1.
                                If apakahKoreksiOpname = True Then
                                    dr_dtCariItem_pilihan("qty") = 0
                                Else
                                    dr_dtCariItem_pilihan("qty") = 1
                                End If

                                ' Purchase picks price at harga_beli and also copy all five sale
                                ' levels. Sale picks price at harga_jual, which already holds the
                                ' chosen level's price.
                                If dariBeli = True Then
                                    dr_dtCariItem_pilihan("harga") = DataGridView1.Rows(b).Cells("harga_beli").Value
                                    dr_dtCariItem_pilihan("harga_jual") = DataGridView1.Rows(b).Cells("harga_jual").Value
                                    dr_dtCariItem_pilihan("harga_jual2") = DataGridView1.Rows(b).Cells("harga_jual2").Value
                                    dr_dtCariItem_pilihan("harga_jual3") = DataGridView1.Rows(b).Cells("harga_jual3").Value
                                    dr_dtCariItem_pilihan("harga_jual4") = DataGridView1.Rows(b).Cells("harga_jual4").Value
                                    dr_dtCariItem_pilihan("harga_jual5") = DataGridView1.Rows(b).Cells("harga_jual5").Value
                                Else
                                    dr_dtCariItem_pilihan("harga") = DataGridView1.Rows(b).Cells("harga_jual").Value
                                End If

                                dr_dtCariItem_pilihan("diskon") = 0
                                dr_dtCariItem_pilihan("diskon_rupiah") = 0
                                dr_dtCariItem_pilihan("diskon_qty") = 0
                                dr_dtCariItem_pilihan("diskon_rupiah_qty") = 0
                                dr_dtCariItem_pilihan("diskon_rupiah_global") = 0

                                ' With quantity 1 the line total is simply the unit price;
                                ' discounts all start at 0.
                                dr_dtCariItem_pilihan("total") = DataGridView1.Rows(b).Cells("harga_jual").Value
                                dr_dtCariItem_pilihan("harga_beli") = DataGridView1.Rows(b).Cells("harga_beli").Value
                                dr_dtCariItem_pilihan("komisi") = DataGridView1.Rows(b).Cells("komisi").Value
                                ' hasil_komisi is komisi percent × total × qty. For example, 5% of
                                ' 20000 × 1 gives 1000, and an opname pick with qty 0 gives 0.
                                dr_dtCariItem_pilihan("hasil_komisi") = DataGridView1.Rows(b).Cells("komisi").Value / 100 * dr_dtCariItem_pilihan("total") * dr_dtCariItem_pilihan("qty")
                                dr_dtCariItem_pilihan("barcode") = DataGridView1.Rows(b).Cells("barcode").Value
                                dr_dtCariItem_pilihan("urutan") = 0
                                dr_dtCariItem_pilihan("idbarang") = DataGridView1.Rows(b).Cells("idrec").Value
                                dr_dtCariItem_pilihan("idsatuan") = DataGridView1.Rows(b).Cells("idrec_satuan").Value
                                dr_dtCariItem_pilihan("is_ksg") = 0
                                ' Every picked row records the level that the prices were taken
                                ' at.
                                dr_dtCariItem_pilihan("level_harga") = level_harga_customer
                                dr_dtCariItem_pilihan("qty_satuan") = DataGridView1.Rows(b).Cells("qty_satuan").Value
                                ' total_qty_satuan is the quantity in base units: qty 1 ×
                                ' qty_satuan 12 gives 12.
                                dr_dtCariItem_pilihan("total_qty_satuan") = dr_dtCariItem_pilihan("qty") * dr_dtCariItem_pilihan("qty_satuan")
                                dr_dtCariItem_pilihan("satuan_kecil") = DataGridView1.Rows(b).Cells("satuan").Value
                                ' Both stock fields start at the stock value in the grid.
                                If apakahKoreksiOpname = True Then
                                    dr_dtCariItem_pilihan("stok_awal") = DataGridView1.Rows(b).Cells("stok").Value
                                    dr_dtCariItem_pilihan("stok_akhir") = DataGridView1.Rows(b).Cells("stok").Value
                                End If
                                dtPilihan_Cari_ItemBarang.Rows.Add(dr_dtCariItem_pilihan)


                                ' Builds a quoted, comma-terminated code list; two picks give
                                ' "'A01','B02',". The same string is the emptiness test before
                                ' closing.
                                CariItemVarPOS = CariItemVarPOS & "'" & DataGridView1.Rows(b).Cells("kodebarang").Value & "'"
                                CariItemVarPOS = CariItemVarPOS & ","

                                ' Barcodes go through antiNullString before quoting, and are
                                ' appended in the same order as the codes.
                                CariBarcodeVarPOS = CariBarcodeVarPOS & "'" & antiNullString(DataGridView1.Rows(b).Cells("barcode").Value) & "'"
                                CariBarcodeVarPOS = CariBarcodeVarPOS & ","

                                ' Unit-order numbers are appended unquoted, each followed by a
                                ' comma, in the same order as the codes.
                                CariItemUrutanVarPOS = CariItemUrutanVarPOS & DataGridView1.Rows(b).Cells("urutan").Value
                                CariItemUrutanVarPOS = CariItemUrutanVarPOS & ","
                            End If
                        End If
                    End With
                Next
                ' AWAL retur closes only if at least one line reached DTDaftarCariItemRetur; all
                ' other item picks need CariItemVarPOS to be non-empty.
                If ApakahReturJual = True Or ApakahReturBeli = True Then
                    If ComboBox2.Text = "AWAL" Then
                        If DTDaftarCariItemRetur.Rows.Count > 0 Then
                            Me.Close()
                        Else
                            msgboxError("Tidak ada data yang dipilih")
                        End If
                    Else
                        GoTo JahanjaTutup
                    End If
                Else
JahanjaTutup:

                    ' The dialog stays open with an error when nothing was collected.
                    If CariItemVarPOS = "" Then
                        msgboxError("Tidak ada data yang dipilih")
                        Exit Sub
                    End If

                    Me.Close()
                End If
            Case "pegawai"
                ' Staff picks return the kode column and not the record id.
                cariVarSales = DataGridView1.CurrentRow.Cells("kode").Value
                Me.Close()
            Case "customer", "supplier"
                ' Customer and supplier picks return the hidden idrec.
                CariCustVarPOS = DataGridView1.CurrentRow.Cells("idrec").Value
                Me.Close()
            Case "tunda"
                CariKodeNotaVarPOS = DataGridView1.CurrentRow.Cells("idrec").Value
                Me.Close()
            Case "akun", "biaya"
                ' Account and cost picks reuse CariItemVarPOS to return the m_satuan idrec.
                CariItemVarPOS = DataGridView1.CurrentRow.Cells("idrec").Value
                Me.Close()
        End Select
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox1.KeyDown
        ' Enter in the search box runs the search at the current page.
        If e.KeyData = Keys.Return Then
            btCari.PerformClick()
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPilihSemua.CheckedChanged
        ' CheckState converts to Boolean: Checked gives True, Unchecked gives False, and
        ' Indeterminate also gives True. The result is written into chkPilih on every row of the
        ' current page.
        Dim state As Boolean = cbPilihSemua.CheckState

        For Baris As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(Baris).Cells("chkPilih").Value = state
        Next
    End Sub

    ''' <summary>
    ''' Switches the retur layout. AWAL shows the date range and hides the type, merger and level
    ''' controls; any other choice reverses this and shows the merger only if ApakahPerluSatuan2 is
    ''' set.
    ''' </summary>
    Public Sub CekTampilRetur()
        If ApakahReturJual = True Or ApakahReturBeli = True Then
            If ComboBox2.Text.ToUpper = "AWAL" Then
                PanelReturTanggal.Visible = True
                PanelBarangJasa.Visible = False
                lbLevelHarga.Visible = False
                cbSatuanMerger.Visible = False
            Else
                PanelReturTanggal.Visible = False
                PanelBarangJasa.Visible = True
                If Darimana = "salesretur" Then
                    lbLevelHarga.Visible = True
                End If
                cbSatuanMerger.Visible = ApakahPerluSatuan2
                lbLevelHarga.Visible = True
            End If
        End If

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Only the layout changes here; the grid is refreshed on the next search.
        CekTampilRetur()
    End Sub

    ''' <summary>
    ''' Opens the matching entry form modally; the grid is not reloaded afterwards, so a new record
    ''' appears on the next search.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btBuatBaru.Click
        Select Case Darimana
            Case "item"
                Dim form = New tambah_barang
                form.ShowDialog()
            Case "customer", "supplier"
                Dim form = New tambah_customer
                ' The form is opened for a new record (not editing, id 0) with the same
                ' customer/supplier mode as this dialog.
                form.StatusEdit = False
                form.idEdit = 0
                form.Darimana = Darimana
                form.ShowDialog()

        End Select
    End Sub

    Private Sub DateTimePicker1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DateTimePicker2.KeyDown, DateTimePicker1.KeyDown
        ' Enter in either date picker reruns the search, so a changed date range takes effect.
        If e.KeyData = Keys.Return Then
            btCari.PerformClick()
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbPilihanFilter.SelectedIndexChanged
        ' After a filter column is chosen, focus returns to the search box so typing can continue.
        TextBox1.Focus()
    End Sub

    Private Sub CheckBox1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSatuanMerger.CheckedChanged
        ' Changing the merger reruns the search at once, because it switches between the built-in
        ' item query and queri_barangMaster. Turning it off also clears the unit-order list.
        btCari.PerformClick()
        If cbSatuanMerger.Checked = False Then
            CariItemUrutanVarPOS = ""
        End If
    End Sub

    ''' <summary>
    ''' An empty DataError handler stops the grid from showing its default error dialog when a cell
    ''' value cannot be shown or converted.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        Try


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Set to True only while tsbLast reloads, and set back to False afterwards.
    ''' </summary>
    Private Last_Page_Boolean As Boolean = False
    ''' <summary>
    ''' One-based page that the navigation buttons move and pass to loadnya1; btCari reads
    ''' lbNoPaginasi instead.
    ''' </summary>
    Private Current_Page As Integer = 1
    Private Last_Page As Integer = 0
    ''' <summary>
    ''' Copy of the page number passed to loadnya1 by the navigation handlers.
    ''' </summary>
    Private Nilainya As Integer
    ''' <summary>
    ''' Running display position reset to 0 before each grid layout and increased by
    ''' PenambahDisplayIndex.
    ''' </summary>
    Private NilaiDisplayIndex As Integer
End Class
