''' <summary>What the tests share: the private database that the program is pointed at, message boxes closed and read, and the user's steps (login, lists, dialogs, keys, grid cells).</summary>
Public Module Kit
    Public ReadOnly Folder As String = Application.StartupPath
    Public ReadOnly Port As String = If(Environment.GetEnvironmentVariable("ZENVOVEL_DB_PORT"), "33306")
    Private siap As Boolean

    ''' <summary>Once per run: a fresh database from the shipped schema, written to ip.dll as a plain line, read by the program.</summary>
    Public Sub SiapDatabase()
        If siap Then Return
        ' each main window's ping worker (BWPing) loops for the life of the process: with a login per test the pool
        ' must start a thread at once for each, or every later background worker waits longer than the one before
        Threading.ThreadPool.SetMaxThreads(1000, 1000)
        Threading.ThreadPool.SetMinThreads(500, 4)
        Dim root = If(Environment.GetEnvironmentVariable("ZENVOVEL_ROOT"), IO.Path.GetFullPath(IO.Path.Combine(Folder, "../../../..")))
        Dim p = Process.Start(New ProcessStartInfo("bash", "scripts/db.sh fresh zenvovel_test") With {.WorkingDirectory = root, .UseShellExecute = False})
        p.WaitForExit()
        Assert.Equal(0, p.ExitCode)
        IO.File.WriteAllText(IO.Path.Combine(Folder, "ip.dll"), "127.0.0.1;zenvovel;zenvovel;zenvovel_test;" & Port)
        BacaIPdll()
        siap = True
    End Sub

    ''' <summary>Runs act; each message box that opens meanwhile is answered (jawab, else closed), its text kept in the list returned.</summary>
    Public Function Tangkap(act As Action, Optional jawab As DialogResult = DialogResult.None) As List(Of String)
        Dim teks As New List(Of String)
        Using t As New Timer With {.Interval = 30}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                       teks.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                       If jawab <> DialogResult.None Then f.DialogResult = jawab
                                       f.Close()
                                   Next
                               End Sub
            t.Start()
            act()
            Application.DoEvents()
        End Using
        Return teks
    End Function

    Public Function Skalar(sql As String) As String
        Return HasilDataScalar(sql)
    End Function

    ''' <summary>A statement run through the program's DataExecuteDML; returns the new idrec of an INSERT.</summary>
    Public Function Sql(q As String) As Integer
        Return DataExecuteDML(q & ";select last_insert_id();")
    End Function

    ''' <summary>Logs in through LoginForm1 as the program does, the daftar_menu module modul switched on for that login only;
    ''' main windows of an earlier login are disposed first. pesan gets the messages of the OK click.</summary>
    Public Function BukaUtama(Optional user As String = "admin", Optional pass As String = "admin", Optional modul As String = Nothing,
                          Optional ByRef pesan As List(Of String) = Nothing) As MDIParent1
        For Each sisa In Application.OpenForms.OfType(Of MDIParent1)().ToList()
            sisa.Dispose()
        Next
        If modul IsNot Nothing Then Sql("update daftar_menu set aktif=1 where nama='" & modul & "' and keterangan='MODUL'")
        Dim login As New LoginForm1
        Tangkap(Sub() login.Show())
        login.UsernameTextBox.Text = user
        login.PasswordTextBox.Text = pass
        pesan = Tangkap(Sub() login.OK.PerformClick())
        login.Dispose()
        If modul IsNot Nothing Then Sql("update daftar_menu set aktif=0 where nama='" & modul & "' and keterangan='MODUL'")
        Return Application.OpenForms.OfType(Of MDIParent1)().Single()
    End Function

    ''' <summary>The menu item's click (ShowFormSatuan); the list must open without any message.</summary>
    Public Function BukaDaftar(utama As MDIParent1, menu As ToolStripMenuItem) As master_satuan
        Assert.Empty(Tangkap(Sub() menu.PerformClick()))
        Return utama.MdiChildren.OfType(Of master_satuan)().Last()
    End Function

    ''' <summary>As above, the menu item given by its name (as a Theory passes it).</summary>
    Public Function BukaDaftar(utama As MDIParent1, menu As String) As master_satuan
        Return BukaDaftar(utama, CType(GetType(MDIParent1).GetProperty(menu, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(utama), ToolStripMenuItem))
    End Function

    ''' <summary>Runs buka; once a form of type T (that cocok accepts) shows (modal), runs isi on it, closes it if still open and disposes it
    ''' (a closed dialog left to the finalizer makes Mono's Form.Dispose touch its owner on the finalizer thread).</summary>
    Public Sub Dalam(Of T As Form)(buka As Action, isi As Action(Of T), Optional cocok As Func(Of T, Boolean) = Nothing)
        Dim dibuka As T = Nothing
        Dim salah As Exception = Nothing
        Using tm As New Timer With {.Interval = 50}
            AddHandler tm.Tick, Sub()
                                    Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible AndAlso (cocok Is Nothing OrElse cocok(x)))
                                    If f Is Nothing Then Return
                                    tm.Stop()
                                    dibuka = f
                                    Try
                                        isi(f)
                                    Catch ex As Exception
                                        salah = ex
                                    End Try
                                    If f.Visible Then f.Close()
                                End Sub
            tm.Start()
            buka()
        End Using
        Assert.True(dibuka IsNot Nothing, GetType(T).Name & " tidak terbuka")
        dibuka.Dispose()
        If salah IsNot Nothing Then Throw New Exception("di " & GetType(T).Name, salah)
    End Sub

    ''' <summary>In a customer lookup: Buat Baru saves the customer kode/nama, the lookup searches its name and picks the one row found.</summary>
    Public Sub BuatCustomerLaluPilih(c As cariItem, kode As String, nama As String)
        Dalam(Of tambah_customer)(Sub() c.btBuatBaru.PerformClick(), Sub(t)
                                                                     t.tbkode.Text = kode
                                                                     t.tbnama.Text = nama
                                                                     t.btSimpan.PerformClick()
                                                                 End Sub)
        c.TextBox1.Text = nama
        c.btCari.PerformClick()
        Assert.Equal(1, c.DataGridView1.Rows.Count)
        c.btSimpan.PerformClick()
    End Sub

    ''' <summary>Raises KeyDown on the control as a key press would (on a form itself: its KeyPreview keys).</summary>
    Public Sub Tekan(c As Control, Optional k As Keys = Keys.Enter)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    ''' <summary>Types nilai into a grid cell and leaves it, as the user does.</summary>
    Public Sub Isi(dgv As DataGridView, baris As Integer, kolom As String, nilai As Object)
        dgv.CurrentCell = dgv.Rows(baris).Cells(kolom)
        dgv.CurrentCell.Value = nilai
        GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, {New DataGridViewCellEventArgs(dgv.CurrentCell.ColumnIndex, baris)})
    End Sub

    ''' <summary>The user clicks the list's row of that idrec (its first visible cell).</summary>
    Public Sub PilihBaris(daftar As master_satuan, idrec As Integer)
        Dim baris = daftar.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells("idrec").Value) = idrec)
        daftar.DataGridView1.CurrentCell = baris.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
    End Sub
End Module

''' <summary>A test class whose windows are all disposed after each test.</summary>
Public MustInherit Class TesJendela
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub
End Class
