''' <summary>
''' Drives the login window against the test database: signing in, the database settings dialog, the
''' branch lines of ip.dll, the version upgrade run in the background, and exiting back to the
''' login. Each test opens LoginForm1 through BukaLogin and acts on its controls inside Tangkap, so
''' the message texts come back as a list. It then checks those messages, which windows are open or
''' visible, and rows in the database. Tests that change ip.dll or the VERSI_SEKARANG row put the
''' old content back in a Finally, so later tests start from the same setup.
''' </summary>
Public Class LoginTests
    Public Sub New()
        ' xUnit builds a new LoginTests for every test, so SiapDatabase runs before each one.
        SiapDatabase()
    End Sub

    Private Function BukaLogin() As LoginForm1
        Dim login As New LoginForm1
        ' Show runs inside Tangkap so whatever the form reports while loading is collected instead
        ' of stopping the test; this list is dropped, and callers check connection and window
        ' state afterwards.
        Tangkap(Sub() login.Show())
        Return login
    End Function

    <Fact>
    Public Sub AdminMasukMembukaMenuUtama()
        Dim login = BukaLogin()
        Assert.True(SuksesKoneksi)
        login.UsernameTextBox.Text = "admin"
        login.PasswordTextBox.Text = "admin"
        Dim pesan = Tangkap(Sub() login.OK.PerformClick())
        ' Single fails the test unless exactly one main window was opened by the click.
        Dim utama = Application.OpenForms.OfType(Of MDIParent1)().Single()
        Assert.Empty(pesan)
        ' The login is hidden rather than closed, so it still needs the Dispose below.
        Assert.False(login.Visible)
        Assert.True(utama.MasterToolStripMenuItem.Visible)
        Assert.True(utama.ToolsMenu.Visible)
        ' Both windows are disposed so later tests that query Application.OpenForms do not find
        ' them.
        utama.Dispose()
        login.Dispose()
    End Sub

    <Fact>
    Public Sub PasswordSalahDitolak()
        Dim login = BukaLogin()
        login.UsernameTextBox.Text = "admin"
        login.PasswordTextBox.Text = "salah"
        Dim pesan = Tangkap(Sub() login.OK.PerformClick())
        ' Exactly one message; the login stays visible and no main window opens.
        Assert.Equal({"User Tidak Ditemukan"}, pesan)
        Assert.True(login.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of MDIParent1)())
        login.Dispose()
    End Sub

    ' the login's database settings: a wrong port refused, the right one connects, the version check, the settings saved encoded to ip.dll
    <Fact>
    Public Sub SettingDatabaseDiujiVersiDicekDanDisimpan()
        Dim login = BukaLogin()
        ' The config button opens setting_database and the body drives it in order: a test with
        ' port 1, a test with the real port, Button1, then Simpan.
        Dim pesan = Tangkap(Sub() Dalam(Of setting_database)(Sub() login.btConfigDB.PerformClick(),
                                                             Sub(f)
                                                                 Assert.Equal(Port, f.tbportdb.Text)
                                                                 f.tbportdb.Text = "1"
                                                                 f.btTestKoneksi.PerformClick()
                                                                 f.tbportdb.Text = Port
                                                                 f.btTestKoneksi.PerformClick()
                                                                 f.Button1.PerformClick()
                                                                 f.btSimpan.PerformClick()
                                                             End Sub))
        ' The failing test gives two messages, the raw error first and then the fixed text, so the
        ' error is checked by prefix and the remaining four by exact order.
        Assert.StartsWith("Database Error:", pesan(0))
        Assert.Equal({"Koneksi Gagal! Pastikan Setting benar", "Koneksi Sukses!", "Sudah Versi Terbaru", "Data Setting disimpan"}, pesan.Skip(1))
        ' The version check reports the database as current and leaves VERSI_SEKARANG at 34.
        Assert.Equal("34", Skalar("select isi from setting where nama='VERSI_SEKARANG'"))
        Dim baris = IO.File.ReadAllText(IO.Path.Combine(Folder, "ip.dll")).Trim()
        ' No semicolon in the saved text means the separated fields were not written in clear;
        ' decrypted, they end with the port and a trailing 1.
        Assert.DoesNotContain(";", baris)
        Assert.Equal("127.0.0.1;zenvovel;zenvovel;zenvovel_test;" & Port & ";1;", Decrypt(baris))
        login.Dispose()
    End Sub

    ' the settings Simpan saves are the ones it connects with: a wrong port fails and the window stays, the right one closes it
    <Fact>
    Public Sub SettingTersimpanDipakaiKoneksi()
        Dim login = BukaLogin()
        Dim tetap = False
        Dim pesan = Tangkap(Sub() Dalam(Of setting_database)(Sub() login.btConfigDB.PerformClick(),
                                                             Sub(f)
                                                                 f.tbportdb.Text = "1"
                                                                 ' With port 1, Simpan still reports saving first,
                                                                 ' then the raw error and the failure text, which is
                                                                 ' why the error sits at index 1.
                                                                 f.btSimpan.PerformClick()
                                                                 ' Read right after the failed save: the dialog must
                                                                 ' still be open.
                                                                 tetap = f.Visible
                                                                 f.tbportdb.Text = Port
                                                                 f.btSimpan.PerformClick()
                                                             End Sub))
        Assert.True(tetap)
        Assert.StartsWith("Database Error:", pesan(1))
        ' The index filter drops the raw error, whose wording varies, and keeps the other three
        ' messages in order.
        Assert.Equal({"Data Setting disimpan", "Koneksi Gagal! Pastikan Setting benar", "Data Setting disimpan"}, pesan.Where(Function(p, i) i <> 1))
        Assert.True(SuksesKoneksi)
        login.Dispose()
    End Sub

    ' a plain branch line added to an ip.dll already encrypted: the login reads both branches, and the file keeps both, encrypted
    <Fact>
    Public Sub IpDllBarisBaruDitambahkanKeBarisTerenkripsi()
        Dim berkas = IO.Path.Combine(Folder, "ip.dll")
        ' The original content is kept so Finally can put it back even when an assertion fails.
        Dim lama = IO.File.ReadAllText(berkas)
        Dim baris = "127.0.0.1;zenvovel;zenvovel;zenvovel_test;" & Port
        Try
            ' Two lines: the first encrypted and ending in 1, the second in clear and ending in 2.
            IO.File.WriteAllText(berkas, Encrypt(baris & ";1;") & vbNewLine & baris & ";2;")
            Dim login = BukaLogin()
            ' One branch row per line, whether the line was stored encrypted or not.
            Assert.Equal(2, DtDaftarCabangLogin.Rows.Count)
            ' Every line in the file decrypts to its text, so the plain line has been rewritten
            ' encrypted next to the first.
            Assert.Equal({baris & ";1;", baris & ";2;"}, IO.File.ReadAllLines(berkas).Select(Function(b) Decrypt(b)))
            login.Dispose()
        Finally
            IO.File.WriteAllText(berkas, lama)
            ' BacaIPdll runs again on the restored file, so state read from the edited file does
            ' not carry over to later tests.
            BacaIPdll()
        End Try
    End Sub

    ' a database at version 0 (its VERSI_SEKARANG row holds 0, the old customer foreign key still there) is brought to 1 by the login's version check
    <Fact>
    Public Sub VersiNolDinaikkanKeSatu()
        Sql("update setting set isi='0' where nama='VERSI_SEKARANG'")
        ' foreign_key_checks=0 lets the old constraint be added even if current rows violate it,
        ' giving the version 0 shape that the upgrade must undo.
        Sql("set foreign_key_checks=0;alter table transaksi_head add constraint cons_idsuppcust foreign key (id_suppcust) references m_supp_cust(idrec)")
        Try
            Dim login = BukaLogin()
            ' The upgrade runs on BackgroundWorker1; pumping messages until it stops lets its
            ' completion run on this thread before the checks.
            Do While login.BackgroundWorker1.IsBusy
                Application.DoEvents()
            Loop
            ' group_concat over all VERSI_SEKARANG rows reads "1" only for a single row holding 1;
            ' a duplicated row would read "1,1".
            Assert.Equal("1", Skalar("select group_concat(isi) from setting where nama='VERSI_SEKARANG'"))
            Assert.Equal("0", Skalar("select count(*) from information_schema.REFERENTIAL_CONSTRAINTS where CONSTRAINT_SCHEMA=database() and constraint_name='cons_idsuppcust'"))
            login.Dispose()
        Finally
            ' Delete then insert restores exactly one row at 34, whatever number of rows the
            ' upgrade left.
            Sql("delete from setting where nama='VERSI_SEKARANG';insert into setting (nama,isi,isi2) values ('VERSI_SEKARANG','34','UTAMA')")
        End Try
    End Sub

    ' the connection module's readers: an aggregate over no rows reads as empty text, a 0 flag as False
    <Fact>
    Public Sub SkalarNullKosongDanFlagNolFalse()
        ' idrec<0 matches no rows, so max gives NULL, which must come back as an empty string.
        Assert.Equal("", HasilDataScalar("select max(kode_nota) from transaksi_head where idrec<0"))
        Assert.False(antiNullBoolean(0))
    End Sub

    ' File > Exit closes the main window and brings the login back
    <Fact>
    Public Sub KeluarMenutupMenuUtamaDanMembukaLogin()
        Dim utama = BukaUtama()
        Tangkap(Sub() utama.ExitToolStripMenuItem.PerformClick())
        Assert.True(utama.IsDisposed)
        ' Single fails unless exactly one login window exists, and it must be shown again.
        Dim login = Application.OpenForms.OfType(Of LoginForm1)().Single()
        Assert.True(login.Visible)
        login.Dispose()
    End Sub
End Class
