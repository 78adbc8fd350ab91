' Runs a point-of-sale form. On Load it styles the controls, builds the in-memory line-item table
' bound to DataGridView1, and fills customers, sales staff, items, technicians and vehicle types.
' It then clears the vehicle and technician selections and sets SelesaiLoadPertama, and until that
' flag is set LoadTipeKendaraan does nothing. cariCust copies the chosen customer's price level,
' plate, engine, frame and vehicle data into the form and pulls KM history by plate. Function keys
' press the matching toolbar buttons, and TanpaHarga changes the title and locks price editing.
Partial Public Class pos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, UbahNamaDefaultForm adds "(TANPA HARGA)" to the caption and JikaTanpaHarga_View
    ''' makes tbharga and the grid's harga column read-only; both read it inside pos_Load, so it
    ''' must be set before the form loads.
    ''' </summary>
    Public Property TanpaHarga As Boolean


    '=================
    'variable Global


    Public Sub LoadTeknisi()
        Dim queri As String
        queri = "SELECT idrec,nama FROM m_supp_cust WHERE aktif=1 AND STATUS=3 AND id_jabatan IN (SELECT idrec FROM m_satuan WHERE nama_satuan='TEKNISI') ORDER BY nama ASC "
        ' ToLower also lowercases the 'TEKNISI' literal, so the subquery compares nama_satuan
        ' against 'teknisi'.
        queri = queri.ToLower
        Dim dt As New DataTable

        LoadTable(queri, dt)
        ' If loading failed, the combo keeps whatever data source it already had.
        If SuksesKoneksi = False Then
            Exit Sub
        End If

        cbNamaTeknisi.DataSource = dt
        cbNamaTeknisi.ValueMember = "idrec"
        cbNamaTeknisi.DisplayMember = "nama"
    End Sub


    Public Sub LoadTipeKendaraan()
        ' Skips the query until pos_Load has finished and set SelesaiLoadPertama, so calls made
        ' while the combos are still being filled do nothing.
        If SelesaiLoadPertama = False Then
            Exit Sub
        End If

        ' With no vehicle kind selected there is no parent id to filter on.
        If cbJenisKendaraan.SelectedIndex = -1 Then
            Exit Sub
        End If

        Dim queri As String
        queri = "SELECT idrec,nama_satuan FROM m_satuan "
        ' Restricts the types to children of the selected kind; the SelectedValue is concatenated
        ' as text, so value 7 yields "id_induk=7".
        queri = queri & " where `status`=5 AND aktif=1 and id_induk=" & cbJenisKendaraan.SelectedValue

        queri = queri & " ORDER BY nama_satuan ASC"
        queri = queri.ToLower

        Dim dt As New DataTable
        LoadTable(queri, dt)
        If SuksesKoneksi = False Then
            Exit Sub
        End If
        cbTipeKendaraan.DataSource = dt
        cbTipeKendaraan.DisplayMember = "nama_satuan"
        cbTipeKendaraan.ValueMember = "idrec"

    End Sub
    Public Sub LoadJenisKendaraan()
        Dim queri As String
        ' Its idrec values become the id_induk filter used by LoadTipeKendaraan.
        queri = "SELECT idrec,nama_satuan FROM m_satuan WHERE STATUS=6 AND aktif=1 ORDER BY nama_satuan ASC"
        queri = queri.ToLower
        Dim dt As New DataTable

        LoadTable(queri, dt)
        If SuksesKoneksi = False Then
            Exit Sub
        End If
        cbJenisKendaraan.DataSource = dt
        cbJenisKendaraan.DisplayMember = "nama_satuan"
        cbJenisKendaraan.ValueMember = "idrec"

    End Sub
    Public Sub UbahNamaDefaultForm()
        If TanpaHarga = True Then
            Me.Text = "Point of Sales (TANPA HARGA) " & NamaProgram

        Else
            Me.Text = "Point of Sales " & NamaProgram
        End If

    End Sub

    Private Sub pos_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyData includes modifier keys, so only the bare keys match; Shift+F1, for example,
        ' falls through.
        Select Case e.KeyData
            Case Keys.F1
                btCariItem.PerformClick()
            Case Keys.Delete
                btHapusItem.PerformClick()
            Case Keys.F12
                btUlangNota.PerformClick()
            Case Keys.F10
                btBayarNota.PerformClick()
            Case Keys.F5
                btTunda.PerformClick()
            Case Keys.F6
                btPanggilYangTunda.PerformClick()
            Case Keys.F9
                btPrintUlang.PerformClick()

        End Select
    End Sub

    Private Sub pos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        TabOrdernya(Me)
        UbahDgv(DataGridView1)
        UbahDgv(DataGridView2)
        LabelUser.Text = "User : " & userlogin1

        ' pisahpos is set to False here, so the check below always hides Panel12 and
        ' DataGridView2.
        pisahpos = False
        If pisahpos = True Then
            Panel12.Visible = True
            DataGridView2.Visible = True
        Else
            Panel12.Visible = False
            DataGridView2.Visible = False
        End If

        UbahProfileForm(Me)
        UbahTombolCustom(btCariItem, Application.StartupPath & "\skin\cari.png")
        UbahTombolCustom(btUlangNota, Application.StartupPath & "\skin\Refresh.png")
        UbahTombolCustom(btBayarNota, Application.StartupPath & "\skin\simpan.png")
        UbahTombolCustom(btHapusItem, Application.StartupPath & "\skin\delete.png")
        UbahTombolCustom(btTunda, Application.StartupPath & "\skin\tambah.png")
        UbahTombolCustom(btPanggilYangTunda, Application.StartupPath & "\skin\sub.png")
        UbahTombolCustom(btPrintUlang, Application.StartupPath & "\skin\printer.png")
        UbahTombolCustom(btRetur, Application.StartupPath & "\skin\retur.png")

        ' Image.FromFile throws if logo.png is absent, and the rest of the load steps then do not
        ' run.
        LogoPictureBox.Image = Image.FromFile(Application.StartupPath & "\skin\logo.png")
        UbahNamaDefaultForm()
        Label10.Text = NamaPerusahaan
        Label12.Text = AlamatPerusahaan

        ' Columns are added to dtPOSTransaksi once, before binding; adding the same column names
        ' again would throw a DuplicateNameException.
        BuatTable(dtPOSTransaksi)
        DataGridView1.DataSource = dtPOSTransaksi
        PanelBengkel.Visible = Modul_BengkelMotor


        PerbaikiTampilanUrutanDGV()


        Label8.Visible = var_cb_pos_kolom_diskon 'diskon
        tbdiskon.Visible = var_cb_pos_kolom_diskon 'diskon

        Label13.Visible = var_cb_pos_kolom_diskon_qty ' diskon qty
        tbDiscQty.Visible = var_cb_pos_kolom_diskon_qty ' diskon qty

        Label4.Visible = var_cb_pos_kolom_diskon_global ' diskon rupiah
        tbdiskonglobal.Visible = var_cb_pos_kolom_diskon_global

        LoadCust(dtCust1, cbNamaCust, cbKodeCust, "salesinvoice")
        LoadDaftarSales(dtDaftarSales, cbNamaSales, cbKodeSales)

        Dim dt1 As Data.DataRow()
        ' The default customer is the first row flagged default_nota=1; when none is flagged,
        ' var_default_Kode_cust keeps its previous value.
        dt1 = dtCust1.Select("default_nota=1")
        If dt1.Length > 0 Then
            var_default_Kode_cust = dt1(0).Item("idrec")
        End If

        ' The default sales person is chosen the same way from dtDaftarSales.
        dt1 = dtDaftarSales.Select("default_nota=1")
        If dt1.Length > 0 Then
            var_default_Kode_Sales = dt1(0).Item("idrec")
        End If


        LoadBarang()
        LoadTeknisi()

        LoadJenisKendaraan()

        LoadLevelHarga()


        ' BersihTextbox runs before ReloadLevelHarga, so the label reflects whatever
        ' levelHargaCust holds after clearing.
        BersihTextbox()

        ReloadLevelHarga()


        ' Runs after DataGridView1 is bound, so the harga column it locks already exists in the
        ' grid.
        JikaTanpaHarga_View()


        ' Binding a DataSource selects the first row, so the selections are cleared to leave the
        ' vehicle and technician fields blank; the cleared kind also makes LoadTipeKendaraan
        ' return early.
        cbTipeKendaraan.SelectedIndex = -1
        cbNamaTeknisi.SelectedIndex = -1
        cbJenisKendaraan.SelectedIndex = -1


        tbKMSekarang.Text = 1

        ' Set only after every combo is filled and cleared, which opens the guard in
        ' LoadTipeKendaraan for later calls.
        SelesaiLoadPertama = True

        loadPromonya()
    End Sub

    Sub loadPromonya()
        If Modul_PromoPaket Then

            Dim queriPromo As String
            ' Loads the promos valid at the current time into dtPromoBarang, and only when the
            ' promo module is enabled.
            queriPromo = queri_promo_semua(False, Now)
            LoadTable(queriPromo, dtPromoBarang)

        End If
    End Sub

    Sub JikaTanpaHarga_View()
        If TanpaHarga = True Then
            tbharga.ReadOnly = True
            ' The grid column is locked too, so prices cannot be edited in the rows either.
            DataGridView1.Columns("harga").ReadOnly = True
        End If
    End Sub

    Sub ReloadLevelHarga()
        ' Level 0 shows "-"; level 2, for example, shows "Level Harga : 2 (" plus the name
        ' RubahNamaLevelHarga returns ")".
        If levelHargaCust = 0 Then
            LabelCustomer.Text = "-"
        Else
            LabelCustomer.Text = "Level Harga : " & levelHargaCust & " (" & RubahNamaLevelHarga(levelHargaCust) & ")"
        End If
    End Sub

    Sub FillHistory()
        dtKMPlatHistory = cariKMHistory(tbPlatNomer.Text)

        ' History is shown only when exactly one row comes back; zero or several rows reset the KM
        ' box to 0 and blank the last-service label.
        If dtKMPlatHistory.Rows.Count = 1 Then
            'km history sekarang
            TextBox1.Text = dtKMPlatHistory(0).Item("km_sekarang")
            Label22.Text = "Last Servis " & dtKMPlatHistory(0).Item("waktu")
        Else
            TextBox1.Text = 0
            Label22.Text = ""
        End If
    End Sub

    Sub cariCust()
        'membaca datanya didalam nama data
        Dim dt2 As Data.DataRow()
        ' Looks up the row for the idrec selected in cbKodeCust; a value of 15 builds the filter
        ' "idrec=15".
        dt2 = dtCust1.Select("idrec=" & cbKodeCust.SelectedValue)
        Dim idJk As Integer
        Dim idTK As Integer
        If dt2.Length > 0 Then
            IDCustomer = antiNullString(dt2(0).Item("idrec"))
            levelHargaCust = antiNullNumber(dt2(0).Item("level_harga"))
            tbNoMesin.Text = antiNullString(dt2(0).Item("no_mesin"))
            'plat nomer
            tbPlatNomer.Text = antiNullString(dt2(0).Item("plat_nomer"))
            ' Without a plate there is nothing to search history by, so the KM fields are reset
            ' directly.
            If tbPlatNomer.Text <> "" Then
                FillHistory()
            Else
                TextBox1.Text = 0
                Label22.Text = ""
            End If

            tbNoRangka.Text = antiNullString(dt2(0).Item("no_rangka"))

            ' Val turns an empty or non-numeric id into 0, so a customer without a vehicle assigns
            ' 0 to SelectedValue.
            idJk = Val(antiNullString(dt2(0).Item("id_jeniskendaraan")))
            ' The kind is set before the type because the list LoadTipeKendaraan builds is
            ' filtered by the selected kind.
            cbJenisKendaraan.SelectedValue = idJk

            idTK = Val(antiNullString(dt2(0).Item("id_tipekendaraan")))
            cbTipeKendaraan.SelectedValue = idTK


            ' Refreshes the label only after levelHargaCust has been updated from the customer
            ' row.
            ReloadLevelHarga()

            ' Moves the cursor to the item code box so entry can start right after the customer is
            ' chosen.
            tbkodebarangbarcode.Focus()
        Else
            ' On no match the fields keep the previously selected customer's values.
            msgboxError("Tidak Ada Kode Customer " & cbKodeCust.Text)
        End If
    End Sub

    Sub LoadBarang()
        Dim queri As String = ""
        ' The barcode-only setting reads every m_barang_detail row, with null barcodes returned as
        ' '', and fetches name and code through subqueries.
        If var_cb_pos_kolom_barcode = True And var_cb_pos_kolom_kodebarang = False Then
            queri = ""
            queri &= "SELECT IFNULL(barcode,'') AS barcode"

            queri &= ",(SELECT nama_barang FROM m_barang WHERE idrec=m_barang_detail.`idrec_barang`) AS nama_barang"
            queri &= ",(SELECT kodebarang FROM m_barang WHERE idrec=m_barang_detail.`idrec_barang`) AS kodebarang"


            queri &= " FROM m_barang_detail"
            queri &= " WHERE idrec_barang IN (SELECT idrec FROM m_barang WHERE aktif=1 and nama_barang<>'') order by nama_barang asc"

        ElseIf var_cb_pos_kolom_barcode = False And var_cb_pos_kolom_kodebarang = True Then
            queri = QueriCari("kodebarang,nama_barang", "m_barang", "aktif=1 and nama_barang<>''", "order by nama_barang asc")
        ElseIf var_cb_pos_kolom_barcode = True And var_cb_pos_kolom_kodebarang = True Then
            ' With both settings on, the query and the autocomplete source match the code-only
            ' case, so barcodes are not offered.
            queri = QueriCari("kodebarang,nama_barang", "m_barang", "aktif=1 and nama_barang<>''", "order by nama_barang asc")
        End If
        ' A fresh table on each call means a reload replaces the old item list rather than
        ' appending to it.
        dtBarang = New DataTable
        LoadTable(queri, dtBarang)
        If SuksesKoneksi = False Then
            Exit Sub
        End If

        If dtBarang.Rows.Count > 0 Then
            If var_cb_pos_kolom_barcode = True And var_cb_pos_kolom_kodebarang = False Then
                IsiTextboxBarangAuto(tbkodebarangbarcode, dtBarang, "barcode")
            ElseIf var_cb_pos_kolom_barcode = False And var_cb_pos_kolom_kodebarang = True Then
                IsiTextboxBarangAuto(tbkodebarangbarcode, dtBarang, "kodebarang")
            ElseIf var_cb_pos_kolom_barcode = True And var_cb_pos_kolom_kodebarang = True Then
                IsiTextboxBarangAuto(tbkodebarangbarcode, dtBarang, "kodebarang")
            End If

            ' The name box is fed from whichever query ran, so it always offers item names.
            IsiTextboxBarangAuto(tbnamabarang, dtBarang, "nama_barang")
        Else
            'tidak ada barang data2
            msgboxError("Tidak Ada Kode Barang " & tbkodebarangbarcode.Text)
        End If
    End Sub
    ''' <summary>
    ''' Defines the line-item schema shared by the POS grid; diskon and diskon_qty hold text, while
    ''' every rupiah amount, quantity and price is Double.
    ''' </summary>
    Sub BuatTable(NamaTabel As DataTable)
        NamaTabel.Columns.Add("kodebarang", GetType(String))
        NamaTabel.Columns.Add("nama_barang", GetType(String))
        NamaTabel.Columns.Add("qty", GetType(Double))
        NamaTabel.Columns.Add("satuan", GetType(String))
        NamaTabel.Columns.Add("harga", GetType(Double))
        NamaTabel.Columns.Add("diskon", GetType(String))
        NamaTabel.Columns.Add("diskon_rupiah", GetType(Double))
        NamaTabel.Columns.Add("diskon_qty", GetType(String))
        NamaTabel.Columns.Add("diskon_rupiah_qty", GetType(Double))
        NamaTabel.Columns.Add("diskon_rupiah_global", GetType(Double))
        NamaTabel.Columns.Add("total", GetType(Double))
        NamaTabel.Columns.Add("harga_beli", GetType(Double))
        NamaTabel.Columns.Add("barcode", GetType(String))
        NamaTabel.Columns.Add("urutan", GetType(Integer))
        NamaTabel.Columns.Add("idbarang", GetType(Integer))
        NamaTabel.Columns.Add("idsatuan", GetType(Integer))

        NamaTabel.Columns.Add("komisi", GetType(Double))
        NamaTabel.Columns.Add("hasil_komisi", GetType(Double))
        NamaTabel.Columns.Add("jenis", GetType(String))
        NamaTabel.Columns.Add("is_ksg", GetType(Integer))
        NamaTabel.Columns.Add("id_serialnumber", GetType(Integer))
        NamaTabel.Columns.Add("serial_number", GetType(String))
        NamaTabel.Columns.Add("level_harga", GetType(Integer))
        NamaTabel.Columns.Add("qty_satuan", GetType(Double))
        NamaTabel.Columns.Add("total_qty_satuan", GetType(Double))
        NamaTabel.Columns.Add("satuan_kecil", GetType(String))
        NamaTabel.Columns.Add("idgudang", GetType(Integer))


        ' is_promo is the only Boolean column and the last one added.
        NamaTabel.Columns.Add("is_promo", GetType(Boolean))

    End Sub
End Class
