''' <summary>
''' Exercises the options, user list, access management and change-password windows through the main
''' window's menus, checking both the messages shown and the rows left in the database. Because
''' xUnit builds a new instance for each test, the constructor prepares the database before every
''' test. Each test then opens the main window, drives a child form's controls as a user would, and
''' reads tables such as setting and login back through Skalar. Fixture users are inserted directly
''' by UserBaru rather than through a screen. Some tests change process-wide values, such as the
''' fifth price label and access flags, so they restore or re-check them before finishing.
''' </summary>
Public Class OpsiTests
    Public Sub New()
        SiapDatabase()
    End Sub

    Private Function UserBaru(nama As String, pass As String) As String
        ' Inserts an active login row with the password already passed through Encrypt, then
        ' returns LAST_INSERT_ID from the same call, so the caller gets the new idrec as text and
        ' can splice it into later SQL.
        Return Skalar("insert into login (username9,password9,aktif,waktu_input) values ('" & nama & "','" & Encrypt(pass) & "',1,NOW());select LAST_INSERT_ID();")
    End Function

    <Fact>
    Public Sub OpsiDariMenuDisimpanDanDibacaJendelaBarang()
        Dim utama = BukaUtama()
        Try
            ' Opens the options window from the menu, renames the fifth sale price and saves; the
            ' returned list is expected to hold exactly the one confirmation message.
            Dim pesan = Tangkap(Sub() Dalam(Of opsion)(Sub() utama.OptionsToolStripMenuItem.PerformClick(),
                                                       Sub(f)
                                                           f.tbnamahjual5.Text = "OPT GROSIR"
                                                           f.btSimpan.PerformClick()
                                                       End Sub))
            Assert.Equal({"Opsi tersimpan"}, pesan)
            ' group_concat joins every matching row with commas, so the equality only holds if the
            ' save left exactly one UTAMA row for this name rather than adding a duplicate.
            Assert.Equal("OPT GROSIR", Skalar("select group_concat(isi) from setting where nama='nama_hargajual5' and isi2='UTAMA'"))
            ' A setting the test never touched must keep its value after the save.
            Assert.Equal("TOKO CONTOH", Skalar("select group_concat(isi) from setting where nama='NAMA_PERUSAHAAN' and isi2='UTAMA'"))
            Dim barang As New tambah_barang
            ' Showing the item window is what makes it read the saved label into its grid header.
            Tangkap(Sub() barang.Show())
            Assert.Equal("OPT GROSIR", barang.dgv_satuanDetil.Columns("harga_jual5").HeaderText)
            barang.Dispose()
        Finally
            ' Puts back both the stored setting and the in-memory label, so later tests that build
            ' the item window see the default header again.
            Skalar("update setting set isi='HARGA 5' where nama='nama_hargajual5'")
            NamaLabelHJual5 = "HARGA 5"
            utama.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub UserBaruDariDaftarUserBisaLogin()
        Dim utama = BukaUtama()
        Dim daftar = BukaDaftar(utama, utama.DaftarUserToolStripMenuItem)
        ' Through the user list's add button, the change-password form serves as the new-user
        ' form: tb1 takes the user name, tb3 the password and tb4 the description.
        Dim pesan = Tangkap(Sub() Dalam(Of gantiPassword)(Sub() daftar.tsbTambah.PerformClick(),
                                                          Sub(f)
                                                              f.tb1.Text = "opt_baru"
                                                              f.tb3.Text = "pw-baru"
                                                              f.tb4.Text = "KASIR OPT"
                                                              f.Button1.PerformClick()
                                                          End Sub))
        Assert.Equal({"Tambah User Account Sukses"}, pesan)
        ' The description must land in keterangan on an active row for the new name.
        Assert.Equal("KASIR OPT", Skalar("select keterangan from login where username9='opt_baru' and aktif=1"))
        ' Logging in with the plain password typed on the form proves it was stored in the form
        ' CekLogin accepts.
        Assert.True(CekLogin("opt_baru", "pw-baru"))
        utama.Dispose()
    End Sub

    <Fact>
    Public Sub UserDenganTransaksiTidakBisaDihapus()
        Dim id = UserBaru("opt_trx", "x")
        ' A sale head that references the user is what makes deletion refused.
        Skalar("insert into transaksi_head (kode_nota,waktu,jenis,kode_user,waktu_input) values ('OPT-TRX',NOW(),1," & id & ",NOW())")
        Dim utama = BukaUtama()
        Dim daftar = BukaDaftar(utama, utama.DaftarUserToolStripMenuItem)
        ' Single fails the test if the grid lists the user zero times or more than once.
        daftar.DataGridView1.CurrentCell = daftar.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("username9").Value) = "opt_trx").Cells("username9")
        Dim pesan = Tangkap(Sub() daftar.tsbHapus.PerformClick())
        Assert.Equal({"User Account tidak dapat dihapus karena ada transaksi yang dibuat oleh user ini"}, pesan)
        ' The row still counts exactly 1 after the refused delete.
        Assert.Equal("1", Skalar("select count(*) from login where idrec=" & id))
        utama.Dispose()
    End Sub

    <Fact>
    Public Sub AksesTersimpanMenentukanMenuDanOpsiUserSetelahLogin()
        Dim id = UserBaru("opt_kasir", "kasir")
        Dim utama = BukaUtama()
        ' Baseline for the admin, so the true value after the later login can only come from the
        ' saved profile.
        Assert.False(Umum_Var_disable_edit_harga)
        Tangkap(Sub() utama.ManagemenAksesToolStripMenuItem.PerformClick())
        Dim akses = utama.MdiChildren.OfType(Of ManagementAkses)().Single()
        ' Choosing the user in the combo, as an Integer, loads that user's rows into dgvMaster
        ' before they are edited.
        Tangkap(Sub() akses.ComboBox1.SelectedValue = CInt(id))
        For Each baris As DataGridViewRow In akses.dgvMaster.Rows
            Dim idMenu = CInt(baris.Cells("idrec").Value)
            ' Only menus 1 and 2 are made visible, and only 2 also gets add rights; the checks
            ' after re-login expect this to show Master and Customer while hiding Supplier,
            ' Transaksi and Tools.
            If idMenu = 1 Or idMenu = 2 Then baris.Cells("chkvisible").Value = 1
            If idMenu = 2 Then baris.Cells("chktambah").Value = 1
        Next
        akses.cb_disable_edit_harga.Checked = True
        akses.cb_gudang_tampil.Checked = True
        ' Ticks the NORMAL warehouse in the list, which after login should become
        ' varString_IDGudang.
        akses.checklistBoxGudang.SetItemChecked(akses.checklistBoxGudang.Items.IndexOf("NORMAL"), True)
        akses.cb_pos_kolom_barcode.Checked = True
        Assert.Equal({"Profile Management Akses Tersimpan"}, Tangkap(Sub() akses.btSimpan.PerformClick()))
        ' The main window is closed and reopened as the new user, because the access profile is
        ' applied at login.
        utama.Dispose()

        utama = BukaUtama("opt_kasir", "kasir")
        Assert.True(utama.MasterToolStripMenuItem.Visible)
        Assert.True(utama.CustomerToolStripMenuItem.Available)
        Assert.False(utama.SupplierToolStripMenuItem.Available)
        Assert.False(utama.TransaksiToolStripMenuItem.Visible)
        Assert.False(utama.ToolsMenu.Visible)
        Assert.True(Umum_Var_disable_edit_harga)
        ' Rows of m_satuan with status 3 are the warehouses; the logged-in user's warehouse id
        ' must equal NORMAL's idrec.
        Assert.Equal(Skalar("select idrec from m_satuan where status=3 and nama_satuan='NORMAL'"), varString_IDGudang)
        Tangkap(Sub() utama.CustomerToolStripMenuItem.PerformClick())
        Dim daftar = utama.MdiChildren.OfType(Of master_satuan)().Single()
        ' Add rights for the menu show the list's add button; with no delete right the delete
        ' button is hidden.
        Assert.True(daftar.tsbTambah.Available)
        Assert.False(daftar.tsbHapus.Available)
        ' Opening the main window again as the default login must reset the warehouse flag, so it
        ' follows the logged-in user and does not carry over.
        BukaUtama().Dispose()
        Assert.False(Umum_Var_gudang_tampil)
    End Sub

    <Fact>
    Public Sub GantiPasswordMenolakPasswordLamaSalahLaluMenyimpan()
        UserBaru("opt_ganti", "lama1")
        Dim utama = BukaUtama("opt_ganti", "lama1")
        ' The same form instance gets two attempts: first a wrong old password, then the right
        ' one, with the new password typed twice in tb4 and tb5.
        Dim pesan = Tangkap(Sub() Dalam(Of gantiPassword)(Sub() utama.GantiPasswordToolStripMenuItem.PerformClick(),
                                                          Sub(f)
                                                              f.tb3.Text = "salah"
                                                              f.tb4.Text = "baru1"
                                                              f.tb5.Text = "baru1"
                                                              f.Button1.PerformClick()
                                                              f.tb3.Text = "lama1"
                                                              f.Button1.PerformClick()
                                                          End Sub))
        ' Messages arrive in order: the refusal for the wrong old password, then success.
        Assert.Equal({"Password lama salah", "Perubahan password sukses dilakukan"}, pesan)
        ' Comparing with Encrypt of the new password works because the stored value is compared as
        ' text, so Encrypt must give the same output for the same input.
        Assert.Equal(Encrypt("baru1"), Skalar("select password9 from login where username9='opt_ganti'"))
        utama.Dispose()
    End Sub
End Class
