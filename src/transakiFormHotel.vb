' Fills this hotel-transaction form's lookup lists from database tables, resets it for a new nota,
' checks a room for overlapping bookings and totals a customer's unpaid notas. Each loader builds
' a SQL string, fills a DataTable through LoadTable and stops as soon as SuksesKoneksi is False,
' then sets a primary key so rows can be found by id. CekApakahAdaJadwal returns whether a room is
' taken and leaves the clashing nota's id in IdNotaCek for the caller. cekNotaNonHotel reads the
' customer code from TextBox2, which LoadCust's autocomplete helps fill.
Partial Public Class transakiFormHotel
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanelLinkJUal As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbTotalNonHotel As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents tbTotalDenda As System.Windows.Forms.TextBox
    Friend WithEvents urutan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tanggal_in As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tanggal_out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hari As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idkamar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nama_kamar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catatan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents harga As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents diskon_persen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents diskon_rupiah As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents checkin As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents tanggal_checkin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents checkout As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents tanggal_checkout As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents petugas1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents petugas2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents harga_m As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents total_m As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hotel_denda_time As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hotel_denda_nominal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SplitNotaBillToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem


    Public Property SudahSplitBill As Boolean

    ''' <summary>
    ''' Loads m_satuan rows with status 16 into dtBarang and turns them into autocomplete entries
    ''' for tbnamabarang by nama_satuan. CekApakahAdaJadwal resolves a room name against the same
    ''' status 16 rows. On an empty result the autocomplete is left as it was.
    ''' </summary>
    Sub LoadKamar()

        Dim SqL As String = ""

        SqL = QueriCari("idrec,nama_satuan", _
                        "m_satuan", _
                        "aktif=1 and status=16", _
                        "")

        LoadTable(SqL, dtBarang)


        If SuksesKoneksi = False Then Exit Sub

        ' The key is set only after a successful load, because the idrec column exists only once
        ' LoadTable has filled the table.
        dtBarang.PrimaryKey = New DataColumn() {dtBarang.Columns("idrec")}

        If dtBarang.Rows.Count > 0 Then
            IsiTextboxBarangAuto(tbnamabarang, dtBarang, "nama_satuan")
        Else

        End If


    End Sub

    ''' <summary>
    ''' Does nothing unless cbCustomer is checked. It adds each name to ComboBox1 and turns the
    ''' codes into autocomplete entries for TextBox2.
    ''' </summary>
    Sub LoadCust()

        If cbCustomer.Checked = True Then

            Dim Notice As String = ""
            Dim SqL As String = ""

            Notice = ""
            SqL = ""
            ' Grouping by kode leaves one row per code, so setting kode as the primary key below
            ' does not hit a duplicate and throw.
            SqL = QueriCari("kode,nama", "m_supp_cust", _
                       "aktif=1 and status=1 group by kode", _
                       "")

            Notice = "Customer"

            LoadTable(SqL, dtCust1)
            If SuksesKoneksi = False Then Exit Sub

            dtCust1.PrimaryKey = New DataColumn() {dtCust1.Columns("kode")}
            If dtCust1.Rows.Count > 0 Then
                For a As Integer = 0 To dtCust1.Rows.Count - 1
                    ComboBox1.Items.Add(dtCust1(a)("nama").ToString)
                Next

                IsiTextboxBarangAuto(TextBox2, dtCust1, "kode")

            Else
                ' The message joins the word Customer with whatever is currently typed in
                ' TextBox2.
                msgboxError("Tidak Ada Kode " & Notice & " " & TextBox2.Text)
                Exit Sub
            End If


        End If
    End Sub

    ''' <summary>
    ''' The nota date comes from JamServer, and the new nota number is built from that date by
    ''' NoNotaJualBeli under the transaksihotel series. Amount boxes go back to 0 and text boxes to
    ''' empty.
    ''' </summary>
    Sub BaruNewclear()

        dtpNota.Value = JamServer
        Me.TextBox1.Text = NoNotaJualBeli(dtpNota.Value, "transaksihotel")
        TextBox2.Text = ""
        ComboBox1.Text = ""
        TextBox3.Text = ""
        TextBox5.Text = ""
        TextBox4.Text = 0
        tbdiskonpersen.Text = 0
        tbnominalDiskon.Text = 0
        TextBox7.Text = 0
        tbnamabarang.Text = ""
        ' SelectedIndex -1 clears the selection as well as the text, so no customer stays picked.
        ComboBox1.SelectedIndex = -1


    End Sub

    ''' <summary>
    ''' Image.FromFile throws if a file is missing from the skin folder under the startup path.
    ''' </summary>
    Sub TampilanTombolImage()
        ToolStripButton1.Image = Image.FromFile(Application.StartupPath & "\skin\edit.png")
        ToolStripButton3.Image = Image.FromFile(Application.StartupPath & "\skin\delete.png")
        ToolStripButton2.Image = Image.FromFile(Application.StartupPath & "\skin\printer.png")
        ToolStripButton4.Image = Image.FromFile(Application.StartupPath & "\skin\printer.png")
        ToolStripButton6.Image = Image.FromFile(Application.StartupPath & "\skin\simpan.png")
        ToolStripButton5.Image = Image.FromFile(Application.StartupPath & "\skin\batal.png")
        UbahTombolCustom(Button1, Application.StartupPath & "\skin\cari.png")

    End Sub


    ''' <summary>
    ''' Loads m_satuan rows with status 17, sorted by name, into cbSumber.
    ''' </summary>
    Sub LoadSumber()
        Dim SqL As String
        SqL = "SELECT idrec,nama_satuan FROM m_satuan WHERE aktif=1 AND STATUS=17 ORDER BY nama_satuan ASC "
        ' Lowercasing changes only keywords here, because every identifier is already lowercase
        ' and the literals are numbers.
        SqL = SqL.ToLower

        Dim dtSumber As New DataTable
        LoadTable(SqL, dtSumber)
        If SuksesKoneksi = False Then Exit Sub

        dtSumber.PrimaryKey = New DataColumn() {dtSumber.Columns("idrec")}

        For a As Integer = 0 To dtSumber.Rows.Count - 1
            cbSumber.Items.Add(dtSumber(a)("nama_satuan").ToString)
        Next
    End Sub


    ''' <summary>
    ''' Replaces the form-level dtPetugas with a new table on each call, then lists the status 3
    ''' m_supp_cust names in cbPetugas.
    ''' </summary>
    Sub LoadPetugas()
        Dim SqL As String
        SqL = "SELECT idrec,nama FROM m_supp_cust WHERE aktif=1 AND STATUS=3 ORDER BY nama ASC "
        SqL = SqL.ToLower

        dtPetugas = New DataTable
        LoadTable(SqL, dtPetugas)
        If SuksesKoneksi = False Then Exit Sub

        dtPetugas.PrimaryKey = New DataColumn() {dtPetugas.Columns("idrec")}

        For a As Integer = 0 To dtPetugas.Rows.Count - 1
            cbPetugas.Items.Add(dtPetugas(a)("nama").ToString)
        Next
    End Sub

    ''' <summary>
    ''' No return type is declared, so the result is an Object holding a Boolean, or Nothing when
    ''' the connection fails.
    ''' </summary>
    Function CekApakahAdaJadwal(ByVal tanggal1 As Date, _
                                ByVal tanggal2 As Date, _
                                ByVal idKamar As Integer, _
                                ByVal NamaKamar As String)

        IdNotaCek = -1
        Dim Hasil As Boolean
        Dim Sqlbrg As String = ""
        Dim danga As String = ""

        Sqlbrg += " SELECT COUNT(idnota),idnota,tanggal_in,tanggal_out FROM transaksi_detail"

        ' With a name and idKamar -1, a subquery finds the room's idrec by name. Otherwise idKamar
        ' is used directly. Only bookings with selesai_checkout=0 count.
        If NamaKamar <> "" And idKamar = -1 Then
            ' EscapeString escapes quotes in the name before it is placed inside the quoted
            ' literal.
            danga = "(select idrec from m_satuan where nama_satuan='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NamaKamar) & "' and status=16)"
            Sqlbrg += " WHERE selesai_checkout=0 and idbarang=" & danga & " and tanggal_in < '" & Format(tanggal2, "yyyy/MM/dd") & "'"
        Else
            Sqlbrg += " WHERE selesai_checkout=0 and idbarang=" & idKamar & " and tanggal_in < '" & Format(tanggal2, "yyyy/MM/dd") & "'"
        End If


        ' Two date ranges overlap when the existing check-in is before tanggal2 and the
        ' existing check-out is after tanggal1. For example, a stay from the 10th to the 12th does
        ' not block a request from the 12th to the 14th, because 12 >= 13 is false.
        Sqlbrg += " AND tanggal_out >= ADDDATE('" & Format(tanggal1, "yyyy/MM/dd") & "',1)"
        ' An aggregate with no GROUP BY always returns exactly one row, so dbarang(0) exists even
        ' when nothing matches.
        Dim dbarang As New DataTable
        LoadTable(Sqlbrg, dbarang)
        If SuksesKoneksi = False Then Exit Function

        Hasil = antiNullNumber(dbarang(0)(0)) <> 0


        ' When nothing matches, the count is 0 and the other columns come back NULL. The function
        ' then returns False and IdNotaCek stays -1.
        If IsDBNull(dbarang(0)("tanggal_in")) = True Then
            IdNotaCek = -1
            Hasil = 0
            Return Hasil
        End If

        Dim tgPesan As Date = dbarang(0)("tanggal_in")
        If Hasil = False Then
            IdNotaCek = -1
        Else
            ' A booking whose check-in day equals the requested end day is not treated as a clash.
            ' For example, if the request ends on the 12th and that booking checks in on the 12th,
            ' the room is reported free.
            If (Hasil = True And Format(tgPesan, "yyyy/MM/dd") = Format(tanggal2, "yyyy/MM/dd")) Then
                Hasil = False
                IdNotaCek = -1
            Else
                If IsDBNull(dbarang(0)("idnota")) = True Then
                    IdNotaCek = -1
                    Hasil = False

                Else
                    ' The clashing nota's id is kept in IdNotaCek so the caller can tell which
                    ' nota holds the room.
                    IdNotaCek = dbarang(0)("idnota")
                    Hasil = True
                End If

            End If
        End If
        Return Hasil
    End Function

    ''' <summary>
    ''' Check-in cells are painted PapayaWhip and checkout cells Moccasin, row by row. Styles are
    ''' per cell, so rows added later need another call.
    ''' </summary>
    Sub UbahWarna()
        Dim warna As Color = Color.PapayaWhip
        Dim warna2 As Color = Color.Moccasin
        For a As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(a).Cells("checkin").Style.BackColor = warna
            DataGridView1.Rows(a).Cells("tanggal_checkin").Style.BackColor = warna
            DataGridView1.Rows(a).Cells("checkout").Style.BackColor = warna2
            DataGridView1.Rows(a).Cells("tanggal_checkout").Style.BackColor = warna2

        Next


    End Sub

    ''' <summary>
    ''' Runs only when ComboBox1 has text, but it filters by the code in TextBox2.
    ''' </summary>
    Sub cekNotaNonHotel()
        Dim SqL As String = ""
        If ComboBox1.Text <> "" Then
            SqL = ""
            ' IFNULL turns a NULL sum into 0 when the customer has no unpaid jenis 1 nota, and the
            ' count then reads 0.
            SqL += "SELECT IFNULL(SUM(grand_total_after),0) AS hasil,count(idrec) as totnota"
            SqL += " FROM `transaksi_head` "
            SqL += " WHERE jenis = 1 and lunas = 0"
            ' The subquery maps the escaped customer code to its status 1 idrec.
            SqL += " and id_suppcust =(select idrec from m_supp_cust where kode='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(TextBox2.Text) & "' and status=1) "


            Dim dcb As New DataTable
            LoadTable(SqL, dcb)
            If SuksesKoneksi = False Then Exit Sub

            If dcb.Rows.Count > 0 Then
                ' With the format #,0.###, a sum of 1234567.5 is shown as 1,234,567.5, using the
                ' current culture's separators.
                tbTotalNonHotel.Text = Format(dcb(0)("hasil"), "#,0.###")
                Label17.Text = dcb(0)("totnota") & " Nota"
            Else
                tbTotalNonHotel.Text = 0
                Label17.Text = "0 Nota"
            End If
        End If
    End Sub



End Class
