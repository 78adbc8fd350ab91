Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Partial Public Class ManagementAkses
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills four grids with the chosen user's menu rights and the checkboxes with that user's
    ''' extra switches. The grids hold MASTER, TRANSAKSI, LAPORAN and TOOL rows, split by
    ''' keterangan. The session variables are written only when the chosen user is the logged-in
    ''' one, so looking at another user's settings never changes what the current session may do.
    ''' </summary>
    Sub LoadProfileUser1()
        ' On the first call the combo is pointed at the logged-in user by text, so the
        ' SelectedValue read next is meant to be that user. loadPertama is cleared only at the
        ' very end. Any early Exit Sub leaves it True, and the next call repeats this step.
        If loadPertama = True Then
            ' The selection follows only when an item's display text equals userlogin1. Otherwise
            ' the SelectedValue read next need not belong to the logged-in user.
            ComboBox1.Text = userlogin1
        End If
        ' idUser is pasted as bare text into every subquery below, so it has to be a value that
        ' reads as a number in SQL.
        idUser = ComboBox1.SelectedValue
        ' Both helpers run before any query, so whatever they reset stays reset even when a load
        ' below fails and the method returns early.
        Call BersihaknDGV()
        Call NetralKanComboPilihan()
        Dim SQL As String
        ' Every fragment appended below starts with a space, so the concatenated statement never
        ' runs two words together. A new fragment must keep that leading space.
        SQL = ""
        ' The outer select replaces NULLs: tag becomes '' and id_induk and every right become 0. A
        ' menu with no login_detail row for this user therefore shows with all rights off. The ''
        ' tag also keeps such rows in the "tag not in(...)" filters further down.
        SQL += " SELECT ifnull(tag,'') as tag,idrec,nama,keterangan,aktif,urutan,ifnull(id_induk,0)as id_induk ,sub_nomer,"
        ' The aliases follow each IFNULL without AS, which MySQL accepts. The grids and the
        ' checkbox columns look these fields up by exactly these names.
        SQL += " IFNULL(tambah,0)tambah,IFNULL(edit,0)edit,IFNULL(hapus,0)hapus,IFNULL(simpan,0)simpan,IFNULL(print,0)print,"
        ' visible is the last item of the outer select list, so this fragment ends without a comma
        ' before FROM.
        SQL += " IFNULL(lihat,0)lihat,IFNULL(visible,0)visible "
        ' The inner select is a derived table. MySQL requires such a table to have an alias, which
        ' it gets as akses1 where the inner FROM closes.
        SQL += " FROM (SELECT tag,idrec,"
        ' Indents nama by depth so the grid shows the tree. urutan 2, 3 and 4 get two, three and
        ' four dashes; any other urutan is left as is. Example: urutan 3 with nama "Stok" shows as
        ' "---Stok".
        SQL += "  IF((urutan)=2,CONCAT('--',nama),IF((urutan)=3,CONCAT('---',nama),IF((urutan)=4,CONCAT('----',nama),nama))) AS nama,"
        ' These columns pass through unchanged. keterangan decides which grid a row goes to, and
        ' sub_nomer drives both the ORDER BY and the later DataTable sorts.
        SQL += " keterangan, aktif, urutan, id_induk, sub_nomer, "
        ' Each right is a separate correlated lookup on login_detail for this user and menu. LIMIT
        ' 0,1 returns one row, and with duplicate rows and no ORDER BY the row that is read is not
        ' defined.
        SQL += " (SELECT tambah FROM `login_detail` WHERE id_user=" & idUser & " AND id_daftarmenu=daftar_menu.`idrec` LIMIT 0,1) AS tambah,"
        SQL += " (SELECT edit FROM `login_detail` WHERE id_user=" & idUser & " AND id_daftarmenu=daftar_menu.`idrec` LIMIT 0,1) AS edit,"
        SQL += " (SELECT hapus FROM `login_detail` WHERE id_user=" & idUser & " AND id_daftarmenu=daftar_menu.`idrec` LIMIT 0,1) AS hapus,"
        SQL += " (SELECT simpan FROM `login_detail` WHERE id_user=" & idUser & " AND id_daftarmenu=daftar_menu.`idrec` LIMIT 0,1) AS simpan,"
        SQL += " (SELECT print FROM `login_detail` WHERE id_user=" & idUser & " AND id_daftarmenu=daftar_menu.`idrec` LIMIT 0,1) AS print,"
        SQL += " (SELECT lihat FROM `login_detail` WHERE id_user=" & idUser & " AND id_daftarmenu=daftar_menu.`idrec` LIMIT 0,1) AS lihat,"
        SQL += " (SELECT visible FROM `login_detail` WHERE id_user=" & idUser & " AND id_daftarmenu=daftar_menu.`idrec` LIMIT 0,1) AS visible"
        ' Menus whose aktif is not 1 never reach any grid.
        SQL += " FROM daftar_menu WHERE aktif=1) AS akses1 "
        ' sub_nomer is a dotted number that is split into up to four numeric keys. Multiplying
        ' each text part by 1 makes it a number, so 9 sorts before 10.
        SQL += " ORDER BY 1*SUBSTRING_INDEX(sub_nomer, '.', 1) ASC, "
        SQL += "  1*SUBSTRING_INDEX(SUBSTRING_INDEX(sub_nomer, '.', -3),'.', 1) ASC, "
        SQL += "  1*SUBSTRING_INDEX(SUBSTRING_INDEX(sub_nomer, '.', -2),'.', 1) ASC, "
        SQL += "  1*SUBSTRING_INDEX(sub_nomer, '.', -1) ASC,"
        ' The plain text of sub_nomer breaks the tie when all four numeric keys are equal.
        SQL += "    sub_nomer Asc"

        ' This one table feeds all four grids; each grid is bound to a filtered copy of it.
        LoadTable(SQL, dtLoadManagemenAkses)
        ' A failed load returns before any grid is rebound, and loadPertama stays unchanged.
        If Not SuksesKoneksi Then Exit Sub
        ' With no active menu at all, the whole body is skipped. The grids keep their previous
        ' binding, no switch is set and loadPertama stays unchanged.
        If dtLoadManagemenAkses.Rows.Count > 0 Then

            ' Select without a sort argument returns rows in the table's order, which is the
            ' query's numeric sub_nomer order. Each filter in this method is evaluated twice: once
            ' for the Any test and again for the copy.
            Dim result1() As DataRow = dtLoadManagemenAkses.Select("keterangan='MASTER'")
            ' CopyToDataTable throws InvalidOperationException on an empty row set, so every copy
            ' in this method is guarded by an Any check.
            If result1.Any Then
                ' CopyToDataTable builds a separate table with new rows, so ticks made in the grid
                ' change this copy and not dtLoadManagemenAkses. Both branches below write this
                ' field again whenever their filter finds rows.
                dtMasterManagemenAkses = dtLoadManagemenAkses.Select("keterangan='MASTER'").CopyToDataTable
            End If
            ' With Modul_Hotel, menus tagged IMEI, AKUNTANSI, BENGKEL_MOTOR or APOTEK are left out
            ' of MASTER, TRANSAKSI and LAPORAN. TOOL below has no such filter.
            If Modul_Hotel Then
                ' Example: with Modul_Hotel on, a MASTER row tagged APOTEK is left out, while rows
                ' tagged '' or with any other tag stay.
                Dim result2() As DataRow = dtLoadManagemenAkses.Select("keterangan='MASTER' and tag not in('IMEI','AKUNTANSI','BENGKEL_MOTOR','APOTEK')")
                If result2.Any Then
                    dtMasterManagemenAkses = dtLoadManagemenAkses.Select("keterangan='MASTER' and tag not in('IMEI','AKUNTANSI','BENGKEL_MOTOR','APOTEK')").CopyToDataTable
                End If
            Else
                ' Without Modul_Hotel this repeats the filter used just above, so the result is
                ' the same unfiltered MASTER set.
                Dim result2() As DataRow = dtLoadManagemenAkses.Select("keterangan='MASTER'")
                If result2.Any Then
                    dtMasterManagemenAkses = dtLoadManagemenAkses.Select("keterangan='MASTER'").CopyToDataTable
                End If

            End If
            ' When no row matched above, the field is not reassigned in this call, and the grid
            ' binds to whatever table it already held.
            dgvMaster.DataSource = dtMasterManagemenAkses
            ' The raw columns stay in the bound table but are hidden. The rights are shown through
            ' the checkbox columns added below, which are tied to the same fields by
            ' DataPropertyName.
            dgvMaster.Columns("tag").Visible = False
            dgvMaster.Columns("idrec").Visible = False
            dgvMaster.Columns("keterangan").Visible = False
            dgvMaster.Columns("aktif").Visible = False
            dgvMaster.Columns("urutan").Visible = False
            dgvMaster.Columns("id_induk").Visible = False
            dgvMaster.Columns("tambah").Visible = False
            dgvMaster.Columns("edit").Visible = False
            dgvMaster.Columns("hapus").Visible = False
            dgvMaster.Columns("simpan").Visible = False
            dgvMaster.Columns("print").Visible = False
            dgvMaster.Columns("lihat").Visible = False
            dgvMaster.Columns("visible").Visible = False
            ' After these lines nama is the only bound column still shown. Of the fifteen query
            ' columns, the other fourteen are hidden.
            dgvMaster.Columns("sub_nomer").Visible = False

            ''' ==== visible ===='''
            Dim chkvisible As New DataGridViewCheckBoxColumn()
            ' Each checkbox column is added first and named afterwards. All later lookups go
            ' through the Name set on this same object.
            dgvMaster.Columns.Add(chkvisible)
            chkvisible.HeaderText = "Visible"
            chkvisible.Name = "chkvisible"
            dgvMaster.Columns("chkvisible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' DisplayIndex puts Visible first, the menu name at 2 and the rights at 3 to 8. The
            ' hidden bound columns take the remaining slots.
            dgvMaster.Columns("chkvisible").DisplayIndex = 0
            ' The box reads and writes the visible field of the bound copy. That field holds the
            ' login_detail value, or 0 when this user has no row for the menu.
            dgvMaster.Columns("chkvisible").DataPropertyName = "visible"
            ''' ==== akhir visible ===='''

            dgvMaster.Columns("nama").HeaderText = "Menu"
            ' Setting a DisplayIndex shifts the columns at and after that slot. The slots are
            ' therefore filled in rising order, each after its column exists, and reordering these
            ' lines can move columns placed earlier.
            dgvMaster.Columns("nama").DisplayIndex = 2

            ''' ==== tambah ===='''
            Dim chktambah As New DataGridViewCheckBoxColumn()
            ' Each grid gets its own new checkbox column objects, because a column object can
            ' belong to only one grid's collection at a time.
            dgvMaster.Columns.Add(chktambah)
            chktambah.HeaderText = "Tambah"
            chktambah.Name = "chktambah"
            dgvMaster.Columns("chktambah").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvMaster.Columns("chktambah").DisplayIndex = 3
            dgvMaster.Columns("chktambah").DataPropertyName = "tambah"
            ''' ==== akhir tambah ===='''

            ''' ==== lihat ===='''
            Dim chklihat As New DataGridViewCheckBoxColumn()
            dgvMaster.Columns.Add(chklihat)
            chklihat.HeaderText = "Lihat"
            chklihat.Name = "chklihat"
            dgvMaster.Columns("chklihat").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' In this grid Lihat sits before Edit. In the TRANSAKSI, LAPORAN and TOOL grids Edit
            ' comes first, so the same position holds a different right depending on the grid.
            dgvMaster.Columns("chklihat").DisplayIndex = 4
            dgvMaster.Columns("chklihat").DataPropertyName = "lihat"
            ''' ==== akhir lihat ===='''


            ''' ==== edit ===='''
            Dim chkedit As New DataGridViewCheckBoxColumn()
            dgvMaster.Columns.Add(chkedit)
            chkedit.HeaderText = "Edit"
            chkedit.Name = "chkedit"
            dgvMaster.Columns("chkedit").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvMaster.Columns("chkedit").DisplayIndex = 5
            dgvMaster.Columns("chkedit").DataPropertyName = "edit"
            ''' ==== akhir edit ===='''

            ''' ==== hapus ===='''
            Dim chkhapus As New DataGridViewCheckBoxColumn()
            dgvMaster.Columns.Add(chkhapus)
            chkhapus.HeaderText = "Hapus"
            chkhapus.Name = "chkhapus"
            dgvMaster.Columns("chkhapus").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvMaster.Columns("chkhapus").DisplayIndex = 6
            dgvMaster.Columns("chkhapus").DataPropertyName = "hapus"
            ''' ==== akhir hapus ===='''

            ''' ==== simpan ===='''
            Dim chksimpan As New DataGridViewCheckBoxColumn()
            dgvMaster.Columns.Add(chksimpan)
            chksimpan.HeaderText = "Simpan"
            chksimpan.Name = "chksimpan"
            dgvMaster.Columns("chksimpan").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvMaster.Columns("chksimpan").DisplayIndex = 7
            dgvMaster.Columns("chksimpan").DataPropertyName = "simpan"
            ''' ==== akhir simpan ===='''

            ''' ==== print ===='''
            Dim chkprint As New DataGridViewCheckBoxColumn()
            dgvMaster.Columns.Add(chkprint)
            chkprint.HeaderText = "Print"
            chkprint.Name = "chkprint"
            dgvMaster.Columns("chkprint").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Print takes slot 8, the last slot, in all four grids, though the tool grid hides it.
            dgvMaster.Columns("chkprint").DisplayIndex = 8
            dgvMaster.Columns("chkprint").DataPropertyName = "print"
            ''' ==== akhir print ===='''

            For i As Integer = 0 To dgvMaster.Columns.Count - 1
                ' Sizing to displayed cells measures only the rows on screen.
                dgvMaster.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            Next
            ' Only the master grid sizes the menu name to all rows, so long indented names keep
            ' full width while scrolling. The other three grids size nama to displayed cells only.
            dgvMaster.Columns("nama").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            If Modul_Hotel Then
                ' Unlike MASTER, these rows are re-sorted here by sub_nomer through
                ' DataTable.Select. This replaces the numeric order the query returned with the
                ' column's own ordering.
                Dim result3() As DataRow = dtLoadManagemenAkses.Select("keterangan='TRANSAKSI' and tag not in('IMEI','AKUNTANSI','BENGKEL_MOTOR','APOTEK')", "sub_nomer asc")
                If result3.Any Then
                    dtTransaksiManagemenAkses = dtLoadManagemenAkses.Select("keterangan='TRANSAKSI' and tag not in('IMEI','AKUNTANSI','BENGKEL_MOTOR','APOTEK')", "sub_nomer asc").CopyToDataTable
                End If
            Else
                ' If sub_nomer is held as text, this sort compares characters. "1.10" then comes
                ' before "1.9" and "10.1" before "2.1", unlike the numeric order of the query.
                Dim result3() As DataRow = dtLoadManagemenAkses.Select("keterangan='TRANSAKSI'", "sub_nomer asc")
                If result3.Any Then
                    dtTransaksiManagemenAkses = dtLoadManagemenAkses.Select("keterangan='TRANSAKSI'", "sub_nomer asc").CopyToDataTable
                End If

            End If
            ' As with MASTER, dtTransaksiManagemenAkses keeps the table from an earlier call when
            ' no TRANSAKSI row matched this time.
            dgvTransaksi.DataSource = dtTransaksiManagemenAkses
            dgvTransaksi.Columns("tag").Visible = False
            dgvTransaksi.Columns("idrec").Visible = False
            dgvTransaksi.Columns("keterangan").Visible = False
            dgvTransaksi.Columns("aktif").Visible = False
            dgvTransaksi.Columns("urutan").Visible = False
            dgvTransaksi.Columns("id_induk").Visible = False
            dgvTransaksi.Columns("tambah").Visible = False
            dgvTransaksi.Columns("edit").Visible = False
            dgvTransaksi.Columns("hapus").Visible = False
            dgvTransaksi.Columns("simpan").Visible = False
            dgvTransaksi.Columns("print").Visible = False
            dgvTransaksi.Columns("visible").Visible = False
            dgvTransaksi.Columns("lihat").Visible = False
            ' Here too nama is the only bound column left visible.
            dgvTransaksi.Columns("sub_nomer").Visible = False

            ''' ==== visible ===='''
            Dim chkvisibletrx As New DataGridViewCheckBoxColumn()
            ' Column names carry a per-grid suffix: none in master, then trx, lap and tool. Code
            ' that looks these columns up by name must use the suffix of its grid.
            dgvTransaksi.Columns.Add(chkvisibletrx)
            chkvisibletrx.HeaderText = "Visible"
            chkvisibletrx.Name = "chkvisibletrx"
            dgvTransaksi.Columns("chkvisibletrx").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvTransaksi.Columns("chkvisibletrx").DisplayIndex = 0
            dgvTransaksi.Columns("chkvisibletrx").DataPropertyName = "visible"
            ''' ==== akhir visible ===='''

            dgvTransaksi.Columns("nama").HeaderText = "Menu"
            dgvTransaksi.Columns("nama").DisplayIndex = 2

            ''' ==== tambah ===='''
            Dim chktambahtrx As New DataGridViewCheckBoxColumn()
            dgvTransaksi.Columns.Add(chktambahtrx)
            chktambahtrx.HeaderText = "Tambah"
            chktambahtrx.Name = "chktambahtrx"
            dgvTransaksi.Columns("chktambahtrx").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvTransaksi.Columns("chktambahtrx").DisplayIndex = 3
            dgvTransaksi.Columns("chktambahtrx").DataPropertyName = "tambah"
            ''' ==== akhir tambah ===='''

            ''' ==== edit ===='''
            Dim chkedittrx As New DataGridViewCheckBoxColumn()
            dgvTransaksi.Columns.Add(chkedittrx)
            chkedittrx.HeaderText = "Edit"
            chkedittrx.Name = "chkedittrx"
            dgvTransaksi.Columns("chkedittrx").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvTransaksi.Columns("chkedittrx").DisplayIndex = 4
            dgvTransaksi.Columns("chkedittrx").DataPropertyName = "edit"
            ''' ==== akhir edit ===='''

            ''' ==== lihat ===='''
            Dim chklihattrx As New DataGridViewCheckBoxColumn()
            dgvTransaksi.Columns.Add(chklihattrx)
            chklihattrx.HeaderText = "Lihat"
            chklihattrx.Name = "chklihattrx"
            dgvTransaksi.Columns("chklihattrx").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvTransaksi.Columns("chklihattrx").DisplayIndex = 5
            dgvTransaksi.Columns("chklihattrx").DataPropertyName = "lihat"
            ''' ==== akhir lihat ===='''

            ''' ==== hapus ===='''
            Dim chkhapustrx As New DataGridViewCheckBoxColumn()
            dgvTransaksi.Columns.Add(chkhapustrx)
            chkhapustrx.HeaderText = "Hapus"
            chkhapustrx.Name = "chkhapustrx"
            dgvTransaksi.Columns("chkhapustrx").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvTransaksi.Columns("chkhapustrx").DisplayIndex = 6
            dgvTransaksi.Columns("chkhapustrx").DataPropertyName = "hapus"
            ''' ==== akhir hapus ===='''

            ''' ==== simpan ===='''
            Dim chksimpantrx As New DataGridViewCheckBoxColumn()
            dgvTransaksi.Columns.Add(chksimpantrx)
            chksimpantrx.HeaderText = "Simpan"
            chksimpantrx.Name = "chksimpantrx"
            dgvTransaksi.Columns("chksimpantrx").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvTransaksi.Columns("chksimpantrx").DisplayIndex = 7
            dgvTransaksi.Columns("chksimpantrx").DataPropertyName = "simpan"
            ''' ==== akhir simpan ===='''

            ''' ==== print ===='''
            Dim chkprinttrx As New DataGridViewCheckBoxColumn()
            dgvTransaksi.Columns.Add(chkprinttrx)
            chkprinttrx.HeaderText = "Print"
            chkprinttrx.Name = "chkprinttrx"
            dgvTransaksi.Columns("chkprinttrx").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvTransaksi.Columns("chkprinttrx").DisplayIndex = 8
            dgvTransaksi.Columns("chkprinttrx").DataPropertyName = "print"
            ''' ==== akhir print ===='''

            For c As Integer = 0 To dgvTransaksi.Columns.Count - 1
                dgvTransaksi.Columns(c).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            Next

            If Modul_Hotel Then
                ' Same Modul_Hotel exclusion and sub_nomer re-sort as for TRANSAKSI.
                Dim result3() As DataRow = dtLoadManagemenAkses.Select("keterangan='LAPORAN' and tag not in('IMEI','AKUNTANSI','BENGKEL_MOTOR','APOTEK')", "sub_nomer asc")
                If result3.Any Then
                    dtLaporanManagemenAkses = dtLoadManagemenAkses.Select("keterangan='LAPORAN' and tag not in('IMEI','AKUNTANSI','BENGKEL_MOTOR','APOTEK')", "sub_nomer asc").CopyToDataTable
                End If
            Else
                ' Without Modul_Hotel, LAPORAN rows are still re-sorted by sub_nomer, as TRANSAKSI
                ' rows are.
                Dim result3() As DataRow = dtLoadManagemenAkses.Select("keterangan='LAPORAN'", "sub_nomer asc")
                If result3.Any Then
                    dtLaporanManagemenAkses = dtLoadManagemenAkses.Select("keterangan='LAPORAN'", "sub_nomer asc").CopyToDataTable
                End If

            End If
            ' When no LAPORAN row matched this call, the report grid keeps showing the table from
            ' the previous call.
            dgvLaporan.DataSource = dtLaporanManagemenAkses
            dgvLaporan.Columns("tag").Visible = False
            dgvLaporan.Columns("idrec").Visible = False
            dgvLaporan.Columns("keterangan").Visible = False
            dgvLaporan.Columns("aktif").Visible = False
            dgvLaporan.Columns("urutan").Visible = False
            dgvLaporan.Columns("id_induk").Visible = False
            dgvLaporan.Columns("tambah").Visible = False
            dgvLaporan.Columns("edit").Visible = False
            dgvLaporan.Columns("hapus").Visible = False
            dgvLaporan.Columns("simpan").Visible = False
            dgvLaporan.Columns("print").Visible = False
            dgvLaporan.Columns("visible").Visible = False
            dgvLaporan.Columns("lihat").Visible = False
            dgvLaporan.Columns("sub_nomer").Visible = False

            ''' ==== visible ===='''
            Dim chkvisiblelap As New DataGridViewCheckBoxColumn()
            dgvLaporan.Columns.Add(chkvisiblelap)
            chkvisiblelap.HeaderText = "Visible"
            chkvisiblelap.Name = "chkvisiblelap"
            dgvLaporan.Columns("chkvisiblelap").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvLaporan.Columns("chkvisiblelap").DisplayIndex = 0
            ' True is already the default for a new column, so this line alone changes nothing.
            ' The Visible box is one of the two boxes shown in this grid.
            dgvLaporan.Columns("chkvisiblelap").Visible = True
            dgvLaporan.Columns("chkvisiblelap").DataPropertyName = "visible"
            ''' ==== akhir visible ===='''

            dgvLaporan.Columns("nama").HeaderText = "Menu"
            dgvLaporan.Columns("nama").DisplayIndex = 2

            ''' ==== tambah ===='''
            Dim chktambahlap As New DataGridViewCheckBoxColumn()
            dgvLaporan.Columns.Add(chktambahlap)
            chktambahlap.HeaderText = "Tambah"
            chktambahlap.Name = "chktambahlap"
            dgvLaporan.Columns("chktambahlap").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvLaporan.Columns("chktambahlap").DisplayIndex = 3
            ' In the report grid only the Visible and Print boxes are shown. Tambah, Edit, Lihat,
            ' Hapus and Simpan stay bound to their fields but are hidden.
            dgvLaporan.Columns("chktambahlap").Visible = False
            ' Hidden columns keep their DataPropertyName binding, so each report row still carries
            ' tambah even though it cannot be ticked here.
            dgvLaporan.Columns("chktambahlap").DataPropertyName = "tambah"
            ''' ==== akhir tambah ===='''

            ''' ==== edit ===='''
            Dim chkeditlap As New DataGridViewCheckBoxColumn()
            dgvLaporan.Columns.Add(chkeditlap)
            chkeditlap.HeaderText = "Edit"
            chkeditlap.Name = "chkeditlap"
            dgvLaporan.Columns("chkeditlap").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvLaporan.Columns("chkeditlap").DisplayIndex = 4
            dgvLaporan.Columns("chkeditlap").Visible = False
            dgvLaporan.Columns("chkeditlap").DataPropertyName = "edit"
            ''' ==== akhir edit ===='''

            ''' ==== lihat ===='''
            Dim chklihatlap As New DataGridViewCheckBoxColumn()
            dgvLaporan.Columns.Add(chklihatlap)
            chklihatlap.HeaderText = "Lihat"
            chklihatlap.Name = "chklihatlap"
            dgvLaporan.Columns("chklihatlap").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvLaporan.Columns("chklihatlap").DisplayIndex = 5
            dgvLaporan.Columns("chklihatlap").Visible = False
            dgvLaporan.Columns("chklihatlap").DataPropertyName = "lihat"
            ''' ==== akhir lihat ===='''


            ''' ==== hapus ===='''
            Dim chkhapuslap As New DataGridViewCheckBoxColumn()
            dgvLaporan.Columns.Add(chkhapuslap)
            chkhapuslap.HeaderText = "Hapus"
            chkhapuslap.Name = "chkhapuslap"
            dgvLaporan.Columns("chkhapuslap").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvLaporan.Columns("chkhapuslap").DisplayIndex = 6
            dgvLaporan.Columns("chkhapuslap").Visible = False
            dgvLaporan.Columns("chkhapuslap").DataPropertyName = "hapus"
            ''' ==== akhir hapus ===='''

            ''' ==== simpan ===='''
            Dim chksimpanlap As New DataGridViewCheckBoxColumn()
            dgvLaporan.Columns.Add(chksimpanlap)
            chksimpanlap.HeaderText = "Simpan"
            chksimpanlap.Name = "chksimpanlap"
            dgvLaporan.Columns("chksimpanlap").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvLaporan.Columns("chksimpanlap").DisplayIndex = 7
            dgvLaporan.Columns("chksimpanlap").Visible = False
            dgvLaporan.Columns("chksimpanlap").DataPropertyName = "simpan"
            ''' ==== akhir simpan ===='''

            ''' ==== print ===='''
            Dim chkprintlap As New DataGridViewCheckBoxColumn()
            dgvLaporan.Columns.Add(chkprintlap)
            chkprintlap.HeaderText = "Print"
            chkprintlap.Name = "chkprintlap"
            dgvLaporan.Columns("chkprintlap").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvLaporan.Columns("chkprintlap").DisplayIndex = 8
            ' Print has no Visible line here, so it keeps the default and stays shown next to
            ' Visible.
            dgvLaporan.Columns("chkprintlap").DataPropertyName = "print"
            ''' ==== akhir print ===='''

            For c As Integer = 0 To dgvLaporan.Columns.Count - 1
                ' This loop also sets AutoSizeMode on the hidden columns, which take no width
                ' while hidden.
                dgvLaporan.Columns(c).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            Next

            ' TOOL rows are not filtered by Modul_Hotel and keep the order the query returned.
            Dim result4() As DataRow = dtLoadManagemenAkses.Select("keterangan='TOOL'")
            If result4.Any Then
                dtToolManagemenAkses = dtLoadManagemenAkses.Select("keterangan='TOOL'").CopyToDataTable
            End If
            ' Like the other three grid tables, dtToolManagemenAkses is replaced only when rows
            ' matched in this call.
            dgvTool.DataSource = dtToolManagemenAkses
            dgvTool.Columns("tag").Visible = False
            dgvTool.Columns("idrec").Visible = False
            dgvTool.Columns("keterangan").Visible = False
            dgvTool.Columns("aktif").Visible = False
            dgvTool.Columns("urutan").Visible = False
            dgvTool.Columns("id_induk").Visible = False
            dgvTool.Columns("tambah").Visible = False
            dgvTool.Columns("edit").Visible = False
            dgvTool.Columns("hapus").Visible = False
            dgvTool.Columns("simpan").Visible = False
            dgvTool.Columns("print").Visible = False
            dgvTool.Columns("lihat").Visible = False
            dgvTool.Columns("visible").Visible = False
            ' With all fourteen raw columns hidden, nama is again the only bound column shown.
            dgvTool.Columns("sub_nomer").Visible = False


            ''' ==== visible ===='''
            Dim chkvisibletool As New DataGridViewCheckBoxColumn()
            dgvTool.Columns.Add(chkvisibletool)
            chkvisibletool.HeaderText = "Visible"
            chkvisibletool.Name = "chkvisibletool"
            dgvTool.Columns("chkvisibletool").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvTool.Columns("chkvisibletool").DisplayIndex = 0
            ' In this grid, Visible, Tambah, Edit, Lihat, Hapus and Simpan are each set shown
            ' explicitly, and only Print below is hidden.
            dgvTool.Columns("chkvisibletool").Visible = True
            dgvTool.Columns("chkvisibletool").DataPropertyName = "visible"
            ''' ==== akhir visible ===='''

            dgvTool.Columns("nama").HeaderText = "Menu"
            dgvTool.Columns("nama").DisplayIndex = 2

            ''' ==== tambah ===='''
            Dim chktambahtool As New DataGridViewCheckBoxColumn()
            dgvTool.Columns.Add(chktambahtool)
            chktambahtool.HeaderText = "Tambah"
            chktambahtool.Name = "chktambahtool"
            dgvTool.Columns("chktambahtool").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvTool.Columns("chktambahtool").DisplayIndex = 3
            dgvTool.Columns("chktambahtool").Visible = True
            dgvTool.Columns("chktambahtool").DataPropertyName = "tambah"
            ''' ==== akhir tambah ===='''

            ''' ==== edit ===='''
            Dim chkedittool As New DataGridViewCheckBoxColumn()
            dgvTool.Columns.Add(chkedittool)
            chkedittool.HeaderText = "Edit"
            chkedittool.Name = "chkedittool"
            dgvTool.Columns("chkedittool").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvTool.Columns("chkedittool").DisplayIndex = 4
            dgvTool.Columns("chkedittool").Visible = True
            dgvTool.Columns("chkedittool").DataPropertyName = "edit"
            ''' ==== akhir edit ===='''

            ''' ==== lihat ===='''
            Dim chklihattool As New DataGridViewCheckBoxColumn()
            dgvTool.Columns.Add(chklihattool)
            chklihattool.HeaderText = "Lihat"
            chklihattool.Name = "chklihattool"
            dgvTool.Columns("chklihattool").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvTool.Columns("chklihattool").DisplayIndex = 5
            dgvTool.Columns("chklihattool").Visible = True
            dgvTool.Columns("chklihattool").DataPropertyName = "lihat"
            ''' ==== akhir lihat ===='''

            ''' ==== hapus ===='''
            Dim chkhapustool As New DataGridViewCheckBoxColumn()
            dgvTool.Columns.Add(chkhapustool)
            chkhapustool.HeaderText = "Hapus"
            chkhapustool.Name = "chkhapustool"
            dgvTool.Columns("chkhapustool").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvTool.Columns("chkhapustool").DisplayIndex = 6
            dgvTool.Columns("chkhapustool").Visible = True
            dgvTool.Columns("chkhapustool").DataPropertyName = "hapus"
            ''' ==== akhir hapus ===='''

            ''' ==== simpan ===='''
            Dim chksimpantool As New DataGridViewCheckBoxColumn()
            dgvTool.Columns.Add(chksimpantool)
            chksimpantool.HeaderText = "Simpan"
            chksimpantool.Name = "chksimpantool"
            dgvTool.Columns("chksimpantool").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvTool.Columns("chksimpantool").DisplayIndex = 7
            dgvTool.Columns("chksimpantool").Visible = True
            dgvTool.Columns("chksimpantool").DataPropertyName = "simpan"
            ''' ==== akhir simpan ===='''

            ''' ==== print ===='''
            Dim chkprinttool As New DataGridViewCheckBoxColumn()
            dgvTool.Columns.Add(chkprinttool)
            chkprinttool.HeaderText = "Print"
            chkprinttool.Name = "chkprinttool"
            dgvTool.Columns("chkprinttool").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvTool.Columns("chkprinttool").DisplayIndex = 8
            ' In the tool grid Print is the only right that is hidden.
            dgvTool.Columns("chkprinttool").Visible = False
            dgvTool.Columns("chkprinttool").DataPropertyName = "print"
            ''' ==== akhir print ===='''

            For c As Integer = 0 To dgvTool.Columns.Count - 1
                dgvTool.Columns(c).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            Next

            Dim strManagemenAksesExModule As String
            ' The extra switches come from a second query built for this user. Each switch is one
            ' row found by kode_menu, and its state is read from that row's edit column.
            strManagemenAksesExModule = QueriModulProtolan(idUser, "")
            ' A new DataTable is made on every call, so no switch row from a previously selected
            ' user can remain in it.
            Dim dtLoadManagemenAksesExModule As DataTable = New DataTable
            ' The same query builder serves login: LoadModule_FungsiProtolan in MDIParent1 passes
            ' idlogin, while this call passes idUser, the user chosen in the combo.
            LoadTable(strManagemenAksesExModule, dtLoadManagemenAksesExModule)
            ' A failure here returns after the four grids are filled but before any switch is set.
            ' loadPertama stays True.
            If Not SuksesKoneksi Then Exit Sub
            ' With no rows at all, this method assigns none of the checkboxes or session variables
            ' below, so they keep the values they already had.
            If dtLoadManagemenAksesExModule.Rows.Count > 0 Then

                ' Same rule for every switch below: only the first row with this kode_menu is
                ' read. An edit value of exactly 1 ticks the box; any other value, or no row,
                ' clears it. The session variable copies the box only when the selected user is
                ' the logged-in one.
                Dim result5() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cbDisableEditCheckout'")
                ' LoadModule_FungsiProtolan sets every option to False when its table is empty.
                ' This method, in contrast, leaves every switch as it was when the switch query
                ' returns no rows.
                If result5.Any Then
                    ' Example: edit 1 ticks cbDisableEditCheckout. When the logged-in user is
                    ' selected, it also sets Hotel_Var_DisableEditCheckout to True, the same
                    ' variable VariabelProtolan sets for this kode_menu at login.
                    If antiNullNumber(result5(0).Item("edit")) = 1 Then
                        cbDisableEditCheckout.Checked = True
                        ' The check compares the combo's text with userlogin1, not ids, so it
                        ' holds only when ComboBox1.Text spells the user exactly as userlogin1
                        ' does.
                        If userlogin1 = ComboBox1.Text Then
                            Hotel_Var_DisableEditCheckout = True
                        End If
                    Else
                        ' Any edit value other than 1, such as 0 or 2, lands here. It clears the
                        ' box and, for the logged-in user only, the variable.
                        cbDisableEditCheckout.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            Hotel_Var_DisableEditCheckout = False
                        End If
                    End If
                Else
                    ' No row for this kode_menu is treated the same as edit 0.
                    cbDisableEditCheckout.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        Hotel_Var_DisableEditCheckout = False
                    End If
                End If

                ' The session variable's name differs from the kode_menu and checkbox names here.
                ' The two are linked only by this block.
                Dim result6() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_disable_jual_stok_tidak_mencukupi'")
                ' This pairing of kode_menu and variable also appears in VariabelProtolan in
                ' MDIParent1. The two places must map it the same way, or the value set at login
                ' and the value set here would differ.
                If result6.Any Then
                    If antiNullNumber(result6(0).Item("edit")) = 1 Then
                        cb_disable_jual_stok_tidak_mencukupi.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_disable_jual_stok_tidak_mencukupi = True
                        End If
                    Else
                        cb_disable_jual_stok_tidak_mencukupi.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_disable_jual_stok_tidak_mencukupi = False
                        End If
                    End If
                Else
                    cb_disable_jual_stok_tidak_mencukupi.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        Umum_Var_disable_jual_stok_tidak_mencukupi = False
                    End If
                End If

                ' When another user is chosen, only the box changes. Umum_Var_disable_edit_harga
                ' keeps the value set at login or by an earlier call made for the logged-in user.
                Dim result7() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_disable_edit_harga'")
                If result7.Any Then
                    If antiNullNumber(result7(0).Item("edit")) = 1 Then
                        cb_disable_edit_harga.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_disable_edit_harga = True
                        End If
                    Else
                        cb_disable_edit_harga.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_disable_edit_harga = False
                        End If
                    End If
                Else
                    cb_disable_edit_harga.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        Umum_Var_disable_edit_harga = False
                    End If
                End If

                ' The price-level switch follows the same pattern. Its variable is also written at
                ' login by VariabelProtolan under the same kode_menu.
                Dim result8() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_disable_edit_level_harga'")
                If result8.Any Then
                    If antiNullNumber(result8(0).Item("edit")) = 1 Then
                        cb_disable_edit_level_harga.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_disable_edit_level_harga = True
                        End If
                    Else
                        cb_disable_edit_level_harga.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_disable_edit_level_harga = False
                        End If
                    End If
                Else
                    cb_disable_edit_level_harga.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        Umum_Var_disable_edit_level_harga = False
                    End If
                End If

                ' The variable Umum_var_bisalihatprofit_dipenjualan shares no part of its name
                ' with kode_menu cb_lihat_labaprofit_dijual. The pairing can be found only in this
                ' block and in VariabelProtolan.
                Dim result9() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_lihat_labaprofit_dijual'")
                If result9.Any Then
                    If antiNullNumber(result9(0).Item("edit")) = 1 Then
                        cb_lihat_labaprofit_dijual.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            Umum_var_bisalihatprofit_dipenjualan = True
                        End If
                    Else
                        cb_lihat_labaprofit_dijual.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            Umum_var_bisalihatprofit_dipenjualan = False
                        End If
                    End If
                Else
                    cb_lihat_labaprofit_dijual.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        Umum_var_bisalihatprofit_dipenjualan = False
                    End If
                End If

                ' untuk pos
                Dim result10() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_pos_kolom_jenis'")
                ' The POS column switches follow, each tied to its own var_ variable of the same
                ' name as the checkbox.
                If result10.Any Then
                    ' Example: with user B selected while user A is logged in, edit 1 ticks
                    ' cb_pos_kolom_jenis but leaves var_cb_pos_kolom_jenis at A's value.
                    If antiNullNumber(result10(0).Item("edit")) = 1 Then
                        cb_pos_kolom_jenis.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_pos_kolom_jenis = True
                        End If
                    Else
                        cb_pos_kolom_jenis.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_pos_kolom_jenis = False
                        End If
                    End If
                Else
                    cb_pos_kolom_jenis.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_pos_kolom_jenis = False
                    End If
                End If

                Dim result11() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_pos_kolom_diskon'")
                If result11.Any Then
                    If antiNullNumber(result11(0).Item("edit")) = 1 Then
                        cb_pos_kolom_diskon.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_pos_kolom_diskon = True
                        End If
                    Else
                        cb_pos_kolom_diskon.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_pos_kolom_diskon = False
                        End If
                    End If
                Else
                    cb_pos_kolom_diskon.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_pos_kolom_diskon = False
                    End If
                End If

                ' Select matches kode_menu as a whole value, not as a prefix. The filter for
                ' cb_pos_kolom_diskon therefore never picks up the _qty or _global rows, and each
                ' of those is read from its own row here.
                Dim result12() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_pos_kolom_diskon_qty'")
                If result12.Any Then
                    If antiNullNumber(result12(0).Item("edit")) = 1 Then
                        cb_pos_kolom_diskon_qty.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_pos_kolom_diskon_qty = True
                        End If
                    Else
                        cb_pos_kolom_diskon_qty.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_pos_kolom_diskon_qty = False
                        End If
                    End If
                Else
                    cb_pos_kolom_diskon_qty.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_pos_kolom_diskon_qty = False
                    End If
                End If

                Dim result13() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_pos_kolom_diskon_global'")
                If result13.Any Then
                    If antiNullNumber(result13(0).Item("edit")) = 1 Then
                        cb_pos_kolom_diskon_global.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_pos_kolom_diskon_global = True
                        End If
                    Else
                        cb_pos_kolom_diskon_global.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_pos_kolom_diskon_global = False
                        End If
                    End If
                Else
                    cb_pos_kolom_diskon_global.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_pos_kolom_diskon_global = False
                    End If
                End If

                Dim result14() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_pos_kolom_kodebarang'")
                If result14.Any Then
                    If antiNullNumber(result14(0).Item("edit")) = 1 Then
                        cb_pos_kolom_kodebarang.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_pos_kolom_kodebarang = True
                        End If
                    Else
                        cb_pos_kolom_kodebarang.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_pos_kolom_kodebarang = False
                        End If
                    End If
                Else
                    cb_pos_kolom_kodebarang.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_pos_kolom_kodebarang = False
                    End If
                End If

                Dim result15() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_pos_kolom_barcode'")
                If result15.Any Then
                    If antiNullNumber(result15(0).Item("edit")) = 1 Then
                        cb_pos_kolom_barcode.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_pos_kolom_barcode = True
                        End If
                    Else
                        cb_pos_kolom_barcode.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_pos_kolom_barcode = False
                        End If
                    End If
                Else
                    cb_pos_kolom_barcode.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_pos_kolom_barcode = False
                    End If
                End If

                Dim result16() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_tanya_mode_print'")
                If result16.Any Then
                    If antiNullNumber(result16(0).Item("edit")) = 1 Then
                        cb_tanya_mode_print.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_tanya_mode_print = True
                        End If
                    Else
                        cb_tanya_mode_print.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_tanya_mode_print = False
                        End If
                    End If
                Else
                    cb_tanya_mode_print.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_tanya_mode_print = False
                    End If
                End If

                ' cb_pos_kolom_gudang only toggles var_cb_pos_kolom_gudang. It is a different row
                ' from cb_gudang_tampil, which carries the warehouse list further down.
                Dim result19() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_pos_kolom_gudang'")
                If result19.Any Then
                    If antiNullNumber(result19(0).Item("edit")) = 1 Then
                        cb_pos_kolom_gudang.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_pos_kolom_gudang = True
                        End If
                    Else
                        cb_pos_kolom_gudang.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_pos_kolom_gudang = False
                        End If
                    End If
                Else
                    cb_pos_kolom_gudang.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_pos_kolom_gudang = False
                    End If
                End If

                ' untuk history pos
                Dim result17() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_history_kolom_barcode'")
                ' The history column switches follow. cb_history_kolom_jenis is read from
                ' result20, after result18; the result numbers do not follow the order of the
                ' blocks.
                If result17.Any Then
                    ' DataTable.Select compares strings without regard to case unless the table's
                    ' CaseSensitive is set. A kode_menu stored in capitals would therefore still
                    ' match here.
                    If antiNullNumber(result17(0).Item("edit")) = 1 Then
                        cb_history_kolom_barcode.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_history_kolom_barcode = True
                        End If
                    Else
                        cb_history_kolom_barcode.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_history_kolom_barcode = False
                        End If
                    End If
                Else
                    cb_history_kolom_barcode.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_history_kolom_barcode = False
                    End If
                End If

                Dim result18() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_history_kolom_kodebarang'")
                If result18.Any Then
                    If antiNullNumber(result18(0).Item("edit")) = 1 Then
                        cb_history_kolom_kodebarang.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_history_kolom_kodebarang = True
                        End If
                    Else
                        cb_history_kolom_kodebarang.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_history_kolom_kodebarang = False
                        End If
                    End If
                Else
                    cb_history_kolom_kodebarang.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_history_kolom_kodebarang = False
                    End If
                End If

                ' Each block reads only its own row and writes only its own box and variable. The
                ' order of the blocks changes no result, apart from when the warehouse message
                ' appears.
                Dim result20() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_history_kolom_jenis'")
                If result20.Any Then
                    If antiNullNumber(result20(0).Item("edit")) = 1 Then
                        cb_history_kolom_jenis.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_history_kolom_jenis = True
                        End If
                    Else
                        cb_history_kolom_jenis.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_history_kolom_jenis = False
                        End If
                    End If
                Else
                    cb_history_kolom_jenis.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_history_kolom_jenis = False
                    End If
                End If

                ' This is the last of the four history switches. Unlike the POS group, the history
                ' group has no quantity discount, global discount or warehouse switch.
                Dim result21() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_history_kolom_diskon'")
                If result21.Any Then
                    If antiNullNumber(result21(0).Item("edit")) = 1 Then
                        cb_history_kolom_diskon.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_history_kolom_diskon = True
                        End If
                    Else
                        cb_history_kolom_diskon.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_history_kolom_diskon = False
                        End If
                    End If
                Else
                    cb_history_kolom_diskon.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_history_kolom_diskon = False
                    End If
                End If

                '' untuk daftar barang
                Dim result30() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_daftarbarang_hbeli'")
                ' The item-list price and profit switches follow. cb_daftarbarang_labaprofit is
                ' read from result34, after result35 and result36.
                If result30.Any Then
                    ' The hbeli switch and the five hjual switches after it each map to a var_
                    ' variable named like the box, matching their entries in VariabelProtolan.
                    If antiNullNumber(result30(0).Item("edit")) = 1 Then
                        cb_daftarbarang_hbeli.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_daftarbarang_hbeli = True
                        End If
                    Else
                        cb_daftarbarang_hbeli.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_daftarbarang_hbeli = False
                        End If
                    End If
                Else
                    cb_daftarbarang_hbeli.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_daftarbarang_hbeli = False
                    End If
                End If

                Dim result31() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_daftarbarang_hjual1'")
                If result31.Any Then
                    If antiNullNumber(result31(0).Item("edit")) = 1 Then
                        cb_daftarbarang_hjual1.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_daftarbarang_hjual1 = True
                        End If
                    Else
                        cb_daftarbarang_hjual1.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_daftarbarang_hjual1 = False
                        End If
                    End If
                Else
                    cb_daftarbarang_hjual1.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_daftarbarang_hjual1 = False
                    End If
                End If

                Dim result32() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_daftarbarang_hjual2'")
                If result32.Any Then
                    If antiNullNumber(result32(0).Item("edit")) = 1 Then
                        cb_daftarbarang_hjual2.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_daftarbarang_hjual2 = True
                        End If
                    Else
                        cb_daftarbarang_hjual2.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_daftarbarang_hjual2 = False
                        End If
                    End If
                Else
                    cb_daftarbarang_hjual2.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_daftarbarang_hjual2 = False
                    End If
                End If

                Dim result33() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_daftarbarang_hjual3'")
                If result33.Any Then
                    If antiNullNumber(result33(0).Item("edit")) = 1 Then
                        cb_daftarbarang_hjual3.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_daftarbarang_hjual3 = True
                        End If
                    Else
                        cb_daftarbarang_hjual3.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_daftarbarang_hjual3 = False
                        End If
                    End If
                Else
                    cb_daftarbarang_hjual3.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_daftarbarang_hjual3 = False
                    End If
                End If

                Dim result35() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_daftarbarang_hjual4'")
                If result35.Any Then
                    If antiNullNumber(result35(0).Item("edit")) = 1 Then
                        cb_daftarbarang_hjual4.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_daftarbarang_hjual4 = True
                        End If
                    Else
                        cb_daftarbarang_hjual4.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_daftarbarang_hjual4 = False
                        End If
                    End If
                Else
                    cb_daftarbarang_hjual4.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_daftarbarang_hjual4 = False
                    End If
                End If

                Dim result36() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_daftarbarang_hjual5'")
                If result36.Any Then
                    If antiNullNumber(result36(0).Item("edit")) = 1 Then
                        cb_daftarbarang_hjual5.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_daftarbarang_hjual5 = True
                        End If
                    Else
                        cb_daftarbarang_hjual5.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_daftarbarang_hjual5 = False
                        End If
                    End If
                Else
                    cb_daftarbarang_hjual5.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_daftarbarang_hjual5 = False
                    End If
                End If

                Dim result34() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_daftarbarang_labaprofit'")
                If result34.Any Then
                    If antiNullNumber(result34(0).Item("edit")) = 1 Then
                        cb_daftarbarang_labaprofit.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_daftarbarang_labaprofit = True
                        End If
                    Else
                        cb_daftarbarang_labaprofit.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            var_cb_daftarbarang_labaprofit = False
                        End If
                    End If
                Else
                    cb_daftarbarang_labaprofit.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        var_cb_daftarbarang_labaprofit = False
                    End If
                End If

                '' Untuk Pembelian
                Dim result37() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_tampil_checkupdate_hbeli_pembelian'")
                ' For the purchasing switches the session variable names differ from kode_menu.
                ' For example, cb_tampil_checkupdate_hbeli_pembelian sets
                ' Umum_Var_cb_tampil_check_hbeli_di_pembelian, so a search by kode_menu will not
                ' find the variable.
                If result37.Any Then
                    If antiNullNumber(result37(0).Item("edit")) = 1 Then
                        cb_tampil_checkupdate_hbeli_pembelian.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_cb_tampil_check_hbeli_di_pembelian = True
                        End If
                    Else
                        cb_tampil_checkupdate_hbeli_pembelian.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_cb_tampil_check_hbeli_di_pembelian = False
                        End If
                    End If
                Else
                    cb_tampil_checkupdate_hbeli_pembelian.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        Umum_Var_cb_tampil_check_hbeli_di_pembelian = False
                    End If
                End If

                ' Untuk Pembelian
                Dim result60() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_tampil_checkupdate_hjual_pembelian'")
                ' cb_tampil_checkupdate_hjual_pembelian maps to
                ' Umum_Var_cb_tampil_check_hjual_di_pembelian, renamed the same way as the hbeli
                ' switch above.
                If result60.Any Then
                    If antiNullNumber(result60(0).Item("edit")) = 1 Then
                        cb_tampil_checkupdate_hjual_pembelian.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_cb_tampil_check_hjual_di_pembelian = True
                        End If
                    Else
                        cb_tampil_checkupdate_hjual_pembelian.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_cb_tampil_check_hjual_di_pembelian = False
                        End If
                    End If
                Else
                    cb_tampil_checkupdate_hjual_pembelian.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        Umum_Var_cb_tampil_check_hjual_di_pembelian = False
                    End If
                End If


                ' Untuk Pembelian
                Dim result38() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_tampil_hjual_pembelian'")
                ' The five purchasing display switches start here. The first has no digit in its
                ' kode_menu, and the others carry 2 to 5. Each maps to the Umum_Var_ variable with
                ' the matching name.
                If result38.Any Then
                    If antiNullNumber(result38(0).Item("edit")) = 1 Then
                        cb_tampil_hjual_pembelian.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_cb_tampil_hjual_pembelian = True
                        End If
                    Else
                        cb_tampil_hjual_pembelian.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_cb_tampil_hjual_pembelian = False
                        End If
                    End If
                Else
                    cb_tampil_hjual_pembelian.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        Umum_Var_cb_tampil_hjual_pembelian = False
                    End If
                End If


                ' Untuk Pembelian
                Dim result39() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_tampil_hjual2_pembelian'")
                If result39.Any Then
                    If antiNullNumber(result39(0).Item("edit")) = 1 Then
                        cb_tampil_hjual2_pembelian.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_cb_tampil_hjual2_pembelian = True
                        End If
                    Else
                        cb_tampil_hjual2_pembelian.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_cb_tampil_hjual2_pembelian = False
                        End If
                    End If
                Else
                    cb_tampil_hjual2_pembelian.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        Umum_Var_cb_tampil_hjual2_pembelian = False
                    End If
                End If

                ' Untuk Pembelian
                Dim result40() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_tampil_hjual3_pembelian'")
                If result40.Any Then
                    If antiNullNumber(result40(0).Item("edit")) = 1 Then
                        cb_tampil_hjual3_pembelian.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_cb_tampil_hjual3_pembelian = True
                        End If
                    Else
                        cb_tampil_hjual3_pembelian.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_cb_tampil_hjual3_pembelian = False
                        End If
                    End If
                Else
                    cb_tampil_hjual3_pembelian.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        Umum_Var_cb_tampil_hjual3_pembelian = False
                    End If
                End If
                ' Untuk Pembelian
                Dim result41() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_tampil_hjual4_pembelian'")
                If result41.Any Then
                    If antiNullNumber(result41(0).Item("edit")) = 1 Then
                        cb_tampil_hjual4_pembelian.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_cb_tampil_hjual4_pembelian = True
                        End If
                    Else
                        cb_tampil_hjual4_pembelian.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_cb_tampil_hjual4_pembelian = False
                        End If
                    End If
                Else
                    cb_tampil_hjual4_pembelian.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        Umum_Var_cb_tampil_hjual4_pembelian = False
                    End If
                End If

                ' Untuk Pembelian
                Dim result42() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_tampil_hjual5_pembelian'")
                ' This is the last purchasing switch. Only the warehouse switch remains after it,
                ' and that block does more than set a box and a flag.
                If result42.Any Then
                    If antiNullNumber(result42(0).Item("edit")) = 1 Then
                        cb_tampil_hjual5_pembelian.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_cb_tampil_hjual5_pembelian = True
                        End If
                    Else
                        cb_tampil_hjual5_pembelian.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_cb_tampil_hjual5_pembelian = False
                        End If
                    End If
                Else
                    cb_tampil_hjual5_pembelian.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        Umum_Var_cb_tampil_hjual5_pembelian = False
                    End If
                End If


                '' Untuk Gudang
                Dim result43() As DataRow = dtLoadManagemenAksesExModule.Select("kode_menu='cb_gudang_tampil'")
                ' Besides the on/off value in edit, this row's tag column holds the warehouse ids
                ' this user may see, as a comma-separated list.
                If result43.Any Then
                    ' Only a row with edit 1 reads the tag. With edit 0 or no row, this method
                    ' does not touch the checklist items.
                    If antiNullNumber(result43(0).Item("edit")) = 1 Then
                        ' The box is ticked before the tag is checked, so it stays ticked even
                        ' when the empty-tag message appears.
                        cb_gudang_tampil.Checked = True
                        If userlogin1 = ComboBox1.Text Then
                            ' The session flag is set before the tag is checked. An empty tag
                            ' still leaves Umum_Var_gudang_tampil True with no warehouse ticked.
                            Umum_Var_gudang_tampil = True
                        End If
                        ' An empty tag shows the message, ticks nothing and lets the method carry
                        ' on.
                        If antiNullString(result43(0).Item("tag")) = "" Then
                            ' The message appears for whichever user is selected, not only the
                            ' logged-in one, and no warehouse query runs in this case.
                            msgboxError("Gudang Belum Di setting ! Harap diisi di Management Akses")
                        Else
                            ' Each piece is trimmed of spaces and single quotes and kept only if
                            ' it parses as a Long. Only the re-printed numbers, not the raw tag
                            ' text, go into the SQL. Example: tag "3, '7',abc" gives 3 and 7 and
                            ' the filter "idrec in (3,7)".
                            Dim idGudangAman As New List(Of String)
                            For Each bagianTag As String In antiNullString(result43(0).Item("tag")).Split(","c)
                                Dim idGudang As Long
                                ' Trim() runs before the quote trim, and quotes are removed only
                                ' at the ends. Example: " '12' " gives 12, while "1'2" fails to
                                ' parse and is dropped.
                                If Long.TryParse(bagianTag.Trim().Trim("'"c), idGudang) Then idGudangAman.Add(idGudang.ToString())
                            Next
                            ' MySQL does not accept an empty IN list. "0" keeps the statement
                            ' valid when no piece parsed.
                            If idGudangAman.Count = 0 Then idGudangAman.Add("0")
                            ' Only m_satuan rows with status=3 are read; ids that point to other
                            ' rows tick nothing.
                            Dim StrGudangAksesManagement As String = "select nama_satuan from m_satuan where status=3 and idrec in (" & String.Join(",", idGudangAman) & ")"
                            ' Unlike LoadModule_FungsiProtolan, this lookup does not set
                            ' varString_IDGudang. It only ticks names in checklistBoxGudang.
                            Dim dtLoadGudangAksesManagement As DataTable = New DataTable
                            ' This is the last query of the method, so a failure here comes after
                            ' all other switches have already been set.
                            LoadTable(StrGudangAksesManagement, dtLoadGudangAksesManagement)
                            ' Returning here also skips the loadPertama = False at the end.
                            If Not SuksesKoneksi Then Exit Sub
                            ' When none of the ids names an m_satuan row with status=3, nothing is
                            ' ticked.
                            If dtLoadGudangAksesManagement.Rows.Count > 0 Then
                                ' Warehouses are matched to the list by display name, not by id. A
                                ' name that is not among the items ticks nothing, and every item
                                ' with a matching name is ticked. This loop only ever sets items
                                ' to checked and never clears one.
                                For y As Integer = 0 To dtLoadGudangAksesManagement.Rows.Count - 1
                                    ' Each warehouse name is compared with every list item.
                                    ' Example: 3 names and 20 items make 60 comparisons.
                                    For z As Integer = 0 To checklistBoxGudang.Items.Count - 1
                                        ' This compares a String with an Object from the DataRow.
                                        ' That compiles only with Option Strict Off and is
                                        ' resolved at run time.
                                        If checklistBoxGudang.Items(z).ToString = dtLoadGudangAksesManagement(y)("nama_satuan") Then
                                            ' SetItemChecked raises the list's ItemCheck event for
                                            ' this item, just as a click would.
                                            checklistBoxGudang.SetItemChecked(z, True)
                                        End If
                                    Next
                                Next
                            End If
                        End If
                    Else
                        ' An edit value other than 1 clears the box, but warehouse items ticked
                        ' earlier stay ticked here.
                        cb_gudang_tampil.Checked = False
                        If userlogin1 = ComboBox1.Text Then
                            Umum_Var_gudang_tampil = False
                        End If
                    End If
                Else
                    ' With no cb_gudang_tampil row, the flag goes off just as it does for edit 0.
                    cb_gudang_tampil.Checked = False
                    If userlogin1 = ComboBox1.Text Then
                        Umum_Var_gudang_tampil = False
                    End If
                End If

            End If
            ' Reached only when the whole load ran through. From then on, later calls keep the
            ' user chosen in the combo instead of forcing userlogin1 again.
            loadPertama = False
        End If
    End Sub


End Class
