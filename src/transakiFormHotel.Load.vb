' Sets up the hotel transaction form when it opens: it prepares the grid, loads lookup lists,
' reads the hotel penalty rules into form-level fields, and in edit mode fills the header controls
' and the detail table for idEdit. The detail rows live in dtPOSTransaksi, which DataGridView1
' shows. HitungTotalDGV sums that table into the total boxes, then calls HitungKembali.
' BenerkanTampilanDGv runs again after the detail table is bound, so the fixed column order is
' applied to the bound columns.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports Microsoft.Reporting.WinForms
Partial Public Class transakiFormHotel
    Inherits Form

    ''' <summary>
    ''' Reads setting rows whose nama starts with kriteria_denda_hotel, plus rows whose isi2 is
    ''' "hotel". For each row it sets JamCheckoutMax or one of three penalty criteria. Each
    ''' criterion's isi holds two parts split on ";", so "X;12" gives penghubung "X" and syaratjam
    ''' "12". An isi with no semicolon makes x(1) throw.
    ''' </summary>
    Public Sub LoadBagianHotelSetting()
        Dim Query As String = ""
        Query &= " select * from setting "
        Query &= " where nama like 'kriteria_denda_hotel%'"
        Query &= " union "
        Query &= " select * from setting "
        Query &= " where isi2 like 'hotel'"
        Dim t As New DataTable
        LoadTable(Query, t)
        ' On a failed query the method returns and the fields keep their earlier values.
        If Not SuksesKoneksi Then Return
        If t.Rows.Count > 0 Then
            For baris As Integer = 0 To t.Rows.Count - 1
                If t(baris)("nama") = "jam_checkout_max" Then
                    JamCheckoutMax = antiNullNumber(t(baris)("isi"))
                End If


                'KRITERIA 1
                If t(baris)("nama") = "kriteria_denda_hotel_1" Then
                    ' This flag is only ever set to True here, so a value from an earlier call
                    ' stays if the row has gone.
                    kriteri1_terjadi = True

                    Dim x As String() = t(baris)("isi").ToString.Split(";"c)
                    kriteria1_penghubung = x(0)


                    kriteria1_syaratjam = x(1)

                    ' When isi2 is "FULL", the Full flag is set and the nominal is forced to 0.
                    ' Any other text is read as the nominal amount, for example "50000" gives
                    ' 50000.
                    If t(baris)("isi2") = "FULL" Then
                        kriteria1_nominalDenda = 0
                        kriteria1_Full = True
                    Else
                        kriteria1_Full = False
                        ' Writes 0 into the local table cell so that CDbl gets a number instead of
                        ' an empty string; nothing here saves t.
                        If t(baris)("isi2") = "" Then t(baris)("isi2") = 0
                        kriteria1_nominalDenda = CDbl(t(baris)("isi2"))
                    End If
                End If


                'KRITERIA 2
                If t(baris)("nama") = "kriteria_denda_hotel_2" Then
                    ' Parsed the same way as criterion 1.
                    kriteri2_terjadi = True

                    Dim x As String() = t(baris)("isi").ToString.Split(";"c)
                    kriteria2_penghubung = x(0)

                    kriteria2_syaratjam = x(1)

                    If t(baris)("isi2") = "FULL" Then
                        kriteria2_nominalDenda = 0
                        kriteria2_Full = True
                    Else
                        kriteria2_Full = False
                        If t(baris)("isi2") = "" Then t(baris)("isi2") = 0
                        kriteria2_nominalDenda = CDbl(t(baris)("isi2"))
                    End If

                End If

                'KRITERIA 3
                If t(baris)("nama") = "kriteria_denda_hotel_3" Then
                    ' Parsed the same way as criterion 1.
                    kriteri3_terjadi = True

                    Dim x As String() = t(baris)("isi").ToString.Split(";"c)
                    kriteria3_penghubung = x(0)

                    kriteria3_syaratjam = x(1)


                    If t(baris)("isi2") = "FULL" Then
                        kriteria3_nominalDenda = 0
                        kriteria3_Full = True
                    Else
                        kriteria3_Full = False
                        If t(baris)("isi2") = "" Then t(baris)("isi2") = 0
                        kriteria3_nominalDenda = CDbl(t(baris)("isi2"))
                    End If

                End If


            Next
        End If
    End Sub
    Private Sub transakiFormHotel_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        TabOrdernya(Me)
        UbahDgv(DataGridView1)
        BuatTable()
        UbahProfileForm(Me)
        TampilanTombolImage()
        LoadKamar()

        ' In edit mode the customer checkbox is cleared and LoadCust is skipped. A new transaction
        ' checks it and loads the customer list.
        If StatusEdit = True Then
            cbCustomer.Checked = False
        Else
            cbCustomer.Checked = True
            LoadCust()
        End If

        LoadSumber()
        LoadPetugas()

        BaruNewclear()
        LoadBagianHotelSetting()
        ' SelectedIndex 0 needs at least one item in each list; an empty list throws here.
        cbSumber.SelectedIndex = 0
        cbPetugas.SelectedIndex = 0

        Text = "Transaksi Hotel"
        LabelJudul.Text = Text


        ' Both officer combo columns share dtPetugas, store idrec and show nama. They are bound to
        ' the id_petugas1 and id_petugas2 columns of the detail rows.
        petugas1.ValueMember = "idrec"
        petugas1.DisplayMember = "nama"
        petugas1.DataSource = dtPetugas
        petugas1.DataPropertyName = "id_petugas1"

        petugas2.ValueMember = "idrec"
        petugas2.DisplayMember = "nama"
        petugas2.DataSource = dtPetugas
        petugas2.DataPropertyName = "id_petugas2"

        BenerkanTampilanDGv()

        UbahPersenGridview()


        ' If the toolbar arrives disabled, it is enabled again with only ToolStripButton2 active.
        If Not ToolStrip1.Enabled Then
            ToolStrip1.Enabled = True
            ToolStripButton1.Enabled = False
            ToolStripButton3.Enabled = False
            ToolStripButton4.Enabled = False
            ToolStripButton5.Enabled = False
            ToolStripButton6.Enabled = False
            ToolStripButton2.Enabled = True
        End If


        If StatusEdit = True Then
            CreateTableReturAwal()
            Dim Query As String = ""
            'HEAD
            Query = QueriTransaksiHead("salesinvoice")
            ' Fetches the single head row whose idrec equals idEdit.
            Query = QueriCari(Query, "transaksi_head", "idrec=" & idEdit & "", "")
            Dim data As New DataTable
            LoadTable(Query, data)
            If Not SuksesKoneksi Then Exit Sub
            If data.Rows.Count > 0 Then
                TextBox1.Text = antiNullString(data(0).Item("kode_nota"))
                dtpNota.Value = antiNullString(data(0).Item("waktu"))

                ToolStripStatusLabel1.Text = "User : " & antiNullString(data(0).Item("kode_user"))


                TextBox2.Text = antiNullString(data(0).Item("kode_customer"))
                ComboBox1.Text = antiNullString(data(0).Item("nama_customer"))
                TextBox3.Text = antiNullString(data(0).Item("alamat_customer"))
                TextBox5.Text = antiNullString(data(0).Item("keterangan1"))

                ' An id_jeniskendaraan of 1 is shown as the markup option being on.
                If antiNullNumber(data(0).Item("id_jeniskendaraan")) = 1 Then
                    cbmarkup.Checked = True
                Else
                    cbmarkup.Checked = False
                End If
                ' Any nonzero lunas value counts as paid.
                StatusLunas = Not (antiNullNumber(data(0).Item("lunas")) = 0)
                TotalBayar = antiNullNumber(data(0).Item("totalbayar"))
                cbPetugas.Text = antiNullString(data(0).Item("petugas"))
                tbdiskonpersen.Text = antiNullString(data(0).Item("diskon_teks"))
                If data(0).Item("is_ppn") = 1 Then
                    cbPajak.Checked = True
                Else
                    cbPajak.Checked = False
                End If
                cbSumber.Text = antiNullString(data(0).Item("sumber"))
            End If
            'DETAIL
            Dim queriDetial As String = QueriTransaksiDetailHotel(idEdit, False)
            ' The detail rows fill dtPOSTransaksi, which then becomes the grid's data source.
            LoadTable(queriDetial, dtPOSTransaksi)
            If Not SuksesKoneksi Then Exit Sub

            DataGridView1.DataSource = dtPOSTransaksi


            ' Copies each row's stored officer ids into the combo cells, so every row shows its
            ' saved officers.
            For itung As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(itung).Cells("petugas1").Value = DataGridView1.Rows(itung).Cells("id_petugas1").Value
                DataGridView1.Rows(itung).Cells("petugas2").Value = DataGridView1.Rows(itung).Cells("id_petugas2").Value
            Next



            HitungTotalDGV()
            cekNotaNonHotel()
        Else
            ToolStripStatusLabel1.Text = "User : " & userlogin1
        End If

        ' Applied again because binding the detail table can change which columns exist.
        BenerkanTampilanDGv()

        ' Any exception from reading the discount text or from HitungKembali is swallowed, so
        ' loading still finishes.
        Try
            diskonVar = tbnominalDiskon.Text
            HitungKembali()
        Catch ex As Exception

        End Try

        ' Marks the end of the first load.
        isSelesaiLoadPertama = True

        ' Editing of checkout dates and prices is locked or unlocked by these global flags.
        DataGridView1.Columns("tanggal_checkout").ReadOnly = Hotel_Var_DisableEditCheckout
        DataGridView1.Columns("harga").ReadOnly = Umum_Var_disable_edit_harga
    End Sub
    Private Sub DataGridView1_DataBindingComplete(sender As Object, e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles DataGridView1.DataBindingComplete
        ' Recolours the grid after every binding.
        UbahWarna()
    End Sub
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
    End Sub
    ''' <summary>
    ''' Increments the shared counter and returns it, so successive calls give 1, 2, 3 and so on.
    ''' BenerkanTampilanDGv resets the counter to 0 first.
    ''' </summary>
    Public Function PenambahDisplayIndex()
        NilaiDisplayIndex = NilaiDisplayIndex + 1
        Return NilaiDisplayIndex
    End Function
    ''' <summary>
    ''' Hides the id columns and fixes the column order. tanggal_in goes at 0 and each later column
    ''' gets the next index, so hotel_denda_nominal ends at 18. A missing column name throws.
    ''' </summary>
    Public Sub BenerkanTampilanDGv()
        DataGridView1.Columns("id_petugas1").Visible = False
        DataGridView1.Columns("id_petugas2").Visible = False
        NilaiDisplayIndex = 0
        DataGridView1.Columns("tanggal_in").DisplayIndex = 0
        DataGridView1.Columns("tanggal_out").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("hari").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("nama_kamar").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("harga").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("diskon_persen").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("diskon_rupiah").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("total").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("catatan").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("checkin").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("tanggal_checkin").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("checkout").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("tanggal_checkout").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("harga_m").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("total_m").DisplayIndex = PenambahDisplayIndex()

        DataGridView1.Columns("petugas1").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("petugas2").DisplayIndex = PenambahDisplayIndex()




        DataGridView1.Columns("hotel_denda_time").DisplayIndex = PenambahDisplayIndex()
        DataGridView1.Columns("hotel_denda_nominal").DisplayIndex = PenambahDisplayIndex()
    End Sub
    Private Sub btTutup_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try
            ' Draws a 1-based row number in each row header.
            Dim strRowNumber As String = ((e.RowIndex + 1).ToString())
            Dim size As SizeF = e.Graphics.MeasureString(strRowNumber, Font)

            ' Widens the row header to the text width plus 20 when it is too narrow, and never
            ' shrinks it.
            If DataGridView1.RowHeadersWidth < (size.Width + 20) Then
                DataGridView1.RowHeadersWidth = CType((size.Width + 20), Integer)
            End If

            Dim b As Brush = SystemBrushes.ControlText

            ' Draws at x plus 15, centred vertically. A 22-pixel row with 13-pixel text is drawn
            ' 4.5 pixels down.
            e.Graphics.DrawString(strRowNumber, Font, b, e.RowBounds.Location.X + 15, e.RowBounds.Location.Y + ((e.RowBounds.Height - size.Height) / 2))
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Commits pending grid edits, then sums total, total_m and hotel_denda_nominal over all detail
    ''' rows. Only total is read without a null guard.
    ''' </summary>
    Public Sub HitungTotalDGV()
        SelesaiEditing_EndEdit_AcceptChange()
        Dim tdenda As Double = 0, totamar As Double = 0, totAset As Double = 0
        UrutanSemuaTanpaSplitBill = ""

        For baris As Integer = 0 To dtPOSTransaksi.Rows.Count - 1
            totamar += dtPOSTransaksi(baris)("total")
            totAset += antiNullNumber(dtPOSTransaksi(baris)("total_m"))
            tdenda += antiNullNumber(dtPOSTransaksi(baris)("hotel_denda_nominal"))
            ' Builds a list of every row's urutan with a trailing comma, for example "1,2,3,".
            UrutanSemuaTanpaSplitBill &= dtPOSTransaksi(baris)("urutan") & ","

        Next

        ' The "#,0.###" format groups thousands and keeps up to three decimals, so 1234567.5 shows
        ' as "1,234,567.5".
        tbTotalDenda.Text = Format(tdenda, "#,0.###")

        TextBox4.Text = Format(totamar, "#,0.###")

        TextBox6.Text = Format(totAset, "#,0.###")


        HitungKembali()
    End Sub

    Public Sub SelesaiEditing_EndEdit_AcceptChange()
        ' EndEdit pushes the cell being edited into the bound table. AcceptChanges then marks
        ' every row unchanged, so RowState no longer tells added rows from modified ones.
        DataGridView1.EndEdit()
        dtPOSTransaksi.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Fills empty officer cells with the first officer's idrec; this needs dtPetugas to have at
    ''' least one row.
    ''' </summary>
    Public Sub PilihPetugasDefault()
        For baris As Integer = 0 To DataGridView1.Rows.Count - 1
            If IsDBNull(DataGridView1.Rows(baris).Cells("petugas1").Value) Then
                DataGridView1.Rows(baris).Cells("petugas1").Value = dtPetugas(0)("idrec")
            End If

            If IsDBNull(DataGridView1.Rows(baris).Cells("petugas2").Value) Then
                DataGridView1.Rows(baris).Cells("petugas2").Value = dtPetugas(0)("idrec")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the whole hours from today's checkout hour to JamOut, with a minimum of 0. With
    ''' JamCheckout 12 and JamOut today at 14:30, DateDiff counts 2 hour boundaries. Because the
    ''' date is taken from today rather than from JamOut, a JamOut on an earlier day gives 0.
    ''' </summary>
    Function HitungJam(JamOut As DateTime, JamCheckout As Integer)
        Dim namanya As String = Format(Date.Now, "yyyy/MM/dd") & " " & JamCheckout & ":00:00"

        ' The string in "yyyy/MM/dd H:00:00" form is parsed with the current culture.
        Dim jamin As DateTime = Convert.ToDateTime(namanya)
        Dim jamx As Double = DateDiff(DateInterval.Hour, jamin, JamOut)

        If jamx > 0 Then
            'hitung off
        Else
            jamx = 0
        End If

        Return jamx
    End Function
End Class
