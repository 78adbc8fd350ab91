''' <summary>What the tests share: the private database that the program is pointed at, and message boxes closed and read.</summary>
Public Module Kit
    Public ReadOnly Folder As String = Application.StartupPath
    Public ReadOnly Port As String = If(Environment.GetEnvironmentVariable("ZENVOVEL_DB_PORT"), "33306")
    Private siap As Boolean

    ''' <summary>Once per run: a fresh database from the shipped schema, written to ip.dll as a plain line, read by the program.</summary>
    Public Sub SiapDatabase()
        If siap Then Return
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
End Module
