' Adds or edits rows of m_expired_serialnumber in one of two modes chosen by Darimana:
' "expired_kadaluarsa" records a quantity with manufacture and expiry dates, and
' "serialnumber_imei" records up to two serial numbers for an item. The caller sets Darimana,
' StatusEdit, idEdit and isLihat before the form loads. The load handler then either fills
' dtBarang with the active item list for a new entry or replaces it with the single record being
' edited. Item lookups by code or name set idBarang, and SimpanData validates the input, builds
' one INSERT or UPDATE and runs it. PerluRefresh tells the caller whether to reload.
Imports MySql.Data.MySqlClient
Public Class tambah_expired
    Public StatusEdit As Boolean
    Public idEdit As Integer
    Dim PesanSukses As String = "XXXX Tersimpan"
    Dim pesanGagal As String = "XXXX Gagal Disimpan"
    Public Darimana As String
    Dim StatusKolom As Integer
    Public isLihat As Boolean

    Dim idBarang As Integer
    Dim dtBarang As New DataTable()
    Dim adaTersimpan As Boolean

    ''' <summary>
    ''' Acts only when Darimana matches darimana1: it sets the title and fills the XXXX placeholder
    ''' in both messages, so "Expired Barang" gives "Expired Barang Tersimpan". After the first call
    ''' no placeholder is left, so a later call changes only the title.
    ''' </summary>
    Sub NamaLoad(ByVal darimana1 As String, ByVal Judul As String)
        If Darimana = darimana1 Then
            Me.Text = Judul
            PesanSukses = PesanSukses.Replace("XXXX", Judul)
            pesanGagal = pesanGagal.Replace("XXXX", Judul)
        End If
    End Sub

    ''' <summary>
    ''' Clears both serial boxes and puts focus back on SN1, so continuous entry can take the next
    ''' scan after a save.
    ''' </summary>
    Public Sub BersihkanLanjut()
        tbSN1.Text = ""
        tbSN2.Text = ""
        tbSN1.Focus()
    End Sub

    ''' <summary>
    ''' Builds the item list for a new entry. qty_bisa is the stock from kartu_stok (sum of masuk
    ''' minus sum of keluar) less the qty already recorded in m_expired_serialnumber, so a stock of
    ''' 100 with 30 recorded gives 70. Only rows with aktif=1 and statusbarangjasa=1 are listed. The
    ''' same table later serves the code and name lookups.
    ''' </summary>
    Public Sub reloadBarang()
        Dim sql As String = ""
        sql += "SELECT idbarang,kodebarang,nama_barang,ifnull(qty_expired,0) as qty_expired,ifnull(total_stok,0) as total_stok,ifnull(total_stok,0)-ifnull(qty_expired,0) AS qty_bisa "
        sql += " FROM (SELECT idrec as idbarang,kodebarang,nama_barang"
        sql += " ,(SELECT SUM(qty) FROM `m_expired_serialnumber` WHERE idbarang=m_barang.`idrec`) AS qty_expired"
        sql += " ,(SELECT SUM(masuk)-SUM(keluar) FROM `kartu_stok` WHERE idbarang=m_barang.`idrec`) AS total_stok"
        sql += " FROM m_barang"
        sql += " WHERE aktif=1 AND statusbarangjasa=1) AS hasilx"
        LoadTable(sql, dtBarang)
        If Not SuksesKoneksi Then Exit Sub
        If dtBarang.Rows.Count > 0 Then

            ' The item list is bound to the code and name boxes of whichever panel the mode shows.
            If Darimana = "expired_kadaluarsa" Then
                IsiTextboxBarangAuto(tbkodebarangbarcode, dtBarang, "kodebarang")
                IsiTextboxBarangAuto(tbnamabarang, dtBarang, "nama_barang")
            Else
                IsiTextboxBarangAuto(tbKodeBarang_SNIMEI, dtBarang, "kodebarang")
                IsiTextboxBarangAuto(tbNamaBarang_SNIMEI, dtBarang, "nama_barang")
            End If
        Else
            msgboxError("Tidak Ada Kode Barang " & tbkodebarangbarcode.Text)
        End If
    End Sub


    Private Sub tambah_expired_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TabOrdernya(Me)
        UbahProfileForm(Me)
        UbahTombolSimpan(btSimpan)
        UbahTombolBatal(btTutup)
        UbahTombolCustom(Button1, Application.StartupPath & "\skin\cari.png")

        ' Any other Darimana value leaves both panels and the title as designed.
        If Darimana = "expired_kadaluarsa" Then
            NamaLoad(Darimana, "Expired Barang")
            PanelExpired.Visible = True
            PanelSerialNumberImei.Visible = False
            CheckBox2.Checked = False
        ElseIf Darimana = "serialnumber_imei" Then
            NamaLoad(Darimana, "Serial Number IMEI")
            PanelExpired.Visible = False
            PanelSerialNumberImei.Visible = True
            CheckBox2.Visible = True
        End If


        ' In view mode the form still loads and fills, but the save button stays disabled.
        If isLihat Then
            btSimpan.Enabled = False
        Else
            btSimpan.Enabled = True
        End If
        If Not StatusEdit Then
            ' A new serial entry starts as active, since CheckBox1 becomes sn_aktif on insert.
            CheckBox1.Checked = True
            reloadBarang()
        Else
            ' When editing, the item of the record is fixed, so its code and name boxes and the
            ' search button are disabled.
            If Darimana = "expired_kadaluarsa" Then
                tbkodebarangbarcode.Enabled = False
                tbnamabarang.Enabled = False
            Else
                tbNamaBarang_SNIMEI.Enabled = False
                tbKodeBarang_SNIMEI.Enabled = False
                Button1.Enabled = False
            End If


            Dim sql As String = ""

            ' Here tot_qty_expired sums the item's other records (not this one), so qty_bisa is
            ' total stock minus those records. For example, a stock of 70 with 30 in other
            ' records gives 40. A NULL total_stok or tot_qty_expired counts as 0.
            sql += "select idbarang,kode_barang,nama_barang,qty,manufaktur_date,expired_date, IFNULL(total_stok,0) AS total_stok"
            sql += ",  IFNULL(tot_qty_expired,0) AS tot_qty_expired,  IFNULL(total_stok,0) - IFNULL(tot_qty_expired,0) AS qty_bisa  ,sn_imei1,sn_imei2,sn_aktif "
            sql += " from (SELECT (SELECT kodebarang FROM m_barang WHERE idrec=m_expired_serialnumber.`idbarang`) AS kode_barang "
            sql += " ,(SELECT nama_barang FROM m_barang WHERE idrec=m_expired_serialnumber.`idbarang`) AS nama_barang"
            sql += " ,idbarang,qty , manufaktur_date,expired_date"
            sql += " ,(SELECT SUM(qty) FROM m_expired_serialnumber AS lain WHERE lain.idbarang=m_expired_serialnumber.`idbarang` AND lain.idrec<>m_expired_serialnumber.`idrec`) AS tot_qty_expired"
            sql += " ,(SELECT SUM(masuk)-SUM(keluar) FROM `kartu_stok` WHERE idbarang=m_expired_serialnumber.`idbarang`) AS total_stok "
            sql += "  ,sn_imei1,sn_imei2,sn_aktif "
            sql += " FROM m_expired_serialnumber WHERE idrec=" & idEdit & ") as hasilx "
            ' This overwrites dtBarang with the one edited record, whose code column is
            ' kode_barang rather than kodebarang.
            LoadTable(sql, dtBarang)
            If Not SuksesKoneksi Then Exit Sub


            If Not IsNothing(dtBarang) Then
                If Darimana = "expired_kadaluarsa" Then
                    tbkodebarangbarcode.Text = dtBarang(0).Item("kode_barang")
                    tbnamabarang.Text = dtBarang(0).Item("nama_barang")
                    tbQty.Text = dtBarang(0).Item("qty")
                    DateTimePicker1.Value = dtBarang(0).Item("manufaktur_date")
                    DateTimePicker2.Value = dtBarang(0).Item("expired_date")
                    ' In edit mode the available quantity shown here excludes this record's own
                    ' qty, so the Qty check in SimpanData compares against stock not taken by
                    ' other records.
                    tbQtyAvaible.Text = dtBarang(0).Item("qty_bisa")
                    idBarang = dtBarang(0).Item("idbarang")
                Else
                    tbKodeBarang_SNIMEI.Text = dtBarang(0).Item("kode_barang")
                    tbNamaBarang_SNIMEI.Text = dtBarang(0).Item("nama_barang")
                    ' antiNullString and antiNullNumber are applied only to the serial fields,
                    ' which an expired-mode row may leave empty.
                    tbSN1.Text = antiNullString(dtBarang(0).Item("sn_imei1"))
                    tbSN2.Text = antiNullString(dtBarang(0).Item("sn_imei2"))
                    Dim statusAktif As Integer = antiNullNumber(dtBarang(0).Item("sn_aktif"))
                    If statusAktif = 1 Then
                        CheckBox1.Checked = True
                    Else
                        CheckBox1.Checked = False
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saving follows a fixed order: resolve the item (new entries only), validate by mode, build
    ''' the SQL, then report the result. Each failed check shows a message and returns before
    ''' anything is written.
    ''' </summary>
    Sub SimpanData()
        Dim sql As String = ""
        Dim hasil As Integer = 0

        If Not StatusEdit Then
            Dim kodeDipilih As String = If(Darimana = "expired_kadaluarsa", tbkodebarangbarcode.Text, tbKodeBarang_SNIMEI.Text)
            ' Single quotes are doubled so the code can sit inside the DataTable.Select filter
            ' string.
            Dim isiKode As DataRow() = dtBarang.Select("kodebarang='" & kodeDipilih.Replace("'", "''") & "'")
            If isiKode.Length = 0 Then
                msgboxError("Tidak Ada Kode Barang " & kodeDipilih)
                Exit Sub
            End If
            idBarang = isiKode(0).Item("idbarang")
            If Darimana = "expired_kadaluarsa" Then
                ' The available quantity is taken again from the item list, so the check below
                ' uses the listed value rather than whatever text is in the box.
                tbQtyAvaible.Text = isiKode(0).Item("qty_bisa")
            End If
        End If
    

        If Darimana = "expired_kadaluarsa" Then
            ' Both boxes must hold numbers; empty or non-numeric text is refused. For example,
            ' with 50 available a Qty of 60 is refused.
            Dim qtyIsi As Double
            Dim qtyAda As Double
            If Not Double.TryParse(tbQty.Text, qtyIsi) OrElse Not Double.TryParse(tbQtyAvaible.Text, qtyAda) Then
                msgboxError("Qty harus berupa angka")
                Exit Sub
            End If
            If qtyIsi <= qtyAda Then

                ' The entered Qty must be above 0.
                If qtyIsi <= 0 Then
                    msgboxError("Qty tidak boleh 0")
                    Exit Sub
                End If

            Else
                msgboxError("Qty tidak boleh melebihi Avaible yang belum tercatat Kadalursa")
                Exit Sub
            End If

        Else
            ' At least one serial is needed; either box alone is enough.
            If tbSN1.Text = "" And tbSN2.Text = "" Then
                msgboxError("Harap Isi Serial Number / IMEI")
                Exit Sub
            End If

            ' 1. Cek dahulu apakah Serial Number sudah ada?

            Dim i As Integer = 0
            Dim sql2 As String = ""

            ' Row 0 of this UNION carries the SN1 count and row 1 the SN2 count, each limited to
            ' the same item and to non-empty values. When editing, the record itself is excluded.
            ' If both counts are 0, UNION merges the two identical rows into one, so the loop sees
            ' only row 0.
            sql2 = "SELECT COUNT(sn_imei1) AS hasil1,0 AS hasil2 FROM m_expired_serialnumber WHERE idbarang=(select idrec from m_barang where kodebarang='" & MySqlHelper.EscapeString(tbKodeBarang_SNIMEI.Text) & "') and sn_imei1='" & MySqlHelper.EscapeString(tbSN1.Text) & "' AND sn_imei1<>''" & If(StatusEdit, " AND idrec<>" & idEdit, "")
            sql2 += "  UNION "
            sql2 += "SELECT 0 AS hasil1,COUNT(sn_imei2) AS hasil2 FROM m_expired_serialnumber WHERE idbarang=(select idrec from m_barang where kodebarang='" & MySqlHelper.EscapeString(tbKodeBarang_SNIMEI.Text) & "') and sn_imei2='" & MySqlHelper.EscapeString(tbSN2.Text) & "' AND sn_imei2<>''" & If(StatusEdit, " AND idrec<>" & idEdit, "")

            Dim dt As New DataTable()

            LoadTable(sql2, dt)
            If Not SuksesKoneksi Then Exit Sub

            If Not IsNothing(dt) Then
                For i = 0 To dt.Rows.Count - 1
                    If i = 0 Then
                        If dt(i).Item("hasil1") = 1 Then
                            msgboxError("Data SN 1 Sudah ada, Isi dengan SN yang lain")
                            tbSN1.SelectAll()
                            Exit Sub
                        End If

                    End If

                    If i = 1 Then
                        If dt(i).Item("hasil2") = 1 Then
                            msgboxError("Data SN 2 Sudah ada, Isi dengan SN yang lain")
                            tbSN2.SelectAll()
                            Exit Sub
                        End If
                    End If

                Next
            End If

        End If

        If StatusEdit Then
            If Darimana = "expired_kadaluarsa" Then
                ' CDbl reads the Qty in the current culture, while InvariantCulture writes it with
                ' a dot decimal separator for MySQL. Dates are sent as yyyy-MM-dd.
                sql += "update m_expired_serialnumber set manufaktur_date='" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "',expired_date='" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "',qty=" & CDbl(tbQty.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
                sql += " where idrec=" & idEdit
            Else
                ' In serial mode an update writes only the two serial values.
                sql += "update m_expired_serialnumber set sn_imei1='" & MySqlHelper.EscapeString(tbSN1.Text) & "',sn_imei2='" & MySqlHelper.EscapeString(tbSN2.Text) & "'"
                sql += " where idrec=" & idEdit
            End If
        Else
            If Darimana = "expired_kadaluarsa" Then
                ' The statement ends with select LAST_INSERT_ID(), so the execution returns the
                ' new idrec.
                sql += "insert into m_expired_serialnumber (idbarang,manufaktur_date,expired_date,qty,waktu_input) values "
                ' idBarang is taken from the item code at the start of SimpanData.
                sql += "(" & idBarang & ",'" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "','" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "'," & CDbl(tbQty.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & ",now());select LAST_INSERT_ID();"
            Else
                Dim aktif As Integer = 0
                If CheckBox1.Checked Then
                    aktif = 1
                Else
                    aktif = 0
                End If
                sql += "insert into m_expired_serialnumber (idbarang,sn_imei1,sn_imei2,waktu_input,sn_aktif) values "
                sql += "(" & idBarang & ",'" & MySqlHelper.EscapeString(tbSN1.Text) & "','" & MySqlHelper.EscapeString(tbSN2.Text) & "',now()," & aktif & ");select LAST_INSERT_ID();"
            End If

        End If

        ' In serial mode both messages are rebuilt from the SN1 text on each save, replacing the
        ' texts set by NamaLoad.
        If Darimana = "serialnumber_imei" Then
            PesanSukses = "IMEI/SN " & tbSN1.Text & " disimpan"
            pesanGagal = "IMEI/SN " & tbSN1.Text & " GAGAL disimpan"
        End If

        hasil = DataExecuteDML(sql, False)

        ' A result above 0 counts as success. With CheckBox2 checked, the form stays open for
        ' continuous entry: the message goes to Label9 for one Timer1 interval and adaTersimpan
        ' remembers that something was saved.
        If hasil > 0 Then
            If CheckBox2.Checked Then
                Label9.Text = PesanSukses
                Timer1.Start()
                adaTersimpan = True
                BersihkanLanjut()
            Else
                msgboxInfo(PesanSukses)
                ' Closing after a single successful save tells the caller to refresh through
                ' PerluRefresh.
                PerluRefresh = True
                Me.Close()
            End If
        Else
            If CheckBox2.Checked Then
                Label9.Text = pesanGagal
                Timer1.Start()
            Else
                msgboxError(pesanGagal)
                PerluRefresh = False
            End If
        End If

    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles btSimpan.Click
        SimpanData()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles btTutup.Click
        ' On close, the caller refreshes only if at least one continuous-mode save succeeded.
        PerluRefresh = adaTersimpan
        Me.Close()
    End Sub


    ''' <summary>
    ''' Enter on an exact item code fills the name and available quantity. It also defaults Qty to
    ''' the full available amount, so an item with qty_bisa 40 starts at 40.
    ''' </summary>
    Private Sub tbkodebarangbarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles tbkodebarangbarcode.KeyDown
        If e.KeyData = Keys.Enter Then

            If tbkodebarangbarcode.Text <> "" Then
                Dim isi As DataRow() = dtBarang.Select("kodebarang='" & tbkodebarangbarcode.Text.Replace("'", "''") & "'")
                If isi.Length > 0 Then
                    tbnamabarang.Text = isi(0).Item("nama_barang")
                    tbQtyAvaible.Text = isi(0).Item("qty_bisa")
                    tbQty.Text = isi(0).Item("qty_bisa")
                    idBarang = isi(0).Item("idbarang")

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as the code box, but matched on the exact item name.
    ''' </summary>
    Private Sub tbnamabarang_KeyDown(sender As Object, e As KeyEventArgs) Handles tbnamabarang.KeyDown
        If e.KeyData = Keys.Enter Then
            If tbnamabarang.Text <> "" Then
                Dim isi As DataRow() = dtBarang.Select("nama_barang='" & tbnamabarang.Text.Replace("'", "''") & "'")
                If isi.Length > 0 Then
                    tbkodebarangbarcode.Text = isi(0).Item("kodebarang")
                    tbQtyAvaible.Text = isi(0).Item("qty_bisa")
                    tbQty.Text = isi(0).Item("qty_bisa")
                    idBarang = isi(0).Item("idbarang")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Matches the serial-mode code exactly against the item list, fills the name, sets idBarang
    ''' and moves to SN1. With no match, nothing changes.
    ''' </summary>
    Sub CariNama()
        Dim resultCari As DataRow() = dtBarang.Select("kodebarang='" & tbKodeBarang_SNIMEI.Text.ToString().Replace("'", "''") & "'")
        If resultCari.Length > 0 Then
            tbNamaBarang_SNIMEI.Text = resultCari(0).Item("nama_barang")
            idBarang = resultCari(0).Item("idbarang")
            tbSN1.Focus()

        End If
    End Sub

    Private Sub TextBox4_KeyDown(sender As Object, e As KeyEventArgs) Handles tbKodeBarang_SNIMEI.KeyDown
        If e.KeyData = Keys.Enter Then
            If tbKodeBarang_SNIMEI.Text <> "" Then
                CariNama()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A name match fills the code and moves focus to SN2.
    ''' </summary>
    Private Sub TextBox3_KeyDown(sender As Object, e As KeyEventArgs) Handles tbNamaBarang_SNIMEI.KeyDown
        If e.KeyData = Keys.Enter Then
            If tbNamaBarang_SNIMEI.Text <> "" Then
                Dim isi As DataRow() = dtBarang.Select("nama_barang='" & tbNamaBarang_SNIMEI.Text.Replace("'", "''") & "'")
                If isi.Length > 0 Then
                    tbKodeBarang_SNIMEI.Text = isi(0).Item("kodebarang")
                    idBarang = isi(0).Item("idbarang")
                    tbSN2.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Timer1 runs once per save message: its first tick clears Label9 and stops it.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Label9.Text = ""
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Enter in SN1 saves at once, so a scanned serial followed by Enter is stored without pressing
    ''' the save button.
    ''' </summary>
    Private Sub tbSN1_KeyDown(sender As Object, e As KeyEventArgs) Handles tbSN1.KeyDown
        If e.KeyData = Keys.Enter Then
            SimpanData()
        End If
    End Sub

    ''' <summary>
    ''' Opens the single-selection item search and reads CariItemVarPOS after the dialog closes.
    ''' Only the first comma-separated value is used, with one leading and one trailing single quote
    ''' removed, so "'BRG01','BRG02'" gives BRG01.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim caricustomer As New cariItem()

        caricustomer.ApakahSingleSelectionOnly = True
        caricustomer.Darimana = "item"
        caricustomer.IDTipeKendaraan = 0

        caricustomer.ShowDialog()

        If CariItemVarPOS <> "" Then
            Dim cariarray As String() = CariItemVarPOS.Split(",")
            If cariarray(0).ToString().Substring(0, 1) = "'" Then
                cariarray(0) = cariarray(0).Substring(1, cariarray(0).Length - 1)
            End If
            If cariarray(0).ToString().Substring(cariarray(0).Length - 1, 1) = "'" Then
                cariarray(0) = cariarray(0).Substring(0, cariarray(0).Length - 1)

            End If
            tbKodeBarang_SNIMEI.Text = cariarray(0)
            CariNama()
        End If

        ' If PerluRefresh is set once the dialog is closed, the item list and its quantities are
        ' rebuilt and the flag is cleared.
        If PerluRefresh Then
            reloadBarang()
            PerluRefresh = False
        End If
    End Sub
End Class
