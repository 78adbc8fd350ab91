''' <summary>
''' Kartu Servis Gratis (daftar masterksg), disimpan di m_satuan: baris induk status 9 dengan
''' id_induk = model kendaraan (status 5) dan komisi = nominal refund (dibaca laporan refund KSG),
''' ditambah satu baris status 9 per fasilitas dengan id_induk = idrec induk.
''' </summary>
Public Class tambah_ksg
    ''' <summary>
    ''' StatusEdit and idEdit are read in Load and in Save, so both must be set before the form
    ''' loads. When StatusEdit is true, the form edits the row idrec=idEdit instead of inserting a
    ''' new one.
    ''' </summary>
    Public StatusEdit As Boolean
    Public idEdit As Integer

    Private Sub tambah_ksg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabOrdernya(Me)
        UbahProfileForm(Me)
        UbahTombolSimpan(btSimpan)
        UbahTombolBatal(btTutup)
        Dim dtModel As New DataTable
        ' Models are the active m_satuan rows of status 5. If the connection fails, Load exits
        ' before the combo is bound and before any edit data is read.
        LoadTable("SELECT idrec,nama_satuan FROM m_satuan WHERE status=5 AND aktif=1 ORDER BY nama_satuan ASC", dtModel)
        If Not SuksesKoneksi Then Exit Sub
        ComboBox1.DataSource = dtModel
        ComboBox1.DisplayMember = "nama_satuan"
        ComboBox1.ValueMember = "idrec"
        ' The combo starts with no model chosen, so Save refuses until one is picked. In edit mode
        ' the stored id_induk is selected a few lines below.
        ComboBox1.SelectedIndex = -1
        If StatusEdit Then
            Dim dt As New DataTable
            LoadTable(QueriCari("nama_satuan,keterangan,komisi,aktif,id_induk", "m_satuan", "idrec=" & idEdit), dt)
            If dt.Rows.Count > 0 Then
                TextBox1.Text = antiNullString(dt(0)("nama_satuan"))
                TextBox2.Text = antiNullString(dt(0)("keterangan"))
                ' komisi is the refund amount, shown with grouping and up to three decimals. For
                ' example, 150000 shows as 150,000 under a culture that groups with commas.
                TextBox3.Text = Format(antiNullNumber(dt(0)("komisi")), "#,0.###")
                CheckBox1.Checked = (dt(0)("aktif") = 1)
                ComboBox1.SelectedValue = dt(0)("id_induk")
            End If
            Dim dtFasilitas As New DataTable
            ' Facility rows are the status 9 children whose id_induk is this KSG's idrec. They are
            ' read in idrec order, so they come back one per line in the order they were saved.
            LoadTable(QueriCari("nama_satuan", "m_satuan", "status=9 and id_induk=" & idEdit, "order by idrec"), dtFasilitas)
            TextBox4.Lines = dtFasilitas.AsEnumerable().Select(Function(r) antiNullString(r("nama_satuan"))).ToArray()
        End If
    End Sub

    Private Sub btSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSimpan.Click
        ' The check fails and Save stops if no model is chosen or the trimmed name is blank.
        If ComboBox1.SelectedValue Is Nothing Or TextBox1.Text.Trim = "" Then
            msgboxError("Harap isi Nama KSG dan Model")
            Exit Sub
        End If
        Dim idModel As Integer = ComboBox1.SelectedValue
        ' laporan refund KSG membaca satu nominal per model
        If HasilDataScalar(QueriCari("count(idrec)", "m_satuan", "status=9 and id_induk=" & idModel & " and idrec<>" & idEdit)) > 0 Then
            msgboxError("KSG untuk model ini sudah ada")
            Exit Sub
        End If
        ' CDbl reads komisi in the current culture, and it is then written invariant, so the SQL
        ' always uses "." as the decimal point. Name and description go in as @p0 and @p1. A
        ' non-numeric komisi makes CDbl throw.
        Dim isian As String = "nama_satuan=@p0,keterangan=@p1,komisi=" & CDbl(TextBox3.Text).ToString(Globalization.CultureInfo.InvariantCulture) &
            ",aktif=" & If(CheckBox1.Checked, 1, 0) & ",id_induk=" & idModel
        Dim queri As String
        If StatusEdit Then
            ' An edit updates the parent row and deletes all its facility rows in one batch. They
            ' are re-inserted below from TextBox4, so the box's lines replace the stored list.
            queri = QueriUpdate("m_satuan", isian & ",waktu_edit=NOW()", "idrec=" & idEdit) & "delete from m_satuan where status=9 and id_induk=" & idEdit & ";"
        Else
            queri = "insert into m_satuan set status=9,waktu_input=NOW()," & isian & ";"
        End If
        ' A result of zero or less is treated as failure. On insert, the returned value is used
        ' further down as the new parent's idrec.
        Dim hasil As Integer = JalankanSql(queri, TextBox1.Text.Trim, TextBox2.Text.Trim)
        If hasil <= 0 Then
            msgboxError("KSG Gagal Disimpan")
            PerluRefresh = False
            Exit Sub
        End If
        Dim idKSG As Integer = If(StatusEdit, idEdit, hasil)
        ' Blank lines are dropped and the rest are trimmed. Each line becomes one parameter in a
        ' multi-row insert: three lines give the value groups (@p0,...),(@p1,...),(@p2,...). Each
        ' row gets status 9, aktif 1 and komisi 0.
        Dim fasilitas() As Object = TextBox4.Lines.Where(Function(x) x.Trim <> "").Select(Function(x) x.Trim).ToArray()
        If fasilitas.Length > 0 Then
            JalankanSql("insert into m_satuan (nama_satuan,status,aktif,id_induk,komisi,waktu_input) values " & String.Join(",", fasilitas.Select(Function(x, i) "(@p" & i & ",9,1," & idKSG & ",0,NOW())")) & ";", fasilitas)
        End If
        msgboxInfo("KSG Tersimpan")
        ' PerluRefresh is set to True only after a successful save; failure and cancel both leave
        ' it False.
        PerluRefresh = True
        Me.Close()
    End Sub

    Private Sub btTutup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTutup.Click
        PerluRefresh = False
        Me.Close()
    End Sub
End Class
