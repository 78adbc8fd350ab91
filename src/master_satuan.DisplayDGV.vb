Imports MySql.Data.MySqlClient
Partial Public Class master_satuan
    Inherits Form

    ''' <summary>
    ''' Lays out DataGridView1 for the list named by DariMana. It first hides idrec when present and
    ''' leaves if the grid has no columns. Each Case then sets headers, display positions, formats,
    ''' alignment and visibility for its list. Some cases also write totals to the status bar or
    ''' append a TOTAL row to dtMaster. After the Select, one loop sets AllCells sizing and
    ''' read-only on every column, and the dana lists get check_manual made editable again. It reads
    ''' the grid's current columns and dtMaster, so it belongs after the list's data has been
    ''' loaded.
    ''' </summary>
    Public Sub DisplayDGV()
        ' This is checked with IsNothing because not every list returns idrec. It runs before the
        ' empty check below, so it also applies to a grid with no columns.
        If Not IsNothing(DataGridView1.Columns("idrec")) Then
            ' The column is only hidden and stays in the grid, so code that reads Cells("idrec")
            ' from the current row still gets its value. The stock movement menu handler reads it
            ' that way.
            DataGridView1.Columns("idrec").Visible = False
        Else
        End If

        ' A grid with no columns has nothing to arrange, and every named lookup below would fail,
        ' so the method leaves before the Select.
        If DataGridView1.Columns.Count > 0 Then
        Else
            ' Leaving here also skips the auto-size and read-only loop and the check_manual step
            ' at the end, and leaves every status label untouched.
            Exit Sub
        End If

        ' Each Case expects the result set for its DariMana. Unguarded Columns("...") lookups
        ' return Nothing for a missing name, so a missing column stops the method with an error
        ' partway through the layout. Positions are applied one call at a time, and DataGridView
        ' shifts the other columns when one moves, so the order of the calls matters as well as
        ' the numbers.
        Select Case DariMana
            ' The unit list passes literal positions 0 to 3 and never assigns NilaiDisplayIndex,
            ' so whatever value that field held from an earlier call is left as it was.
            Case "satuan"
                ' nama_satuan and keterangan are generic column names shared by many lists, so the
                ' same field is headed as a unit, room, source, group, warehouse, account or path
                ' depending on the case.
                AturDGVNamadanIndex("nama_satuan", "Nama Satuan", 0)
                AturDGVNamadanIndex("keterangan", "Keterangan", 1)
                ' In a custom date format, '/' and ':' stand for the culture's date and time
                ' separators. Where the separator is '-', dd/MM/yyyy shows as dd-MM-yyyy.
                AturDGVNamadanIndex("waktu_input", "Waktu Input", 2, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", 3, "dd/MM/yyyy HH:mm:ss")

            ' kamarhotel, sumberkamarhotel and master_grup_barangjasa repeat the unit layout
            ' column for column, and only the first header differs. A column change in one of
            ' these cases is not picked up by the others.
            Case "kamarhotel"
                AturDGVNamadanIndex("nama_satuan", "Nama Kamar", 0)
                AturDGVNamadanIndex("keterangan", "Keterangan", 1)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", 2, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", 3, "dd/MM/yyyy HH:mm:ss")

            Case "sumberkamarhotel"
                AturDGVNamadanIndex("nama_satuan", "Nama Sumber", 0)
                AturDGVNamadanIndex("keterangan", "Keterangan", 1)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", 2, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", 3, "dd/MM/yyyy HH:mm:ss")

            ' STNK and KIR use the same five columns. Only the headers of the two date columns
            ' differ.
            Case "warning_stnk", "warning_kir"
                ' Both warning lists use literal positions 0 to 4, so their order does not depend
                ' on NilaiDisplayIndex.
                AturDGVNamadanIndex("kode", "Kode Armada", 0)
                AturDGVNamadanIndex("nama", "Nama Armada", 1)
                AturDGVNamadanIndex("plat_nomer", "Plat Nomer", 2)
                If DariMana = "warning_stnk" Then
                    ' These date columns show the year first and no time, unlike the input and
                    ' edit times elsewhere, which carry hours, minutes and seconds.
                    AturDGVNamadanIndex("tanggal_armada", "Tanggal STNK", 3, "yyyy/MM/dd")
                    AturDGVNamadanIndex("waktu", "J.Tempo STNK", 4, "yyyy/MM/dd")
                Else
                    AturDGVNamadanIndex("tanggal_armada", "Tanggal KIR", 3, "yyyy/MM/dd")
                    AturDGVNamadanIndex("waktu", "J.Tempo KIR", 4, "yyyy/MM/dd")
                End If

            ' Fast and slow moving items share one layout with literal positions, so the two
            ' result sets must carry the same column names.
            Case "daftar_fastmoving", "daftar_slowmoving"

                ' idbarang is hidden but kept in the grid, so its value can still be read from the
                ' row.
                DataGridView1.Columns("idbarang").HeaderText = "idbarang"
                DataGridView1.Columns("idbarang").Visible = False


                ' With the hotel module the list shows only the room name for kode, nama and
                ' satuan. nama keeps position 1, and the totals still start at 3.
                If Not Modul_Hotel Then
                    AturDGVNamadanIndex("kode", "Kode Barang", 0)
                    AturDGVNamadanIndex("nama", "Nama Barang", 1)
                    AturDGVNamadanIndex("satuan", "Satuan", 2)
                Else
                    AturDGVNamadanIndex("nama", "Nama Kamar", 1)
                End If
                ' Total Jual and Rata Jual Per Hari use the same number format as every other
                ' amount in this method and are right-aligned further down.
                AturDGVNamadanIndex("totaljual", "Total Jual", 3, "#,0.###")
                AturDGVNamadanIndex("rata_jual_perhari", "Rata Jual Per Hari", 4, "#,0.###")

                ' The first and last sale times are shown with date and time to the second.
                AturDGVNamadanIndex("startjual", "Awal Jual", 5, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("endjual", "Terakhir Jual", 6, "dd/MM/yyyy HH:mm:ss")

                ' Alignment is set separately from AturDGVNamadanIndex, which is given only the
                ' name, header, position and format here.
                DataGridView1.Columns("totaljual").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("rata_jual_perhari").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' The cash report places fifteen columns at literal positions 1 to 14, with the ID
            ' columns hidden.
            Case "laporan_kas"

                ' Both ID columns stay in the grid while hidden, so their values remain in each
                ' row.
                DataGridView1.Columns("idkasbank").Visible = False
                DataGridView1.Columns("idbiaya").Visible = False
                ' Without the expedition module these four columns are hidden. They still get
                ' positions 7 to 10 below, so Saldo to Akhir keep positions 11 to 14 either way.
                If Not Modul_Expedisi Then
                    DataGridView1.Columns("nama_item").Visible = False
                    DataGridView1.Columns("armada1").Visible = False
                    DataGridView1.Columns("armada2").Visible = False
                    DataGridView1.Columns("sopir").Visible = False
                End If

                ' The calls in this case pass literal numbers instead of PenambahDisplayIndex, so
                ' the order is fixed by those numbers.
                NilaiDisplayIndex = 0
                ' In a custom date format '-' is a literal character, so unlike '/' this separator
                ' does not change with the culture. A value on 5 March 2024 shows as 2024-03-05.
                AturDGVNamadanIndex("waktu", "Waktu", 1, "yyyy-MM-dd")
                AturDGVNamadanIndex("kode_trx", "Kode", 2)
                AturDGVNamadanIndex("kasbank", "Bank", 3)
                AturDGVNamadanIndex("nama_biaya", "Biaya", 4)
                AturDGVNamadanIndex("keterangan", "Keterangan", 5)
                AturDGVNamadanIndex("kode_nota", "Nota", 6)
                AturDGVNamadanIndex("nama_item", "Item", 7)
                AturDGVNamadanIndex("armada1", "Armada", 8)
                AturDGVNamadanIndex("armada2", "Plat No", 9)
                AturDGVNamadanIndex("sopir", "Sopir", 10)

                ' Opening balance, in, out and closing balance keep positions 11 to 14 and are
                ' right-aligned just below.
                AturDGVNamadanIndex("saldo_sebelum", "Saldo", 11, "#,0.###")
                AturDGVNamadanIndex("masuk", "Masuk", 12, "#,0.###")
                AturDGVNamadanIndex("keluar", "Keluar", 13, "#,0.###")
                AturDGVNamadanIndex("akhir", "Akhir", 14, "#,0.###")
                ' Amount columns are right-aligned so their digits line up in the grid.
                DataGridView1.Columns("saldo_sebelum").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("masuk").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("keluar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("akhir").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' The general ledger report names only its first three columns. Every other column is
            ' treated as a number.
            Case "laporan_bukubesar"
                NilaiDisplayIndex = 0
                ' Waktu, Kode and Keterangan take literal positions 0 to 2.
                AturDGVNamadanIndex("waktu", "Waktu", 0, "yyyy-MM-dd")
                AturDGVNamadanIndex("kode_trx", "Kode", 1)
                AturDGVNamadanIndex("keterangan", "Keterangan", 2)
                ' Columns(dd) counts collection positions, not the display positions set above.
                ' The first three columns of the result set must therefore be the text columns,
                ' and every column from the fourth on is formatted and right-aligned as a number.
                For dd As Integer = 3 To DataGridView1.Columns.Count - 1
                    ' For a result set of 7 columns, dd runs from 3 to 6 and four columns get the
                    ' number format. With exactly 3 columns the loop body does not run.
                    DataGridView1.Columns(dd).DefaultCellStyle.Format = "#,0.###"
                    DataGridView1.Columns(dd).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Next

            ' The not-yet-checked-out hotel list hides its IDs and internal fields, then places
            ' every other column through PenambahDisplayIndex.
            Case "hotel_belum_checkout"

                ' The header is set before the column is hidden, so it only shows if another part
                ' of the code makes idkamar visible again.
                DataGridView1.Columns("idkamar").HeaderText = "idbarang"
                DataGridView1.Columns("idkamar").Visible = False
                ' This column is hidden, not removed. For this source the Lihat Nota handler reads
                ' Cells("id_reftrx") and Cells("kode_nota") from the current row, and the
                ' CellPainting handler merges repeated values in this list.
                DataGridView1.Columns("id_reftrx").Visible = False
                DataGridView1.Columns("kode_customer").Visible = False
                DataGridView1.Columns("urutan").Visible = False
                DataGridView1.Columns("totalkeluar").Visible = False
                DataGridView1.Columns("totalterima").Visible = False
                DataGridView1.Columns("checkout").Visible = False
                DataGridView1.Columns("tanggal_checkout").Visible = False


                ' The position counter is reset so this list starts at the first display position
                ' whatever the previous list left in NilaiDisplayIndex.
                NilaiDisplayIndex = 0
                ' Checkbox-style flag columns come first, before the dates and amounts.
                AturDGVNamadanIndex("lunas", "Lunas", PenambahDisplayIndex)
                AturDGVNamadanIndex("check_manual", "Check", PenambahDisplayIndex)

                AturDGVNamadanIndex("selesai_checkin", "C.In", PenambahDisplayIndex)
                AturDGVNamadanIndex("selesai_checkout", "C.Out", PenambahDisplayIndex)

                ' Stay dates show only the day, with no time part.
                AturDGVNamadanIndex("tanggal_in", "Tanggal In", PenambahDisplayIndex, "dd/MM/yyyy")
                AturDGVNamadanIndex("tanggal_out", "Tanggal Out", PenambahDisplayIndex, "dd/MM/yyyy")

                AturDGVNamadanIndex("kode_nota", "Kode Nota", PenambahDisplayIndex)
                AturDGVNamadanIndex("nama_customer", "Nama Customer", PenambahDisplayIndex)
                AturDGVNamadanIndex("nama_kamar", "Nama Kamar", PenambahDisplayIndex)
                AturDGVNamadanIndex("hari", "Durasi", PenambahDisplayIndex)
                ' Tariff, discounts and totals all get the number format here and are
                ' right-aligned in the block below.
                AturDGVNamadanIndex("harga", "Tarif", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("diskon_persen", "Disc %", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("diskon_rupiah", "Disc Rp.", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("total", "Total", PenambahDisplayIndex, "#,0.###")

                ' The note column sits between the line total and the invoice total.
                AturDGVNamadanIndex("catatan", "Catatan", PenambahDisplayIndex)
                AturDGVNamadanIndex("total_nota", "Total Nota", PenambahDisplayIndex, "#,0.###")

                AturDGVNamadanIndex("totalbayar", "Bayar", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("kurangbayar", "Kurang Bayar", PenambahDisplayIndex, "#,0.###")

                ' The stay length is centred, while money columns are right-aligned.
                DataGridView1.Columns("hari").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView1.Columns("harga").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("diskon_persen").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("diskon_rupiah").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("total_nota").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                DataGridView1.Columns("totalbayar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("kurangbayar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' The item group list reuses the unit columns, with nama_satuan headed as the group
            ' name.
            Case "master_grup_barangjasa"
                AturDGVNamadanIndex("nama_satuan", "Nama Grup", 0)
                AturDGVNamadanIndex("keterangan", "Keterangan", 1)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", 2, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", 3, "dd/MM/yyyy HH:mm:ss")

            ' The user list is reset to position 0 and starts with the active flag.
            Case "daftar_user"
                NilaiDisplayIndex = 0
                ' password9 is only hidden, so it stays in the row data.
                DataGridView1.Columns("password9").Visible = False
                ' NilaiDisplayIndex has just been set to 0, so aktif is placed first.
                AturDGVNamadanIndex("aktif", "Aktif", NilaiDisplayIndex)
                ' From the second column on, positions come from PenambahDisplayIndex.
                AturDGVNamadanIndex("username9", "Username", PenambahDisplayIndex)
                AturDGVNamadanIndex("keterangan", "Keterangan", PenambahDisplayIndex)

                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")

            ' The KSG model list hides three columns and places the rest after a reset of
            ' NilaiDisplayIndex.
            Case "masterksg"
                DataGridView1.Columns("aktif").Visible = False
                DataGridView1.Columns("status").Visible = False
                ' komisi is hidden, and the alignment set on it further down has no visible
                ' effect.
                DataGridView1.Columns("komisi").Visible = False
                NilaiDisplayIndex = 0
                ' The first column takes the literal position 0, and the next ones use
                ' PenambahDisplayIndex.
                AturDGVNamadanIndex("nama_satuan", "Model KSG", 0)
                AturDGVNamadanIndex("fasilitas", "Fasilitas", PenambahDisplayIndex)
                AturDGVNamadanIndex("keterangan", "Keterangan", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                DataGridView1.Columns("komisi").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' These five stock lists share one case and branch inside on DariMana, each with its
            ' own column set.
            Case "kartustok", "expired_kadaluarsa", "daftar_expired", "serialnumber_imei", "daftar_rekapstok"

                ' The reset applies to every branch below, so each of the five lists starts from
                ' 0.
                NilaiDisplayIndex = 0
                ' The stock card hides its four ID columns. idrec was already hidden at the top of
                ' the method when present.
                If DariMana = "kartustok" Then
                    DataGridView1.Columns("idbarang").Visible = False
                    DataGridView1.Columns("idrec").Visible = False
                    DataGridView1.Columns("idgudang").Visible = False
                    DataGridView1.Columns("id_reftrx").Visible = False

                    ' Kode Barang takes the literal position 0, and the following columns use
                    ' PenambahDisplayIndex.
                    AturDGVNamadanIndex("kode_barang", "Kode Barang", 0)
                    AturDGVNamadanIndex("nama_barang", "Nama Barang", PenambahDisplayIndex)
                    AturDGVNamadanIndex("waktu", "Waktu", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                    AturDGVNamadanIndex("kode_transaksi", "Kode Trx", PenambahDisplayIndex)
                    ' The four stock quantities are formatted as numbers and right-aligned below,
                    ' while Satuan is centred.
                    AturDGVNamadanIndex("awal", "Awal", PenambahDisplayIndex, "#,0.###")
                    AturDGVNamadanIndex("masuk", "Masuk", PenambahDisplayIndex, "#,0.###")
                    AturDGVNamadanIndex("keluar", "Keluar", PenambahDisplayIndex, "#,0.###")
                    AturDGVNamadanIndex("akhir", "Akhir", PenambahDisplayIndex, "#,0.###")
                    AturDGVNamadanIndex("satuan", "Satuan", PenambahDisplayIndex)
                    AturDGVNamadanIndex("nama_gudang", "Nama Gudang", PenambahDisplayIndex)

                    DataGridView1.Columns("awal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    DataGridView1.Columns("masuk").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    DataGridView1.Columns("keluar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    DataGridView1.Columns("akhir").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    DataGridView1.Columns("satuan").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                ElseIf DariMana = "daftar_rekapstok" Then
                    ' The stock summary uses kodebarang, without an underscore, unlike the stock
                    ' card's kode_barang, so the two result sets differ in that name.
                    AturDGVNamadanIndex("kodebarang", "Kode Barang", 0)
                    AturDGVNamadanIndex("nama_barang", "Nama Barang", PenambahDisplayIndex)
                    AturDGVNamadanIndex("barcode", "Barcode", PenambahDisplayIndex)
                    ' These four take the grid, alignment and auto-size mode as arguments instead
                    ' of setting alignment separately. The auto-size mode given here is replaced
                    ' by the loop after the Select.
                    AturDGVNamadanIndex_Regen(DataGridView1, "awal", "Awal", PenambahDisplayIndex, "#,0.###", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleRight)
                    AturDGVNamadanIndex_Regen(DataGridView1, "masuk", "Masuk", PenambahDisplayIndex, "#,0.###", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleRight)
                    AturDGVNamadanIndex_Regen(DataGridView1, "keluar", "Keluar", PenambahDisplayIndex, "#,0.###", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleRight)
                    AturDGVNamadanIndex_Regen(DataGridView1, "akhir", "Akhir", PenambahDisplayIndex, "#,0.###", True, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewContentAlignment.MiddleRight)
                    AturDGVNamadanIndex("nama_satuan", "Satuan", PenambahDisplayIndex)
                    AturDGVNamadanIndex("nama_gudang", "Nama Gudang", PenambahDisplayIndex)
                    ' The status and ID columns are hidden after the visible columns are placed.
                    DataGridView1.Columns("status1").Visible = False
                    DataGridView1.Columns("idrec").Visible = False
                    DataGridView1.Columns("idgudang").Visible = False
                    DataGridView1.Columns("idrec").Visible = False

                ElseIf DariMana = "expired_kadaluarsa" Or DariMana = "daftar_expired" Then
                    ' Both expiry lists share the same columns: code, name, quantity, the two
                    ' dates and the input and edit times.
                    AturDGVNamadanIndex("kode_barang", "Kode Barang", 0)
                    AturDGVNamadanIndex("nama_barang", "Nama Barang", PenambahDisplayIndex)

                    AturDGVNamadanIndex("qty", "Qty", PenambahDisplayIndex, "#,0.###")
                    DataGridView1.Columns("qty").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                    ' Manufacture and expiry dates show only the day. The input and edit times
                    ' below carry the time as well.
                    AturDGVNamadanIndex("manufaktur_date", "Manufakture Date", PenambahDisplayIndex, "dd/MM/yyyy")
                    AturDGVNamadanIndex("expired_date", "Expired Date", PenambahDisplayIndex, "dd/MM/yyyy")

                    AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                    AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")

                ElseIf DariMana = "serialnumber_imei" Then
                    ' menuLihat_Daftar_SNIMEI opens a new window with DariMana set to
                    ' serialnumber_imei, so the list it shows is laid out by this branch.
                    DataGridView1.Columns("sn_imei2").Visible = False
                    DataGridView1.Columns("idbarang").Visible = False
                    AturDGVNamadanIndex("kode_barang", "Kode Barang", 0)
                    AturDGVNamadanIndex("nama_barang", "Nama Barang", PenambahDisplayIndex)

                    ' Only sn_imei1 is shown, and sn_imei2 was hidden just above.
                    AturDGVNamadanIndex("sn_imei1", "SN IMEI", PenambahDisplayIndex)
                    AturDGVNamadanIndex("sn_aktif", "SN Aktif", PenambahDisplayIndex)
                    AturDGVNamadanIndex("jenis", "Sumber", PenambahDisplayIndex)

                    AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                    AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                    AturDGVNamadanIndex("waktu_terpakai", "Waktu Terpakai", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                End If
                ' Only daftar_expired calls TambahEditHapus_VisibleFalse. expired_kadaluarsa uses
                ' the same columns without this call.
                If DariMana = "daftar_expired" Then
                    TambahEditHapus_VisibleFalse()
                End If

            ' Minimum and overstock lists share literal positions 0 to 4 and hide idbarang.
            Case "daftar_minstok", "daftar_overstok"
                DataGridView1.Columns("idbarang").Visible = False

                AturDGVNamadanIndex("kode", "Kode Barang", 0)
                AturDGVNamadanIndex("nama", "Nama Barang", 1)

                ' The minimum, maximum and total stock are numbers and are right-aligned below.
                AturDGVNamadanIndex("min_stok", "Min", 2, "#,0.###")
                AturDGVNamadanIndex("max_stok", "Max", 3, "#,0.###")
                AturDGVNamadanIndex("stok_total", "Stok Total", 4, "#,0.###")

                DataGridView1.Columns("min_stok").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("max_stok").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("stok_total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            Case "daftar_piutang", "daftar_hutang"

                ' The same layout serves receivables and payables, and only the party label in the
                ' headers changes.
                Dim caption As String = ""
                If DariMana = "daftar_piutang" Then
                    caption = "Customer"
                Else
                    caption = "Supplier"
                End If
                ' The reset and the literal 0 in the next call both put Lunas in the first
                ' position.
                NilaiDisplayIndex = 0
                AturDGVNamadanIndex("lunas", "Lunas", 0)

                ' PPN is shown in the receivables and payables lists only with the hotel module.
                ' Without it the column is hidden.
                If Modul_Hotel Then
                    AturDGVNamadanIndex("is_ppn", "PPN", PenambahDisplayIndex)
                Else
                    ' Without the hotel module is_ppn is hidden, so it must still be present in
                    ' the result set.
                    DataGridView1.Columns("is_ppn").Visible = False
                End If

                ' For daftar_hutang these headers read "Kode Supplier" and "Nama Supplier"; for
                ' daftar_piutang, "Kode Customer" and "Nama Customer".
                AturDGVNamadanIndex("kode", "Kode " & caption, PenambahDisplayIndex)
                AturDGVNamadanIndex("nama", "Nama " & caption, PenambahDisplayIndex)
                AturDGVNamadanIndex("kode_nota", "Kode Nota", PenambahDisplayIndex)
                ' The note date is shown without a time.
                AturDGVNamadanIndex("waktu", "Waktu", PenambahDisplayIndex, "dd/MM/yyyy")


                ' Grand total, paid and outstanding amounts are right-aligned in the lines that
                ' follow.
                AturDGVNamadanIndex("grand_total_after", "Grand Total", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("total_bayar", "Total Bayar", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("kurangbayar", "Kurang Bayar", PenambahDisplayIndex, "#,0.###")
                DataGridView1.Columns("grand_total_after").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("total_bayar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("kurangbayar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ' Both IDs stay in the grid while hidden. The Lihat Nota handler reads id_reftrx
                ' from the current row for these sources.
                DataGridView1.Columns("id_suppcust").Visible = False
                DataGridView1.Columns("id_reftrx").Visible = False

                ' This total is the sum of kurangbayar, the outstanding amount, over all rows. It
                ' is shown only when rows exist.
                If dtMaster.Rows.Count > 0 Then
                    ' The empty filter sums every row in dtMaster, not only the rows the grid
                    ' shows. The result is converted to Double, so at least one kurangbayar must
                    ' be non-null, because an all-null sum comes back as DBNull.
                    Dim hasilTotal As Double = dtMaster.Compute("sum(kurangbayar)", "")
                    ' ToolStripStatusLabel6 is also written by the history, document and dana
                    ' lists, so its text shows whichever of these was laid out last with rows.
                    ToolStripStatusLabel6.Text = Format(hasilTotal, "#,0.###")
                End If

            ' The attendance list names only kode and nama here. Its other columns keep their
            ' default headers, and the final loop centres any whose name holds '/' or '-'.
            Case "abensi_petugas_checkbox"

                NilaiDisplayIndex = 0
                ' kode takes the literal position 0, and nama follows through
                ' PenambahDisplayIndex.
                AturDGVNamadanIndex("kode", "Kode", 0)
                AturDGVNamadanIndex("nama", "Nama", PenambahDisplayIndex)

            ' Unsold and unpurchased item lists share three columns: code, name and unit.
            Case "daftar_barangtidakterjual", "daftar_barangtidakterbeli"

                NilaiDisplayIndex = 0
                AturDGVNamadanIndex("kode", "Kode Barang", 0)
                AturDGVNamadanIndex("nama", "Nama Barang", PenambahDisplayIndex)
                AturDGVNamadanIndex("satuan", "Satuan", PenambahDisplayIndex)

            ' The guest ledger hides its internal columns and places the rest through
            ' PenambahDisplayIndex, in the order of the calls below.
            Case "buku_besar_tamu_inap"

                DataGridView1.Columns("kode_customer").Visible = False
                DataGridView1.Columns("idkamar").Visible = False
                DataGridView1.Columns("diskon_persen").Visible = False
                DataGridView1.Columns("diskon_rupiah").Visible = False
                DataGridView1.Columns("urutan").Visible = False
                DataGridView1.Columns("checkout").Visible = False
                DataGridView1.Columns("tanggal_checkout").Visible = False
                DataGridView1.Columns("totalkeluar").Visible = False
                ' id_reftrx stays in the grid while hidden. The Lihat Nota handler reads it for
                ' this source, and the CellPainting handler merges repeated values in this list.
                DataGridView1.Columns("id_reftrx").Visible = False

                NilaiDisplayIndex = 0
                ' Lunas takes position 0 after the reset.
                AturDGVNamadanIndex("lunas", "Lunas", 0)

                AturDGVNamadanIndex("check_manual", "Check", PenambahDisplayIndex)

                AturDGVNamadanIndex("selesai_checkin", "C.In", PenambahDisplayIndex)
                AturDGVNamadanIndex("selesai_checkout", "C.Out", PenambahDisplayIndex)

                AturDGVNamadanIndex("nama_kamar", "Nama Kamar", PenambahDisplayIndex)
                AturDGVNamadanIndex("nama_customer", "Nama Customer", PenambahDisplayIndex)

                ' Check-in and check-out dates here show the year first, while the
                ' not-yet-checked-out list shows the day first.
                AturDGVNamadanIndex("tanggal_in", "Check In", PenambahDisplayIndex, "yyyy/MM/dd")
                AturDGVNamadanIndex("tanggal_out", "Check Out", PenambahDisplayIndex, "yyyy/MM/dd")
                AturDGVNamadanIndex("hari", "Durasi", PenambahDisplayIndex)
                AturDGVNamadanIndex("harga", "Harga", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("total", "Total", PenambahDisplayIndex, "#,0.###")

                AturDGVNamadanIndex("kode_nota", "Kode Nota", PenambahDisplayIndex)
                AturDGVNamadanIndex("total_nota", "Total Nota", PenambahDisplayIndex, "#,0.###")

                ' totalterima is headed as the amount paid on the note, next to the outstanding
                ' amount.
                AturDGVNamadanIndex("totalterima", "Bayar Nota", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("kurangbayar", "Kurang Bayar", PenambahDisplayIndex, "#,0.###")

                AturDGVNamadanIndex("sumber", "Sumber", PenambahDisplayIndex)
                AturDGVNamadanIndex("keterangan1", "Catatan", PenambahDisplayIndex)
                ' The payment date shows only the day, year first.
                AturDGVNamadanIndex("tanggal_lunas", "Waktu Bayar", PenambahDisplayIndex, "yyyy/MM/dd")
                AturDGVNamadanIndex("petugas1", "Petugas CI", PenambahDisplayIndex)
                AturDGVNamadanIndex("petugas2", "Petugas CO", PenambahDisplayIndex)

                ' Money columns are right-aligned and the stay length is centred, as in the
                ' not-yet-checked-out list.
                DataGridView1.Columns("harga").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                DataGridView1.Columns("total_nota").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("totalterima").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("kurangbayar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                DataGridView1.Columns("hari").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' The upcoming service list passes no format for its two date columns, so they show in
            ' the grid's default date format.
            Case "daftar_servis_mendatang"

                NilaiDisplayIndex = 0
                AturDGVNamadanIndex("nama_customer", "Nama Customer", PenambahDisplayIndex)
                AturDGVNamadanIndex("plat_nomer", "Plat Nomer", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu", "Waktu Datang Terakhir", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu_mendatang", "Waktu Mendatang", PenambahDisplayIndex)
                ' The two odometer readings get the number format but no alignment setting.
                AturDGVNamadanIndex("km_sekarang", "KM Terakhir", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("km_mendatang", "KM Mendatang", PenambahDisplayIndex, "#,0.###")

            Case "daftar_ulangtahun"

                NilaiDisplayIndex = 0
                ' NilaiDisplayIndex has just been set to 0, so kode is placed first.
                AturDGVNamadanIndex("kode", "Kode Customer", NilaiDisplayIndex)
                AturDGVNamadanIndex("nama", "Nama Customer", PenambahDisplayIndex)

                ' plat_nomer is shown only with the motorcycle workshop module and hidden
                ' otherwise, so the result set must carry it in both cases.
                If Modul_BengkelMotor Then
                    AturDGVNamadanIndex("plat_nomer", "Plat Nomer", PenambahDisplayIndex)
                Else
                    DataGridView1.Columns("plat_nomer").Visible = False
                End If

                ' The birth date is shown day first, without a time.
                AturDGVNamadanIndex("tgl_lahir", "Tanggal Lahir", PenambahDisplayIndex, "dd/MM/yyyy")

            ' Sales and purchase history share one case. Which columns appear depends on DariMana
            ' and on the hotel, expedition and workshop modules. The CellPainting handler also
            ' merges repeated values for both sources.
            Case "history_jual_detail", "history_beli_detail"
                NilaiDisplayIndex = 0
                ' These IDs are hidden but kept. The Lihat Nota handler reads id_reftrx from the
                ' current row for both history sources.
                DataGridView1.Columns("id_reftrx").Visible = False
                DataGridView1.Columns("id_suppcust").Visible = False
                DataGridView1.Columns("qty_satuan").Visible = False
                DataGridView1.Columns("hbeli").Visible = False
                DataGridView1.Columns("idbarang").Visible = False

                ' The paid flag is the first column in both histories.
                AturDGVNamadanIndex("lunas", "Lunas", PenambahDisplayIndex)

                ' The hotel-only columns are placed only for hotel sales history. In every other
                ' combination is_ppn is hidden, so is_ppn must exist in both result sets.
                If DariMana = "history_jual_detail" And Modul_Hotel Then
                    AturDGVNamadanIndex("selesai_checkout", "C.Out", PenambahDisplayIndex)
                    AturDGVNamadanIndex("is_ppn", "PPN", PenambahDisplayIndex)
                    AturDGVNamadanIndex("id_jeniskendaraan", "MU", PenambahDisplayIndex)
                    AturDGVNamadanIndex("sumber", "Sumber", PenambahDisplayIndex)
                Else
                    DataGridView1.Columns("is_ppn").Visible = False
                    If DariMana = "history_beli_detail" And Modul_Hotel Then
                        ' With the hotel module on, the purchase history must carry the hotel
                        ' columns, which are hidden here without a guard.
                        DataGridView1.Columns("id_jeniskendaraan").Visible = False
                        DataGridView1.Columns("sumber").Visible = False
                        DataGridView1.Columns("selesai_checkout").Visible = False
                    Else
                        ' These columns appear only in some history result sets, hence the guards.
                        ' In the hotel purchase branch above, the same three columns are hidden
                        ' without a guard, so they must exist there.
                        If Not IsNothing(DataGridView1.Columns("selesai_checkout")) Then
                            DataGridView1.Columns("selesai_checkout").Visible = False
                        End If
                        If Not IsNothing(DataGridView1.Columns("id_jeniskendaraan")) Then
                            DataGridView1.Columns("id_jeniskendaraan").Visible = False
                        End If
                        If Not IsNothing(DataGridView1.Columns("sumber")) Then
                            DataGridView1.Columns("sumber").Visible = False
                        End If
                    End If
                End If

                ' Purchase history carries plat_nomer and km_sekarang as well, and they are hidden
                ' without a guard.
                If DariMana = "history_beli_detail" Then
                    DataGridView1.Columns("plat_nomer").Visible = False
                    DataGridView1.Columns("km_sekarang").Visible = False
                End If

                ' The date column shows only the day.
                AturDGVNamadanIndex("waktu", "Waktu", PenambahDisplayIndex, "dd/MM/yyyy")
                ' darimana is both a visible column and the filter field for the totals at the end
                ' of this case. Its values such as 'JUAL' and 'RJ AWAL' are matched exactly there.
                AturDGVNamadanIndex("darimana", "Sumber", PenambahDisplayIndex)
                DataGridView1.Columns("darimana").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


                If DariMana = "history_jual_detail" Then
                    ' Sales history places the note code and customer columns. Purchase history
                    ' places the same fields under supplier headers in the Else branch.
                    AturDGVNamadanIndex("kode_nota", "Kode Nota", PenambahDisplayIndex)
                    AturDGVNamadanIndex("kode_customer", "Kode Cust", PenambahDisplayIndex)
                    AturDGVNamadanIndex("nama_customer", "Nama Customer", PenambahDisplayIndex)
                    If Modul_Expedisi Then
                        ' The fleet and driver columns are placed only for sales with the
                        ' expedition module. Otherwise this case does not set their visibility.
                        AturDGVNamadanIndex("armada", "Armada", PenambahDisplayIndex)
                        AturDGVNamadanIndex("sopir", "Sopir", PenambahDisplayIndex)
                    End If

                    ' The workshop columns are placed only for sales. For purchases they were
                    ' hidden earlier in this case.
                    If Modul_BengkelMotor Then
                        AturDGVNamadanIndex("plat_nomer", "Plat Nomer", PenambahDisplayIndex)
                        AturDGVNamadanIndex("km_sekarang", "KM Datang", PenambahDisplayIndex, "#,0.###")
                        DataGridView1.Columns("km_sekarang").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End If

                Else
                    ' Purchase history reuses the kode_customer and nama_customer columns for the
                    ' supplier.
                    AturDGVNamadanIndex("kode_nota", "Kode Nota", PenambahDisplayIndex)
                    AturDGVNamadanIndex("kode_customer", "Kode Supp", PenambahDisplayIndex)
                    AturDGVNamadanIndex("nama_customer", "Nama Supplier", PenambahDisplayIndex)
                End If

                If Not Modul_Hotel Then
                    ' With the hotel module on, sales is neither placed nor hidden here.
                    AturDGVNamadanIndex("sales", "Sales", PenambahDisplayIndex)
                End If

                If Not Modul_Hotel Then

                    ' jenis, kode_barang and total_diskon all follow var_cb_history_kolom_jenis.
                    ' They are still given a position, so the columns after them keep the same
                    ' order whether they are shown or not.
                    DataGridView1.Columns("jenis").Visible = var_cb_history_kolom_jenis
                    ' Because the visibility is set first, a column hidden by the flag still
                    ' receives its display position.
                    AturDGVNamadanIndex("jenis", "Jenis", PenambahDisplayIndex)
                    DataGridView1.Columns("kode_barang").Visible = var_cb_history_kolom_jenis
                    AturDGVNamadanIndex("kode_barang", "Kode Item", PenambahDisplayIndex)
                    AturDGVNamadanIndex("nama_barang", "Nama Item", PenambahDisplayIndex)

                Else
                    ' With the hotel module on, sales history shows stay dates and the room name
                    ' in nama_barang. Purchase history hides the date columns and keeps
                    ' nama_barang as an item name.
                    If DariMana = "history_jual_detail" Then
                        ' tanggal_checkout is shown with the time to the second, while the stay
                        ' dates show only the day.
                        AturDGVNamadanIndex("tanggal_in", "Tanggal In", PenambahDisplayIndex, "dd/MM/yyyy")
                        AturDGVNamadanIndex("tanggal_out", "Tanggal Out", PenambahDisplayIndex, "dd/MM/yyyy")
                        AturDGVNamadanIndex("tanggal_checkout", "Checkout", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                        AturDGVNamadanIndex("nama_barang", "Nama Kamar", PenambahDisplayIndex)
                    Else
                        DataGridView1.Columns("tanggal_in").Visible = False
                        DataGridView1.Columns("tanggal_out").Visible = False
                        DataGridView1.Columns("tanggal_checkout").Visible = False
                        ' The item name column is placed for hotel purchases under the header Nama
                        ' Barang.
                        AturDGVNamadanIndex("nama_barang", "Nama Barang", PenambahDisplayIndex)
                    End If
                End If

                ' Quantity is centred, unlike prices and totals, which are right-aligned.
                AturDGVNamadanIndex("qty", "Qty", PenambahDisplayIndex, "#,0.###")
                DataGridView1.Columns("qty").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' Unit is shown for non-hotel lists and for hotel purchases. Hotel sales have no
                ' unit column placed.
                If Not Modul_Hotel Then
                    ' The unit column is placed only in the non-hotel branch or for hotel purchase
                    ' history.
                    AturDGVNamadanIndex("satuan", "Sat", PenambahDisplayIndex)
                    DataGridView1.Columns("satuan").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                Else
                    If DariMana = "history_beli_detail" Then
                        AturDGVNamadanIndex("satuan", "Sat", PenambahDisplayIndex)
                        DataGridView1.Columns("satuan").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End If
                End If

                ' The price columns are placed in a fixed order: price, total before discount,
                ' total discount and grand total.
                AturDGVNamadanIndex("harga", "Harga", PenambahDisplayIndex, "#,0.###")
                DataGridView1.Columns("harga").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                AturDGVNamadanIndex("tot_before_diskon", "Total", PenambahDisplayIndex, "#,0.###")
                DataGridView1.Columns("tot_before_diskon").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("total_diskon").Visible = var_cb_history_kolom_jenis

                AturDGVNamadanIndex("total_diskon", "Tot Disc", PenambahDisplayIndex, "#,0.###")
                DataGridView1.Columns("total_diskon").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ' grand_total is the field that the status bar totals below add up.
                AturDGVNamadanIndex("grand_total", "Grand Total", PenambahDisplayIndex, "#,0.###")
                DataGridView1.Columns("grand_total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                ' Cost and profit are placed only for sales history, and only when
                ' Umum_var_bisalihatprofit_dipenjualan allows it. Otherwise total_beli and
                ' total_profit are left as they are here.
                If DariMana = "history_jual_detail" And Umum_var_bisalihatprofit_dipenjualan Then
                    ' Modal and Profit come right after the grand total when the flag allows them.
                    AturDGVNamadanIndex("total_beli", "Modal", PenambahDisplayIndex, "#,0.###")
                    DataGridView1.Columns("total_beli").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    AturDGVNamadanIndex("total_profit", "Profit", PenambahDisplayIndex, "#,0.###")
                    DataGridView1.Columns("total_profit").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If

                If Modul_Hotel And DariMana = "history_jual_detail" Then
                    ' The check-in and check-out staff columns are placed only for hotel sales
                    ' history.
                    AturDGVNamadanIndex("petugas1", "Petugas CI", PenambahDisplayIndex)
                    AturDGVNamadanIndex("petugas2", "Petugas CO", PenambahDisplayIndex)
                Else
                    If Modul_Hotel And DariMana = "history_beli_detail" Then
                        ' For hotel purchase history both staff columns are hidden without a
                        ' guard, so they must exist in that result set.
                        DataGridView1.Columns("petugas1").Visible = False
                        DataGridView1.Columns("petugas2").Visible = False
                    Else
                        ' petugas1 and petugas2 may be absent outside the hotel module, so they
                        ' are checked before being hidden.
                        If Not IsNothing(DataGridView1.Columns("petugas1")) Then
                            DataGridView1.Columns("petugas1").Visible = False
                        End If
                        If Not IsNothing(DataGridView1.Columns("petugas2")) Then
                            DataGridView1.Columns("petugas2").Visible = False
                        End If
                    End If
                End If

                ' The user column is the last one placed in this case.
                AturDGVNamadanIndex("kode_user", "User", PenambahDisplayIndex)

                ' The four totals are filled only when the list has rows. On an empty list the
                ' status labels keep their previous text.
                If dtMaster.Rows.Count > 0 Then
                    ' All four start at 0. On the sales path they are filled from JUAL, RJ AWAL
                    ' and RJ GANTI sums.
                    Dim jual As Double = 0
                    Dim rawal As Double = 0
                    Dim rganti As Double = 0
                    Dim akhir As Double = 0
                    If DariMana = "history_jual_detail" Then
                        ' The filtered Compute yields DBNull when no row matches, for example a
                        ' history with no 'RJ GANTI' rows. antiNullNumber turns that into a number
                        ' so the arithmetic below still works.
                        jual = antiNullNumber(dtMaster.Compute("sum(grand_total)", "darimana='JUAL'"))
                        rawal = antiNullNumber(dtMaster.Compute("sum(grand_total)", "darimana='RJ AWAL'"))
                        rganti = antiNullNumber(dtMaster.Compute("sum(grand_total)", "darimana='RJ GANTI'"))
                    Else
                        ' For purchase history the same variables hold the BELI, RB AWAL and RB
                        ' GANTI sums, so jual is the purchase total on this path.
                        jual = antiNullNumber(dtMaster.Compute("sum(grand_total)", "darimana='BELI'"))
                        rawal = antiNullNumber(dtMaster.Compute("sum(grand_total)", "darimana='RB AWAL'"))
                        rganti = antiNullNumber(dtMaster.Compute("sum(grand_total)", "darimana='RB GANTI'"))
                    End If
                    ' Returned goods are taken off and their replacements added back. Example:
                    ' JUAL 1,000,000, RJ AWAL 200,000 and RJ GANTI 50,000 give 850,000.
                    akhir = (jual - rawal) + rganti

                    ' These hold the same four figures that go to the status bar. They are only
                    ' updated when the list has rows, so an empty list keeps the previous values.
                    sp_totjual = jual
                    ' sp_totjual and the other three fields keep the figures after the method
                    ' returns, beside the status bar text.
                    sp_totreturawal = rawal
                    sp_totreturganti = rganti
                    sp_totakhir = akhir

                    ' "#,0.###" groups thousands and keeps at most three decimals, rounding the
                    ' rest. With a culture that uses ',' and '.', 1234567.1256 shows as
                    ' 1,234,567.126 and 0 shows as 0. The separators follow the current culture.
                    ToolStripStatusLabel6.Text = Format(jual, "#,0.###")
                    ' Labels 8, 10 and 12 are written only by this case, so other lists leave them
                    ' showing their last history totals.
                    ToolStripStatusLabel8.Text = Format(rawal, "#,0.###")
                    ToolStripStatusLabel10.Text = Format(rganti, "#,0.###")
                    ToolStripStatusLabel12.Text = Format(akhir, "#,0.###")

                End If

            ' The vehicle type list hides komisi and then still gives it a position and a number
            ' format.
            Case "tipekendaraan"
                DataGridView1.Columns("komisi").Visible = False
                NilaiDisplayIndex = 0
                ' nama_satuan is placed first through NilaiDisplayIndex, which has just been reset
                ' to 0.
                AturDGVNamadanIndex("nama_satuan", "Model Kendaraan", NilaiDisplayIndex)
                AturDGVNamadanIndex("komisi", "Komisi %", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("nama_induk", "Induk Kategori", PenambahDisplayIndex)
                AturDGVNamadanIndex("keterangan", "Kode Model", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")

            ' The cost account list starts with the account type at position 0, followed by the
            ' account name.
            Case "biaya"
                DataGridView1.Columns("komisi").Visible = False
                NilaiDisplayIndex = 0
                AturDGVNamadanIndex("jenisakun", "Jenis", 0)
                AturDGVNamadanIndex("nama_satuan", "Nama Akun", PenambahDisplayIndex)
                AturDGVNamadanIndex("komisi", "Komisi %", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("keterangan", "Keterangan", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")

            ' The accounting classification list hides komisi and the parent ID before placing its
            ' columns.
            Case "klasfikasi_akuntansi"
                DataGridView1.Columns("komisi").Visible = False
                DataGridView1.Columns("id_induk").Visible = False
                NilaiDisplayIndex = 0
                AturDGVNamadanIndex("nama_satuan", "Klasifikasi", 0)
                AturDGVNamadanIndex("jenis", "Jenis", PenambahDisplayIndex)

                AturDGVNamadanIndex("keterangan", "Keterangan", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")

            ' The chart of accounts hides the same two columns and places the account code first.
            Case "coa_chartofaccount"
                DataGridView1.Columns("komisi").Visible = False
                DataGridView1.Columns("id_induk").Visible = False
                NilaiDisplayIndex = 0
                AturDGVNamadanIndex("kode", "Kode Akun", 0)
                AturDGVNamadanIndex("nama_satuan", "Nama Akun", PenambahDisplayIndex)
                AturDGVNamadanIndex("jenis", "Jenis", PenambahDisplayIndex)

                AturDGVNamadanIndex("klasifikasi", "Klasifikasi", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")

            ' The instalment list hides its ID and the instalment payment number, then places the
            ' flag and note columns first.
            Case "daftar_cicilan"
                DataGridView1.Columns("idrec").Visible = False
                DataGridView1.Columns("bayar_cicilan_ke").Visible = False
                NilaiDisplayIndex = 0
                AturDGVNamadanIndex("lunas", "Lunas", 0)
                AturDGVNamadanIndex("kode_nota", "Kode Nota", PenambahDisplayIndex)
                AturDGVNamadanIndex("kode_customer", "Kode Cust", PenambahDisplayIndex)
                AturDGVNamadanIndex("nama_customer", "Nama Customer", PenambahDisplayIndex)
                ' The note, instalment and payment dates show only the day.
                AturDGVNamadanIndex("waktu_nota", "Waktu Nota", PenambahDisplayIndex, "dd/MM/yyyy")
                AturDGVNamadanIndex("rupiah_cicilan", "Cicilan Rp", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("total_cicilan", "Total Cicil", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("cicilan_ke", "Cicilan Ke", PenambahDisplayIndex)
                AturDGVNamadanIndex("charge_persen", "Charge %", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("charge_rupiah", "Charge Rp", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("total_harus_cicil", "Harus Cicil Rp", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("kurangbayar", "Total Kurang Cicil Rp", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("waktu_cicil", "Waktu Cicil", PenambahDisplayIndex, "dd/MM/yyyy")
                AturDGVNamadanIndex("waktu_bayar", "Waktu Bayar Cicilan", PenambahDisplayIndex, "dd/MM/yyyy")
                ' Money columns are right-aligned, while the instalment total and sequence number
                ' are centred.
                DataGridView1.Columns("total_harus_cicil").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("rupiah_cicilan").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("kurangbayar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("total_cicilan").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView1.Columns("cicilan_ke").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView1.Columns("charge_persen").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("charge_rupiah").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' The first header depends on the expedition module: fleet type with it, model
            ' category without it.
            Case "jeniskendaraan"
                DataGridView1.Columns("komisi").Visible = False
                NilaiDisplayIndex = 0

                If Modul_Expedisi Then
                    AturDGVNamadanIndex("nama_satuan", "Jenis Armada", 0)
                Else
                    AturDGVNamadanIndex("nama_satuan", "Kategori Model", 0)
                End If
                AturDGVNamadanIndex("komisi", "Komisi %", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("keterangan", "Keterangan", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")

            ' The general journal shows the time with seconds and the debit and credit totals,
            ' with no alignment set for them.
            Case "jurnal_umum"
                NilaiDisplayIndex = 0
                AturDGVNamadanIndex("waktu", "Waktu", 0, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("kode_jurnal", "Kode Jurnal", PenambahDisplayIndex)
                AturDGVNamadanIndex("keterangan", "Keterangan", PenambahDisplayIndex)
                AturDGVNamadanIndex("tot_debit", "Debit", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("tot_kredit", "Kredit", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")

            ' The warehouse list places the active and default flags first, then the name.
            Case "gudang"
                NilaiDisplayIndex = 0
                AturDGVNamadanIndex("aktif", "Aktif", 0)
                AturDGVNamadanIndex("default_pakai", "Default", PenambahDisplayIndex)
                AturDGVNamadanIndex("nama_satuan", "Nama Gudang", PenambahDisplayIndex)
                AturDGVNamadanIndex("keterangan", "Keterangan", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                ' gudang and kasbank make every column read-only here. The loop after the Select
                ' does the same for every list except the attendance one.
                For ke As Integer = 0 To DataGridView1.Columns.Count - 1
                    ' The loop after the Select sets ReadOnly on every column again, so this
                    ' per-case loop repeats that work.
                    DataGridView1.Columns(ke).ReadOnly = True
                Next

            ' The cash and bank list shows a charge percentage in komisi and the balance in total.
            Case "kasbank"
                NilaiDisplayIndex = 0
                AturDGVNamadanIndex("aktif", "Aktif", 0)
                AturDGVNamadanIndex("default_pakai", "Default", PenambahDisplayIndex)
                AturDGVNamadanIndex("nama_satuan", "Nama KasBank", PenambahDisplayIndex)
                AturDGVNamadanIndex("komisi", "Charge %", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("keterangan", "Keterangan", PenambahDisplayIndex)
                ' total is headed Saldo here and right-aligned, while the charge is centred.
                AturDGVNamadanIndex("total", "Saldo", PenambahDisplayIndex, "#,0.###")
                DataGridView1.Columns("total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("komisi").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")

                For ke As Integer = 0 To DataGridView1.Columns.Count - 1
                    DataGridView1.Columns(ke).ReadOnly = True
                Next

            ' The position list repeats the unit layout with a different first header.
            Case "jabatan"
                NilaiDisplayIndex = 0
                AturDGVNamadanIndex("nama_satuan", "Nama Jabatan", 0)
                AturDGVNamadanIndex("keterangan", "Keterangan", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")

            ' The report settings list heads keterangan as the code and nama_satuan as the path.
            Case "setting_report"
                DataGridView1.Columns("idrec").Visible = False
                NilaiDisplayIndex = 0
                ' Aktif takes the first position through PenambahDisplayIndex right after the
                ' reset.
                AturDGVNamadanIndex("aktif", "Aktif", PenambahDisplayIndex)
                AturDGVNamadanIndex("default_pakai", "Pakai", PenambahDisplayIndex)
                AturDGVNamadanIndex("keterangan", "Kode", PenambahDisplayIndex)
                AturDGVNamadanIndex("nama_satuan", "Path", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")

            ' The cashier turnover list adds a totals row, then places fixed columns followed by
            ' one column per dtHasilKB row.
            Case "daftar_omzet_kasir"

                ' The TOTAL row is added to dtMaster itself, not drawn on the grid. It sorts and
                ' filters with the data, and any later Compute over dtMaster counts it. The
                ' Rows.Count check means an empty list gets no TOTAL row.
                If dtMaster.Rows.Count > 0 Then
                    ' A row from NewRow has the table's schema but stays outside the table until
                    ' Rows.Add.
                    Dim drNew As DataRow
                    drNew = dtMaster.NewRow
                    drNew("waktu") = ""
                    ' username9 carries the text TOTAL, which marks this row in the grid.
                    drNew("username9") = "TOTAL"
                    ' Each sum is taken before Rows.Add below, so the totals row never counts
                    ' itself. For count_nota values 3, 5 and 2 the TOTAL cell is 10.
                    drNew("count_nota") = dtMaster.Compute("sum(count_nota)", "")
                    drNew("total_nota") = dtMaster.Compute("sum(total_nota)", "")
                    drNew("nota_error") = dtMaster.Compute("sum(nota_error)", "")
                    drNew("modal") = dtMaster.Compute("sum(modal)", "")

                    ' Modal and Laba are summed even when var_cb_daftarbarang_labaprofit hides
                    ' their columns.
                    drNew("laba") = dtMaster.Compute("sum(laba)", "")
                    For dd As Integer = 0 To dtHasilKB.Rows.Count - 1
                        ' One total per column named after a dtHasilKB row. The name is wrapped in
                        ' [ ] so that names with spaces or symbols parse in the Compute
                        ' expression. A name containing ']' does not parse this way.
                        drNew(dtHasilKB(dd).Item("nama_satuan")) = dtMaster.Compute("sum([" & dtHasilKB(dd).Item("nama_satuan") & "])", "")
                    Next
                    ' After this call dtMaster holds one more row. With 3 cashier rows it holds 4.
                    dtMaster.Rows.Add(drNew)
                End If

                ' modal and laba follow var_cb_daftarbarang_labaprofit and are still given
                ' positions after Omzet.
                DataGridView1.Columns("kode_user").Visible = False
                ' Both columns still exist and are placed below whether shown or hidden.
                DataGridView1.Columns("modal").Visible = var_cb_daftarbarang_labaprofit
                DataGridView1.Columns("laba").Visible = var_cb_daftarbarang_labaprofit

                NilaiDisplayIndex = 0
                ' Waktu shows only the day. The TOTAL row sets it to an empty value.
                AturDGVNamadanIndex("waktu", "Waktu", PenambahDisplayIndex, "dd/MM/yyyy")
                AturDGVNamadanIndex("username9", "Username", PenambahDisplayIndex)
                ' The note count and error count are centred, and the money columns are
                ' right-aligned below.
                AturDGVNamadanIndex("count_nota", "Jml Nota", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("total_nota", "Omzet", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("nota_error", "Nota Error", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("modal", "Modal", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("laba", "Laba", PenambahDisplayIndex, "#,0.###")
                For dd As Integer = 0 To dtHasilKB.Rows.Count - 1
                    ' The column name and the header text both come from nama_satuan, and the
                    ' columns are placed in dtHasilKB row order after laba. A nama_satuan with no
                    ' matching grid column makes the alignment line below fail.
                    AturDGVNamadanIndex(dtHasilKB(dd).Item("nama_satuan"), dtHasilKB(dd).Item("nama_satuan"), PenambahDisplayIndex, "#,0.###")
                    ' The lookup uses the same nama_satuan value as the Compute in the TOTAL row,
                    ' so the extra columns are matched by that name in both places.
                    DataGridView1.Columns(dtHasilKB(dd).Item("nama_satuan")).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Next

                DataGridView1.Columns("total_nota").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("modal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("laba").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ' Count columns are centred so they read apart from the amounts.
                DataGridView1.Columns("count_nota").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView1.Columns("nota_error").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Seven document lists share this case. Hotel transactions add flag and staff columns,
            ' orders drop the payment columns, and purchases add the supplier note.
            Case "salesinvoice", "salesorder", "buyorder", "buyinvoice", "salesretur", "buyretur", "transaksihotel"
                ' The party ID is hidden but kept in the row.
                DataGridView1.Columns("id_suppcust").Visible = False
                NilaiDisplayIndex = 0
                ' Lunas takes position 0 after the reset.
                AturDGVNamadanIndex("lunas", "Lunas", 0)
                ' Only hotel transactions show the check-in, check-out, PPN and MU flags. Every
                ' other document list hides is_ppn, so is_ppn must exist in all these result sets.
                If DariMana = "transaksihotel" Then
                    ' Hotel transactions reuse is_kolom1 and is_ksg as the check-in and check-out
                    ' flags.
                    AturDGVNamadanIndex("is_kolom1", "C.In", PenambahDisplayIndex)
                    AturDGVNamadanIndex("is_ksg", "C.Out", PenambahDisplayIndex)
                    AturDGVNamadanIndex("is_ppn", "PPN", PenambahDisplayIndex)
                    AturDGVNamadanIndex("id_jeniskendaraan", "MU", PenambahDisplayIndex)
                Else
                    DataGridView1.Columns("is_ppn").Visible = False
                End If


                ' The document time is shown to the second.
                AturDGVNamadanIndex("waktu", "Waktu", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("kode_nota", "Kode Nota", PenambahDisplayIndex)

                If DariMana = "transaksihotel" Then
                    AturDGVNamadanIndex("sumber", "Sumber", PenambahDisplayIndex)
                    AturDGVNamadanIndex("petugas", "Penerima", PenambahDisplayIndex)
                End If
                ' Sales-side lists label the party as Customer, and purchase-side lists as
                ' Supplier. Both use the kode_customer and nama_customer columns.
                If DariMana = "salesinvoice" Or DariMana = "salesorder" Or DariMana = "salesretur" Or DariMana = "transaksihotel" Then
                    AturDGVNamadanIndex("kode_customer", "Kode Customer", PenambahDisplayIndex)
                    AturDGVNamadanIndex("nama_customer", "Nama Customer", PenambahDisplayIndex)
                ElseIf DariMana = "buyinvoice" Or DariMana = "buyretur" Or DariMana = "buyorder" Then
                    AturDGVNamadanIndex("kode_customer", "Kode Supplier", PenambahDisplayIndex)
                    AturDGVNamadanIndex("nama_customer", "Nama Supplier", PenambahDisplayIndex)

                End If
                ' grand_total_after is the amount summed into the status bar at the end of this
                ' case.
                AturDGVNamadanIndex("grand_total_after", "Total", PenambahDisplayIndex, "#,0.###")
                DataGridView1.Columns("grand_total_after").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ' Orders show no payment columns. The other document lists place Bayar and Kurang
                ' right after the total.
                If DariMana = "salesorder" Or DariMana = "buyorder" Then
                    ' Orders hide both payment columns without a guard, so they must exist in the
                    ' order result sets.
                    DataGridView1.Columns("totalbayar").Visible = False
                    DataGridView1.Columns("kurangbayar").Visible = False
                Else
                    AturDGVNamadanIndex("totalbayar", "Bayar", PenambahDisplayIndex, "#,0.###")
                    DataGridView1.Columns("totalbayar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                    AturDGVNamadanIndex("kurangbayar", "Kurang", PenambahDisplayIndex, "#,0.###")
                    DataGridView1.Columns("kurangbayar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                End If
                ' Only purchase invoices and purchase returns carry the supplier's own note
                ' number.
                If DariMana = "buyinvoice" Or DariMana = "buyretur" Then
                    ' Any other document list leaves nota_supplier as it is.
                    AturDGVNamadanIndex("nota_supplier", "Nota Supplier", PenambahDisplayIndex)
                End If
                ' User, note and input and edit times close every document list in the same order.
                AturDGVNamadanIndex("kode_user", "User", PenambahDisplayIndex)
                AturDGVNamadanIndex("keterangan1", "Keterangan", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                ' This sums grand_total_after over every row in dtMaster, orders included, into
                ' the same status label the other lists use for their main total.
                If dtMaster.Rows.Count > 0 Then
                    ' This Compute has no antiNullNumber wrapper, unlike the history totals.
                    Dim hasilTotal As Double = dtMaster.Compute("sum(grand_total_after)", "")
                    ToolStripStatusLabel6.Text = Format(hasilTotal, "#,0.###")
                End If

            ' The room electricity meter list hides jenis and shows readings before and after
            ' posting.
            Case "meter_listrik_kamar"

                DataGridView1.Columns("jenis").Visible = False
                NilaiDisplayIndex = 0
                AturDGVNamadanIndex("waktu", "Waktu", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("kode_nota", "Kode Nota", PenambahDisplayIndex)
                AturDGVNamadanIndex("nama_kamar", "Nama Kamar", PenambahDisplayIndex)
                AturDGVNamadanIndex("kwh_sebelum", "kwh Sebelum", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("waktu_sebelum", "Waktu Sebelum", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                ' grand_total_after is headed here as the posted kWh reading, next to the
                ' difference in selisih.
                AturDGVNamadanIndex("grand_total_after", "kwh Posting", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("selisih", "Selisih", PenambahDisplayIndex, "#,0.###")
                AturDGVNamadanIndex("keterangan1", "Keterangan", PenambahDisplayIndex)
                AturDGVNamadanIndex("kode_user", "User", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                DataGridView1.Columns("grand_total_after").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("selisih").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("kwh_sebelum").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Stock correction and stock opname share a layout, and only the code header differs.
            Case "koreksistok", "stokopname"
                NilaiDisplayIndex = 0
                AturDGVNamadanIndex("waktu", "Waktu", 0, "dd/MM/yyyy HH:mm:ss")
                If DariMana = "koreksistok" Then
                    AturDGVNamadanIndex("kode_nota", "Kode Koreksi", PenambahDisplayIndex)
                Else
                    AturDGVNamadanIndex("kode_nota", "Kode Opname", PenambahDisplayIndex)
                End If

                ' The amount column is hidden in both stock lists.
                DataGridView1.Columns("grand_total_after").Visible = False
                AturDGVNamadanIndex("kode_user", "User", PenambahDisplayIndex)
                AturDGVNamadanIndex("keterangan1", "Keterangan", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")

            ' Payment, receipt and combined lists share this case. Their check_manual column is
            ' made editable at the end of the method.
            Case "bayardana", "terimadana", "terimabayardana"
                ' The user column is hidden, and kode_user is placed further down as the visible
                ' user.
                DataGridView1.Columns("user").Visible = False
                DataGridView1.Columns("id_reftrx").Visible = False
                NilaiDisplayIndex = 0
                ' The transaction date shows only the day.
                AturDGVNamadanIndex("waktu", "Waktu", 0, "dd/MM/yyyy")
                ' check_manual is placed second and is the only column left editable for these
                ' lists.
                AturDGVNamadanIndex("check_manual", "Check", PenambahDisplayIndex)

                AturDGVNamadanIndex("kode_trx", "Kode Trx", PenambahDisplayIndex)
                AturDGVNamadanIndex("nama_satuan", "Kas Bank", PenambahDisplayIndex)
                ' Only payment lists show the cost item. The two receipt lists hide nama_biaya.
                If DariMana = "bayardana" Then
                    AturDGVNamadanIndex("nama_biaya", "Biaya", PenambahDisplayIndex)
                Else
                    If DariMana = "terimadana" Or DariMana = "terimabayardana" Then
                        DataGridView1.Columns("nama_biaya").Visible = False
                    Else

                        If DariMana = "terimabayardana" Then
                        End If
                    End If
                End If

                ' The nominal amount is the field summed into the status bar at the end of this
                ' case.
                AturDGVNamadanIndex("nominal", "Nominal", PenambahDisplayIndex, "#,0.###")
                DataGridView1.Columns("nominal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                AturDGVNamadanIndex("kode_nota", "Nota", PenambahDisplayIndex)

                ' The headers differ only in which party is named first.
                If DariMana = "bayardana" Then
                    ' Payments name the supplier first. Receipts name the customer first.
                    AturDGVNamadanIndex("nama_customer", "Supplier/Customer/Pegawai", PenambahDisplayIndex)
                Else
                    AturDGVNamadanIndex("nama_customer", "Customer/Supplier/Pegawai", PenambahDisplayIndex)
                End If

                ' The expedition columns are placed only for payments, and only with that module.
                If DariMana = "bayardana" And Modul_Expedisi Then
                    ' The item, fleet and driver columns are placed only for payments with the
                    ' expedition module.
                    AturDGVNamadanIndex("nama_item", "Nama Item", PenambahDisplayIndex)
                    AturDGVNamadanIndex("armada", "Armada", PenambahDisplayIndex)
                    AturDGVNamadanIndex("sopir", "Sopir", PenambahDisplayIndex)
                End If
                ' Card number and card name follow the party column for all three lists.
                AturDGVNamadanIndex("nomer_kartu", "Nomer ID", PenambahDisplayIndex)
                AturDGVNamadanIndex("nama_kartu", "Nama ID", PenambahDisplayIndex)
                AturDGVNamadanIndex("kode_user", "User", PenambahDisplayIndex)
                AturDGVNamadanIndex("keterangan", "Keterangan", PenambahDisplayIndex)
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")

                If dtMaster.Rows.Count > 0 Then
                    ' This sums the nominal of every row, whatever the type of each row, into the
                    ' first status label.
                    Dim hasilTotal As Double = dtMaster.Compute("sum(nominal)", "")
                    ' The same label 6 is written by the history, debt and document lists.
                    ToolStripStatusLabel6.Text = Format(hasilTotal, "#,0.###")
                End If

            ' Customer, supplier, employee and fleet lists are laid out by StrukturDGVCustomer,
            ' not here.
            Case "customer", "supplier", "pegawai", "daftar_armada"

                ' After StrukturDGVCustomer returns, the loop after the Select still applies
                ' AllCells sizing and read-only to these lists.
                Call StrukturDGVCustomer()

            ' The item and service list checks four optional columns before hiding them, then
            ' places its fixed and flag-driven columns.
            Case "barangjasa"
                If Not IsNothing(DataGridView1.Columns("statusbarangjasa")) Then
                    DataGridView1.Columns("statusbarangjasa").Visible = False
                End If
                If Not IsNothing(DataGridView1.Columns("idrec_satuan")) Then
                    DataGridView1.Columns("idrec_satuan").Visible = False
                End If
                If Not IsNothing(DataGridView1.Columns("komisi")) Then
                    DataGridView1.Columns("komisi").Visible = False
                End If
                If Not IsNothing(DataGridView1.Columns("urutan")) Then
                    DataGridView1.Columns("urutan").Visible = False
                End If

                NilaiDisplayIndex = 0
                ' Aktif takes the first position through PenambahDisplayIndex after the reset.
                AturDGVNamadanIndex("aktif", "Aktif", PenambahDisplayIndex)
                ' NullValue sets what a DBNull cell displays. These columns show 0 or an empty
                ' string instead of a blank cell.
                DataGridView1.Columns("aktif").DefaultCellStyle.NullValue = 0
                AturDGVNamadanIndex("jenis", "Jenis", PenambahDisplayIndex)
                DataGridView1.Columns("jenis").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView1.Columns("jenis").DefaultCellStyle.NullValue = ""
                AturDGVNamadanIndex("kodebarang", "Kode", PenambahDisplayIndex)
                DataGridView1.Columns("kodebarang").DefaultCellStyle.NullValue = ""
                AturDGVNamadanIndex("barcode", "Barcode", PenambahDisplayIndex)
                DataGridView1.Columns("barcode").DefaultCellStyle.NullValue = ""
                AturDGVNamadanIndex("nama_barang", "Nama Item", PenambahDisplayIndex)
                DataGridView1.Columns("nama_barang").DefaultCellStyle.NullValue = ""

                ' Stock shows 0 for a DBNull value and is centred.
                AturDGVNamadanIndex("stok", "Stok", PenambahDisplayIndex, "#,0.###")
                DataGridView1.Columns("stok").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView1.Columns("stok").DefaultCellStyle.NullValue = 0

                AturDGVNamadanIndex("satuan", "Sat", PenambahDisplayIndex)
                DataGridView1.Columns("satuan").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView1.Columns("satuan").DefaultCellStyle.NullValue = ""
                ' The ratio columns are shown only while cbSatuanMerger is checked. When it is
                ' unchecked, this code leaves their visibility unchanged.
                If cbSatuanMerger.Checked Then

                    ' Visible is set to True first, so a column hidden earlier shows again while
                    ' the checkbox is ticked.
                    DataGridView1.Columns("qty_satuan").Visible = True
                    AturDGVNamadanIndex("qty_satuan", "Ratio", PenambahDisplayIndex, "#,0.###")
                    DataGridView1.Columns("qty_satuan").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    DataGridView1.Columns("qty_satuan").DefaultCellStyle.NullValue = 0

                    DataGridView1.Columns("satuan_kecil").Visible = True
                    AturDGVNamadanIndex("satuan_kecil", "Sat Ratio", PenambahDisplayIndex)
                    DataGridView1.Columns("satuan_kecil").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    DataGridView1.Columns("satuan_kecil").DefaultCellStyle.NullValue = 0

                End If

                ' Each price column is either placed or hidden by its own flag. Hidden columns are
                ' skipped in the position sequence, so the shown prices stay next to each other.
                ' Header texts come from NamaLabelHJual1 to NamaLabelHJual5.
                If var_cb_daftarbarang_hbeli Then
                    ' The purchase price is placed only when var_cb_daftarbarang_hbeli is set.
                    AturDGVNamadanIndex("harga_beli", "Harga Beli", PenambahDisplayIndex, "#,0.###")
                    DataGridView1.Columns("harga_beli").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    DataGridView1.Columns("harga_beli").DefaultCellStyle.NullValue = 0
                Else
                    DataGridView1.Columns("harga_beli").Visible = False
                End If

                If var_cb_daftarbarang_hjual1 Then
                    ' The header comes from NamaLabelHJual1 rather than a literal, so the label
                    ' for price level 1 can vary.
                    AturDGVNamadanIndex("harga_jual", NamaLabelHJual1, PenambahDisplayIndex, "#,0.###")
                    DataGridView1.Columns("harga_jual").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    DataGridView1.Columns("harga_jual").DefaultCellStyle.NullValue = 0
                Else
                    DataGridView1.Columns("harga_jual").Visible = False
                End If
                If var_cb_daftarbarang_hjual2 Then
                    AturDGVNamadanIndex("harga_jual2", NamaLabelHJual2, PenambahDisplayIndex, "#,0.###")
                    DataGridView1.Columns("harga_jual2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    DataGridView1.Columns("harga_jual2").DefaultCellStyle.NullValue = 0
                Else
                    DataGridView1.Columns("harga_jual2").Visible = False
                End If
                If var_cb_daftarbarang_hjual3 Then
                    AturDGVNamadanIndex("harga_jual3", NamaLabelHJual3, PenambahDisplayIndex, "#,0.###")
                    DataGridView1.Columns("harga_jual3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    DataGridView1.Columns("harga_jual3").DefaultCellStyle.NullValue = 0
                Else
                    DataGridView1.Columns("harga_jual3").Visible = False
                End If
                If var_cb_daftarbarang_hjual4 Then
                    AturDGVNamadanIndex("harga_jual4", NamaLabelHJual4, PenambahDisplayIndex, "#,0.###")
                    DataGridView1.Columns("harga_jual4").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    DataGridView1.Columns("harga_jual4").DefaultCellStyle.NullValue = 0
                Else
                    DataGridView1.Columns("harga_jual4").Visible = False
                End If
                If var_cb_daftarbarang_hjual5 Then
                    AturDGVNamadanIndex("harga_jual5", NamaLabelHJual5, PenambahDisplayIndex, "#,0.###")
                    DataGridView1.Columns("harga_jual5").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    DataGridView1.Columns("harga_jual5").DefaultCellStyle.NullValue = 0
                Else
                    DataGridView1.Columns("harga_jual5").Visible = False
                End If

                ' Category and description follow the price columns, with an empty string shown
                ' for DBNull.
                AturDGVNamadanIndex("kategori", "Kategori", PenambahDisplayIndex)
                DataGridView1.Columns("kategori").DefaultCellStyle.NullValue = ""
                AturDGVNamadanIndex("keterangan", "Keterangan", PenambahDisplayIndex)
                DataGridView1.Columns("keterangan").DefaultCellStyle.NullValue = ""

                ' Input and edit times close the item list.
                AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")
                AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, "dd/MM/yyyy HH:mm:ss")

        End Select

        ' AllCells is applied to every column after all the lists are set up, so it replaces any
        ' auto-size mode set earlier in this method, including the DisplayedCells mode passed to
        ' AturDGVNamadanIndex_Regen for the rekap stok columns. AllCells measures every row, the
        ' TOTAL row included, so a long list costs more to lay out.
        For dd As Integer = 0 To DataGridView1.Columns.Count - 1

            ' This runs for every column, hidden ones included, whatever DariMana is.
            DataGridView1.Columns(dd).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            ' Only the attendance list keeps columns editable, apart from its kode and nama.
            If DariMana = "abensi_petugas_checkbox" Then
                ' These two lines sit inside the loop and run once per column, with the same
                ' effect each time. They have no guard, so the attendance result set must contain
                ' both kode and nama. All other columns in this list stay editable.
                DataGridView1.Columns("nama").ReadOnly = True
                ' nama and kode stay read-only while the other attendance columns remain editable.
                DataGridView1.Columns("kode").ReadOnly = True
                ' Only the column name is tested, not its data. Any column whose name holds '/' or
                ' '-' is centred.
                If DataGridView1.Columns(dd).Name.Contains("/") Or DataGridView1.Columns(dd).Name.Contains("-") Then
                    ' A column named "01-02" or "1/3" is centred. One named "kode" is not.
                    DataGridView1.Columns(dd).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                End If
            Else
                ' Every list except the attendance one ends up fully read-only here, so a column
                ' made editable inside a case above is locked again by this loop.
                DataGridView1.Columns(dd).ReadOnly = True

            End If
        Next

        ' This must run after the loop above, which has just made every column read-only; moved
        ' before it, check_manual would be locked again. The three dana lists all place
        ' check_manual without a guard, so the column must exist in their result sets.
        If DariMana = "bayardana" Or DariMana = "terimadana" Or DariMana = "terimabayardana" Then
            ' Only check_manual becomes editable again. Every other column of these lists stays
            ' read-only from the loop above.
            DataGridView1.Columns("check_manual").ReadOnly = False

        End If

    End Sub

End Class
