''' <summary>
''' Menyalin data master yang belum ada di database cabang (pilihan dari ip.dll): satuan (status 1),
''' customer/supplier (kode) dan barang (kodebarang) beserta satuan/harganya di m_barang_detail.
''' </summary>
Public Class sinkronData

    ''' <summary>
    ''' The branch list is bound here, and btSinkron later passes the selected DataRowView's row to
    ''' Sinkron.
    ''' </summary>
    Private Sub sinkronData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabOrdernya(Me)
        UbahProfileForm(Me)
        cbCabang.DataSource = DtDaftarCabangLogin
        cbCabang.DisplayMember = "NamaDB"
    End Sub

    Private Sub btSinkron_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSinkron.Click
        If cbCabang.SelectedIndex < 0 Then Exit Sub
        Try
            Dim jumlah As Integer = Sinkron(CType(cbCabang.SelectedItem, DataRowView).Row)
            msgboxInfo(jumlah & " Data master disalin ke cabang " & cbCabang.Text)
        Catch ex As Exception
            msgboxError("Sinkron Gagal : " & ex.Message)
        End Try
    End Sub

    ''' <summary>Returns the number of master rows copied to the branch database of the row (columns of DtDaftarCabangLogin).</summary>
    Public Function Sinkron(ByVal cabang As DataRow) As Integer
        ' Connection details come from the branch row's addressDB, userDB, PassDB, NamaDB and
        ' PortDB columns. Pooling is off, so each sync opens its own connection, which the Using
        ' block closes.
        Using tujuan As New MySql.Data.MySqlClient.MySqlConnection(String.Format("server={0}; user id={1}; password={2}; database={3};port={4};pooling=false;Allow User Variables=True;Convert Zero Datetime=True;",
                                                                                 cabang("addressDB"), cabang("userDB"), cabang("PassDB"), cabang("NamaDB"), cabang("PortDB")))
            tujuan.Open()
            ' Units are copied first so that the unit-name lookups for m_barang_detail can find
            ' units inserted in this same run. The result counts only master rows, not detail
            ' rows. For example, 2 units, 0 customers and 3 items return 5.
            Return Salin(tujuan, "m_satuan", "status=1", "nama_satuan") +
                Salin(tujuan, "m_supp_cust", "status in (1,2)", "concat(status,'|',kode)") +
                Salin(tujuan, "m_barang", "1=1", "kodebarang")
        End Using
    End Function

    Private Function Salin(ByVal tujuan As MySql.Data.MySqlClient.MySqlConnection, ByVal tabel As String, ByVal filter As String, ByVal kunci As String) As Integer
        ' Keys already in the branch, compared case-insensitively, so "abc" matches "ABC".
        Dim ada As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        ' The same key expression runs here on the branch and again in the LoadTable query, so
        ' both sides give keys in the same form.
        Using cmd As New MySql.Data.MySqlClient.MySqlCommand("select " & kunci & " from " & tabel & " where " & filter, tujuan)
            Using rd As MySql.Data.MySqlClient.MySqlDataReader = cmd.ExecuteReader()
                While rd.Read()
                    ada.Add(rd.GetValue(0).ToString())
                End While
            End Using
        End Using

        Dim dt As New DataTable
        LoadTable("select *," & kunci & " as kunci_sinkron from " & tabel & " where " & filter, dt)
        Dim jumlah As Integer = 0
        For Each row As DataRow In dt.Rows
            ' A row is skipped when its key already exists in the branch.
            If ada.Contains(row("kunci_sinkron").ToString()) Then Continue For
            ' The source idrec is not copied, so the branch assigns a new id. That id then links
            ' the detail rows.
            Dim idBaru As Long = Sisip(tujuan, tabel, row)
            If tabel = "m_barang" Then
                Dim dtDetil As New DataTable
                ' Each detail row carries its unit name, which is used to look up the unit's idrec
                ' in the branch.
                LoadTable("select d.*,s.nama_satuan as kunci_sinkron from m_barang_detail d join m_satuan s on s.idrec=d.idrec_satuan where d.idrec_barang=" & row("idrec"), dtDetil)
                For Each detil As DataRow In dtDetil.Rows
                    detil("idrec_barang") = idBaru
                    Using cmd As New MySql.Data.MySqlClient.MySqlCommand("select idrec from m_satuan where status=1 and nama_satuan=@nama limit 1", tujuan)
                        cmd.Parameters.AddWithValue("@nama", detil("kunci_sinkron"))
                        detil("idrec_satuan") = cmd.ExecuteScalar()
                    End Using
                    Sisip(tujuan, "m_barang_detail", detil)
                Next
            End If
            jumlah += 1
        Next
        Return jumlah
    End Function

    Private Function Sisip(ByVal tujuan As MySql.Data.MySqlClient.MySqlConnection, ByVal tabel As String, ByVal row As DataRow) As Long
        ' Every column is inserted except idrec and the helper key kunci_sinkron, each bound as a
        ' parameter with the column's own name.
        Dim kolom As List(Of String) = row.Table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).Where(Function(n) n <> "idrec" And n <> "kunci_sinkron").ToList()
        Using cmd As New MySql.Data.MySqlClient.MySqlCommand("insert into " & tabel & " (`" & String.Join("`,`", kolom) & "`) values (@" & String.Join(",@", kolom) & ")", tujuan)
            For Each n As String In kolom
                cmd.Parameters.AddWithValue("@" & n, row(n))
            Next
            cmd.ExecuteNonQuery()
            ' This returns the auto-increment id of the row just inserted.
            Return cmd.LastInsertedId
        End Using
    End Function
End Class
