' Brings a MySQL database's schema and seed rows up to the level the program expects, steered by
' the VERSI_SEKARANG row of the setting table. Update1 reads that number. At 0 it probes columns,
' keys, constraints and marker rows one at a time, applies each missing change, writes version 1
' and stops. At 1 to 33 it runs every numbered step from the stored number upward, and each step
' calls queri_PerubahanUpdate to raise the stored number by one. Module fields carry the dialog
' flag and the last random id between these methods.
Imports MySql.Data.MySqlClient


Module module_update
    ''' <summary>
    ''' Module-level copy of Update1's TidakPakaiDialogBox argument. queri_PerubahanUpdate takes no
    ''' parameters and reads this to decide whether to show its success box. It therefore holds
    ''' whatever the latest Update1 call passed, or False before any call.
    ''' </summary>
    Dim TidakPakaiDialogBoxLuar As Boolean
    ''' <summary>
    ''' Not assigned anywhere in this module. It is read only in the Case Else branch, where True
    ''' skips the "Sudah Versi Terbaru" box; TidakPakaiDialogBox has no effect on that branch.
    ''' </summary>
    Public dariLogin As Boolean
    ''' <summary>
    ''' Last id made by RefreshUUID. Step 5 reads it right after each RefreshUUID call while
    ''' building its batch, so each pair of update statements gets the value current at that moment.
    ''' </summary>
    Dim UUDUntukSave As String
    ''' <summary>
    ''' Runs the whole upgrade in one call. Every LoadTable read is followed by a SuksesKoneksi
    ''' check that ends the call on failure. Versions already written by finished steps stay, so a
    ''' later call resumes from whatever version is then stored. Writes go through DataExecuteDML,
    ''' mostly as several semicolon-separated statements in one string, which relies on the
    ''' connection running such batches. Apart from the one inside queri_PerubahanUpdate, their
    ''' return values are not read here.
    ''' </summary>
    Public Sub Update1(ByVal TidakPakaiDialogBox As Boolean)
        Dim c As New DataTable

        ' Stored before any query so that queri_PerubahanUpdate, called from inside the numbered
        ' steps, follows the same choice about informational boxes as this run.
        TidakPakaiDialogBoxLuar = TidakPakaiDialogBox
        Dim cStringQuery As String = ""

        cStringQuery = "SELECT isi FROM setting WHERE nama='VERSI_SEKARANG';"
        ' First query: the current version. The table c is reused for every later probe. A missing
        ' row counts as version 0. A present row goes through CInt, so isi must hold numeric text:
        ' "12" gives 12, while non-numeric text throws InvalidCastException before any change is
        ' made.
        LoadTable(cStringQuery, c)
        If Not SuksesKoneksi Then Exit Sub
        If c.Rows.Count > 0 Then
            varVersiSekarang = CInt(c(0)("isi"))
        Else
            varVersiSekarang = 0
        End If

        ' Version 0 path. Each block probes for one marker (a column, a key, a constraint or a
        ' row) and runs its batch only when that marker is absent. Running the path again
        ' therefore skips every block whose marker is already present. Only the marker is tested;
        ' the other statements in the same batch are not checked one by one. At the end the
        ' version is set to 1 and the call returns.
        If varVersiSekarang = 0 Then


            ' SHOW COLUMNS gives one row per column, with the column name in Field.
            ' DataTable.Select on that name returns an empty array when the column is missing,
            ' which is the case that triggers the ALTER below.
            cStringQuery = "SHOW COLUMNS FROM `m_supp_cust`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            Dim d1() As DataRow = c.Select("field='level_harga'")
            If d1.Length > 0 Then

            Else
                ' Two batches run when level_harga is absent. The first adds level_harga to
                ' m_supp_cust and transaksi_detail. The second adds the three is_kolom flags to
                ' transaksi_head and the check-in and fine columns to transaksi_detail, and drops
                ' the trxnya1 foreign key.
                cStringQuery = "ALTER TABLE `m_supp_cust`   "
                cStringQuery += " ADD COLUMN `level_harga` INT DEFAULT 1 NULL AFTER `tgl_lahir`;"
                cStringQuery += "   ALTER TABLE `transaksi_detail`   "
                cStringQuery += "  ADD COLUMN `level_harga` INT(1) DEFAULT 1 NULL AFTER `total_m`;"

                DataExecuteDML(cStringQuery, False)

                ' Every AFTER clause names a column that exists when the clause runs: is_kolom2
                ' follows is_kolom1, and is_kolom3 follows is_kolom2, within this one ALTER. Later
                ' blocks chain onto these, such as cicilan_bulan after is_kolom3, so they must run
                ' after this one.
                cStringQuery = " ALTER TABLE `transaksi_head` "
                cStringQuery += " ADD COLUMN `is_kolom1` int(1)   NULL DEFAULT 0 after `is_ppn` , "
                cStringQuery += " ADD COLUMN `is_kolom2` int(1)   NULL DEFAULT 0 after `is_kolom1` , "
                cStringQuery += " ADD COLUMN `is_kolom3` int(1)   NULL DEFAULT 0 after `is_kolom2`  ;"
                cStringQuery += " ALTER TABLE `transaksi_detail` "
                cStringQuery += " 	ADD COLUMN `selesai_checkin` int(1)   NULL after `total_m` , "
                cStringQuery += " ADD COLUMN `tanggal_checkin` datetime   NULL after `selesai_checkin` , "
                cStringQuery += " ADD COLUMN `hotel_denda_time` double   NULL DEFAULT 0 after `tanggal_checkin` , "
                cStringQuery += " ADD COLUMN `hotel_denda_nominal` double   NULL DEFAULT 0 after `hotel_denda_time` , "
                cStringQuery += " DROP FOREIGN KEY `trxnya1`  ;"
                DataExecuteDML(cStringQuery, False)

            End If


            ' REFERENTIAL_CONSTRAINTS lists the foreign keys of every schema on the server;
            ' DATABASE() narrows the list to the connected schema. Only the constraint name is
            ' matched, and each drop below is issued against transaksi_head.
            cStringQuery = "SELECT * FROM information_schema.REFERENTIAL_CONSTRAINTS"
            cStringQuery += " WHERE CONSTRAINT_SCHEMA = DATABASE() "
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub



            Dim d2() As DataRow = c.Select("constraint_name='cons_idsuppcust'")
            If d2.Length > 0 Then

                cStringQuery = "    ALTER TABLE `transaksi_head`   "
                cStringQuery += "  DROP FOREIGN KEY `cons_idsuppcust`;"
                DataExecuteDML(cStringQuery, False)
            Else

            End If

            Dim d3() As DataRow = c.Select("constraint_name='cons_status_transaksi'")
            If d3.Length > 0 Then
                cStringQuery = "    ALTER TABLE `transaksi_head`  "
                cStringQuery += "  DROP FOREIGN KEY `cons_status_transaksi`;"
                DataExecuteDML(cStringQuery, False)
            End If

            Dim d4() As DataRow = c.Select("constraint_name='cons_iduser'")
            If d4.Length > 0 Then
                cStringQuery = "    ALTER TABLE `transaksi_head`  "
                cStringQuery += "  DROP FOREIGN KEY `cons_iduser`;"
                DataExecuteDML(cStringQuery, False)
            End If


            ' Keys are probed only after the cons_iduser foreign key has been dropped above. MySQL
            ' will not drop an index that a foreign key still uses, so swapping these two steps
            ' would make DROP INDEX cons_iduser fail while the constraint exists.
            cStringQuery = "SHOW KEYS FROM `transaksi_head`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            ' SHOW KEYS returns one row per column of each key, so a key over several columns
            ' matches several rows. Only whether the array is empty matters here.
            Dim d5() As DataRow = c.Select("key_name='cons_iduser'")
            If d5.Length > 0 Then
                cStringQuery = "   ALTER TABLE `transaksi_head`   "
                cStringQuery += "   DROP INDEX `cons_iduser`;"
                DataExecuteDML(cStringQuery, False)
            End If

            cStringQuery = "SHOW COLUMNS FROM `transaksi_detail`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            ' Covers databases that already had level_harga, and so skipped the earlier batch, but
            ' lack the fine columns. hotel_denda_time is placed after tanggal_checkin, so that
            ' column has to be present already for this ALTER to run.
            Dim d6() As DataRow = c.Select("field='hotel_denda_time'")
            If d6.Length > 0 Then

            Else
                cStringQuery = "    ALTER TABLE `transaksi_detail`   "
                cStringQuery += " ADD COLUMN `hotel_denda_time` DOUBLE DEFAULT 0 NULL AFTER `tanggal_checkin`,"
                cStringQuery += " ADD COLUMN `hotel_denda_nominal` DOUBLE DEFAULT 0 NULL AFTER `hotel_denda_time`;"
                DataExecuteDML(cStringQuery, False)

            End If

            cStringQuery = "SHOW COLUMNS FROM `m_expired_serialnumber`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            Dim d7() As DataRow = c.Select("field='waktu_terpakai'")
            If d7.Length > 0 Then

            Else
                cStringQuery = "    ALTER TABLE `m_expired_serialnumber`   "
                cStringQuery += " ADD COLUMN `waktu_terpakai` DATETIME NULL AFTER `idnota_sn`;"
                DataExecuteDML(cStringQuery, False)

            End If

            ' The menu table is read once for the next four checks. They test different nama
            ' values, so rows inserted between them never affect a later check and no reread is
            ' needed.
            cStringQuery = "select * from daftar_menu"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            Dim d8() As DataRow = c.Select("nama='SN_IMEI'")
            If d8.Length > 0 Then

            Else
                cStringQuery = "  insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('SN_IMEI','MODUL','0','0','0',NULL,'0',NULL,NULL,'IMEI');"
                DataExecuteDML(cStringQuery, False)
            End If

            Dim d9() As DataRow = c.Select("nama='EDIT CHECKOUT'")
            If d9.Length > 0 Then

            Else
                cStringQuery = "    insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('EDIT CHECKOUT','SINGLE_MENU','0',NULL,'0','cbDisableEditCheckout','0',NULL,NULL,'HOTEL');"
                DataExecuteDML(cStringQuery, False)

            End If

            ' Only METER LISTRIK is tested, while the batch inserts five menu rows. The other four
            ' names are not probed on their own, so whether they already exist plays no part in
            ' the decision.
            Dim d10() As DataRow = c.Select("nama='METER LISTRIK'")
            If d10.Length > 0 Then

            Else
                cStringQuery = "     insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('METER LISTRIK','TRANSAKSI','0','3','67','MeterListrikToolStripMenuItem','2.9.4',NULL,'meter_listrik_kamar','HOTEL');"
                cStringQuery += "     insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('DISABLE JUAL STOK TIDAK CUKUP','SINGLE_MENU','0',NULL,'0','cb_disable_jual_stok_tidak_mencukupi','0',NULL,'Umum_Var_disable_jual_stok_tidak_mencukupi','UMUM');"
                cStringQuery += "  insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('DISABLE EDIT HARGA','SINGLE_MENU','1',NULL,'0','cb_disable_edit_harga','0',NULL,'Umum_Var_disable_edit_harga','UMUM');"
                cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('DISABLE EDIT LEVEL HARGA','SINGLE_MENU','0',NULL,'0','cb_disable_edit_level_harga','0',NULL,'Umum_Var_disable_edit_level_harga','UMUM');"
                cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('DISABLE GUDANG TAMPIL','SINGLE_MENU','0',NULL,'0','cb_gudang_tampil','0',NULL,'Umum_Var_gudang_tampil','UMUM');"

                DataExecuteDML(cStringQuery, False)

            End If


            ' This menu name is the marker for two changes. The m_barang.id_supplier column and
            ' the menu row itself go in one batch, so the column is added only when the row is
            ' missing.
            Dim d11() As DataRow = c.Select("nama='ADMINISTRASI CICILAN PEMBAYARAN'")
            If d11.Length > 0 Then

            Else
                cStringQuery = "        ALTER TABLE `m_barang`   "
                cStringQuery += "  ADD COLUMN `id_supplier` INT(10) NULL AFTER `max_stok`;"
                cStringQuery += "  insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('ADMINISTRASI CICILAN PEMBAYARAN','MODUL','0','0','0','var_persen_cicilan_pembayaran','0',NULL,'2.5','UMUM');"
                DataExecuteDML(cStringQuery, False)
            End If

            cStringQuery = "SHOW COLUMNS FROM `transaksi_uang`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            ' jangan_jumlah is the marker for the instalment changes. The batch adds cicilan_bulan
            ' after is_kolom3, cicilan_persen after cicilan_bulan, and cicilan_ke after
            ' jangan_jumlah. Each relies on a column made earlier in this batch or above, so the
            ' statement order matters.
            Dim d12() As DataRow = c.Select("field='jangan_jumlah'")
            If d12.Length > 0 Then

            Else
                cStringQuery = "      ALTER TABLE `transaksi_uang`   "
                cStringQuery += "   ADD COLUMN `jangan_jumlah` INT DEFAULT 0 NULL AFTER `check_manual`;"
                cStringQuery += "  insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('DAFTAR CICILAN','LAPORAN','0','2','24','DaftarCicilanToolStripMenuItem','3.18',NULL,'daftar_cicilan','NORMAL');"
                cStringQuery += "  ALTER TABLE `transaksi_head`   "
                cStringQuery += "   ADD COLUMN `cicilan_bulan` INT(3) DEFAULT 0 NULL AFTER `is_kolom3`;"
                cStringQuery += "  ALTER TABLE `transaksi_head`   "
                cStringQuery += "   ADD COLUMN `cicilan_persen` DOUBLE DEFAULT 0 NULL AFTER `cicilan_bulan`;"

                cStringQuery += "  ALTER TABLE `transaksi_uang`   "
                cStringQuery += "    ADD COLUMN `cicilan_ke` INT(5) DEFAULT 0 NULL AFTER `jangan_jumlah`;"

                DataExecuteDML(cStringQuery, False)
            End If

            ' In this module, m_satuan rows with status 15 map a keterangan key to a report file
            ' path in nama_satuan. The buyinvoice-besar key marks a batch that also adds
            ' login_detail.tag, the SISTEM POIN menu and five POIN settings.
            cStringQuery = "select * from m_satuan"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            Dim d13() As DataRow = c.Select("keterangan='buyinvoice-besar'")
            If d13.Length > 0 Then

            Else
                ' Under MySQL's default SQL mode, a backslash in a string literal escapes the next
                ' character. So '\\report\\transaksi\\GEN_CR_BELI_LOGO.rpt' is stored with single
                ' backslashes, as \report\transaksi\GEN_CR_BELI_LOGO.rpt. VB string literals give
                ' backslashes no special meaning, so the doubled form reaches the server exactly
                ' as written.
                cStringQuery = "   insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\GEN_CR_BELI_LOGO.rpt','buyinvoice-besar','2019-12-13 22:09:08','2020-02-01 21:13:08','15','1','0.000','0','1');"
                cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\GEN_CR_SB_LOGO.rpt','buyinvoicesurat-besar','2019-12-13 22:09:08','2020-02-01 21:13:30','15','1','0.000','0','1');"
                cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\GEN_CR_RETURJUAL_LOGO.rpt','retursales-invoice-besar','2019-12-13 22:09:08','2020-02-01 21:32:12','15','1','0.000','0','1');"
                cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\GEN_CR_RETURJUALSJ_LOGO.rpt','retursales-surat-besar','2019-12-13 22:09:08','2020-02-01 21:32:45','15','1','0.000','0','1');"
                cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\GEN_CR_RETURBELI_LOGO.rpt','returbeli-invoice-besar','2019-12-13 22:09:08','2020-02-01 21:58:44','15','1','0.000','0','1');"
                cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\GEN_CR_RETURBELISJ_LOGO.rpt','returbeli-surat-besar','2019-12-13 22:09:08','2020-02-01 21:59:20','15','1','0.000','0','1');"

                cStringQuery += "  ALTER TABLE `login_detail`  "
                cStringQuery += " ADD COLUMN `tag` VARCHAR(100) NULL AFTER `visible`;"

                cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('SISTEM POIN','MODUL','0','0','0','var_sistem_poin','0',NULL,NULL,'POIN');"

                cStringQuery += " insert into `SETTING` (`nama`, `isi`, `isi2`) values('POIN_BELANJA_RP','1000','POIN');"
                cStringQuery += " insert into `SETTING` (`nama`, `isi`, `isi2`) values('POIN_BELANJA_DAPAT','1','POIN');"
                cStringQuery += " insert into `SETTING` (`nama`, `isi`, `isi2`) values('POIN_REFUND_TUKAR','1','POIN');"
                cStringQuery += " insert into `SETTING` (`nama`, `isi`, `isi2`) values('POIN_REFUND_RUPIAH','1000','POIN');"
                cStringQuery += " insert into `SETTING` (`nama`, `isi`, `isi2`) values('POIN_KATEGORI','','POIN');"
                DataExecuteDML(cStringQuery, False)
            End If

            cStringQuery = "SHOW COLUMNS FROM `m_supp_cust`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            ' default_nota is placed after level_harga, which this path added earlier. The later
            ' idx_lvl_jabat key covers level_harga and default_nota, so both columns must exist
            ' before that block runs.
            Dim d15() As DataRow = c.Select("field='default_nota'")
            If d15.Length > 0 Then

            Else
                cStringQuery = "   ALTER TABLE `m_supp_cust`   "
                cStringQuery += " ADD COLUMN `default_nota` INT(1) DEFAULT 0 NULL AFTER `level_harga`;"
                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('LAPORAN OMZET KASIR','LAPORAN','1','2','24','DaftarOmzetKasirToolStripMenuItem','3.19',NULL,'daftar_omzet_kasir','NORMAL');"
                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('LIHAT LABA PROFIT DI PENJUALAN','SINGLE_MENU','0',NULL,'0','cb_lihat_labaprofit_dijual','0',NULL,'Umum_var_bisalihatprofit_dipenjualan','UMUM');"
                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('ARMADA','MASTER','0','0','22','ArmadaToolStripMenuItem','1.17',NULL,'daftar_armada','NORMAL');"

                DataExecuteDML(cStringQuery, False)
            End If

            ' The m_supp_cust columns are queried again for the tanggal_masuk marker.
            ' tanggal_masuk goes after default_nota, and tanggal_keluar after tanggal_masuk.
            cStringQuery = "SHOW COLUMNS FROM `m_supp_cust`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            Dim d16() As DataRow = c.Select("field='tanggal_masuk'")
            If d16.Length > 0 Then

            Else
                cStringQuery = "    ALTER TABLE `m_supp_cust`   "
                cStringQuery += " ADD COLUMN `tanggal_masuk` DATE NULL AFTER `default_nota`,"
                cStringQuery += "  ADD COLUMN `tanggal_keluar` DATE NULL AFTER `tanggal_masuk`;"

                cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('MODUL EXPEDISI','MODUL','0',NULL,'0',NULL,'0',NULL,NULL,'EXPEDISI');"

                DataExecuteDML(cStringQuery, False)
            End If

            ' Same query and same tanggal_masuk test as the block just before. When that block has
            ' added the column in this run, the test here finds it and the branch, with its hbeli
            ' statements, is skipped. The branch runs only when tanggal_masuk is still absent at
            ' this point.
            cStringQuery = "SHOW COLUMNS FROM `m_supp_cust`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            Dim d17() As DataRow = c.Select("field='tanggal_masuk'")
            If d17.Length > 0 Then

            Else
                cStringQuery = "    ALTER TABLE `m_supp_cust`   "
                cStringQuery += " ADD COLUMN `tanggal_masuk` DATE NULL AFTER `default_nota`,"
                cStringQuery += "  ADD COLUMN `tanggal_keluar` DATE NULL AFTER `tanggal_masuk`;"

                cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('MODUL EXPEDISI','MODUL','0',NULL,'0',NULL,'0',NULL,NULL,'EXPEDISI');"


                cStringQuery += "    UPDATE `transaksi_detail`"
                cStringQuery += " SET hbeli=(SELECT harga_beli FROM m_barang_detail WHERE idrec_barang=transaksi_detail.`idbarang` AND idrec_satuan=transaksi_detail.`idsatuan`)"
                cStringQuery += " WHERE idnota IN (SELECT idrec FROM transaksi_head WHERE `jenis`=1) "
                cStringQuery += " AND idsatuan  IN (SELECT idrec FROM m_barang_detail WHERE urutan>1)"

                cStringQuery += "   UPDATE `transaksi_detail`"
                cStringQuery += " SET hbeli=(SELECT harga_beli FROM m_barang_detail WHERE idrec_barang=transaksi_detail.`idbarang` AND idrec_satuan=transaksi_detail.`idsatuan`)"
                cStringQuery += " WHERE idnota IN (SELECT idrec FROM transaksi_head WHERE `jenis`=1) "
                cStringQuery += " AND idsatuan  IN (SELECT idrec FROM m_barang_detail WHERE urutan>1)"

                DataExecuteDML(cStringQuery, False)
            End If

            ' id_cabang marks the branch batch. Its m_cabang columns form an AFTER chain
            ' (ip_jaringan, network_name, aktif, user_db, pass_db, port, kode_nota, huruf_nota,
            ' namafile_logo), each placed after the one added before it. Moving a statement ahead
            ' of its predecessor makes that ALTER name a column that does not yet exist.
            cStringQuery = "SHOW COLUMNS FROM `transaksi_head`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            Dim d18() As DataRow = c.Select("field='id_cabang'")
            If d18.Length > 0 Then

            Else
                cStringQuery = "   ALTER TABLE `transaksi_head`   "
                cStringQuery += " ADD COLUMN `id_cabang` INT NULL AFTER `cicilan_persen`;"
                cStringQuery += "ALTER TABLE `m_cabang`   "
                cStringQuery += " ADD COLUMN `ip_jaringan` VARCHAR(100) NULL AFTER `keterangan`,"
                cStringQuery += " ADD COLUMN `network_name` VARCHAR(100) NULL AFTER `ip_jaringan`;"
                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('MODUL CABANG','MODUL','0',NULL,'0',NULL,'0',NULL,NULL,'CABANG');"
                cStringQuery += "ALTER TABLE `m_cabang`   "
                cStringQuery += " ADD COLUMN `aktif` INT(1) DEFAULT 1 NULL AFTER `network_name`;"

                cStringQuery += "ALTER TABLE `m_cabang`   "
                cStringQuery += " ADD COLUMN `user_db` VARCHAR(100) NULL AFTER `aktif`,"
                cStringQuery += " ADD COLUMN `pass_db` VARCHAR(100) NULL AFTER `user_db`,"
                cStringQuery += " ADD COLUMN `port` VARCHAR(100) DEFAULT '3306' NULL AFTER `pass_db`;"

                cStringQuery += "ALTER TABLE `m_cabang`   "
                cStringQuery += " ADD COLUMN `kode_nota` VARCHAR(5) NULL AFTER `port`;"

                cStringQuery += "ALTER TABLE `m_cabang`   "
                cStringQuery += " ADD COLUMN `huruf_nota` VARCHAR(5) NULL AFTER `kode_nota`;"
                cStringQuery += "ALTER TABLE `m_cabang`   "
                cStringQuery += " ADD COLUMN `namafile_logo` VARCHAR(100) NULL AFTER `huruf_nota`;"

                cStringQuery += "ALTER TABLE `m_cabang`   "
                cStringQuery += " ADD COLUMN `email` VARCHAR(250) NULL AFTER `telp`;"

                ' sub_nomer is redefined as VARCHAR(10) with default '0'. This runs before the
                ' inserts that follow in this batch, so they see the column as redefined here;
                ' '3.20.1' is 6 characters, within the 10 allowed.
                cStringQuery += "ALTER TABLE `daftar_menu`   "
                cStringQuery += " CHANGE `sub_nomer` `sub_nomer` VARCHAR(10) CHARSET latin1 COLLATE latin1_swedish_ci DEFAULT '0' NULL;"

                ' These three inserts set idrec explicitly so that WARNING STNK and WARNING KIR
                ' can give 89, the idrec of WARNING ARMADA, as their id_induk within the same
                ' batch. This relies on idrec values 89, 90 and 91 being free in daftar_menu.
                cStringQuery += "insert into `daftar_menu` (`idrec`, `nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('89','WARNING ARMADA','LAPORAN','0','2','24','ArmadaToolStripMenuItem1','3.20',NULL,NULL,'NORMAL');"
                cStringQuery += "insert into `daftar_menu` (`idrec`, `nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('90','WARNING STNK','LAPORAN','0','3','89','STNKToolStripMenuItem','3.20.1',NULL,'warning_stnk','NORMAL');"
                cStringQuery += "insert into `daftar_menu` (`idrec`, `nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('91','WARNING KIR','LAPORAN','0','3','89','KIRToolStripMenuItem','3.20.2',NULL,'warning_kir','NORMAL');"

                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('MODUL POS','MODUL','1',NULL,'0','modul_pos','0',NULL,NULL,'NORMAL');"
                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('POS_KOLOM_JENIS','SINGLE_MENU','1',NULL,'0','cb_pos_kolom_jenis','0',NULL,NULL,'UMUM');"
                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('POS_KOLOM_DISKON','SINGLE_MENU','1',NULL,'0','cb_pos_kolom_diskon','0',NULL,NULL,'UMUM');"
                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('POS_KOLOM_GUDANG','SINGLE_MENU','1',NULL,'0','cb_pos_kolom_gudang','0',NULL,NULL,'UMUM');"


                DataExecuteDML(cStringQuery, False)
            End If

            cStringQuery = "SHOW COLUMNS FROM `m_cabang`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            ' nama_db marks this batch. `default` is a MySQL reserved word, so the backticks
            ' around the new column name are needed for the ALTER to parse, and any SQL naming
            ' that column needs them too.
            Dim d19() As DataRow = c.Select("field='nama_db'")
            If d19.Length > 0 Then

            Else
                cStringQuery = "  insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('INPUT EXPEDISI','TRANSAKSI','0','3','7','InputDataExpedisiToolStripMenuItem','2.1.3',NULL,NULL,'EXPEDISI');"
                cStringQuery += "ALTER TABLE `m_cabang`   "
                cStringQuery += " ADD COLUMN `nama_db` VARCHAR(100) NULL AFTER `aktif`;"
                cStringQuery += "ALTER TABLE `m_cabang`   "
                cStringQuery += "  ADD COLUMN `default` INT(1) DEFAULT 0 NULL AFTER `namafile_logo`;"
                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('SINKRON DATA CABANG','TOOL','0','2','24','SinkronDataCabangToolStripMenuItem','4.6',NULL,NULL,'CABANG');"

                DataExecuteDML(cStringQuery, False)
            End If

            ' daftar_menu is read again here, after the inserts made by the blocks above, for the
            ' DATABARANG_HARGABELI test.
            cStringQuery = "select * from daftar_menu"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            ' DATABARANG_HARGABELI marks six SINGLE_MENU rows, DATABARANG_HARGABELI and
            ' DATABARANG_HARGAJUAL1 to 5, all inserted with aktif 1. The reminder box that follows
            ' is skipped when TidakPakaiDialogBox is True.
            Dim d20() As DataRow = c.Select("nama='DATABARANG_HARGABELI'")
            If d20.Length > 0 Then

            Else
                cStringQuery = "   insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('DATABARANG_HARGABELI','SINGLE_MENU','1',NULL,'0','cb_daftarbarang_hbeli','0',NULL,NULL,'UMUM');"
                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('DATABARANG_HARGAJUAL1','SINGLE_MENU','1',NULL,'0','cb_daftarbarang_hjual1','0',NULL,NULL,'UMUM');"
                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('DATABARANG_HARGAJUAL2','SINGLE_MENU','1',NULL,'0','cb_daftarbarang_hjual2','0',NULL,NULL,'UMUM');"
                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('DATABARANG_HARGAJUAL3','SINGLE_MENU','1',NULL,'0','cb_daftarbarang_hjual3','0',NULL,NULL,'UMUM');"
                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('DATABARANG_HARGAJUAL4','SINGLE_MENU','1',NULL,'0','cb_daftarbarang_hjual4','0',NULL,NULL,'UMUM');"
                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('DATABARANG_HARGAJUAL5','SINGLE_MENU','1',NULL,'0','cb_daftarbarang_hjual5','0',NULL,NULL,'UMUM');"

                DataExecuteDML(cStringQuery, False)

                If Not TidakPakaiDialogBox Then msgboxInfo("JANGAN LUPA EDIT MASING2 USER UNTUK CENTANG HARGA BELI DAN JUAL")


            End If

            cStringQuery = "SHOW KEYS FROM `transaksi_head`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            ' idx_jenis marks a batch of indexes across five tables. idx_lvl_jabat needs
            ' level_harga and default_nota, and idx_sn1 needs sn_imei1, so the column steps above
            ' must have run. MySQL rejects ADD KEY when a key of that name already exists on the
            ' table.
            Dim d21() As DataRow = c.Select("key_name='idx_jenis'")
            If d21.Length > 0 Then

            Else
                cStringQuery = "  ALTER TABLE `transaksi_head`   "
                cStringQuery += " ADD  KEY `idx_jenis` (`jenis`);"

                cStringQuery += "ALTER TABLE `m_satuan`   "
                cStringQuery += " ADD  KEY `idx_status` (`status`);"

                cStringQuery += "ALTER TABLE `m_supp_cust`   "
                cStringQuery += " ADD  KEY `idx_lvl_jabat` (`level_harga`, `default_nota`);"


                cStringQuery += "ALTER TABLE `m_barang`   "
                cStringQuery += " ADD  KEY `idx_nama` (`nama_barang`);"

                cStringQuery += "ALTER TABLE `m_barang`   "
                cStringQuery += " ADD  KEY `idx_aktfstbj` (`aktif`, `statusbarangjasa`);"

                cStringQuery += "ALTER TABLE `m_expired_serialnumber`   "
                cStringQuery += " ADD  KEY `idx_sn1` (`sn_imei1`);"

                cStringQuery += "ALTER TABLE `transaksi_head`   "
                cStringQuery += " ADD  KEY `idx_suppcust` (`id_suppcust`);"

                DataExecuteDML(cStringQuery, False)
            End If

            cStringQuery = "SHOW COLUMNS FROM `m_cabang`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            ' footer1 goes after `default`, which the nama_db batch adds, and footer2 and footer3
            ' chain after it in the same ALTER.
            Dim d22() As DataRow = c.Select("field='footer1'")
            If d22.Length > 0 Then

            Else
                cStringQuery = " ALTER TABLE `m_cabang`   "
                cStringQuery += "ADD COLUMN `footer1` VARCHAR(200) NULL AFTER `default`,"
                cStringQuery += " ADD COLUMN `footer2` VARCHAR(200) NULL AFTER `footer1`,"
                cStringQuery += " ADD COLUMN `footer3` VARCHAR(200) NULL AFTER `footer2`;"
                DataExecuteDML(cStringQuery, False)
            End If

            cStringQuery = "SHOW COLUMNS FROM `transaksi_head`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            ' ksg_ke goes after id_cabang from the branch batch, and the same batch adds the GANTI
            ' OLI menu row, so that row appears only when ksg_ke was missing.
            Dim d23() As DataRow = c.Select("field='ksg_ke'")
            If d23.Length > 0 Then

            Else
                cStringQuery = "   ALTER TABLE `transaksi_head`   "
                cStringQuery += " ADD COLUMN `ksg_ke` INT(2) DEFAULT 0 NULL AFTER `id_cabang`;"
                cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('GANTI OLI','TRANSAKSI','0',2,'23','GantiOliToolStripMenuItem','2.10',NULL,'ganti_oli','EXPEDISI');"
                DataExecuteDML(cStringQuery, False)
            End If

            cStringQuery = "SHOW COLUMNS FROM `m_foto`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            ' foto4 and foto5 are MEDIUMBLOB, which holds up to 16,777,215 bytes per value, and
            ' they chain after foto3.
            Dim d24() As DataRow = c.Select("field='foto4'")
            If d24.Length > 0 Then

            Else
                cStringQuery = "ALTER TABLE `m_foto`   "
                cStringQuery += "  ADD COLUMN `foto4` MEDIUMBLOB NULL AFTER `foto3`,"
                cStringQuery += " ADD COLUMN `foto5` MEDIUMBLOB NULL AFTER `foto4`;"

                DataExecuteDML(cStringQuery, False)
            End If

            cStringQuery = "SHOW COLUMNS FROM `m_barang_detail`"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            Dim d25() As DataRow = c.Select("field='barcode'")
            If d25.Length > 0 Then

            Else
                ' Adds barcode per unit row, then copies each item's barcode from m_barang onto
                ' its urutan=1 detail row. Rows with any other urutan value keep NULL. The
                ' BARCODE_SETTING_AWAL setting is seeded in the same batch.
                cStringQuery = "    ALTER TABLE `m_barang_detail`   "
                cStringQuery += "ADD COLUMN `barcode` VARCHAR(100) NULL AFTER `harga_jual5`;"

                ' There is no space between `m_barang_detail` and SET, or between ) and WHERE.
                ' MySQL still tokenizes this, since a closing backtick or parenthesis ends the
                ' previous token, but text inserted at those joins needs its own leading space.
                cStringQuery += "UPDATE `m_barang_detail`"
                cStringQuery += "SET barcode=(SELECT barcode FROM m_barang WHERE idrec=m_barang_detail.`idrec_barang`)"
                cStringQuery += "WHERE urutan=1;"

                cStringQuery += "insert into `setting` (`nama`, `isi`, `isi2`) values('BARCODE_SETTING_AWAL','1234','UTAMA');"
                DataExecuteDML(cStringQuery, False)
            End If

            ' The setting table is read anew here because c has been overwritten by every probe
            ' since the first query.
            cStringQuery = "select * from setting"
            LoadTable(cStringQuery, c)
            If Not SuksesKoneksi Then Exit Sub


            ' VERSI_SEKARANG is set to 1: a row holding 0 is updated, and a missing row is inserted.
            Dim d26() As DataRow = c.Select("nama='VERSI_SEKARANG'")
            If d26.Length > 0 Then
                cStringQuery = "update `setting` set isi='1' where nama='VERSI_SEKARANG';"
            Else
                cStringQuery = "insert into `setting` (`nama`, `isi`, `isi2`) values('VERSI_SEKARANG','1','UTAMA');"
            End If
            DataExecuteDML(cStringQuery, False)
            ' Return ends the call at version 1 without entering the Select Case, and
            ' varVersiSekarang still holds 0 in memory. Steps 1 to 33 run only on a later call of
            ' Update1, which reads 1 from the table.
            If Not TidakPakaiDialogBox Then msgboxInfo("Update ke Poin 1 dan Sudah Versi Terbaru")
            Return

        End If

        ' Stored versions 1 to 33 run steps. Values of 34 and above, and any negative value, go to
        ' Case Else, since 0 has already returned above.
        Select Case varVersiSekarang

            Case 1 To 33
                ' Fixed copy of the starting version, needed because queri_PerubahanUpdate raises
                ' varVersiSekarang after each step. The If blocks are not chained with Else, so
                ' every block numbered at or above the start runs in ascending order, and each
                ' writes its own number plus one. Example: a stored 30 runs blocks 30, 31, 32 and
                ' 33, which write 31, 32, 33 and 34; the next call then lands in Case Else.
                Dim nVersiAwal As Integer = varVersiSekarang

                If nVersiAwal <= 1 Then
                    cStringQuery = "ALTER TABLE `transaksi_jurnal`   "
                    cStringQuery += " ADD COLUMN `keterangan2` VARCHAR(200) NULL AFTER `tipe`,"
                    cStringQuery += "  ADD COLUMN `keterangan3` VARCHAR(200) NULL AFTER `keterangan2`,"
                    cStringQuery += "  ADD COLUMN `uuid` VARCHAR(200) NULL AFTER `keterangan3`;"
                    DataExecuteDML(cStringQuery, False)
                    cStringQuery = "ALTER TABLE `transaksi_detail`   "
                    cStringQuery += "  ADD COLUMN `uuid` VARCHAR(200) NULL AFTER `level_harga`;"
                    DataExecuteDML(cStringQuery, False)

                    ' MySQL evaluates UUID() once per row, so each journal row gets its own value;
                    ' SUBSTR keeps the first 20 of its 36 characters. In UUID='' the name has no
                    ' parentheses, so it refers to the uuid column, since MySQL column names
                    ' ignore case. Only tipe 30 rows lacking a value are touched, so a rerun keeps
                    ' existing ids.
                    cStringQuery = "   UPDATE `transaksi_jurnal`"
                    cStringQuery += " SET `uuid`=SUBSTR(UUID(),1,20)"
                    cStringQuery += " WHERE tipe=30 AND (ISNULL(`uuid`) OR UUID='');"

                    ' Copies each journal uuid into keterangan2 of the transaksi_detail row whose
                    ' idrec equals the journal's kode_jurnal, for details of jenis=1 heads. The
                    ' last condition turns the whole UPDATE into a no-op unless the MODUL EXPEDISI
                    ' menu row has aktif=1; a missing row yields NULL, which never equals 1. MySQL
                    ' rejects the statement if a detail idrec matches more than one journal row.
                    cStringQuery += " UPDATE transaksi_detail SET "
                    cStringQuery += " keterangan2=(SELECT `uuid` FROM transaksi_jurnal WHERE kode_jurnal=transaksi_detail.`idrec`)"
                    cStringQuery += " WHERE idnota IN (SELECT idrec FROM transaksi_head WHERE jenis=1) "
                    cStringQuery += " AND (SELECT aktif FROM daftar_menu WHERE nama='MODUL EXPEDISI')=1;"

                    DataExecuteDML(cStringQuery, False)
                    ' Every numbered block ends with this call, which writes the next version
                    ' number and shows the number of the step just finished.
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 2 Then
                    ' These columns go after cicilan_ke, which the version-0 path added. Step 3
                    ' fills uuid, kolom1 and kolom2 for migrated rows.
                    cStringQuery = "  ALTER TABLE `transaksi_uang`   "
                    cStringQuery += " ADD COLUMN `uuid` VARCHAR(200) NULL AFTER `cicilan_ke`,"
                    cStringQuery += " ADD COLUMN `kolom1` INT(10) NULL AFTER `uuid`,"
                    cStringQuery += " ADD COLUMN `kolom2` INT(10) NULL AFTER `kolom1`;"
                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 3 Then
                    '30 uang
                    Dim datarekap As New DataTable
                    ' waktu is the checkout time of the detail row named by kode_jurnal, else the
                    ' journal row's own time. kode_user, idnota and waktu_input come from that
                    ' detail row's note.
                    cStringQuery = "SELECT kode_jurnal , idtrx_ref,tot_kredit,tipe,`uuid`,keterangan"
                    cStringQuery += ",IFNULL((select tanggal_checkout from transaksi_detail where idrec=transaksi_jurnal.kode_jurnal),transaksi_jurnal.waktu)as waktu"
                    cStringQuery += ",(select kode_user from transaksi_head where idrec=(select idnota from transaksi_detail where idrec=transaksi_jurnal.kode_jurnal)) as kode_user"
                    cStringQuery += ",(select idnota from transaksi_detail where idrec=transaksi_jurnal.kode_jurnal) as idnota"
                    cStringQuery += ",(select waktu_input from transaksi_head where idrec=(select idnota from transaksi_detail where idrec=transaksi_jurnal.kode_jurnal)) as waktu_input"
                    cStringQuery += " FROM `transaksi_jurnal` where tipe=30 AND ISNULL(kode_jurnal)=FALSE;"
                    LoadTable(cStringQuery, datarekap)
                    If Not SuksesKoneksi Then Exit Sub

                    ' Each tipe 30 journal row that has a kode_jurnal becomes one transaksi_uang
                    ' row with status 2. When there are no such rows, the whole block is skipped,
                    ' including the delete and the LAPORAN KAS insert.
                    If datarekap.Rows.Count > 0 Then
                        cStringQuery = ""
                        For a As Integer = 0 To datarekap.Rows.Count - 1
                            Dim tgl As Date
                            ' CDate throws only when the journal row has no time of its own either.
                            tgl = CDate(datarekap(a)("waktu"))


                            Dim NoTransaksi As String
                            ' NoBayarTerimaDana is asked for a transaction number for each row,
                            ' using the row's date and the bayardana key. Each row's insert is
                            ' executed before the next number is requested.
                            NoTransaksi = NoBayarTerimaDana(tgl, "bayardana")
                            cStringQuery = "insert into transaksi_uang (kode_trx,`status`,nominal,waktu,user,keterangan,idkasbank,idbiaya,id_reftrx,uuid,kolom1,waktu_input,kolom2) values "
                            ' Only the date part is written to waktu. In a VB Format pattern, "/"
                            ' stands for the current culture's date separator, so the text may
                            ' carry another mark; MySQL's relaxed date syntax accepts any
                            ' punctuation between the parts. Example: a checkout at 7 March 2020
                            ' 14:05 becomes '2020/03/07' under a culture that uses "/".
                            ' waktu_input below keeps the time, as yyyy/MM/dd HH:mm:ss.
                            cStringQuery &= "('" & NoTransaksi & "',2," & datarekap(a)("tot_kredit") & ",'" & Format(tgl, "yyyy/MM/dd") & "'"
                            cStringQuery &= "," & datarekap(a)("kode_user") & ""
                            ' keterangan and uuid go through MySqlHelper.EscapeString, which
                            ' escapes quotes and backslashes inside the text. idkasbank is
                            ' resolved in SQL to the m_satuan row with status 4, default_pakai 1
                            ' and aktif 1. MySQL rejects the insert if that subquery returns more
                            ' than one row, and the subquery yields NULL when it returns none.
                            cStringQuery &= ",'" & MySqlHelper.EscapeString(datarekap(a)("keterangan").ToString()) & "',(SELECT idrec FROM `m_satuan` WHERE `status`=4 AND default_pakai=1 AND aktif=1)"
                            ' Mapping of the migrated row: idtrx_ref becomes idbiaya, idnota
                            ' becomes id_reftrx, kode_jurnal becomes kolom1, and the constant 30
                            ' that closes the statement goes into kolom2. Step 5 finds these rows
                            ' again through kolom2=30 and kolom1 equal to a detail idrec.
                            cStringQuery &= "," & datarekap(a)("idtrx_ref") & "," & datarekap(a)("idnota") & ",'" & MySqlHelper.EscapeString(datarekap(a)("uuid").ToString()) & "'," & datarekap(a)("kode_jurnal")
                            cStringQuery += ",'" & Format(datarekap(a)("waktu_input"), "yyyy/MM/dd HH:mm:ss") & "',30);"
                            DataExecuteDML(cStringQuery, False)
                        Next
                        ' After the loop, one batch does three things. It deletes the tipe 30
                        ' journal rows. It refills id_petugas2 on details of jenis=1 heads with
                        ' the id_jabatan of the m_supp_cust row named by id_petugas1. It adds the
                        ' LAPORAN KAS menu row.
                        cStringQuery = "delete from transaksi_jurnal where tipe=30;"

                        cStringQuery += "UPDATE transaksi_detail"
                        cStringQuery += " SET id_petugas2=(SELECT id_jabatan FROM m_supp_cust WHERE idrec=transaksi_detail.`id_petugas1`)"
                        cStringQuery += " WHERE idnota IN (SELECT idrec FROM transaksi_head WHERE `jenis`=1);"

                        cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('LAPORAN KAS','LAPORAN','1','2','23','LaporanKasToolStripMenuItem','3.21',NULL,'laporan_kas','UMUM');"

                        DataExecuteDML(cStringQuery, False)


                    End If

                    ' Sits outside the row-count test, so the version advances past step 3 even
                    ' when no journal rows were found.
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 4 Then
                    cStringQuery = "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('LAPORAN BUKU BESAR','LAPORAN','1','2','23','LapBukuBesarMenuitem','3.22',NULL,'laporan_bukubesar','UMUM');"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 5 Then

                    Dim x As Integer
                    Dim dKlxBukanRupiah As New DataTable
                    ' Step 5 picks every detail row whose non-empty keterangan2 is shared with at
                    ' least one other row, counting only while the MODUL EXPEDISI menu row has
                    ' aktif=1. Every row of such a group, the first included, gets a fresh id. The
                    ' same id goes to the transaksi_uang row linked by kolom2=30 and kolom1=idrec.
                    ' Example: three rows sharing one value end up with three different ids.
                    cStringQuery = "SELECT idrec,keterangan2 FROM transaksi_detail"
                    cStringQuery += " WHERE keterangan2 IN (SELECT keterangan2 FROM((SELECT keterangan2, COUNT(*) c FROM transaksi_detail "
                    cStringQuery += " WHERE keterangan2<>'' AND (SELECT aktif FROM daftar_menu WHERE nama='MODUL EXPEDISI')=1"
                    cStringQuery += " GROUP BY keterangan2 HAVING c > 1)) AS hasilv);"
                    LoadTable(cStringQuery, dKlxBukanRupiah)
                    If Not SuksesKoneksi Then Exit Sub
                    cStringQuery = ""
                    If dKlxBukanRupiah.Rows.Count > 0 Then
                        For x = 0 To dKlxBukanRupiah.Rows.Count - 1
                            ' RefreshUUID runs before each pair of statements because both
                            ' statements read UUDUntukSave. The pairs accumulate in cStringQuery
                            ' and go to the server as one batch after the loop; nothing is sent
                            ' when no duplicates exist.
                            RefreshUUID()
                            cStringQuery &= "update transaksi_detail set keterangan2='" & UUDUntukSave & "' where idrec=" & dKlxBukanRupiah(x)("idrec") & ";"
                            cStringQuery &= "update transaksi_uang set uuid='" & UUDUntukSave & "' where kolom2=30 and kolom1=" & dKlxBukanRupiah(x)("idrec") & ";"
                        Next
                        DataExecuteDML(cStringQuery, False)
                    End If

                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 6 Then
                    cStringQuery = ""
                    ' Step 6 rebuilds the report menu tree. The five group rows are deleted by
                    ' kode_menu and inserted fresh, so each of those kode_menu values has exactly
                    ' one row when the SET lookups below read its idrec. A scalar subquery
                    ' matching two rows would make MySQL reject the SET, and one matching none
                    ' would leave the variable NULL.
                    cStringQuery += "delete from daftar_menu where kode_menu='StokToolStripMenuItem1';"
                    cStringQuery += "delete from daftar_menu where kode_menu='AkuntasiToolStripMenuItem';"
                    cStringQuery += "delete from daftar_menu where kode_menu='PenjualanToolStripMenuItem1';"
                    cStringQuery += "delete from daftar_menu where kode_menu='PembelianToolStripMenuItem2';"

                    cStringQuery += "delete from daftar_menu where kode_menu='BengkelToolStripMenuItem';"
                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('STOK','LAPORAN','1','2','23','StokToolStripMenuItem1','3.11',NULL,NULL,'NORMAL');"

                    ' @var_id_induk is a MySQL user variable that lives for the session, so it
                    ' carries the new parent's idrec to the later statements of this same batch.
                    ' Each SET overwrites it before the next group of children is moved, so each
                    ' group's statements must stay directly after their own SET.
                    cStringQuery += " SET @var_id_induk=(SELECT dmm.idrec FROM daftar_menu dmm WHERE dmm.kode_menu='StokToolStripMenuItem1');"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.11.1',id_induk=@var_id_induk WHERE kode_menu='DaftarMinStokToolStripMenuItem';"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.11.2',id_induk=@var_id_induk WHERE kode_menu='DaftarOverStokToolStripMenuItem';"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.11.3',id_induk=@var_id_induk WHERE kode_menu='KartuStokToolStripMenuItem1';"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.11.4',id_induk=@var_id_induk WHERE kode_menu='DaftarFastMovingToolStripMenuItem';"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.11.5',id_induk=@var_id_induk WHERE kode_menu='DaftarSlowMovingToolStripMenuItem';"

                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('AKUNTASI','LAPORAN','0','2','23','AkuntasiToolStripMenuItem','3.21',NULL,NULL,'AKUNTANSI');"

                    cStringQuery += " SET @var_id_induk=(SELECT dmm.idrec FROM daftar_menu dmm WHERE dmm.kode_menu='AkuntasiToolStripMenuItem');"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.21.1',id_induk=@var_id_induk WHERE kode_menu='LaporanKasToolStripMenuItem';"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.21.3',id_induk=@var_id_induk WHERE kode_menu='LapBukuBesarMenuitem';"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.21.4',id_induk=@var_id_induk WHERE kode_menu='DaftarPiutangToolStripMenuItem';"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.21.5',id_induk=@var_id_induk WHERE kode_menu='DaftarHutangToolStripMenuItem';"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.21.6',id_induk=@var_id_induk WHERE kode_menu='DaftarCicilanToolStripMenuItem';"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.21.7',id_induk=@var_id_induk WHERE kode_menu='LabaRugiToolStripMenuItem';"


                    cStringQuery += " SET @var_id_induk=(SELECT dmm.idrec FROM daftar_menu dmm WHERE dmm.kode_menu='AkuntasiToolStripMenuItem');"
                    ' LAPORAN KAS HARIAN takes its id_induk from the variable, so it joins the
                    ' AKUNTASI group with sub_nomer 3.21.2, between the 3.21.1 and 3.21.3 set
                    ' above.
                    cStringQuery += "   insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('LAPORAN KAS HARIAN','LAPORAN','0','3', @var_id_induk,'LaporanKasHarianToolStripMenuItem','3.21.2',NULL,NULL,'AKUNTANSI');"

                    cStringQuery += "  insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('PENJUALAN','LAPORAN','1','2','23','PenjualanToolStripMenuItem1','3.9',NULL,NULL,'NORMAL');"
                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('PEMBELIAN','LAPORAN','1','2','23','PembelianToolStripMenuItem2','3.10',NULL,NULL,'NORMAL');"

                    cStringQuery += " SET @var_id_induk=(SELECT dmm.idrec FROM daftar_menu dmm WHERE dmm.kode_menu='PenjualanToolStripMenuItem1');"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.9.1',id_induk=@var_id_induk WHERE kode_menu='DaftarHistoryPenjualanToolStripMenuItem';"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.9.2',id_induk=@var_id_induk WHERE kode_menu='DaftarOmzetKasirToolStripMenuItem';"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.9.3',id_induk=@var_id_induk WHERE kode_menu='DaftarBarangTidakTerjualToolStripMenuItem';"

                    cStringQuery += " SET @var_id_induk=(SELECT dmm.idrec FROM daftar_menu dmm WHERE dmm.kode_menu='PembelianToolStripMenuItem2');"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.10.1',id_induk=@var_id_induk WHERE kode_menu='DaftarHisotryPembelianToolStripMenuItem';"

                    cStringQuery += "   insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('BENGKEL','LAPORAN','0','2','23','BengkelToolStripMenuItem','3.5',NULL,NULL,'BENGKEL_MOTOR');"
                    cStringQuery += " SET @var_id_induk=(SELECT dmm.idrec FROM daftar_menu dmm WHERE dmm.kode_menu='BengkelToolStripMenuItem');"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.5.1',id_induk=@var_id_induk WHERE kode_menu='DaftarRutinServisToolStripMenuItem';"
                    cStringQuery += " UPDATE `daftar_menu` SET urutan=3,sub_nomer='3.5.2',id_induk=@var_id_induk WHERE kode_menu='RefundKSGToolStripMenuItem';"


                    ' These report rows take current_timestamp() for waktu_edit, so that column
                    ' records when this step ran, while waktu_input carries the fixed text given.
                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\akuntansi\\cr_lap_kas_harian_bat.rpt','laporan_kas_harian_bat','2020-03-07 22:08:58',current_timestamp(),'15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\history\\cr_history_jual.rpt','history_beli_detail','2020-03-07 22:08:58',current_timestamp(),'15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\history\\cr_history_jual.rpt','history_jual_detail','2020-03-07 22:08:58',current_timestamp(),'15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\stok\\cr_min_maxstok.rpt','daftar_minstok','2020-03-08 00:00:00','2020-03-08 17:29:03','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\stok\\cr_min_maxstok.rpt','daftar_overstok','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\stok\\cr_kartu_stok.rpt','kartustok','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\stok\\cr_daftar_fast_slow_moving.rpt','daftar_fastmoving','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\stok\\cr_daftar_fast_slow_moving.rpt','daftar_slowmoving','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\penjualan\\cr_lap_barang_tidak_terjual.rpt','daftar_barangtidakterjual','2020-03-08 00:00:00','2020-03-08 17:29:03','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\penjualan\\cr_lap_barang_tidak_terjual.rpt','daftar_barangtidakterbeli','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\master\\cr_tanggal_lahir.rpt','daftar_ulangtahun','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\bengkel\\cr_warning_stnk.rpt','warning_stnk','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\bengkel\\cr_warning_stnk.rpt','warning_kir','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\akuntansi\\cr_daftar_hutang_piutang.rpt','daftar_piutang','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\akuntansi\\cr_daftar_hutang_piutang.rpt','daftar_hutang','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\akuntansi\\cr_laba_rugi_norm.rpt','labarugi_normal','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\stok\\cr_koreksi_opname.rpt','koreksistok','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\stok\\cr_koreksi_opname.rpt','stokopname','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\akuntansi\\cr_daftar_dana.rpt','bayardana','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\akuntansi\\cr_daftar_dana.rpt','terimadana','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\akuntansi\\cr_daftar_dana.rpt','terimabayardana','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"


                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\stok\\cr_nota_koreksi.rpt','nota_koreksistok','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\stok\\cr_nota_koreksi.rpt','nota_opnamestok','2020-03-08 00:00:00','2020-03-08 17:29:10','15','1','0.000','0','1');"

                    cStringQuery += " SET @var_id_induk=(SELECT dmm.idrec FROM daftar_menu dmm WHERE dmm.kode_menu='PembelianToolStripMenuItem2');"
                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('DAFTAR BARANG TIDAK TERBELI','LAPORAN','1','3',@var_id_induk,'DaftarBarangTidakTerbeliToolStripMenuItem','3.10.2',NULL,'daftar_barangtidakterbeli','NORMAL');"

                    DataExecuteDML(cStringQuery, False)
                    If Not TidakPakaiDialogBox Then msgboxInfo("cek centangan di management akses karena ada perubahan struktur menu")
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 7 Then

                    cStringQuery = ""
                    ' The parent is looked up by kode_menu TransaksiToolStripMenuItem. With no
                    ' such row the variable is NULL, and the insert passes NULL as id_induk.
                    cStringQuery += " SET @var_id_induk=(SELECT dmm.idrec FROM daftar_menu dmm WHERE dmm.kode_menu='TransaksiToolStripMenuItem');"
                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values"
                    cStringQuery += "('POS (Tanpa Harga)','TRANSAKSI','0','3',@var_id_induk,'POSSJToolStripMenuItem','2.1.2',NULL,'','NORMAL');"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 8 Then

                    cStringQuery = ""
                    cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('POS_KOLOM_KODEBARANG','SINGLE_MENU','1',NULL,'0','cb_pos_kolom_kodebarang','0',NULL,NULL,'UMUM');"
                    cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('POS_KOLOM_BARCODE','SINGLE_MENU','1',NULL,'0','cb_pos_kolom_barcode','0',NULL,NULL,'UMUM');"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 9 Then

                    cStringQuery = ""
                    cStringQuery += "insert into `setting` (`nama`, `isi`, `isi2`) values('var_limit_kode_customer','0','UTAMA');"
                    cStringQuery += "insert into `setting` (`nama`, `isi`, `isi2`) values('var_limit_kode_pegawai','0','UTAMA');"
                    cStringQuery += "insert into `setting` (`nama`, `isi`, `isi2`) values('var_limit_kode_supplier','0','UTAMA');"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 10 Then

                    cStringQuery = ""
                    cStringQuery += "insert into `setting` (`nama`, `isi`, `isi2`) values('var_limit_kode_barang','0','UTAMA');"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 11 Then

                    cStringQuery = ""

                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\CR_StrukPOS_GENERAL.rpt','buyinvoice-struk','2019-09-30 01:14:27','2019-09-30 01:44:23','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\CR_StrukSuratPOS_GENERAL.rpt','buyinvoicesurat-struk','2019-09-30 01:14:27','2019-09-30 01:44:23','15','1','0.000','0','1');"

                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\CR_StrukPOS_Retur_GENERAL.rpt','buyretur-struk','2019-09-30 01:14:27','2019-09-30 01:44:23','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\CR_StrukSuratPOS_Retur_GENERAL.rpt','buyretur-surat-struk','2019-09-30 01:14:27','2019-09-30 01:44:23','15','1','0.000','0','1');"


                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 12 Then

                    cStringQuery = ""

                    ' Step 12 adds five indexes. MySQL rejects ADD KEY when a key of that name
                    ' already exists on the table, and no probe comes before these statements,
                    ' unlike the version-0 blocks.
                    cStringQuery += "ALTER TABLE `transaksi_head` ADD  KEY `idx_waktu` (`waktu`);"
                    cStringQuery += "ALTER TABLE `transaksi_head` ADD  KEY `idx_cust_jenis` (`id_suppcust`, `jenis`);"

                    cStringQuery += "ALTER TABLE `transaksi_detail` ADD  KEY `idx_sat_gudang` (`idbarang`, `idsatuan`);"
                    cStringQuery += "ALTER TABLE `transaksi_detail` ADD  KEY `idx_serialnumber` (`id_serialnumber`);"
                    cStringQuery += "ALTER TABLE `transaksi_detail` ADD  KEY `idx_notaretur` (`idnota_retur`);"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 13 Then

                    cStringQuery = ""
                    ' The parent StokToolStripMenuItem1 is created in step 6, so this insert
                    ' depends on step 6 having run on this database.
                    cStringQuery += " SET @var_id_induk=(SELECT dmm.idrec FROM daftar_menu dmm WHERE dmm.kode_menu='StokToolStripMenuItem1');"
                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('DAFTAR REKAP STOK','LAPORAN','1','3', @var_id_induk,'RekapStokToolStripMenuItem','3.11.6',NULL,'daftar_rekapstok','NORMAL');"
                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 14 Then

                    cStringQuery = ""
                    cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('HISTORY_KOLOM_JENIS','SINGLE_MENU','1',NULL,'0','cb_history_kolom_jenis','0',NULL,NULL,'UMUM');"
                    cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('HISTORY_KOLOM_DISKON','SINGLE_MENU','1',NULL,'0','cb_history_kolom_diskon','0',NULL,NULL,'UMUM');"
                    cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('HISTORY_KOLOM_KODEBARANG','SINGLE_MENU','1',NULL,'0','cb_history_kolom_kodebarang','0',NULL,NULL,'UMUM');"
                    cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('HISTORY_KOLOM_BARCODE','SINGLE_MENU','1',NULL,'0','cb_history_kolom_barcode','0',NULL,NULL,'UMUM');"


                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\stok\\cr_daftar_rekapstok.rpt','daftar_rekapstok','2020-03-21 07:08:58',current_timestamp(),'15','1','0.000','0','1');"
                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 15 Then

                    cStringQuery = ""

                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('MODUL PROMO','MODUL','0',NULL,'0','modul_promopaket','0',NULL,NULL,'NORMAL');"

                    ' kriteria2 and qty_kriteria2 chain after qty_kriteria; is_promo goes after
                    ' transaksi_detail.uuid from step 1.
                    cStringQuery += "  ALTER TABLE `m_barang_program`   "
                    cStringQuery += "  ADD COLUMN `kriteria2` VARCHAR(10) NULL AFTER `qty_kriteria`,"
                    cStringQuery += "  ADD COLUMN `qty_kriteria2` DOUBLE NULL AFTER `kriteria2`;"

                    cStringQuery += " ALTER TABLE `transaksi_detail`   "
                    cStringQuery += "  ADD COLUMN `is_promo` INT(1) DEFAULT 0 NULL AFTER `uuid`;"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 16 Then

                    cStringQuery = ""

                    cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('POS_TANYA_PRINT_MODE','SINGLE_MENU','0',NULL,'0','cb_tanya_mode_print','0',NULL,NULL,'UMUM');"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 17 Then

                    cStringQuery = ""

                    ' Step 17 sets keterangan2 to keterangan1 read as DECIMAL(9,2) plus qty, for
                    ' details of jenis 3 or 4 heads. DECIMAL(9,2) keeps two decimals, rounding the
                    ' third. Example: keterangan1 '12.345' with qty 3 gives 12.35 + 3 = 15.35.
                    cStringQuery += "UPDATE transaksi_detail"

                    cStringQuery += " SET keterangan2=(CAST(keterangan1 AS DECIMAL(9,2))+qty)"
                    cStringQuery += " WHERE idnota IN (SELECT idrec FROM transaksi_head WHERE jenis=3 OR jenis=4);"
                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 18 Then

                    cStringQuery = ""

                    cStringQuery += " ALTER TABLE `m_supp_cust`   "
                    cStringQuery += " ADD COLUMN `target_jasa` DOUBLE DEFAULT 0 NULL AFTER `tanggal_keluar`,"
                    cStringQuery += " ADD COLUMN `target_item` DOUBLE DEFAULT 0 NULL AFTER `target_jasa`,"
                    cStringQuery += " ADD COLUMN `plafon` DOUBLE NULL DEFAULT 0 AFTER `target_item`;"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 19 Then

                    cStringQuery = ""


                    cStringQuery += "  ALTER TABLE `m_supp_cust`   "
                    ' These columns chain after plafon from step 18, each later one after the one
                    ' just before it. target_jasa_hitungan_persen_nom is the only one here without
                    ' a default.
                    cStringQuery += "   ADD COLUMN `target_item_hitungan_persen_nom` INT(1) DEFAULT 0 NULL AFTER `plafon`,"
                    cStringQuery += "  ADD COLUMN `target_jasa_hitungan_persen_nom` INT(1) NULL AFTER `target_item_hitungan_persen_nom`,"
                    cStringQuery += " ADD COLUMN `target_item_hitung_nom` DOUBLE DEFAULT 0 NULL AFTER `target_jasa_hitungan_persen_nom`,"
                    cStringQuery += " ADD COLUMN `target_jasa_hitung_nom` DOUBLE DEFAULT 0 NULL AFTER `target_item_hitung_nom`,"
                    cStringQuery += " ADD COLUMN `metode_7_hr_bln_thn` INT(1) DEFAULT 1 NULL AFTER `target_jasa_hitung_nom`;"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 20 Then

                    cStringQuery = ""

                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('TAMPIL CHECK UPDATE HBELI DI PEMBELIAN','SINGLE_MENU','1',NULL,'0','cb_tampil_checkupdate_hbeli_pembelian','0',NULL,'Umum_Var_cb_tampil_check_hbeli_di_pembelian','UMUM');"
                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('TAMPIL CHECK UPDATE HJUAL DI PEMBELIAN','SINGLE_MENU','1',NULL,'0','cb_tampil_checkupdate_hjual_pembelian','0',NULL,'Umum_Var_cb_tampil_check_hjual_di_pembelian','UMUM');"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 21 Then

                    cStringQuery = ""

                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('TAMPIL HJUAL DI PEMBELIAN','SINGLE_MENU','1',NULL,'0','cb_tampil_hjual_pembelian','0',NULL,'Umum_Var_cb_tampil_hjual_pembelian','UMUM');"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 22 Then

                    cStringQuery = ""
                    ' Step 22 first removes m_barang_tabeltipe rows whose idbarang has no m_barang
                    ' row, then removes rows whose item has statusbarangjasa 1. Both run in one
                    ' batch, and neither touches m_barang itself.
                    cStringQuery += " DELETE FROM m_barang_tabeltipe WHERE idbarang NOT IN (SELECT idrec FROM m_barang);"
                    cStringQuery += "DELETE FROM m_barang_tabeltipe WHERE idbarang IN (SELECT idrec FROM m_barang WHERE statusbarangjasa=1);"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 23 Then

                    cStringQuery = ""

                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('TAMPIL HJUAL2 DI PEMBELIAN','SINGLE_MENU','1',NULL,'0','cb_tampil_hjual2_pembelian','0',NULL,'Umum_Var_cb_tampil_hjual2_pembelian','UMUM');"
                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('TAMPIL HJUAL3 DI PEMBELIAN','SINGLE_MENU','1',NULL,'0','cb_tampil_hjual3_pembelian','0',NULL,'Umum_Var_cb_tampil_hjual3_pembelian','UMUM');"
                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('TAMPIL HJUAL4 DI PEMBELIAN','SINGLE_MENU','1',NULL,'0','cb_tampil_hjual4_pembelian','0',NULL,'Umum_Var_cb_tampil_hjual4_pembelian','UMUM');"
                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('TAMPIL HJUAL5 DI PEMBELIAN','SINGLE_MENU','1',NULL,'0','cb_tampil_hjual5_pembelian','0',NULL,'Umum_Var_cb_tampil_hjual5_pembelian','UMUM');"

                    ' CHANGE with the same old and new name only redefines harga_m, here as DOUBLE
                    ' with default 0. harga_m2 to harga_m5 chain after hotel_denda_nominal from
                    ' the version-0 path, each after the previous one.
                    cStringQuery += " ALTER TABLE `transaksi_detail`   "
                    cStringQuery += " CHANGE `harga_m` `harga_m` DOUBLE DEFAULT 0 NULL,"
                    cStringQuery += "ADD COLUMN `harga_m2` DOUBLE DEFAULT 0 NULL AFTER `hotel_denda_nominal`,"
                    cStringQuery += " ADD COLUMN `harga_m3` DOUBLE DEFAULT 0 NULL AFTER `harga_m2`,"
                    cStringQuery += "ADD COLUMN `harga_m4` DOUBLE DEFAULT 0 NULL AFTER `harga_m3`,"
                    cStringQuery += "ADD COLUMN `harga_m5` DOUBLE DEFAULT 0 NULL AFTER `harga_m4`;"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 24 Then

                    cStringQuery = ""
                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\akuntansi\\cr_lap_kas_harian_normal.rpt','laporan_kas_harian_normal','2020-03-07 22:08:58',current_timestamp(),'15','1','0.000','0','1');"
                    cStringQuery += " insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('LAPORAN KAS','LAPORAN','1','2','23','LaporanKasToolStripMenuItem','3.21',NULL,'laporan_kas','UMUM');"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 25 Then

                    cStringQuery = ""
                    ' Step 25 fills diskon_persen_nominal_1 from diskon_persen1, first for details
                    ' of jenis=1 heads, then for jenis=2. A percent from 1 to 100 whose nominal is
                    ' 0 or equals the percent becomes percent / 100 * harga; e.g. 10 on a harga of
                    ' 50000 gives 5000. A value above 100 with nominal 0 is copied as is; e.g.
                    ' 2500 gives 2500. Values below 1, such as 0.5, match neither update and keep
                    ' their nominal.
                    cStringQuery += "   UPDATE `transaksi_detail`"
                    cStringQuery += " set diskon_persen_nominal_1 = diskon_persen1 / 100 * harga"
                    cStringQuery += " WHERE (diskon_persen1 BETWEEN 1 AND 100) AND (diskon_persen_nominal_1=0 or diskon_persen_nominal_1=diskon_persen1) AND diskon_persen1<=100"
                    cStringQuery += " AND idnota IN (SELECT idrec FROM transaksi_head WHERE jenis=1);"
                    cStringQuery += "  UPDATE `transaksi_detail`"
                    cStringQuery += "  set diskon_persen_nominal_1 = diskon_persen1"
                    cStringQuery += "   WHERE diskon_persen1 > 100 And diskon_persen_nominal_1 = 0"
                    cStringQuery += " AND idnota IN (SELECT idrec FROM transaksi_head WHERE jenis=1);"
                    cStringQuery += "  UPDATE `transaksi_detail`"
                    cStringQuery += " set diskon_persen_nominal_1 = diskon_persen1 / 100 * harga"
                    cStringQuery += "  WHERE (diskon_persen1 BETWEEN 1 AND 100) AND (diskon_persen_nominal_1=0 or diskon_persen_nominal_1=diskon_persen1) AND diskon_persen1<=100"
                    cStringQuery += " AND idnota IN (SELECT idrec FROM transaksi_head WHERE jenis=2);"
                    cStringQuery += "  UPDATE `transaksi_detail`"
                    cStringQuery += " set diskon_persen_nominal_1 = diskon_persen1"
                    cStringQuery += " WHERE diskon_persen1 > 100 And diskon_persen_nominal_1 = 0"
                    cStringQuery += " AND idnota IN (SELECT idrec FROM transaksi_head WHERE jenis=2);"

                    ' is_import goes after ksg_ke, which the version-0 path added.
                    cStringQuery += "  ALTER TABLE `transaksi_head`   "
                    cStringQuery += " ADD COLUMN `is_import` INT(1) DEFAULT 0 NULL AFTER `ksg_ke`;"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 26 Then
                    cStringQuery = ""

                    cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('POS_KOLOM_DISKON_QTY','SINGLE_MENU','1',NULL,'0','cb_pos_kolom_diskon_qty','0',NULL,NULL,'UMUM');"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 27 Then
                    cStringQuery = ""

                    cStringQuery += "ALTER TABLE `transaksi_uang`   "
                    cStringQuery += " ADD COLUMN `nomer_kartu` VARCHAR(200) NULL AFTER `kolom2`,"
                    cStringQuery += " ADD COLUMN `nama_kartu` VARCHAR(200) NULL AFTER `nomer_kartu`;"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 28 Then
                    cStringQuery = ""

                    cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('POS_KOLOM_DISKON_GLOBAL','SINGLE_MENU','1',NULL,'0','cb_pos_kolom_diskon_global','0',NULL,NULL,'UMUM');"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 29 Then
                    cStringQuery = ""

                    cStringQuery += "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('DATABARANG_LABAPROFIT','SINGLE_MENU','1',NULL,'0','cb_daftarbarang_labaprofit','0',NULL,NULL,'UMUM');"

                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 30 Then
                    cStringQuery = ""

                    ' This assignment replaces the empty string set just above, so the batch holds
                    ' only the SETTING REPORT menu row.
                    cStringQuery = "insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('SETTING REPORT','TOOL','1','2','24','SettingReportToolStripMenuItem','4.7',NULL,'setting_report','NORMAL');"


                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 31 Then
                    ' Unlike the kode_menu lookups in earlier steps, these two rows use fixed
                    ' id_induk values 33 and 34. Their parents are therefore whatever daftar_menu
                    ' rows hold those idrec values.
                    cStringQuery = "  insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('SALES ORDER','TRANSAKSI','1','3','33','SalesOrderToolStripMenuItem','2.1.1',NULL,'salesorder','NORMAL');"
                    cStringQuery += "  insert into `daftar_menu` (`nama`, `keterangan`, `aktif`, `urutan`, `id_induk`, `kode_menu`, `sub_nomer`, `namafilegambar`, `aliasform`, `tag`) values('BUY ORDER','TRANSAKSI','1','3','34','OrderBeliToolStripMenuItem','2.2.1',NULL,'buyorder','NORMAL');"
                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 32 Then
                    cStringQuery = "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\transaksi_head.rpt','salesorder','2019-09-13 08:47:28','2019-09-22 18:13:34','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\transaksi_head.rpt','buyinvoice','2019-09-13 08:47:28','2019-09-22 18:13:34','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\transaksi_head.rpt','transaksihotel','2019-09-13 08:47:28','2019-09-22 18:13:34','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\transaksi_head.rpt','salesretur','2019-09-13 08:47:28','2019-09-22 18:13:34','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\transaksi_head.rpt','buyretur','2019-09-13 08:47:28','2019-09-22 18:13:34','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\transaksi_head.rpt','buyorder','2019-09-13 08:47:28','2019-09-22 18:13:34','15','1','0.000','0','1');"
                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

                If nVersiAwal <= 33 Then
                    ' Step 33 adds twelve report rows whose keys begin with salesorder, buy or
                    ' buyorder. Ten of the twelve reuse .rpt files already mapped to other keys,
                    ' such as GEN_CR_BELI_LOGO.rpt under buyinvoice-besar.
                    cStringQuery = "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\CR_StrukPOS_GENERAL.rpt','salesorder-struk','2019-09-30 01:14:27','2019-09-30 01:44:23','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\CR_StrukSuratPOS_GENERAL.rpt','salesorder-surat-struk','2019-09-30 01:14:27','2019-09-30 01:54:00','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\GEN_CR_JUAL_LOGO.rpt','salesorder-invoice-besar','2019-09-30 01:14:27','2019-09-30 01:54:00','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\GEN_CR_SJ_LOGO.rpt','salesorder-surat-besar','2019-09-30 01:14:27','2019-09-30 01:54:00','15','1','0.000','0','1');"
                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\GEN_CR_BELI_LOGO.rpt','buy-invoice-besar','2019-12-13 22:09:08','2020-02-01 21:13:08','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\GEN_CR_SB_LOGO.rpt','buy-invoicesurat-besar','2019-12-13 22:09:08','2020-02-01 21:13:30','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\CR_StrukPOS_GENERAL.rpt','buy-invoice-struk','2019-09-30 01:14:27','2019-09-30 01:44:23','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\CR_StrukSuratPOS_GENERAL.rpt','buy-invoicesurat-struk','2019-09-30 01:14:27','2019-09-30 01:44:23','15','1','0.000','0','1');"
                    cStringQuery += " insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\GEN_CR_BELI_LOGO.rpt','buyorder-invoice-besar','2019-12-13 22:09:08','2020-02-01 21:13:08','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\GEN_CR_SB_LOGO.rpt','buyorder-invoicesurat-besar','2019-12-13 22:09:08','2020-02-01 21:13:30','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\CR_StrukPOS_GENERAL.rpt','buyorder-invoice-struk','2019-09-30 01:14:27','2019-09-30 01:44:23','15','1','0.000','0','1');"
                    cStringQuery += "insert into `m_satuan` (`nama_satuan`, `keterangan`, `waktu_input`, `waktu_edit`, `status`, `aktif`, `komisi`, `id_induk`, `default_pakai`) values('\\report\\transaksi\\CR_StrukSuratPOS_GENERAL.rpt','buyorder-invoicesurat-struk','2019-09-30 01:14:27','2019-09-30 01:44:23','15','1','0.000','0','1');"
                    DataExecuteDML(cStringQuery, False)
                    queri_PerubahanUpdate()
                End If

            ' Reached for 34 and above, the value left after step 33, and for negatives. The box
            ' is skipped when dariLogin is True and shown otherwise, whatever TidakPakaiDialogBox
            ' says.
            Case Else
                If dariLogin Then

                Else
                    msgboxInfo("Sudah Versi Terbaru")
                End If


        End Select

    End Sub

    ''' <summary>
    ''' Substring(1, 10) skips the first character and keeps the next ten, so the id is always 10
    ''' characters long. Example: for "abcdefghijkl" it keeps "bcdefghijk". It throws
    ''' ArgumentOutOfRangeException when UUID_Random returns fewer than 11 characters.
    ''' </summary>
    Public Sub RefreshUUID()
        UUDUntukSave = UUID_Random()
        UUDUntukSave = UUDUntukSave.Substring(1, 10)
    End Sub

    ''' <summary>
    ''' Advances the stored version by one. The new number comes from the in-memory varVersiSekarang
    ''' rather than from rereading the table, so that variable has to match the stored value before
    ''' each call. Example: at 12 it writes isi=13, shows "Update ke Poin 12 Selesai ..." when boxes
    ''' are allowed, and only then sets varVersiSekarang to 13.
    ''' </summary>
    Public Sub queri_PerubahanUpdate()
        Dim cStringQuery As String = ""


        Dim hasilx As Integer
        Dim nVersi As Integer

        nVersi = varVersiSekarang + 1

        cStringQuery += "update `setting` set isi=" & nVersi & " where nama='VERSI_SEKARANG';"

        ' DataExecuteDML's return value decides success, and above 0 counts as done. Otherwise the
        ' error box shows even when informational boxes are off, and varVersiSekarang stays put.
        ' The following step then computes and writes the same number again.
        hasilx = DataExecuteDML(cStringQuery, False)
        If hasilx > 0 Then
            If Not TidakPakaiDialogBoxLuar Then msgboxInfo("Update ke Poin " & varVersiSekarang & " Selesai dan Sudah Versi Terbaru")
            ' Raised after the message, so the message names the step just completed rather than
            ' the new version.
            varVersiSekarang = nVersi
        Else
            msgboxError("Gagal Update")

        End If

    End Sub

End Module
