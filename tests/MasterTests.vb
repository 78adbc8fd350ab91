''' <summary>Master data jobs (B 9-26, 76, 77, 91, 94): each list opened from the admin's menu as ShowFormSatuan opens it, its dialog driven.</summary>
Public Class MasterTests
    Inherits TesJendela

    ''' <summary>
    ''' The admin's main window, opened fresh for each test instance; every BukaDaftar call opens
    ''' its list from this window's menus.
    ''' </summary>
    Private ReadOnly utama As MDIParent1

    Public Sub New()
        SiapDatabase()
        Dim pesan As List(Of String) = Nothing
        ' BukaUtama fills pesan with the messages raised while opening; an empty list means the
        ' main window came up without any warning.
        utama = BukaUtama(pesan:=pesan)
        Assert.Empty(pesan)
    End Sub

    Private Function Kolom(daftar As master_satuan, nama As String) As List(Of String)
        ' Values come in grid row order, so tests can check ordering and paging as well as
        ' presence; each cell goes through antiNullString before ToString.
        Return daftar.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) antiNullString(r.Cells(nama).Value).ToString).ToList()
    End Function

    ''' <summary>The list's Tambah: a new item kode with one PCS unit row (isi fills the rest of the row), saved; returns the messages.</summary>
    Private Function TambahBarang(daftar As master_satuan, kode As String, isi As Action(Of DataRow)) As List(Of String)
        Return Tangkap(Sub() Dalam(Of tambah_barang)(Sub() daftar.tsbTambah.PerformClick(),
                                                     Sub(f)
                                                         f.tbkode.Text = kode
                                                         f.tbnama.Text = "BARANG " & kode
                                                         ' the unit row goes into the grid's table; rebinding shows it (Mono's grid binds its new row through AddNew)
                                                         Dim satuan = CType(f.dgv_satuanDetil.DataSource, DataTable)
                                                         f.dgv_satuanDetil.DataSource = Nothing
                                                         Dim r = satuan.NewRow
                                                         r("nama_satuan") = "PCS"
                                                         ' isi runs after PCS is set and before Rows.Add, so
                                                         ' a caller can set quantity and prices, or DBNull,
                                                         ' and the row enters the table complete.
                                                         isi(r)
                                                         satuan.Rows.Add(r)
                                                         f.dgv_satuanDetil.DataSource = satuan
                                                         ' Simpan runs with the rebound table, so the saved
                                                         ' unit rows are exactly the one built here.
                                                         f.btSimpan.PerformClick()
                                                     End Sub))
    End Function

    Private Sub Pilih(daftar As master_satuan, nama As String, nilai As String)
        ' First throws when no row has the value, which fails the test; otherwise that cell
        ' becomes current and the toolbar buttons act on its row.
        daftar.DataGridView1.CurrentCell = daftar.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) antiNullString(r.Cells(nama).Value).ToString = nilai).Cells(nama)
    End Sub

    ''' <summary>Lihat on the chosen row opens the dialog T with Simpan disabled.</summary>
    Private Shared Sub LihatTanpaSimpan(Of T As Form)(daftar As master_satuan)
        ' Starts True so the assertion also fails when the dialog never opens and the body never
        ' runs.
        Dim simpan = True
        ' Controls.Find searches nested containers too; indexing 0 throws if the dialog has no
        ' btSimpan.
        Tangkap(Sub() Dalam(Of T)(Sub() daftar.tsbLihat.PerformClick(), Sub(f) simpan = f.Controls.Find("btSimpan", True)(0).Enabled))
        Assert.False(simpan)
    End Sub

    Private Function Hapus(daftar As master_satuan) As List(Of String)
        ' DialogResult.Yes is handed to Tangkap as the answer to the delete confirmation, so the
        ' delete goes ahead.
        Return Tangkap(Sub() daftar.tsbHapus.PerformClick(), DialogResult.Yes)
    End Function

    ' lists of m_satuan rows with the tambah_satuan dialog
    <Theory>
    <InlineData("SatuanToolStripMenuItem", 1)>
    <InlineData("JabatanToolStripMenuItem", 2)>
    <InlineData("GudangToolStripMenuItem", 3)>
    <InlineData("TipeKendaraanToolStripMenuItem", 5)>
    <InlineData("JenisKendaraanToolStripMenuItem", 6)>
    <InlineData("BiayaToolStripMenuItem", 7)>
    <InlineData("GrupBarangJasaToolStripMenuItem", 11)>
    <InlineData("KlasifikasiAkunToolStripMenuItem", 13)>
    <InlineData("ChartOfAccountToolStripMenuItem1", 14)>
    <InlineData("SettingReportToolStripMenuItem", 15)>
    <InlineData("SumberKamarToolStripMenuItem", 17)>
    Public Sub DaftarSatuanTambahEditHapus(menu As String, status As Integer)
        ' Each case gets its own name, for example status 5 gives T5_BARU, so rows of different
        ' list types never clash.
        Dim nama = "T" & status & "_BARU"
        Dim daftar = BukaDaftar(utama, menu)
        Tangkap(Sub() Dalam(Of tambah_satuan)(Sub() daftar.tsbTambah.PerformClick(),
                                              Sub(f)
                                                  f.TextBox1.Text = nama
                                                  f.TextBox2.Text = "K" & status
                                                  f.btSimpan.PerformClick()
                                              End Sub))
        ' The row is found by both status and name, because all these lists share m_satuan; an
        ' empty result means nothing was saved.
        Dim id = Skalar("select idrec from m_satuan where status=" & status & " and nama_satuan='" & nama & "'")
        Assert.NotEqual("", id)
        ' The list must show the new row without a manual refresh.
        Assert.Contains(nama, Kolom(daftar, "nama_satuan"))

        Dim dimuat As String = ""
        Pilih(daftar, "nama_satuan", nama)
        ' dimuat records what the edit dialog loaded, to prove that Edit opened the selected
        ' record rather than an empty form.
        Tangkap(Sub() Dalam(Of tambah_satuan)(Sub() daftar.tsbEdit.PerformClick(),
                                              Sub(f)
                                                  dimuat = f.TextBox1.Text
                                                  f.TextBox2.Text = "UBAH" & status
                                                  f.btSimpan.PerformClick()
                                              End Sub))
        Assert.Equal(nama, dimuat)
        ' TextBox2 is stored in keterangan, so the changed text shows that the edit updated the
        ' same idrec.
        Assert.Equal("UBAH" & status, Skalar("select keterangan from m_satuan where idrec=" & id))

        ' Re-selected by name before deleting, so Hapus acts on the test row rather than whatever
        ' row is current after the edit.
        Pilih(daftar, "nama_satuan", nama)
        ' Only the final message is checked; it must end with Telah Dihapus, and then both the
        ' table and the list must lose the row.
        Assert.EndsWith("Telah Dihapus", Hapus(daftar).Last())
        Assert.Equal("0", Skalar("select count(*) from m_satuan where idrec=" & id))
        Assert.DoesNotContain(nama, Kolom(daftar, "nama_satuan"))
    End Sub

    <Fact>
    Public Sub SatuanYangDipakaiBarangTidakDihapus()
        ' Sql returns the new idrec, which the detail row then points at.
        Dim id = Sql("insert into m_satuan (nama_satuan,status,aktif,waktu_input) values ('DIPAKAI_T',1,1,now())")
        ' idrec_barang 0 needs no real item; a detail row referencing the unit is enough to block
        ' the delete.
        Sql("insert into m_barang_detail (idrec_barang,idrec_satuan,urutan,qty_satuan) values (0," & id & ",1,1)")
        Dim daftar = BukaDaftar(utama, "SatuanToolStripMenuItem")
        Pilih(daftar, "nama_satuan", "DIPAKAI_T")
        ' Exactly one message, and the unit row stays.
        Assert.Equal({"Ada Data Barang yang menggunakan satuan ini"}, Hapus(daftar))
        Assert.Equal("1", Skalar("select count(*) from m_satuan where idrec=" & id))
    End Sub

    <Fact>
    Public Sub GudangNormalTidakDihapusDanDefaultPindah()
        ' A second warehouse gives the default somewhere to move.
        Sql("insert into m_satuan (nama_satuan,status,aktif,waktu_input) values ('GUDANG2_T',3,1,now())")
        Dim daftar = BukaDaftar(utama, "GudangToolStripMenuItem")
        ' The Default button must be available on the warehouse list.
        Assert.True(daftar.tsbDefault.Available)
        Pilih(daftar, "nama_satuan", "NORMAL")
        ' NORMAL is refused by name, and its row remains.
        Assert.Equal({"Gudang NORMAL Tidak dapat dihapus"}, Hapus(daftar))
        Assert.Equal("1", Skalar("select count(*) from m_satuan where status=3 and nama_satuan='NORMAL'"))

        Pilih(daftar, "nama_satuan", "GUDANG2_T")
        Assert.Equal({"Default Gudang di Rubah ke GUDANG2_T"}, Tangkap(Sub() daftar.tsbDefault.PerformClick()))
        ' group_concat over every default warehouse reads GUDANG2_T alone only if NORMAL lost its
        ' flag; two defaults would read as a comma list.
        Assert.Equal("GUDANG2_T", Skalar("select group_concat(nama_satuan) from m_satuan where status=3 and default_pakai=1"))
        Pilih(daftar, "nama_satuan", "NORMAL")
        ' Moving the default back checks the other direction and leaves NORMAL as the single
        ' default again.
        Tangkap(Sub() daftar.tsbDefault.PerformClick())
        Assert.Equal("NORMAL", Skalar("select group_concat(nama_satuan) from m_satuan where status=3 and default_pakai=1"))
    End Sub

    <Fact>
    Public Sub KasBankDenganChargeDanSaldo()
        Dim daftar = BukaDaftar(utama, "KasBankToolStripMenuItem")
        Tangkap(Sub() Dalam(Of tambah_satuan)(Sub() daftar.tsbTambah.PerformClick(),
                                              Sub(f)
                                                  f.TextBox1.Text = "KAS_T"
                                                  ' 2.5 typed in TextBox3 is stored in komisi and read
                                                  ' back with three decimals as 2.500.
                                                  f.TextBox3.Text = "2.5"
                                                  f.btSimpan.PerformClick()
                                              End Sub))
        Dim id = Skalar("select idrec from m_satuan where status=4 and nama_satuan='KAS_T'")
        Assert.Equal("2.500", Skalar("select komisi from m_satuan where idrec=" & id))
        ' Three movements on the new account: 100000 with status 1, 30000 with status 2 and 5000
        ' with status 3.
        DataExecuteDML("insert into transaksi_uang (status,nominal,idkasbank,waktu) values (1,100000," & id & ",now()),(2,30000," & id & ",now()),(3,5000," & id & ",now())")
        ' Refresh reloads the list so the total includes the rows just inserted.
        Tangkap(Sub() daftar.tsbRefresh.PerformClick())
        Pilih(daftar, "nama_satuan", "KAS_T")
        ' The expected 75000 equals 100000 − 30000 + 5000, so status 2 is subtracted while
        ' statuses 1 and 3 are added.
        Assert.Equal(75000.0, CDbl(daftar.DataGridView1.CurrentRow.Cells("total").Value))
        ' the dialog's hidden Pakai box saves a new kas bank as default too: CASH stays the one default and, sorting first, the one the forms pick for the other tests
        DataExecuteDML("update m_satuan set default_pakai=0 where idrec=" & id)
    End Sub

    <Fact>
    Public Sub SettingReportDefaultHanyaUntukKodenya()
        ' Inside the MySQL literal each \\ is one backslash, so the stored name is
        ' \report\a_t.rpt, the text that Pilih matches below.
        Dim a = Sql("insert into m_satuan (nama_satuan,keterangan,status,aktif,default_pakai,waktu_input) values ('\\report\\a_t.rpt','laporan_t',15,1,1,now())")
        Dim b = Sql("insert into m_satuan (nama_satuan,keterangan,status,aktif,default_pakai,waktu_input) values ('\\report\\b_t.rpt','laporan_t',15,1,0,now())")
        ' Counts the defaults outside laporan_t before the switch; the same count afterwards shows
        ' that only rows sharing b's keterangan were touched.
        Dim lain = Skalar("select count(*) from m_satuan where status=15 and default_pakai=1 and keterangan<>'laporan_t'")
        Dim daftar = BukaDaftar(utama, "SettingReportToolStripMenuItem")
        Pilih(daftar, "nama_satuan", "\report\b_t.rpt")
        Assert.Equal({"Default Report di Rubah ke \report\b_t.rpt"}, Tangkap(Sub() daftar.tsbDefault.PerformClick()))
        ' The old default with the same keterangan is cleared, and b takes the flag.
        Assert.Equal("0", Skalar("select default_pakai from m_satuan where idrec=" & a))
        Assert.Equal("1", Skalar("select default_pakai from m_satuan where idrec=" & b))
        Assert.Equal(lain, Skalar("select count(*) from m_satuan where status=15 and default_pakai=1 and keterangan<>'laporan_t'"))
    End Sub

    ' m_supp_cust lists with the tambah_customer dialog (the fleet with the expedition module, its fleet type kept on edit)
    <Theory>
    <InlineData("CustomerToolStripMenuItem", 1)>
    <InlineData("SupplierToolStripMenuItem", 2)>
    <InlineData("PegawaiToolStripMenuItem", 3)>
    <InlineData("ArmadaToolStripMenuItem", 4)>
    Public Sub DaftarSuppCustTambahEditHapus(menu As String, status As Integer)
        Dim jenis As Integer = 0
        If status = 4 Then
            ' AAA_JENIS_T sorts before JENIS_T, so the combo's first entry is not the chosen type;
            ' finding JENIS_T after the edit shows the value was kept rather than reset to the
            ' first item.
            Sql("insert into m_satuan (nama_satuan,status,aktif,waktu_input) values ('AAA_JENIS_T',6,1,now())")
            jenis = Sql("insert into m_satuan (nama_satuan,status,aktif,waktu_input) values ('JENIS_T',6,1,now())")
            ' Modul_Expedisi is shared state; it is switched on only for the fleet case and
            ' switched off in Finally so other tests do not see it.
            Modul_Expedisi = True
        End If
        Try
            ' For example, status 2 gives SC2_T, so each list type writes its own code.
            Dim kode = "SC" & status & "_T"
            Dim daftar = BukaDaftar(utama, menu)
            Tangkap(Sub() Dalam(Of tambah_customer)(Sub() daftar.tsbTambah.PerformClick(),
                                                    Sub(f)
                                                        f.tbkode.Text = kode
                                                        f.tbnama.Text = "NAMA " & status
                                                        f.tbkota.Text = "KOTA " & status
                                                        ' Only the fleet case picks a type, by its idrec.
                                                        If jenis > 0 Then f.ComboBox2.SelectedValue = jenis
                                                        f.btSimpan.PerformClick()
                                                    End Sub))
            ' The row is found by status and kode, because all four lists share m_supp_cust.
            Dim id = Skalar("select idrec from m_supp_cust where status=" & status & " and kode='" & kode & "'")
            Assert.Equal("KOTA " & status, Skalar("select kota from m_supp_cust where idrec=" & id))
            Assert.Contains(kode, Kolom(daftar, "kode"))

            Pilih(daftar, "kode", kode)
            Tangkap(Sub() Dalam(Of tambah_customer)(Sub() daftar.tsbEdit.PerformClick(),
                                                    Sub(f)
                                                        ' Only the name changes in the edit; the city and,
                                                        ' for the fleet, the type must survive the save.
                                                        f.tbnama.Text = "UBAH " & status
                                                        f.btSimpan.PerformClick()
                                                    End Sub))
            Assert.Equal("UBAH " & status, Skalar("select nama from m_supp_cust where idrec=" & id))
            Assert.Contains("UBAH " & status, Kolom(daftar, "nama"))
            If jenis > 0 Then
                Assert.Equal(CStr(jenis), Skalar("select id_jeniskendaraan from m_supp_cust where idrec=" & id))
                ' The list shows the type by name in jenis_armada, not by its id.
                Assert.Contains("JENIS_T", Kolom(daftar, "jenis_armada"))
            End If

            Pilih(daftar, "kode", kode)
            ' The messages are not checked here; the row count below decides the outcome.
            Hapus(daftar)
            Assert.Equal("0", Skalar("select count(*) from m_supp_cust where idrec=" & id))
        Finally
            Modul_Expedisi = False
        End Try
    End Sub

    <Fact>
    Public Sub CustomerDenganTransaksiTidakDihapus()
        Dim id = Sql("insert into m_supp_cust (kode,nama,status,aktif,waktu_input) values ('DIPAKAI_T','CUST DIPAKAI',1,1,now())")
        ' A transaction naming the customer through id_suppcust is what blocks the delete.
        Sql("insert into transaksi_head (kode_nota,jenis,id_suppcust,waktu) values ('JL_T',1," & id & ",now())")
        Dim daftar = BukaDaftar(utama, "CustomerToolStripMenuItem")
        Pilih(daftar, "kode", "DIPAKAI_T")
        Dim pesan = Hapus(daftar)
        Assert.Single(pesan)
        ' Only the start of the message is fixed; what follows it is not compared.
        Assert.StartsWith("Tidak dapat menghapus data ini !", pesan(0))
        Assert.Equal("1", Skalar("select count(*) from m_supp_cust where idrec=" & id))
    End Sub

    <Fact>
    Public Sub BarangTambahEditDanHapusDitolakBilaDipakai()
        Dim daftar = BukaDaftar(utama, "ItemBarangJasaToolStripMenuItem")
        ' One PCS row with quantity 1, buy price 1000 and sell price 1500.
        Dim pesan = TambahBarang(daftar, "BRG_T", Sub(r)
                                                      r("qty_satuan") = 1
                                                      r("harga_beli") = 1000
                                                      r("harga_jual") = 1500
                                                  End Sub)
        Assert.Equal({"Barang Tersimpan"}, pesan)
        Dim id = Skalar("select idrec from m_barang where kodebarang='BRG_T'")
        ' The sell price lands on the urutan 1 detail row and is read back with three decimals.
        Assert.Equal("1500.000", Skalar("select harga_jual from m_barang_detail where urutan=1 and idrec_barang=" & id))
        Pilih(daftar, "kodebarang", "BRG_T")
        ' The list row shows the item's unit and its sell price.
        Assert.Equal("PCS", daftar.DataGridView1.CurrentRow.Cells("satuan").Value)
        Assert.Equal(1500.0, CDbl(daftar.DataGridView1.CurrentRow.Cells("harga_jual").Value))

        ' Edit works on the row that Pilih selected above.
        Tangkap(Sub() Dalam(Of tambah_barang)(Sub() daftar.tsbEdit.PerformClick(),
                                              Sub(f)
                                                  f.tbnama.Text = "BARANG UBAH"
                                                  f.btSimpan.PerformClick()
                                              End Sub))
        Assert.Equal("BARANG UBAH", Skalar("select nama_barang from m_barang where idrec=" & id))
        ' There is still one detail row, so saving an edit replaces the unit rows rather than
        ' duplicating them.
        Assert.Equal("1", Skalar("select count(*) from m_barang_detail where idrec_barang=" & id))

        ' A transaction detail with idnota 0 that references the item is enough to block the
        ' delete.
        Sql("insert into transaksi_detail (idnota,idbarang,qty) values (0," & id & ",1)")
        Pilih(daftar, "kodebarang", "BRG_T")
        ' Single fails unless the refusal is the only message.
        Assert.StartsWith("Tidak dapat menghapus data ini !", Hapus(daftar).Single())
        ' With the blocking row gone, the item is selected again and deleted from both the table
        ' and the list.
        DataExecuteDML("delete from transaksi_detail where idbarang=" & id)
        Pilih(daftar, "kodebarang", "BRG_T")
        Hapus(daftar)
        Assert.Equal("0", Skalar("select count(*) from m_barang where idrec=" & id))
        Assert.DoesNotContain("BRG_T", Kolom(daftar, "kodebarang"))
    End Sub

    ' a unit row whose quantity is left empty is saved as 0 (the check reads the quantity only when it is a number);
    ' a fractional price and profit, typed where the decimal mark is a comma, keep their value
    <Fact>
    Public Sub BarangSatuanTanpaQtyDisimpanNol()
        Dim daftar = BukaDaftar(utama, "ItemBarangJasaToolStripMenuItem")
        ' The thread's culture is switched to id-ID, whose decimal mark is a comma, and put back
        ' in Finally even if the save throws.
        Dim budaya = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("id-ID")
        Dim pesan As List(Of String)
        Try
            pesan = TambahBarang(daftar, "BRG_NOL", Sub(r)
                                                        ' DBNull leaves the quantity empty rather than 0.
                                                        r("qty_satuan") = DBNull.Value
                                                        r("harga_jual") = 1500.5
                                                        r("laba_persen") = 12.5
                                                    End Sub)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = budaya
        End Try
        Assert.Equal({"Barang Tersimpan"}, pesan)
        ' concat_ws joins the three stored values with |. The result 0.000|1500.500|12.500 shows
        ' the empty quantity saved as zero and both fractions kept exactly, which a separator
        ' misread under the comma culture would not give.
        Assert.Equal("0.000|1500.500|12.500", Skalar("select concat_ws('|',d.qty_satuan,d.harga_jual,d.laba_persen) from m_barang_detail d join m_barang b on b.idrec=d.idrec_barang where b.kodebarang='BRG_NOL'"))
    End Sub

    ' List branches: stock per unit (Tampilkan Rinci Satuan) and the barang/jasa filter
    <Fact>
    Public Sub BarangRinciSatuanDanSaringJasa()
        ' statusbarangjasa 1 is the value that the jasa filter at the end excludes.
        Dim id = Sql("insert into m_barang (kodebarang,nama_barang,statusbarangjasa,aktif,waktu_input) values ('RINCI_T','RINCI T',1,1,now())")
        Dim dus = Sql("insert into m_satuan (nama_satuan,status,aktif,waktu_input) values ('DUS_T',1,1,now())")
        ' Two units: PCS as urutan 1 with quantity 1, and DUS_T as urutan 2 with quantity 12.
        DataExecuteDML("insert into m_barang_detail (idrec_barang,idrec_satuan,urutan,qty_satuan,harga_jual) values (" & id & ",(select idrec from m_satuan where status=1 and nama_satuan='PCS'),1,1,100),(" & id & "," & dus & ",2,12,1100)")
        ' 24 pieces come in at the NORMAL warehouse.
        DataExecuteDML("insert into kartu_stok (idbarang,idgudang,waktu,masuk) values (" & id & ",(select idrec from m_satuan where status=3 and nama_satuan='NORMAL'),now(),24)")
        Dim daftar = BukaDaftar(utama, "ItemBarangJasaToolStripMenuItem")
        daftar.ToolStripComboBox1.Text = "Kode"
        daftar.ToolStripTextBox1.Text = "RINCI_T"
        ' Filtering by Kode on RINCI_T and loading page 1 leaves only this item.
        Tangkap(Sub() daftar.loadnya1(1))
        ' Without the per-unit option there is one row in the first unit, PCS, holding all 24.
        Assert.Equal({"PCS"}, Kolom(daftar, "satuan"))
        Assert.Equal(24.0, CDbl(daftar.DataGridView1.Rows(0).Cells("stok").Value))
        ' On the item list: Lihat Stok Satuan (stock per warehouse) and Lihat IMEI/SN (the item's serial numbers)
        Dalam(Of tambah_barang)(Sub() daftar.LihatStokSatuanToolStripMenuItem.PerformClick(),
                                Sub(f) Assert.Equal("NORMAL|24", String.Join("|", f.DataGridView1.Rows(0).Cells("nama_gudang").Value, CDbl(f.DataGridView1.Rows(0).Cells("stok").Value))))
        DataExecuteDML("insert into m_expired_serialnumber (idbarang,qty,sn_imei1,sn_aktif,waktu_input) values (" & id & ",1,'SN_RINCI_T',1,now())")
        Dim sn As New List(Of String)
        ' The third argument picks the master_satuan whose DariMana is serialnumber_imei, because
        ' daftar is another open master_satuan.
        Dalam(Of master_satuan)(Sub() daftar.LihatIMEISNToolStripMenuItem.PerformClick(),
                                Sub(f) sn = Kolom(f, "sn_imei1"), Function(f) f.DariMana = "serialnumber_imei")
        Assert.Equal({"SN_RINCI_T"}, sn)

        ' With cbSatuanMerger the item gets one row per unit: DUS_T holds 24 / 12 = 2, shown
        ' against the small unit PCS, with two rows in all.
        daftar.cbSatuanMerger.Checked = True
        Tangkap(Sub() daftar.loadnya1(1))
        Pilih(daftar, "satuan", "DUS_T")
        Assert.Equal(2.0, CDbl(daftar.DataGridView1.CurrentRow.Cells("stok").Value))
        Assert.Equal("PCS", daftar.DataGridView1.CurrentRow.Cells("satuan_kecil").Value)
        Assert.Equal(2, daftar.DataGridView1.RowCount)

        ' Switching to jasa hides the item and leaves the grid empty.
        daftar.rbJasa.Checked = True
        Tangkap(Sub() daftar.loadnya1(1))
        Assert.Equal(0, daftar.DataGridView1.RowCount)
    End Sub

    <Fact>
    Public Sub KsgTambahDenganFasilitasDanHapus()
        ' A model row with status 5, for the card's ComboBox1.
        Dim model = Sql("insert into m_satuan (nama_satuan,status,aktif,waktu_input) values ('MODEL_T',5,1,now())")
        Dim daftar = BukaDaftar(utama, "KartuServisGratisKSGToolStripMenuItem")
        Tangkap(Sub() Dalam(Of tambah_ksg)(Sub() daftar.tsbTambah.PerformClick(),
                                           Sub(f)
                                               f.TextBox1.Text = "KSG_T"
                                               f.ComboBox1.SelectedValue = model
                                               f.TextBox3.Text = "50000"
                                               ' Each line of TextBox4 becomes a facility.
                                               f.TextBox4.Lines = {"OLI", "SERVIS"}
                                               f.btSimpan.PerformClick()
                                           End Sub))
        ' The card itself is stored with status 9.
        Dim id = Skalar("select idrec from m_satuan where status=9 and nama_satuan='KSG_T'")
        Pilih(daftar, "nama_satuan", "KSG_T")
        ' The list joins the card's facilities with a comma and a space into one cell.
        Assert.Equal("OLI, SERVIS", daftar.DataGridView1.CurrentRow.Cells("fasilitas").Value)
        ' Facilities are not listed as rows of their own.
        Assert.DoesNotContain("OLI", Kolom(daftar, "nama_satuan"))
        Hapus(daftar)
        ' The delete removes the card and every row whose id_induk points at it.
        Assert.Equal("0", Skalar("select count(*) from m_satuan where idrec=" & id & " or id_induk=" & id))
    End Sub

    <Fact>
    Public Sub KamarHotelDenganHargaSumberDanHapus()
        Dim sumber = Sql("insert into m_satuan (nama_satuan,status,aktif,waktu_input) values ('SUMBER_KT',17,1,now())")
        Dim daftar = BukaDaftar(utama, "KamarHotelToolStripMenuItem")
        Tangkap(Sub() Dalam(Of tambah_kamar)(Sub() daftar.tsbTambah.PerformClick(),
                                             Sub(f)
                                                 f.TextBox1.Text = "KAMAR_T"
                                                 ' The dialog's source table holds one row per
                                                 ' source; the row for this source gets the nightly
                                                 ' price that is then saved.
                                                 CType(f.dgvSumberKamar.DataSource, DataTable).Select("idsumber=" & sumber)(0)("hargamalam") = 250000
                                                 f.btSimpan.PerformClick()
                                             End Sub))
        Dim id = Skalar("select idrec from m_satuan where status=16 and nama_satuan='KAMAR_T'")
        ' The price is saved in harga1 of the room's detail row for that source.
        Assert.Equal("250000.000", Skalar("select harga1 from m_satuan_detail where idsatuan=" & id & " and idsumber=" & sumber))
        Assert.Contains("KAMAR_T", Kolom(daftar, "nama_satuan"))
        Pilih(daftar, "nama_satuan", "KAMAR_T")
        ' Lihat must open the room read-only.
        LihatTanpaSimpan(Of tambah_kamar)(daftar)
        Hapus(daftar)
        ' Deleting the room also removes its per-source detail rows.
        Assert.Equal("0", Skalar("select count(*) from m_satuan_detail where idsatuan=" & id))
        Assert.DoesNotContain("KAMAR_T", Kolom(daftar, "nama_satuan"))
    End Sub

    <Fact>
    Public Sub ExpiredTambahEditHapus()
        Dim id = Sql("insert into m_barang (kodebarang,nama_barang,statusbarangjasa,aktif,waktu_input) values ('EXP_T','EXP T',1,1,now())")
        ' Ten units of the item in stock at warehouse 1.
        DataExecuteDML("insert into kartu_stok (idbarang,idgudang,waktu,masuk) values (" & id & ",1,now(),10)")
        Dim daftar = BukaDaftar(utama, "ExpiredKadaluarsaToolStripMenuItem")
        Dim pesan = Tangkap(Sub() Dalam(Of tambah_expired)(Sub() daftar.tsbTambah.PerformClick(),
                                                           Sub(f)
                                                               f.tbkodebarangbarcode.Text = "EXP_T"
                                                               Tekan(f.tbkodebarangbarcode)
                                                               f.tbQty.Text = "4"
                                                               ' The expiry date is one month from today.
                                                               f.DateTimePicker2.Value = Date.Today.AddMonths(1)
                                                               f.btSimpan.PerformClick()
                                                           End Sub))
        Assert.Equal({"Expired Barang Tersimpan"}, pesan)
        Dim exp = Skalar("select idrec from m_expired_serialnumber where idbarang=" & id)
        ' The quantity 4 is stored as 4.000.
        Assert.Equal("4.000", Skalar("select qty from m_expired_serialnumber where idrec=" & exp))
        Pilih(daftar, "kode_barang", "EXP_T")
        Tangkap(Sub() Dalam(Of tambah_expired)(Sub() daftar.tsbEdit.PerformClick(),
                                               Sub(f)
                                                   ' Only the quantity changes, and the same idrec must
                                                   ' hold the new value.
                                                   f.tbQty.Text = "3"
                                                   f.btSimpan.PerformClick()
                                               End Sub))
        Assert.Equal("3.000", Skalar("select qty from m_expired_serialnumber where idrec=" & exp))
        Pilih(daftar, "kode_barang", "EXP_T")
        LihatTanpaSimpan(Of tambah_expired)(daftar)
        Hapus(daftar)
        Assert.Equal("0", Skalar("select count(*) from m_expired_serialnumber where idrec=" & exp))
    End Sub

    ' continuous entry, a second equal SN refused, the list shows the saved SN
    <Fact>
    Public Sub SerialNumberBeruntunDanGandaDitolak()
        Dim id = Sql("insert into m_barang (kodebarang,nama_barang,statusbarangjasa,aktif,waktu_input) values ('SN_BRG_T','SN T',1,1,now())")
        Dim daftar = BukaDaftar(utama, "SerialNumberIMEIToolStripMenuItem")
        Dim pesan = Tangkap(Sub() Dalam(Of tambah_expired)(Sub() daftar.tsbTambah.PerformClick(),
                                                           Sub(f)
                                                               ' The dialog stays open after each Simpan, so the
                                                               ' same SN is typed and saved twice in one session
                                                               ' before btTutup closes it.
                                                               f.tbKodeBarang_SNIMEI.Text = "SN_BRG_T"
                                                               Tekan(f.tbKodeBarang_SNIMEI)
                                                               f.tbSN1.Text = "SN_T1"
                                                               f.btSimpan.PerformClick()
                                                               f.tbSN1.Text = "SN_T1"
                                                               f.btSimpan.PerformClick()
                                                               f.btTutup.PerformClick()
                                                           End Sub))
        ' The first save raises no message; the second, with the same SN, gives the only one.
        Assert.Equal({"Data SN 1 Sudah ada, Isi dengan SN yang lain"}, pesan)
        ' Only one row with that SN exists for the item.
        Assert.Equal("1", Skalar("select count(*) from m_expired_serialnumber where idbarang=" & id & " and sn_imei1='SN_T1'"))
        Assert.Contains("SN_T1", Kolom(daftar, "sn_imei1"))
        Pilih(daftar, "sn_imei1", "SN_T1")
        LihatTanpaSimpan(Of tambah_expired)(daftar)
    End Sub

    <Fact>
    Public Sub UserTambahEditDanHapusDitolakBilaAdaTransaksi()
        Dim daftar = BukaDaftar(utama, "DaftarUserToolStripMenuItem")
        Tangkap(Sub() Dalam(Of gantiPassword)(Sub() daftar.tsbTambah.PerformClick(),
                                              Sub(f)
                                                  ' tb1 takes the user name, tb3 the password, and tb4
                                                  ' the text stored in keterangan.
                                                  f.tb1.Text = "USER_T"
                                                  f.tb3.Text = "rahasia"
                                                  f.tb4.Text = "KASIR"
                                                  f.Button1.PerformClick()
                                              End Sub))
        Dim id = Skalar("select idrec from login where username9='USER_T'")
        ' The stored password equals Encrypt applied to the typed text.
        Assert.Equal(Encrypt("rahasia"), Skalar("select password9 from login where idrec=" & id))
        Assert.Contains("USER_T", Kolom(daftar, "username9"))

        Dim sandi As String = ""
        Pilih(daftar, "username9", "USER_T")
        Tangkap(Sub() Dalam(Of gantiPassword)(Sub() daftar.tsbEdit.PerformClick(),
                                              Sub(f)
                                                  ' The edit dialog shows the password in clear, read
                                                  ' back as rahasia.
                                                  sandi = f.tb3.Text
                                                  f.tb4.Text = "GUDANG"
                                                  f.Button1.PerformClick()
                                              End Sub))
        Assert.Equal("rahasia", sandi)
        Assert.Equal("GUDANG", Skalar("select keterangan from login where idrec=" & id))

        ' A transaction whose kode_user is the new user blocks the delete until it is removed.
        Dim nota = Sql("insert into transaksi_head (kode_nota,jenis,kode_user,waktu) values ('USR_T',1," & id & ",now())")
        Pilih(daftar, "username9", "USER_T")
        Assert.Equal({"User Account tidak dapat dihapus karena ada transaksi yang dibuat oleh user ini"}, Hapus(daftar))
        DataExecuteDML("delete from transaksi_head where idrec=" & nota)
        Pilih(daftar, "username9", "USER_T")
        Hapus(daftar)
        Assert.Equal("0", Skalar("select count(*) from login where idrec=" & id))
    End Sub

    ' loadnya1: search, order, paging (PAGINASI), last page, a page past the end after a delete, Tampilkan Semua, date range
    <Fact>
    Public Sub DaftarCariUrutDanHalaman()
        ' Five rows sharing keterangan HALAMAN_T, named HAL_T1 to HAL_T5.
        For i = 1 To 5
            Sql("insert into m_satuan (nama_satuan,keterangan,status,aktif,waktu_input) values ('HAL_T" & i & "','HALAMAN_T',1,1,now())")
        Next
        ' PaginasiData is shared; it is set to 2 rows per page here and restored in Finally.
        Dim simpan = PaginasiData
        PaginasiData = 2
        Try
            Dim daftar = BukaDaftar(utama, "SatuanToolStripMenuItem")
            daftar.ToolStripComboBox1.Text = "Keterangan"
            ' rbSama matches the keterangan exactly, and DESC orders the names downward.
            daftar.rbSama.Checked = True
            daftar.ToolStripTextBox1.Text = "HALAMAN_T"
            daftar.ComboBox4.Text = "DESC"
            Tangkap(Sub() daftar.loadnya1(1))
            ' 5 rows at 2 per page make 3 pages, and the first page holds HAL_T5 and HAL_T4.
            Assert.Equal({"HAL_T5", "HAL_T4"}, Kolom(daftar, "nama_satuan"))
            Assert.Equal("3", daftar.lbTotalPaginasi.Text)

            Tangkap(Sub() daftar.tsbNext.PerformClick())
            Assert.Equal({"HAL_T3", "HAL_T2"}, Kolom(daftar, "nama_satuan"))
            ' The last page, 3, holds the single remaining row, HAL_T1.
            Tangkap(Sub() daftar.tsbLast.PerformClick())
            Assert.Equal("3", daftar.lbNoPaginasi.Text)
            Assert.Equal({"HAL_T1"}, Kolom(daftar, "nama_satuan"))

            Pilih(daftar, "nama_satuan", "HAL_T1")
            Hapus(daftar)
            ' Deleting HAL_T1 leaves 4 rows, which is only 2 pages, so the list falls back to page
            ' 2 instead of showing an empty page 3.
            Assert.Equal("2", daftar.lbNoPaginasi.Text)
            Assert.Equal({"HAL_T3", "HAL_T2"}, Kolom(daftar, "nama_satuan"))

            ' Single fails unless the status strip hosts exactly one control; ticking its check
            ' box reloads the list by itself, with all four rows on one page.
            CType(daftar.StatusStrip1.Items.OfType(Of ToolStripControlHost)().Single().Control, CheckBox).Checked = True
            Assert.Equal({"HAL_T5", "HAL_T4", "HAL_T3", "HAL_T2"}, Kolom(daftar, "nama_satuan"))
            Assert.Equal("1", daftar.lbTotalPaginasi.Text)

            ' A prefix match on HALAMAN with a Waktu Input range from three days ago to yesterday
            ' excludes the rows inserted today.
            daftar.rbAwalan.Checked = True
            daftar.ToolStripTextBox1.Text = "HALAMAN"
            daftar.cbWaktu.Checked = True
            daftar.ComboBox1.Text = "Waktu Input"
            daftar.DateTimePicker1.Value = Date.Today.AddDays(-3)
            daftar.DateTimePicker2.Value = Date.Today.AddDays(-1)
            Tangkap(Sub() daftar.loadnya1(1))
            Assert.Equal(0, daftar.DataGridView1.RowCount)
            ' Moving the end date to tomorrow brings the four rows in, so the count label reads 4.
            daftar.DateTimePicker2.Value = Date.Today.AddDays(1)
            Tangkap(Sub() daftar.loadnya1(1))
            Assert.Equal("4", daftar.tslCountData.Text)
        Finally
            PaginasiData = simpan
        End Try
    End Sub

End Class
