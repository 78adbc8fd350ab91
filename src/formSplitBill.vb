''' <summary>
''' Lets the user tick rows of a hotel bill held in a DataTable and save only those rows as a
''' separate sales note. The caller fills the public properties before the form loads: the bill
''' table, note date, customer code, staff table and SQL fragments. Load binds the two staff combo
''' columns, binds the grid, fixes the column order and locks every column except the tick box. Each
''' finished cell edit and the save button recompute the totals and a comma list of the ticked rows'
''' "urutan" values. Saving inserts a head row, builds the detail rows from the same list using the
''' new head id, and then sets flags for transakiFormHotel and urutanSplitBill before closing.
''' </summary>
Public Class formSplitBill
    Public Property dtSplitBill_SplitBill As DataTable
    Public Property TanggalNota_SplitBill As DateTime
    Public Property NamaSUmber_SplitBill As String
    Public Property cbMarkup_splitBill As Boolean
    Public Property KodeCustomer_splitBill As String
    Public Property Keterangan1_splitBill As String
    Public Property hasilPajak_splitBill As Integer
    Public Property queriPendukungPetugas_SplitBill As String
    Public Property dtPetugas_splitBill As DataTable


    ''' <summary>
    ''' Binds the grid before reordering, because the named columns must exist in the grid when
    ''' BenerkanTampilanDGv looks them up.
    ''' </summary>
    Public Sub cari1()
        DataGridView1.DataSource = dtSplitBill_SplitBill
        BenerkanTampilanDGv()
    End Sub

    Private NilaiDisplayIndex As Integer
    ''' <summary>
    ''' Returns the next position after the last one handed out, so each call in BenerkanTampilanDGv
    ''' places its column one step further right.
    ''' </summary>
    Public Function PenambahDisplayIndex()
        NilaiDisplayIndex = NilaiDisplayIndex + 1
        Return NilaiDisplayIndex
    End Function

    Public Sub BenerkanTampilanDGv()
        ' Resetting the counter lets repeated calls start again at 1: tanggal_in gets 1,
        ' tanggal_out 2, and so on until hotel_denda_nominal gets 19.
        NilaiDisplayIndex = 0
        DataGridView1.Columns("chkpilih").DisplayIndex = 0

        DataGridView1.Columns("tanggal_in").DisplayIndex = PenambahDisplayIndex()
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

    Private Sub formSplitBill_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        petugas1.ValueMember = "idrec"
        petugas1.DisplayMember = "nama"
        petugas1.DataSource = dtPetugas_splitBill
        ' The cell value is bound to the row's id_petugas1 and matched against idrec, so the combo
        ' shows the staff name while the table keeps the id.
        petugas1.DataPropertyName = "id_petugas1"

        petugas2.ValueMember = "idrec"
        petugas2.DisplayMember = "nama"
        petugas2.DataSource = dtPetugas_splitBill
        petugas2.DataPropertyName = "id_petugas2"


        cari1()

        ' Locks every column, then reopens only the tick box, so ticking rows is the only edit
        ' possible.
        For x = 0 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(x).ReadOnly = True
        Next

        DataGridView1.Columns("chkpilih").ReadOnly = False


    End Sub

    Private Sub btTutup_Click(sender As Object, e As EventArgs) Handles btTutup.Click
        Close()
    End Sub

    Sub SelesaiEditing_EndEdit_AcceptChange()
        ' Commits a pending cell edit so that a tick just clicked is counted before the totals are
        ' read.
        DataGridView1.EndEdit()
    End Sub

    Dim totalnya As Double
    Dim totalMU As Double
    Dim totalDenda As Double
    Dim YangDipilihSplitBill As String
    Sub HitungTotalSplitBill()
        YangDipilihSplitBill = ""


        totalnya = 0
        totalMU = 0
        totalDenda = 0
        For x = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(x).Cells("chkPilih").Value = True Then
                ' Each grid row is read through the table row bound to it, so sorting the grid
                ' keeps the totals matched to the ticked rows.
                Dim barisPilih As DataRowView = CType(DataGridView1.Rows(x).DataBoundItem, DataRowView)
                totalnya += barisPilih("total")
                totalMU += antiNullNumber(barisPilih("total_m"))
                totalDenda += antiNullNumber(barisPilih("hotel_denda_nominal"))
                ' Builds a list with a trailing comma, for example "3,5,". It stays empty when
                ' nothing is ticked, and the save button checks for that.
                YangDipilihSplitBill = YangDipilihSplitBill & DataGridView1.Rows(x).Cells("urutan").Value & ","
            End If

        Next

        tbTotalDenda_SplitBill.Text = Format(totalDenda, "#,0.###")
        tbTotalAwal_SplitBill.Text = Format(totalnya, "#,0.###")
        ' The grand total is parsed back from the formatted boxes, so it adds values already
        ' rounded to three decimals. For example, 1,500,000 plus 50,000 gives 1,550,000.
        Dim grandTotal As Double = CDbl(tbTotalAwal_SplitBill.Text) + CDbl(tbTotalDenda_SplitBill.Text)
        tbGrandTotal_SplitBill.Text = Format(grandTotal, "#,0.###")

    End Sub

    Private Function AmanSql(ByVal nilai As String) As String
        ' Nothing becomes an empty string. Any other text is escaped so it can sit inside the
        ' single-quoted SQL literals below.
        If nilai Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(nilai)
    End Function

    Private Sub btSimpan_Click(sender As Object, e As EventArgs) Handles btSimpan.Click
        SelesaiEditing_EndEdit_AcceptChange()
        HitungTotalSplitBill()

        If YangDipilihSplitBill = "" Then
            msgboxError("Tidak ada data yang dipilih")
            Exit Sub
        End If

        Dim TipeTransaksi As Integer = 7
        Dim noNotaJual As String = ""

        noNotaJual = NoNotaJualBeli(TanggalNota_SplitBill, "transaksihotel")

        Dim queri As String = ""

        queri = ""
        queri &= "insert into `transaksi_head` (kode_nota,waktu,total,diskon_persen,diskon_persen_nominal,grand_total_after"
        queri &= ",kode_user,id_suppcust,waktu_input,jenis,jatuh_tempo,tanggal_jatuh_tempo,keterangan1,is_ppn,id_tipekendaraan,id_petugas,id_jeniskendaraan)"
        ' The grand total is written with the invariant culture, so the SQL always receives a dot
        ' as the decimal separator.
        queri &= " values ('" & noNotaJual & "','" & Format(TanggalNota_SplitBill, "yyyy-MM-dd HH:mm:ss") & "',0,0,0," & CDbl(tbGrandTotal_SplitBill.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
        queri &= "," & idlogin & ",(select idrec from m_supp_cust where kode='" & AmanSql(KodeCustomer_splitBill) & "'),'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "'," & TipeTransaksi & ",'0','" & Format(JamServer, "yyyy-MM-dd") & "'"
        queri &= ",'" & AmanSql(Keterangan1_splitBill) & "'," & hasilPajak_splitBill & " ,(select idrec from m_satuan where status=17 and nama_satuan='" & AmanSql(NamaSUmber_SplitBill) & "'),"
        ' The fragment fills the id_petugas value, and the markup flag appended next fills
        ' id_jeniskendaraan.
        queri &= queriPendukungPetugas_SplitBill 'IdPetugas 
        If cbMarkup_splitBill = True Then
            queri &= ",1"
        Else
            queri &= ",0"
        End If

        queri &= ");"
        ' LAST_INSERT_ID is returned in the same batch. A lastID of zero or less is treated as a
        ' failed head insert.
        queri &= "select LAST_INSERT_ID();"

        Dim lastID As Integer = DataExecuteDML(queri, False)

        If lastID > 0 Then

            Dim queri1 As String = BuatQueriDetilHotel(dtSplitBill_SplitBill, DataGridView1, YangDipilihSplitBill)

            ' The detail query carries the placeholder xx11xx, which is replaced with the new head
            ' id to link each detail row to it.
            queri1 = queri1.Replace("xx11xx", lastID)

            DataExecuteDML(queri1, False)


            msgboxInfo("Nota " & noNotaJual & " Berhasil disimpan")

            ' These flags, together with the saved list of urutan values, tell the hotel
            ' transaction form which rows were split off.
            transakiFormHotel.SudahSplitBill = True
            urutanSplitBill = YangDipilihSplitBill

            Me.Close()
        Else

            transakiFormHotel.SudahSplitBill = False
            msgboxError("Nota Gagal, Silakan Coba Simpan Kembali")

        End If

    End Sub

    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        ' Only the tick box can be edited, so this effectively refreshes the totals after each
        ' tick change.
        HitungTotalSplitBill()
    End Sub
End Class
