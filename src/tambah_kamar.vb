''' <summary>
''' Creates or edits a room record in m_satuan under status 16, together with per-source prices in
''' m_satuan_detail. On load it fills the grid with active status-17 m_satuan rows as price sources
''' with zero prices. In edit mode it then loads the record's name, description and stored prices,
''' matching grid rows by idsumber. Saving updates the record and deletes its detail rows, or
''' inserts a new record after a duplicate-name check; it then writes one detail row per grid row.
''' Callers set StatusEdit, idEdit and isLihat before the form loads, and PerluRefresh reports
''' whether the save succeeded.
''' </summary>
Public Class tambah_kamar
    Public StatusEdit As Boolean
    Public idEdit As Integer
    Dim PesanSukses As String = "Kamar Tersimpan"
    Dim pesanGagal As String = "Kamar Gagal Disimpan"
    Public Darimana As String
    ''' <summary>
    ''' Status code written on insert and used to scope the duplicate-name check; fixed to 16 during
    ''' load.
    ''' </summary>
    Private StatusKolom As Integer
    Public isLihat As Boolean
    Public Sub clearData()
        TextBox1.Text = ""
        TextBox2.Text = ""
    End Sub

    Private Function AmanSql(ByVal nilai As String) As String
        ' Doubles backslashes and single quotes so the text can sit inside a single-quoted SQL
        ' literal, e.g. O'Brien becomes O''Brien.
        Return nilai.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Function NilaiHarga(ByVal nilai As Object) As String
        ' Null, DBNull or blank price cells become "0", so the insert value list always receives a
        ' number; other values pass through as text.
        If nilai Is Nothing OrElse IsDBNull(nilai) OrElse nilai.ToString.Trim = "" Then Return "0"
        Return nilai.ToString
    End Function

    Public Sub NamaLoad(ByVal darimana1 As String, ByVal Judul As String, ByVal statusKolomNya As Integer)
        ' Acts only when the caller-set Darimana already equals the key. With "kamarhotel" and
        ' "Kamar", the title is "Kamar" and the label is "Nama Kamar".
        If Darimana = darimana1 Then
            Me.Text = Judul
            If Darimana = "tipekendaraan" Or Darimana = "jeniskendaraan" Then
                Label1.Text = Judul
            Else
                Label1.Text = "Nama " & Judul
            End If

            PesanSukses = PesanSukses.Replace("XXXX", Judul)
            pesanGagal = pesanGagal.Replace("XXXX", Judul)
            StatusKolom = statusKolomNya
        End If
    End Sub

    Private Sub tambah_kamar_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TabOrdernya(Me)
        UbahDgv(dgvSumberKamar)
        UbahProfileForm(Me)
        UbahTombolSimpan(btSimpan)
        UbahTombolBatal(btTutup)
        NamaLoad("kamarhotel", "Kamar", 16)
        ' Assigned again because NamaLoad leaves StatusKolom untouched when Darimana does not
        ' match.
        StatusKolom = 16
        CheckBox1.Visible = False
        ' View mode keeps the form readable but disables saving.
        If isLihat Then
            btSimpan.Enabled = False
        Else
            btSimpan.Enabled = True
        End If

        Dim strx As String = ""
        ' Each active status-17 entry becomes a price source, with three zeroed price columns the
        ' user fills in.
        strx &= "SELECT idrec as idsumber,nama_satuan as namasumber,0 as hargamalam,0 as hargaminggu,0 as hargabulan "
        strx &= " FROM m_satuan WHERE STATUS=17 AND aktif=1 ORDER BY nama_satuan ASC"

        strx = strx.ToLower
        Dim dt As New DataTable
        LoadTable(strx, dt)
        ' On a failed load the grid stays unbound and edit data is not fetched.
        If Not SuksesKoneksi Then Exit Sub

        dgvSumberKamar.DataSource = dt
        If StatusEdit = True Then
            Dim dtx As DataTable
            Dim str As String
            str = QueriCari("`idrec`,aktif,`nama_satuan`,`keterangan`,`status`,`aktif`,`komisi`,ifnull(`id_induk`,0) as id_induk," & WaktuInputEdit_var, "m_satuan", "idrec=" & idEdit & "", "")
            dtx = New DataTable
            LoadTable(str, dtx)
            If Not SuksesKoneksi Then Exit Sub

            If dtx.Rows.Count > 0 Then
                ' The hidden checkbox carries the stored aktif flag so that saving writes it back
                ' unchanged.
                If dtx(0)("aktif") = 1 Then
                    CheckBox1.Checked = True
                Else
                    CheckBox1.Checked = False
                End If

                TextBox1.Text = antiNullString(dtx(0)("nama_satuan"))

                TextBox2.Text = antiNullString(dtx(0)("keterangan"))
            End If

            Dim sqll As String = ""
            sqll &= "select idsatuan,idsumber,harga1,harga2,harga3 from m_satuan_detail where idsatuan=" & idEdit
            Dim dt3 As New DataTable
            LoadTable(sqll, dt3)
            If Not SuksesKoneksi Then Exit Sub

            If dt3.Rows.Count > 0 Then
                ' For each grid row, copies prices from detail rows with the same idsumber;
                ' sources without stored details keep the zeros from the source query.
                For n As Integer = 0 To dgvSumberKamar.Rows.Count - 1
                    For a As Integer = 0 To dt3.Rows.Count - 1
                        If dgvSumberKamar.Rows(n).Cells("idsumber").Value = dt3(a)("idsumber") Then
                            dgvSumberKamar.Rows(n).Cells("hargamalam").Value = dt3(a)("harga1")
                            dgvSumberKamar.Rows(n).Cells("hargaminggu").Value = dt3(a)("harga2")
                            dgvSumberKamar.Rows(n).Cells("hargabulan").Value = dt3(a)("harga3")
                        End If
                    Next
                Next
            End If
        Else
            clearData()
        End If
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles btSimpan.Click
        ' Cek kemungkinan sama
        Dim sql As String = ""
        Dim Hasile As Integer
        Dim valaktif As Integer = 0
        If CheckBox1.Checked = True Then
            valaktif = 1
        Else
            valaktif = 0
        End If

        If StatusEdit = True Then
            Dim tbllPel As String
            tbllPel = ""
            ' Batches the update with a delete of all existing detail rows; those rows are rebuilt
            ' from the grid after a successful save.
            sql = QueriUpdate("m_satuan", "aktif=" & valaktif & ",nama_satuan='" & AmanSql(TextBox1.Text.Trim) & "',keterangan='" & AmanSql(TextBox2.Text.Trim) & "',waktu_edit='" & Format(JamServer, "yyyy/MM/dd HH:mm:ss") & "'" & tbllPel, "idrec=" & idEdit)
            sql = sql & "delete from m_satuan_detail where idsatuan=" & idEdit & ";"
        Else
            ' Name uniqueness is checked only among records with the same status.
            Dim str As String = QueriCari("count(nama_satuan)", "m_satuan", "nama_satuan='" & AmanSql(TextBox1.Text.Trim) & "' and status=" & StatusKolom, "")
            Dim jumlah As Integer = HasilDataScalar(str)
            If jumlah > 0 Then
                msgboxError("Data sudah ada")
            Else
                sql = QueriInsert("m_satuan", "aktif,id_induk,nama_satuan,keterangan,waktu_input,status,komisi", valaktif & "," & 0 & ",'" & AmanSql(TextBox1.Text.Trim) & "','" & AmanSql(TextBox2.Text.Trim) & "','" & Format(JamServer, "yyyy/MM/dd HH:mm:ss") & "'," & StatusKolom & ",0", False)
            End If
        End If
        ' A result greater than zero is treated as success; anything else shows the failure
        ' message and keeps the form open.
        Hasile = DataExecuteDML(sql, False)

        If Hasile > 0 Then
            Dim sqll As String = ""

            Dim idmaster As Integer
            If StatusEdit = True Then
                idmaster = idEdit
            Else
                ' For a new record, the returned value is used as the new id that the detail rows
                ' reference.
                idmaster = Hasile
            End If

            ' Builds one INSERT per grid row into a single batch, e.g. "(12,3,150000,0,0);" for
            ' record 12 and source 3.
            For j As Integer = 0 To dgvSumberKamar.Rows.Count - 1
                sqll &= "insert into m_satuan_detail (idsatuan,idsumber,harga1,harga2,harga3) values "
                sqll &= "(" & idmaster & "," & dgvSumberKamar.Rows(j).Cells("idsumber").Value & "," & NilaiHarga(dgvSumberKamar.Rows(j).Cells("hargamalam").Value) & "," & NilaiHarga(dgvSumberKamar.Rows(j).Cells("hargaminggu").Value) & "," & NilaiHarga(dgvSumberKamar.Rows(j).Cells("hargabulan").Value) & ");"
            Next
            ' Its result is not examined, so the success message follows the master save alone.
            DataExecuteDML(sqll, False)
            msgboxInfo(PesanSukses)
            ' Tells the opener to reload its data.
            PerluRefresh = True
            Me.Close()
        Else
            msgboxError(pesanGagal)
            PerluRefresh = False
        End If
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles btTutup.Click
        PerluRefresh = False
        Me.Close()
    End Sub
End Class
