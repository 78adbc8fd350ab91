' Configures the shared master_satuan list form at load time for one of many screens, chosen by
' the value of DariMana. Common setup runs first: form profile, tab order, grid styling and
' toolbar icons, with tsbDefault hidden by default. A single Select Case then sets the screen's
' search fields, sort choices, titles, visible buttons, removed tab pages and date range. Many
' branches also depend on module flags such as Modul_Hotel, Modul_BengkelMotor and Modul_Expedisi,
' and on JikabyPassAbaikanPerintahini. After the Select, the window caption is copied from
' LabelJudul and loadnya1(1) is called, so a branch must finish its control setup before that
' point; the stock branches can exit early and skip it.
Imports MySql.Data.MySqlClient
Partial Public Class master_satuan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form loads, before it is first shown. DariMana must already hold the screen
    ''' key at that moment, because every screen-specific choice below reads it.
    ''' </summary>
    Private Sub master_satuan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UbahProfileForm(Me)
        TabOrdernya(Me)
        module_fungsi.UbahDgv(DataGridView1)
        CentangLihatSemua()

        ' The same icon helper is applied to the toolbar buttons here. Branches below may reassign
        ' a button's icon or text, and because they run later they override these defaults, as the
        ' hotel screens do with tsbLihat.
        SkinToolStripBtn(tsbLihat, "cari.png")
        SkinToolStripBtn(tsbTambah, "tambah.png")
        SkinToolStripBtn(tsbEdit, "edit.png")
        SkinToolStripBtn(tsbRefresh, "refresh.png")
        SkinToolStripBtn(tsbHapus, "delete.png")
        SkinToolStripBtn(tsbDefault, "simpan.png")
        SkinToolStripBtn(tsbBayar, "sales.png")
        SkinToolStripBtn(tsbFirst, "first.png")
        SkinToolStripBtn(tsbPrev, "prev.png")
        SkinToolStripBtn(tsbLast, "last.png")
        SkinToolStripBtn(tsbNext, "next.png")
        SkinToolStripBtn(tsbExcel, "excel.png")
        SkinToolStripBtn(tsbPrintPreview, "printer.png")
        FungsiWaktu(False)
        ' tsbDefault starts hidden. Only setting_report, kasbank and gudang turn it back on, and
        ' the bayar/terima dana screens tie it to tsbEdit. A new screen that needs the button must
        ' set Visible = True in its own Case.
        tsbDefault.Visible = False

        ' Each Case configures one screen or a small family of screens, and further If tests on
        ' DariMana inside a shared Case pick the labels. Branches fill ToolStripComboBox1 before
        ' setting SelectedIndex = 0, and that order matters: selecting index 0 on an empty combo
        ' throws ArgumentOutOfRangeException.
        Select Case DariMana
            Case "barangjasa"
                ' Field names are passed as one comma-separated string. Other branches fill
                ' ToolStripComboBox1 with Items.Add instead, so the index selection on the next
                ' line depends on this call having filled that combo.
                IsiDataToolStrip("Kode,Nama,Barcode,Kategori,Keterangan,Keterangan 2,Keterangan 3,Keterangan 4")
                ToolStripComboBox1.SelectedIndex = 0
                IsiDataComboBox(cborder, "Kode,Nama,Kategori")
                ' cborder.Text picks the initial sort field by its label, so the text must match
                ' one of the names just passed to IsiDataComboBox. Here "Nama" is the second of
                ' "Kode,Nama,Kategori".
                cborder.Text = "Nama"
                RubahJudul("Daftar Barang & Jasa", "Item")
                ' HapusTabPage takes a comma-separated list of numbers, and each screen passes its
                ' own set. For example, it is "4,6,7" here but "3,4,5,6,7" for most report
                ' screens.
                HapusTabPage("4,6,7")
                ' cbSatuanMerger is made visible only in this branch.
                cbSatuanMerger.Visible = True
            Case "daftar_omzet_kasir"
                Combobox1Waktu()
                IsiDataToolStrip("Username")
                ToolStripComboBox1.SelectedIndex = 0
                RubahJudul("Daftar Omzet Kasir", "Daftar Omzet Kasir")
                ' The report-style screens call TambahEditHapus_VisibleFalse. A button a screen
                ' still needs, such as tsbEdit on the attendance screen, is changed after this
                ' call so that its setting is the last one applied.
                TambahEditHapus_VisibleFalse()

                Combobox1Waktu()
                HapusTabPage("3,4,5,6,7")

                cbWaktu.Checked = True

            Case "setting_report"
                tsbDefault.Visible = True
                tsbPrintPreview.Visible = False
                tsbExcel.Visible = False
                IsiDataToolStrip("Path,Kode")
                ToolStripComboBox1.SelectedIndex = 0
                RubahJudul("Setting Report", "Setting Report")
                Combobox1Waktu()
                HapusTabPage("3,4,5,6,7")
            ' kartustok and daftar_rekapstok share the unit lookup and the date setup below. They
            ' differ in search fields, sort fields, title and sort direction.
            Case "kartustok", "daftar_rekapstok"
                Combobox1Waktu()

                If DariMana = "kartustok" Then
                    ' This test reads ToolStripComboBox1.Text before the branch fills the combo.
                    ' The "ID Barang" path is therefore taken only when that text already held "ID
                    ' Barang" before this line ran.
                    If ToolStripComboBox1.Text = "ID Barang" Then
                        IsiDataToolStrip("ID Barang")
                    Else
                        IsiDataToolStrip("Kode Barang,Nama Barang,Barcode,Transaksi")
                    End If

                    IsiDataComboBox(cborder, "Kode Barang,Nama Barang,Barcode,Transaksi,Waktu")
                    RubahJudul("Kartu Stok", "Kartu Stok")
                    ' Kartu Stok opens with Waktu as the sort field and ComboBox4 set to DESC.
                    ' Rekap stok leaves ComboBox4 as it was.
                    cborder.Text = "Waktu"
                    ComboBox4.Text = "DESC"
                Else
                    IsiDataToolStrip("Kode Barang,Nama Barang,Barcode")
                    IsiDataComboBox(cborder, "Kode Barang,Nama Barang,Barcode")
                    RubahJudul("Rekap Stok", "Rekap Stok")
                End If
                ToolStripComboBox1.SelectedIndex = 0
                TambahEditHapus_VisibleFalse()
                Combobox1Waktu()
                HapusTabPage("6,7")
                ' Only nama_satuan is selected, so Item(0) in the loop below is the unit name.
                ' Rows are limited to aktif=1, status 3 and the idrec values in
                ' varString_IDGudang, and are sorted by name. varString_IDGudang is inserted into
                ' the SQL text as a ready comma-separated list.
                Dim sqlLoadSatuan As String = "SELECT nama_satuan FROM m_satuan WHERE aktif=1 AND `status`=3 and idrec in (" & varString_IDGudang & ") ORDER BY nama_satuan ASC"
                Dim dt As New DataTable
                LoadTable(sqlLoadSatuan, dt)
                ' If the connection flag reports failure, the whole Load exits here. For these two
                ' screens that skips the caption copy and the loadnya1(1) call at the end, and
                ' ComboBox2 gets no SEMUA entry.
                If SuksesKoneksi = False Then
                    Exit Sub
                End If
                ' SEMUA is added ahead of the unit names loaded here and is then chosen as the
                ' default ComboBox2 value.
                ComboBox2.Items.Add("SEMUA")
                For x As Integer = 0 To dt.Rows.Count - 1
                    ComboBox2.Items.Add(dt.Rows(x).Item(0))
                Next
                ComboBox2.Text = "SEMUA"
                cbWaktu.Checked = True
            ' The expiry and serial-number screens clear ComboBox1 instead of calling
            ' Combobox1Waktu. Its only choices are therefore the time columns added below.
            Case "expired_kadaluarsa", "daftar_expired", "serialnumber_imei"
                tsbDefault.Visible = False
                ComboBox1.Items.Clear()
                If DariMana = "serialnumber_imei" Then
                    RubahJudul("Serial Number IMEI", "Serial Number IMEI")
                    ComboBox1.Items.Add("Waktu Input")
                    ComboBox1.Items.Add("Waktu Terpakai")
                    ComboBox1.Text = "Waktu Input"
                    cborder.Text = "Waktu Input"
                    IsiDataToolStrip("Kode Barang,Nama Barang,Barcode,SN IMEI")

                    IsiDataComboBox(cborder, "Kode Barang,Nama Barang,Barcode,SN IMEI,Waktu Input,Waktu Terpakai")

                Else
                    RubahJudul("Expired Kadaluarsa", "Expired Kadaluarsa")
                    ComboBox1.Items.Add("Waktu Exp")
                    ComboBox1.Text = "Waktu Exp"
                    cborder.Text = "Waktu Exp"
                    IsiDataToolStrip("Kode Barang,Nama Barang,Barcode")

                    IsiDataComboBox(cborder, "Kode Barang,Nama Barang,Barcode,Waktu Input,Waktu Exp")
                End If
                ComboBox4.Text = "ASC"
                ' In bypass mode the default search field becomes Kode Barang instead of Nama
                ' Barang. Both names are in each list passed to IsiDataToolStrip above.
                If JikabyPassAbaikanPerintahini Then
                    ToolStripComboBox1.Text = "Kode Barang"
                Else
                    ToolStripComboBox1.Text = "Nama Barang"

                End If
                '..set date
                HapusTabPage("6,7")

                ' Only the Year and Month of these shifted dates are used, so the day of month
                ' from Now does not matter. The window runs from the 1st of last month to the last
                ' day of the month two ahead. For example, run in month 11: mindate is in month 10
                ' and maxdate in month 1 of the next year (AddMonths rolls the year), DaysInMonth
                ' returns 31, and the range ends on day 31 of month 1.
                Dim mindate As Date = Now.AddMonths(-1)
                Dim maxdate As Date = Now.AddMonths(2)
                Dim lastdate1 As Integer = Date.DaysInMonth(mindate.Year, mindate.Month)
                Dim lastdate2 As Integer = Date.DaysInMonth(maxdate.Year, maxdate.Month)
                ' The value is built as a "year/month/day" string and converted to Date implicitly
                ' by Visual Basic, so the conversion follows the current culture's date parsing.
                DateTimePicker1.Value = mindate.Year & "/" & mindate.Month & "/01"
                DateTimePicker2.Value = maxdate.Year & "/" & maxdate.Month & "/" & lastdate2
                ComboBox2.Text = "SEMUA"
                cbWaktu.Checked = True
            Case "daftar_fastmoving", "daftar_slowmoving"
                Combobox1Waktu()
                ' Hotel installations search by Nama Hotel only; other installations get item code
                ' and name.
                If Modul_Hotel Then
                    IsiDataToolStrip("Nama Hotel")
                Else
                    IsiDataToolStrip("Kode Barang,Nama Barang")

                End If
                ToolStripComboBox1.SelectedIndex = 0
                ' Rata2 is appended to cborder and chosen as the sort field. The two screens
                ' differ only in direction and title: DESC for fast moving and ASC for slow
                ' moving.
                cborder.Items.Add("Rata2")
                cborder.Text = "Rata2"
                If DariMana = "daftar_fastmoving" Then
                    ComboBox4.Text = "DESC"
                    RubahJudul("Fast Moving", "Fast Moving")

                Else
                    ComboBox4.Text = "ASC"
                    RubahJudul("Slow Moving", "Slow Moving")
                End If
                TambahEditHapus_VisibleFalse()
                Combobox1Waktu()
                HapusTabPage("3,4,5,6,7")
                ' The date range is the whole current calendar year, from 01/01 to 12/31 of the
                ' year that Format(Date.Now, "yyyy") returns.
                DateTimePicker1.Value = Format(Date.Now, "yyyy") & "/01/01"
                DateTimePicker2.Value = Format(Date.Now, "yyyy") & "/12/31"
                cbWaktu.Checked = True

            Case "laporan_kas", "laporan_bukubesar"
                Combobox1Waktu()
                If DariMana = "laporan_kas" Then
                    RubahJudul("Laporan Kas", "Laporan Kas")
                Else
                    RubahJudul("Laporan Buku Besar", "Laporan Buku Besar")
                End If
                If DariMana = "" Then
                    IsiDataToolStrip("Nama Biaya,Keterangan,Nota,Item,Armada,Plat No,Sopir")
                Else
                    IsiDataToolStrip("Kode Trx,Keterangan")

                End If
                ToolStripComboBox1.SelectedIndex = 0
                tsbPrintPreview.Visible = False
                cborder.Items.Add("Nama Biaya")
                cborder.Text = "Nama Biaya"
                TambahEditHapus_VisibleFalse()
                Combobox1Waktu()
                HapusTabPage("3,4,5,6")
                isiComboKasbank()

                cbWaktu.Checked = True
            ' Both hotel screens share the search fields Nama Kamar and Nama Customer. cborder
            ' defaults to index 0, Nama Kamar.
            Case "hotel_belum_checkout", "buku_besar_tamu_inap"
                Combobox1Waktu()
                IsiDataToolStrip("Nama Kamar,Nama Customer")
                ToolStripComboBox1.SelectedIndex = 0
                cborder.Items.Add("Nama Kamar")
                cborder.Items.Add("Nama Customer")
                cborder.SelectedIndex = 0

                Select Case DariMana
                    Case "hotel_belum_checkout"
                        rebuild_dt_kamar_belum_checkout()
                        RubahJudul("Kamar Belum Checkout", "Kamar Belum Checkout")
                        DateTimePicker1.Value = Format(Date.Now, "yyyy") & "/01/01"
                        DateTimePicker2.Value = Format(Date.Now, "yyyy") & "/12/31"

                        ComboBox1.Items.Add("Check In")
                        ComboBox1.Items.Add("Check Out")
                    Case "buku_besar_tamu_inap"
                        ' The ledger screen hides Label2 and DateTimePicker2 and sets both pickers
                        ' to the current moment. Both ends of the range therefore start out as the
                        ' same instant.
                        rebuild_dt_bukubesar_hotel()
                        RubahJudul("Buku Besar Tamu Inap", "Buku Besar Tamu Inap")
                        DateTimePicker1.Value = Date.Now
                        Label2.Visible = False
                        DateTimePicker2.Visible = False
                        DateTimePicker2.Value = Date.Now
                End Select
                TambahEditHapus_VisibleFalse()
                ' tsbLihat is relabelled Checkout and skinned again. This later SkinToolStripBtn
                ' call replaces the cari.png icon set at the top of Load.
                tsbLihat.Text = "Checkout"
                SkinToolStripBtn(tsbLihat, "login.png")
                HapusTabPage("3,4,5,6,7")
                cbWaktu.Checked = True
            Case "daftar_barangtidakterjual", "daftar_barangtidakterbeli"
                Combobox1Waktu()
                IsiDataToolStrip("Kode Barang,Nama Barang")
                ToolStripComboBox1.SelectedIndex = 0
                cborder.Items.Add("Kode Barang")
                cborder.Items.Add("Nama Barang")
                cborder.Text = "Nama Barang"
                ComboBox4.Text = "ASC"
                If DariMana = "daftar_barangtidakterjual" Then
                    ' These two screens set LabelJudul and Me.Text directly instead of using
                    ' RubahJudul. The caption is overwritten again from LabelJudul at the end of
                    ' Load, so the two stay in agreement.
                    LabelJudul.Text = "Daftar Barang Tidak Terjual"
                Else
                    LabelJudul.Text = "Daftar Barang Tidak Terbeli"

                End If
                Me.Text = LabelJudul.Text

                TambahEditHapus_VisibleFalse()
                HapusTabPage("3,4,6,7")
                DateTimePicker1.Value = Format(Date.Now, "yyyy") & "/01/01"
                DateTimePicker2.Value = Format(Date.Now, "yyyy") & "/12/31"
                cbWaktu.Checked = True
            Case "abensi_petugas_checkbox"
                Combobox1Waktu()
                IsiDataToolStrip("Kode,Nama")
                ' The field is selected by its text, "Nama", rather than by index, so that entry
                ' must exist in the list IsiDataToolStrip just built.
                ToolStripComboBox1.Text = "Nama"

                LabelJudul.Text = "Absensi Petugas"
                Me.Text = LabelJudul.Text

                TambahEditHapus_VisibleFalse()
                ' tsbEdit is made visible and relabelled Simpan after
                ' TambahEditHapus_VisibleFalse, so this screen's setting is the last one applied
                ' to that button.
                tsbEdit.Visible = True
                tsbEdit.Text = "Simpan"

                HapusTabPage("3,4,5,6,7")
                cbWaktu.Checked = True
            Case "koreksistok", "stokopname", "meter_listrik_kamar"
                Combobox1Waktu()
                If DariMana = "koreksistok" Then
                    ' Each of these three screens adds its own code field first, and Keterangan is
                    ' appended after it. SelectedIndex = 0 therefore lands on the screen's code
                    ' field (Kode Koreksi, Kode Opname or Kode Meter) when the list starts empty.
                    ToolStripComboBox1.Items.Add("Kode Koreksi")
                    RubahJudul("Daftar Koreksi Stok", "Koreksi Stok")
                ElseIf DariMana = "stokopname" Then
                    ToolStripComboBox1.Items.Add("Kode Opname")
                    RubahJudul("Daftar Stok Opname", "Stok Opname")
                ElseIf DariMana = "meter_listrik_kamar" Then
                    ToolStripComboBox1.Items.Add("Kode Meter")

                    ToolStripComboBox1.Items.Add("Nama Kamar")
                    RubahJudul("Daftar Meter Listrik", "Meter Listrik")
                End If
                ToolStripComboBox1.Items.Add("Keterangan")
                ToolStripComboBox1.SelectedIndex = 0
                tsbDefault.Visible = False
                HapusTabPage("3,4,5,6,7")
            Case "salesinvoice", "salesorder"
                Combobox1Waktu()
                IsiDataToolStrip("Kode Nota,Nama Customer,Kode Customer,Keterangan,User,Kode Barang,Nama Barang,Staff")
                ' In bypass mode the default search becomes Kode Customer, the third listed field;
                ' otherwise index 0 picks Kode Nota.
                If JikabyPassAbaikanPerintahini = False Then
                    ToolStripComboBox1.SelectedIndex = 0
                Else
                    ToolStripComboBox1.Text = "Kode Customer"
                End If

                If DariMana = "salesinvoice" Then
                    RubahJudul("Daftar Nota Jual", "Nota Jual")
                    ' Of these two screens, only the sales invoice screen shows tsbBayar.
                    tsbBayar.Visible = True
                ElseIf DariMana = "salesorder" Then
                    RubahJudul("Daftar Order Jual", "Nota Order")
                    tsbBayar.Visible = False
                End If
                HapusTabPage("3,4,5,6,7")
                tsbDefault.Visible = False
                ToolStriTotalBawah()
            Case "transaksihotel"
                Combobox1Waktu()
                IsiDataToolStrip("Kode Nota,Nama Customer,Nama Kamar,Keterangan,Sumber,Penerima")
                ToolStripComboBox1.SelectedIndex = 0

                RubahJudul("Daftar Nota Hotel", "Nota Hotel")
                HapusTabPage("3,4,5,7")
                tsbBayar.Visible = True
                ToolStriTotalBawah()
                tsbDefault.Visible = False
            Case "salesretur", "buyretur"
                Combobox1Waktu()
                ' The return screens build the search list by hand. Kode Nota comes first, then
                ' customer or supplier fields depending on direction, then the shared Keterangan,
                ' item and Staff fields. Index 0 picks Kode Nota when the list starts empty.
                ToolStripComboBox1.Items.Add("Kode Nota")
                If DariMana = "salesretur" Then
                    ToolStripComboBox1.Items.Add("Nama Customer")
                Else
                    ToolStripComboBox1.Items.Add("Nama Supplier")
                    ToolStripComboBox1.Items.Add("Nota Supplier")

                End If
                ToolStripComboBox1.Items.Add("Keterangan")

                ToolStripComboBox1.Items.Add("Kode Barang")
                ToolStripComboBox1.Items.Add("Nama Barang")
                ToolStripComboBox1.Items.Add("Staff")
                ToolStripComboBox1.SelectedIndex = 0
                If DariMana = "salesretur" Then
                    RubahJudul("Daftar Retur Jual", "Retur Jual")
                Else
                    RubahJudul("Daftar Retur Beli", "Retur Beli")
                End If
                HapusTabPage("3,4,5,6,7")
                tsbBayar.Visible = True
                tsbDefault.Visible = False
                ToolStriTotalBawah()
            Case "bayardana", "terimadana", "terimabayardana"
                Combobox1Waktu()
                IsiDataToolStrip("Kode Trx,Nama Kas,Kode Nota,Keterangan,Nomer ID,Nama ID")
                rebuild_dt_terimabayardana()
                tsbDefault.Text = "Simpan Check"
                ' tsbDefault is relabelled Simpan Check and follows tsbEdit.Available. Available
                ' reports the visibility set on tsbEdit itself, not whether the toolbar is on
                ' screen, so this button appears only when the edit button is available.
                tsbDefault.Visible = tsbEdit.Available
                cborder.Items.Add("Kode Trx")
                cborder.Items.Add("Nama Kas")
                ' Nama Biaya is offered as a sort field on all three screens, but as a search
                ' field only on bayardana, where it is added below.
                cborder.Items.Add("Nama Biaya")
                cborder.Items.Add("Kode Nota")
                cborder.Items.Add("Keterangan")
                cborder.Items.Add("Nomer ID")
                cborder.Items.Add("Nama ID")
                cborder.Items.Add("Waktu")
                cborder.Text = "Waktu"
                If DariMana = "bayardana" Then
                    ToolStripComboBox1.Items.Add("Nama Biaya")
                    RubahJudul("Daftar Bayar Dana", "Bayar Dana")
                Else
                    RubahJudul("Daftar Terima Dana", "Terima Dana")
                End If
                ' In bypass mode no index is set here, so the search field keeps whatever text it
                ' held before.
                If JikabyPassAbaikanPerintahini = False Then
                    ToolStripComboBox1.SelectedIndex = 0
                End If
                HapusTabPage("3,4,6")
                isiComboKasbank()
                ToolStriTotalBawah()
            Case "buyinvoice", "buyorder"
                Combobox1Waktu()
                IsiDataToolStrip("Kode Nota,Nama Supplier,Keterangan,Nota Supplier,Kode Barang,Nama Barang,Staff")

                ToolStripComboBox1.SelectedIndex = 0

                If DariMana = "buyinvoice" Then
                    RubahJudul("Daftar Nota Beli", "Nota Beli")

                Else
                    RubahJudul("Daftar Order Beli", "Order Beli")

                End If
                HapusTabPage("3,4,5,6,7")
                tsbBayar.Visible = True
                tsbDefault.Visible = False
                ToolStriTotalBawah()
            Case "satuan", "jurnal_umum", "kamarhotel", "sumberkamarhotel"
                ' These four master lists share one layout. jurnal_umum also adds Waktu to
                ' ComboBox1 and uses No Jurnal; the others search and sort by Nama.
                If DariMana = "satuan" Then
                    IsiDataToolStrip("Nama,Keterangan")
                    IsiDataComboBox(cborder, "Nama,Keterangan")
                    cborder.Text = "Nama"
                    RubahJudul("Daftar Satuan", "Satuan")
                ElseIf DariMana = "jurnal_umum" Then
                    ComboBox1.Items.Add("Waktu")
                    ComboBox1.Text = "Waktu"

                    IsiDataToolStrip("No Jurnal,Keterangan")
                    IsiDataComboBox(cborder, "No Jurnal,Keterangan")
                    cborder.Text = "No Jurnal"
                    RubahJudul("Jurnal Umum", "Jurnal Umum")
                ElseIf DariMana = "kamarhotel" Then
                    IsiDataToolStrip("Nama,Keterangan")
                    IsiDataComboBox(cborder, "Nama,Keterangan")
                    cborder.Text = "Nama"
                    RubahJudul("Daftar Kamar", "Kamar")
                ElseIf DariMana = "sumberkamarhotel" Then
                    IsiDataToolStrip("Nama,Keterangan")

                    IsiDataComboBox(cborder, "Nama,Keterangan")
                    cborder.Text = "Nama"
                    RubahJudul("Daftar Sumber Kamar", "Sumber")
                End If
                ToolStripComboBox1.SelectedIndex = 0

                HapusTabPage("3,4,6,7")
            Case "coa_chartofaccount"
                IsiDataToolStrip("Nama,Kode,Klasifikasi,Jenis")
                IsiDataComboBox(cborder, "Nama,Kode,Klasifikasi,Jenis")
                cborder.Text = "Nama"

                ToolStripComboBox1.SelectedIndex = 0

                RubahJudul("Chart of Account", "Chart of Account")
                HapusTabPage("3,4,6,7")
            Case "master_grup_barangjasa", "daftar_user", "masterksg"

                If DariMana = "master_grup_barangjasa" Then
                    IsiDataToolStrip("Nama,Keterangan")
                    IsiDataComboBox(cborder, "Nama,Keterangan")
                    cborder.Text = "Nama"
                    RubahJudul("Grup Barang", "Grup Barang")
                ElseIf DariMana = "daftar_user" Then
                    IsiDataToolStrip("Username,Keterangan")
                    IsiDataComboBox(cborder, "Username,Keterangan")
                    cborder.Text = "Username"
                    RubahJudul("User Account", "User Account")
                ElseIf DariMana = "masterksg" Then
                    IsiDataToolStrip("Nama,Keterangan")
                    ToolStripComboBox1.SelectedIndex = 0
                    IsiDataComboBox(cborder, "Nama,Keterangan")
                    cborder.Text = "Nama"
                    RubahJudul("Daftar KSG", "KSG")
                End If
                ToolStripComboBox1.SelectedIndex = 0

                HapusTabPage("3,4,6,7")
            Case "daftar_servis_mendatang"
                ' ComboBox1 is cleared before Waktu is added, so Waktu is its single time column.
                ComboBox1.Items.Clear()
                ComboBox1.Items.Add("Waktu")
                ComboBox1.Text = "Waktu"


                IsiDataToolStrip("Nama Customer,Plat Nomer")
                ToolStripComboBox1.SelectedIndex = 0
                RubahJudul("Daftar Servis Mendatang", "Servis Mendatang")
                HapusTabPage("3,4,5,6,7")
                TambahEditHapus_VisibleFalse()
            Case "daftar_minstok", "daftar_overstok"

                IsiDataToolStrip("Nama Barang,Kode Barang")
                ToolStripComboBox1.SelectedIndex = 0
                IsiDataComboBox(cborder, "Nama Barang,Kode Barang")
                cborder.Text = "Nama Barang"

                If DariMana = "daftar_minstok" Then
                    RubahJudul("Daftar Min Stok", "Min Stok")

                Else
                    RubahJudul("Daftar Over Stok", "Over Stok")

                End If

                ' The min/over stock screens also drop tab 2, besides 3, 4, 6 and 7, and do no
                ' date setup.
                HapusTabPage("2,3,4,6,7")
                TambahEditHapus_VisibleFalse()
            Case "daftar_ulangtahun"
                ' Vehicle-workshop installations can also search by Plat Nomer.
                If Modul_BengkelMotor Then
                    IsiDataToolStrip("Nama Customer,Kode Customer,Plat Nomer")

                Else
                    IsiDataToolStrip("Nama Customer,Kode Customer")

                End If
                ToolStripComboBox1.SelectedIndex = 0
                ' The birthday list uses Tgl Lhr both as the ComboBox1 time column and as the
                ' cborder text. It removes tab pages 2 through 7.
                ComboBox1.Items.Add("Tgl Lhr")
                ComboBox1.Text = "Tgl Lhr"
                cborder.Text = "Tgl Lhr"
                RubahJudul("Daftar Ulang Tahun", "Daftar Ulang Tahun")
                HapusTabPage("2,3,4,5,6,7")
                TambahEditHapus_VisibleFalse()

            Case "history_jual_detail", "history_beli_detail"
                Combobox1Waktu()
                ' The history screens show status labels 7 to 12. Labels 4, 7, 9 and 11 get
                ' captions below that differ between sales and purchases, for example "Tot
                ' RJ(Awal) Rp." versus "Tot RB(Awal) Rp.".
                ToolStripStatusLabel7.Visible = True
                ToolStripStatusLabel8.Visible = True
                ToolStripStatusLabel9.Visible = True
                ToolStripStatusLabel10.Visible = True
                ToolStripStatusLabel11.Visible = True
                ToolStripStatusLabel12.Visible = True
                If DariMana = "history_jual_detail" Then
                    If Modul_BengkelMotor Then
                        IsiDataToolStrip("Nama Customer,Kode Customer,Plat Nomer,Kode Barang,Nama Barang,Kode Nota,Sales")


                    Else
                        'Kode Barang,Kategori Barang dihilangkan
                        If Modul_Hotel = False Then
                            IsiDataToolStrip("Nama Customer,Kode Customer,Kode Barang,Nama Barang,Kode Nota,User,Sales")
                            HapusTabPage("3,4,5,6,7")
                        Else
                            IsiDataToolStrip("Nama Customer,Kode Customer,Nama Kamar,Kode Nota,Sumber,Petugas 1,Petugas 2,User")
                            HapusTabPage("3,4,5,7")
                        End If
                    End If
                    ' The doubled "&&" makes a Windows Forms label show one ampersand instead of
                    ' treating & as a mnemonic prefix. The caption step at the end of Load undoes
                    ' the doubling for the window title.
                    RubahJudul("History Jual && Retur", "History Jual && Retur")
                    ToolStripStatusLabel4.Text = "Tot Jual Rp."
                    ToolStripStatusLabel7.Text = "Tot RJ(Awal) Rp."
                    ToolStripStatusLabel9.Text = "Tot RJ(Ganti) Rp."
                Else
                    IsiDataToolStrip("Nama Supplier,Kode Supplier,Kode Barang,Nama Barang,Kode Nota,Sales")
                    RubahJudul("History Beli && Retur", "History Beli && Retur")
                    HapusTabPage("3,4,5,6,7")
                    ToolStripStatusLabel4.Text = "Tot Beli Rp."
                    ToolStripStatusLabel7.Text = "Tot RB(Awal) Rp."
                    ToolStripStatusLabel9.Text = "Tot RB(Ganti) Rp."
                End If
                ToolStripStatusLabel11.Text = "Tot Akhir Rp."
                ToolStripComboBox1.SelectedIndex = 0

                TambahEditHapus_VisibleFalse()
                ToolStriTotalBawah()

            Case "daftar_piutang", "daftar_hutang"
                ' The labels come from the screen key. daftar_piutang gives search fields "Nama
                ' Customer,Kode Customer" and title "Daftar Piutang"; daftar_hutang gives "Nama
                ' Supplier,Kode Supplier" and "Daftar Hutang".
                Dim labelsupsus As String = ""
                Dim labelPiuHut As String = ""

                If DariMana = "daftar_piutang" Then
                    labelsupsus = "Customer"
                    labelPiuHut = "Piutang"
                Else
                    labelsupsus = "Supplier"
                    labelPiuHut = "Hutang"
                End If
                IsiDataToolStrip("Nama " & labelsupsus & ",Kode " & labelsupsus)
                ToolStripComboBox1.SelectedIndex = 0
                tsbBayar.Visible = True
                RubahJudul("Daftar " & labelPiuHut, "Daftar " & labelPiuHut)
                HapusTabPage("3,4,5,6,7")
                TambahEditHapus_VisibleFalse()
                ToolStripStatusLabel4.Text = "     Total Kurang Bayar Rp."
                ' The total label starts at "0", and both labels are made visible here, before
                ' loadnya1 runs.
                ToolStripStatusLabel6.Text = "0"
                ToolStripStatusLabel4.Visible = True
                ToolStripStatusLabel6.Visible = True
            Case "daftar_cicilan"
                ' The party label is fixed to Customer. The search fields are therefore Nama
                ' Customer and Kode Customer, and the title is "Daftar Cicilan Customer".
                Dim labelsupsus As String = ""
                labelsupsus = "Customer"

                IsiDataToolStrip("Nama " & labelsupsus & ",Kode " & labelsupsus)
                ToolStripComboBox1.SelectedIndex = 0
                tsbBayar.Visible = True
                tsbBayar.Text = "Bayar Cicilan"
                RubahJudul("Daftar Cicilan " & labelsupsus, "Daftar Cicilan " & labelsupsus)
                HapusTabPage("2,3,4,5,6,7")
                TambahEditHapus_VisibleFalse()
                ToolStripStatusLabel4.Text = "     Total Kurang Cicilan Rp."
                ToolStripStatusLabel6.Text = "0"
                ToolStripStatusLabel4.Visible = True
                ToolStripStatusLabel6.Visible = True

            Case "biaya"
                IsiDataToolStrip("Nama,Keterangan")
                ToolStripComboBox1.SelectedIndex = 0
                IsiDataComboBox(cborder, "Nama,Keterangan")
                cborder.Text = "Nama"
                RubahJudul("Daftar Biaya dan Akun", "Akun")
                HapusTabPage("3,4,6,7")
            Case "klasfikasi_akuntansi"
                IsiDataToolStrip("Nama,Jenis")
                ToolStripComboBox1.SelectedIndex = 0
                IsiDataComboBox(cborder, "Nama,Jenis")
                cborder.Text = "Nama"
                RubahJudul("Daftar Klasifikasi Akun", "Klasifikasi Akun")
                HapusTabPage("3,4,6,7")
            Case "tipekendaraan", "jeniskendaraan", "gudang", "kasbank"
                ' Nama is added first for all four screens, so SelectedIndex = 0 below selects it
                ' when the list starts empty. The second field depends on the screen.
                ToolStripComboBox1.Items.Add("Nama")
                If DariMana = "tipekendaraan" Then
                    ToolStripComboBox1.Items.Add("Induk Kategori")
                    IsiDataComboBox(cborder, "Nama,Induk Kategori")
                    cborder.Text = "Nama"
                    RubahJudul("Daftar Model Kendaraan", "Model Kendaraan")
                ElseIf DariMana = "gudang" Or DariMana = "kasbank" Or DariMana = "jeniskendaraan" Then
                    ToolStripComboBox1.Items.Add("Keterangan")
                    IsiDataComboBox(cborder, "Nama,Keterangan")
                    cborder.Text = "Nama"
                    If DariMana = "gudang" Then
                        RubahJudul("Daftar Gudang", "Gudang")
                    ElseIf DariMana = "kasbank" Then
                        RubahJudul("Daftar Kas Bank", "Kas Bank")
                    ElseIf DariMana = "jeniskendaraan" Then
                        ' With Modul_Expedisi the category list is titled as armada types;
                        ' otherwise it is titled as model categories.
                        If Modul_Expedisi Then
                            RubahJudul("Daftar Jenis Armada", "Jenis Armada")
                        Else
                            RubahJudul("Daftar Kategori Model", "Kategori Model")
                        End If

                    End If

                    ' Of these four screens, only kasbank and gudang show tsbDefault.
                    If DariMana = "kasbank" Or DariMana = "gudang" Then
                        tsbDefault.Visible = True
                    End If

                End If
                ToolStripComboBox1.SelectedIndex = 0

                HapusTabPage("3,4,6,7")

            Case "jabatan"
                IsiDataToolStrip("Nama,Keterangan")
                ToolStripComboBox1.SelectedIndex = 0
                IsiDataComboBox(cborder, "Nama,Keterangan")
                cborder.Text = "Nama"
                RubahJudul("Daftar Jabatan", "Jabatan")
                HapusTabPage("3,4,6,7")
            Case "warning_stnk", "warning_kir"
                Combobox1Waktu()
                ' JamServer, not the local clock, anchors the warning window. The window runs from
                ' that time to three months later.
                DateTimePicker1.Value = JamServer
                DateTimePicker2.Value = JamServer.AddMonths(3)
                IsiDataToolStrip("Kode,Nama,No Plat")
                ToolStripComboBox1.SelectedIndex = 0
                IsiDataComboBox(cborder, "Kode,Nama,No Plat")
                cborder.Text = "Nama"
                If DariMana = "warning_stnk" Then
                    RubahJudul("Warning STNK", "Warning STNK")
                Else
                    RubahJudul("Warning KIR", "Warning KIR")
                End If
                HapusTabPage("3,4,6,7")
            Case "customer", "supplier", "pegawai", "daftar_armada"
                If DariMana = "daftar_armada" Then
                    IsiDataToolStrip("Kode,Nama,No Plat,Keterangan1")
                    IsiDataComboBox(cborder, "Kode,Nama,No Plat,Keterangan1")
                Else
                    ' The person lists offer thirteen search fields but only five sort fields.
                    IsiDataToolStrip("Kode,Nama,Alamat,Kota,Telp1,Telp2,Telp3,Handphone,Email,NPWP,Keterangan1,Keterangan2,Keterangan3")
                    IsiDataComboBox(cborder, "Kode,Nama,Alamat,Kota,Keterangan1")
                End If
                If DariMana = "customer" Then
                    ' For a customer list in a vehicle-workshop installation, IsiDataToolStrip is
                    ' called a second time with the plate, frame and engine number fields, after
                    ' the general customer fields.
                    If Modul_BengkelMotor Then
                        IsiDataToolStrip("No Plat,No Rangka,No Mesin")
                    End If
                End If
                cborder.Text = "Nama"
                If DariMana = "pegawai" Then
                    ' Jabatan is appended to both the search and sort lists after they are filled,
                    ' making it the last entry of each.
                    ToolStripComboBox1.Items.Add("Jabatan")
                    cborder.Items.Add("Jabatan")
                End If
                ToolStripComboBox1.SelectedIndex = 0
                If DariMana = "customer" Then
                    RubahJudul("Daftar Customer", "Customer")
                ElseIf DariMana = "supplier" Then
                    RubahJudul("Daftar Supplier", "Supplier")
                ElseIf DariMana = "pegawai" Then
                    RubahJudul("Daftar Pegawai", "Pegawai")
                ElseIf DariMana = "daftar_armada" Then
                    RubahJudul("Daftar Armada", "Armada")
                End If
                HapusTabPage("4,6,7")
                If DariMana = "daftar_armada" Or DariMana = "supplier" Then
                    tsbDefault.Visible = False
                End If
        End Select
        ' Copies the title into the window caption, turning each "&&" back into "&" because a form
        ' caption does not use mnemonic prefixes. For example, "History Jual && Retur" becomes
        ' "History Jual & Retur".
        Me.Text = LabelJudul.Text.Replace("&&", "&")
        ' The first load runs only after all the setup above, so it sees the screen's search
        ' field, sort settings and date range. A DariMana value with no matching Case reaches this
        ' call with only the common setup.
        loadnya1(1)

    End Sub

End Class
