''' <summary>
''' Records one electricity meter reading for a room, stored as a transaksi_head row, either as a
''' new entry or as an edit of an existing one. The caller sets StatusEdit, idEdit and isLihat
''' before the form loads. Load then either reads the row for idEdit and locks the code and room, or
''' fills the room list from active m_satuan rows and generates a fresh code. Saving builds an
''' UPDATE or INSERT string, runs it, and sets the shared PerluRefresh flag so the caller knows
''' whether to reload.
''' </summary>
Public Class tambah_meter_listrik

    Public Sub clearData()
        tbKodeMeter.Text = ""
        tbKeterangan.Text = ""
        tbKwhMeter.Text = 0
        ' The generated code depends on the date in dtpNota and replaces the blank set a few lines
        ' above.
        tbKodeMeter.Text = NoNotaJualBeli(dtpNota.Value, "meter_listrik_kamar")

    End Sub
    Public StatusEdit As Boolean
    Public idEdit As Integer
    Private PesanSukses As String = "XXXX Tersimpan"
    Private pesanGagal As String = "XXXX Gagal Disimpan"
    Public Darimana As String

    Private StatusKolom As Integer
    Public isLihat As Boolean
    Dim IdKamar As Integer
    Public Sub NamaLoad(ByVal darimana1 As String, ByVal Judul As String, ByVal statusKolomNya As Integer)
        Me.Text = Judul
        ' Each Load calls this, but only the first call finds "XXXX". For Judul "Meter Listrik"
        ' the message becomes "Meter Listrik Tersimpan".
        PesanSukses = PesanSukses.Replace("XXXX", Judul)
        pesanGagal = pesanGagal.Replace("XXXX", Judul)
        StatusKolom = statusKolomNya
    End Sub
    Private Sub tambah_meter_listrik_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TabOrdernya(Me)
        UbahProfileForm(Me)
        UbahTombolSimpan(btSimpan)
        UbahTombolBatal(btTutup)
        NamaLoad("meter_listrik_kamar", "Meter Listrik", 0)
        If isLihat Then
            btSimpan.Enabled = False
        Else
            btSimpan.Enabled = True
        End If
        If StatusEdit Then
            Dim stEdit As String = ""
            stEdit &= "idrec,grand_total_after,waktu,(select nama_satuan from m_satuan " _
                    & "where status=16 and idrec=transaksi_head.id_jeniskendaraan) as nama_satuan"

            stEdit &= ",kode_nota,id_jeniskendaraan,keterangan1"
            Dim strcheck As String = QueriCari(stEdit, "transaksi_head", "idrec=" & idEdit & "", "")
            Dim dt As New DataTable
            LoadTable(strcheck, dt)
            ' On a failed connection Load stops here and leaves every field empty.
            If Not SuksesKoneksi Then Return
            If dt.Rows.Count > 0 Then
                dtpNota.Value = dt.Rows(0).Item("waktu")
                ' The room is kept in IdKamar because the combo is disabled and unbound in edit
                ' mode, so saving reuses this value.
                IdKamar = antiNullString(dt.Rows(0).Item("id_jeniskendaraan"))
                tbKodeMeter.Text = antiNullString(dt.Rows(0).Item("kode_nota"))
                tbKeterangan.Text = antiNullString(dt.Rows(0).Item("keterangan1"))
                ' For example, 1234.5 shows as "1,234.5" where the comma is the group separator;
                ' the Double.TryParse in the save handler accepts that separator and reads it back
                ' as 1234.5.
                tbKwhMeter.Text = (Format(dt.Rows(0).Item("grand_total_after"), "#,0.###"))
                cbnamaKamar.Text = antiNullString(dt.Rows(0).Item("nama_satuan"))
            End If
            tbKodeMeter.ReadOnly = True
            cbnamaKamar.Enabled = False

        Else
            'sini kosongan
            Dim strSimpan As String = "SELECT idrec,nama_satuan FROM m_satuan WHERE status=16 AND aktif=1 ORDER BY nama_satuan ASC"

            strSimpan = strSimpan.ToLower
            Dim dt As New DataTable
            LoadTable(strSimpan, dt)
            If Not SuksesKoneksi Then Return
            cbnamaKamar.DataSource = dt
            cbnamaKamar.DisplayMember = "nama_satuan"
            cbnamaKamar.ValueMember = "idrec"
            cbnamaKamar.AutoCompleteMode = AutoCompleteMode.Suggest
            cbnamaKamar.AutoCompleteSource = AutoCompleteSource.ListItems
            ' Runs after binding, so the new code is generated once the room list is filled.
            clearData()
        End If

    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles btSimpan.Click
        Dim pesan As String = ""
        Dim kolome As String
        Dim keteranganAman As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(tbKeterangan.Text)
        Dim kwh As Double
        ' Parsing uses the current culture; a failure keeps the form open and clears the refresh
        ' flag.
        If Not Double.TryParse(tbKwhMeter.Text, kwh) Then
            msgboxError(pesanGagal)
            PerluRefresh = False
            Return
        End If
        ' The invariant culture makes the SQL always use "." as the decimal point, whatever the
        ' user's locale.
        Dim kwhAman As String = kwh.ToString(Globalization.CultureInfo.InvariantCulture)

        If StatusEdit Then
            pesan = QueriUpdate("transaksi_head", "keterangan1='" & keteranganAman & "',grand_total_after=" & kwhAman _
                                            & ",id_jeniskendaraan=" & IdKamar & ",waktu='" & Format(dtpNota.Value, "yyyy/MM/dd HH:mm:ss") _
                                            & "',waktu_edit='" & Format(JamServer, "yyyy/MM/dd HH:mm:ss") & "'",
                                            "idrec=" & idEdit)

        Else
            If cbnamaKamar.SelectedValue Is Nothing Then
                msgboxError(pesanGagal)
                PerluRefresh = False
                Return
            End If
            ' SelectedValue holds the idrec bound through ValueMember.
            IdKamar = cbnamaKamar.SelectedValue
            If Not IsNumeric(tbKwhMeter.Text) Then
                msgboxError(pesanGagal)
                PerluRefresh = False
                Return
            End If
            kolome = "jenis,id_jeniskendaraan,kode_nota,waktu,keterangan1,grand_total_after,waktu_input,waktu_edit,kode_user"
            ' On insert, waktu_input and waktu_edit both receive the same server time, and
            ' kode_user comes from idlogin.
            pesan = QueriInsert("transaksi_head", kolome, "8," & IdKamar & ",'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(tbKodeMeter.Text) & "','" & Format(dtpNota.Value, "yyyy/MM/dd HH:mm:ss") _
                                        & "','" & keteranganAman & "'," & kwhAman & ",'" & Format(JamServer, "yyyy/MM/dd HH:mm:ss") _
                                        & "','" & Format(JamServer, "yyyy/MM/dd HH:mm:ss") & "'," & idlogin, False)
        End If
        ' The result is the number of affected rows; zero counts as failure, and the form stays
        ' open for correction.
        Dim cetak As Integer = DataExecuteDML(pesan, False)
        If cetak > 0 Then
            msgboxInfo(PesanSukses)
            PerluRefresh = True
            Me.Close()
        Else
            msgboxError(pesanGagal)
            PerluRefresh = False
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles btTutup.Click
        ' Closing without saving tells the caller that nothing needs reloading.
        PerluRefresh = False
        Me.Close()
    End Sub

    Private Sub cbnamaKamar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbnamaKamar.SelectedIndexChanged

    End Sub
End Class
