' Builds the commission grids and loads the stored photos for the item whose id is in idEdit, so
' idEdit must be set before any of these methods runs. Both commission methods follow the same
' path: read active units from m_satuan, read saved rows from m_barang_tabeltipe, seed one grid
' row per unit with zeros, then overwrite matching rows with the saved values. LoadTable and the
' shared SuksesKoneksi flag gate every load, and a failed load leaves the grid or photos
' untouched. The file also provides a barcode duplicate check and the SQL text for inserting
' photos.
Imports System.IO
Imports MySql.Data.MySqlClient

Partial Public Class tambah_barang
    Inherits System.Windows.Forms.Form

    '===================================================================================================================================
    'ID YANG DIPAKAI SAAT EDIT, DIISI DI FORM DATA BARANG & MENENTUKAN APAKAH TARGET SAVING INSERT ATAU EDIT
    '===================================================================================================================================

    '===================================================================================================================================
    'PANGGIL LIST KOMISI KATEGORI DAN LIST KOMISI BERTINGKAT
    '===================================================================================================================================

    Sub PanggilTabelKomisiKategori()
        Dim qtabeltipe As String
        Dim qtabelsatuan As String

        ' Units with status 6 become the category commission rows, and only active units are
        ' listed, sorted by name.
        qtabelsatuan = "SELECT idrec,nama_satuan FROM m_satuan WHERE STATUS=6 AND aktif=1 ORDER BY nama_satuan ASC"
        ' The whole statement text is lowercased, including any literal values it contains.
        qtabelsatuan = qtabelsatuan.ToLower
        Dim dtsatuan As DataTable = New DataTable
        LoadTable(qtabelsatuan, dtsatuan)
        ' SuksesKoneksi is read right after LoadTable, so a failed query exits before the grid's
        ' DataSource is replaced.
        If SuksesKoneksi = False Then
            Exit Sub
        End If

        ' These column names must match the names used in the merge below and the names
        ' dgvTabelHargaKategori binds to.
        Dim dt As DataTable = New DataTable
        dt.Columns.Add("idtipe_kategori", GetType(Integer))
        dt.Columns.Add("nama_tipe_kategori", GetType(String))
        dt.Columns.Add("harga_jual_kategori", GetType(Double))
        dt.Columns.Add("komisi_persen_kategori", GetType(Double))
        dt.Columns.Add("komisi_rupiah_kategori", GetType(Double))

        ' idEdit is concatenated straight into the SQL, so it has to hold a numeric id for this
        ' statement to be valid.
        qtabeltipe = "SELECT * FROM m_barang_tabeltipe WHERE idbarang=" & Me.idEdit
        qtabeltipe = qtabeltipe.ToLower
        Dim dttabeltipe As DataTable = New DataTable
        LoadTable(qtabeltipe, dttabeltipe)
        If SuksesKoneksi = False Then
            Exit Sub
        End If

        For k = 0 To dtsatuan.Rows.Count - 1
            ' Every unit starts with price and commissions at 0, so units with no saved setting
            ' still appear, showing zeros.
            dt.Rows.Add(dtsatuan(k)("idrec"), dtsatuan(k)("nama_satuan"), 0, 0, 0)
        Next

        ' On a new item nothing is saved yet and all rows keep zero; when editing, each grid row
        ' is compared with every saved row.
        If dttabeltipe.Rows.Count > 0 Then
            For id = 0 To dt.Rows.Count - 1
                For i = 0 To dttabeltipe.Rows.Count - 1
                    ' Match on unit id, e.g. unit idrec 3 and a saved row with idtipe 3 and
                    ' harga_jual 15000 gives that row 15000. If several saved rows match, the last
                    ' one wins, and saved rows for units not listed here are not shown.
                    If dttabeltipe(i)("idtipe") = dt(id)("idtipe_kategori") Then
                        dt(id)("harga_jual_kategori") = dttabeltipe(i)("harga_jual")
                        dt(id)("komisi_persen_kategori") = dttabeltipe(i)("komisi_persen")
                        dt(id)("komisi_rupiah_kategori") = dttabeltipe(i)("komisi_rupiah")
                    End If
                Next
            Next
        End If

        dgvTabelHargaKategori.DataSource = dt

    End Sub
    ''' <summary>
    ''' Fills PictureBox1 to PictureBox4 from the first m_foto row of the item and records in each
    ''' AdaFotoSaatEdit flag whether that box holds an image.
    ''' </summary>
    Sub LoadGambar()

        Dim sqlFoto As String = "select foto1,foto2,foto3,foto4,foto5"
        sqlFoto = sqlFoto & " from m_foto where idrec_master=" & idEdit


        ' dtFotoMaster is a form-level table, so it is replaced on every call and keeps the last
        ' loaded photo row.
        dtFotoMaster = New DataTable
        LoadTable(sqlFoto, dtFotoMaster)
        If SuksesKoneksi = False Then
            Exit Sub
        End If

        ' When there is no photo row, the picture boxes and flags are left as they were.
        If dtFotoMaster.Rows.Count > 0 Then
            Try
                ' A null column skips decoding, but the flag below is still set from whatever
                ' image the box already holds.
                If IsDBNull(dtFotoMaster(0).Item("foto1")) Then
                Else
                    MS1 = New IO.MemoryStream(CType(dtFotoMaster(0).Item("foto1"), Byte()))
                    ' The decoded image is copied into a new Bitmap so the picture box does not
                    ' depend on the stream, which is closed right after.
                    Using img As Image = Bitmap.FromStream(MS1)
                        PictureBox1.Image = New Bitmap(img)
                    End Using
                    MS1.Close()
                End If
                If IsNothing(PictureBox1.Image) = False Then
                    AdaFotoSaatEdit1 = True
                Else
                    AdaFotoSaatEdit1 = False
                End If

            Catch ex As Exception
            End Try
            ' Each photo has its own Try block, so a bad image in one column does not stop the
            ' other columns from loading.
            Try
                If IsDBNull(dtFotoMaster(0).Item("foto2")) Then
                Else
                    MS2 = New IO.MemoryStream(CType(dtFotoMaster(0).Item("foto2"), Byte()))
                    Using img As Image = Bitmap.FromStream(MS2)
                        PictureBox2.Image = New Bitmap(img)
                    End Using
                    MS2.Close()
                End If
                If IsNothing(PictureBox2.Image) = False Then
                    AdaFotoSaatEdit2 = True
                Else
                    AdaFotoSaatEdit2 = False
                End If
            Catch ex As Exception
            End Try
            Try
                If IsDBNull(dtFotoMaster(0).Item("foto3")) Then
                Else
                    MS3 = New IO.MemoryStream(CType(dtFotoMaster(0).Item("foto3"), Byte()))
                    Using img As Image = Bitmap.FromStream(MS3)
                        PictureBox3.Image = New Bitmap(img)
                    End Using
                    MS3.Close()
                End If
                If IsNothing(PictureBox3.Image) = False Then
                    AdaFotoSaatEdit3 = True
                Else
                    AdaFotoSaatEdit3 = False
                End If
            Catch ex As Exception
            End Try
            Try
                If IsDBNull(dtFotoMaster(0).Item("foto4")) Then
                Else
                    MS4 = New IO.MemoryStream(CType(dtFotoMaster(0).Item("foto4"), Byte()))
                    Using img As Image = Bitmap.FromStream(MS4)
                        PictureBox4.Image = New Bitmap(img)
                    End Using
                    MS4.Close()
                End If
                If IsNothing(PictureBox4.Image) = False Then
                    AdaFotoSaatEdit4 = True
                Else
                    AdaFotoSaatEdit4 = False
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as PanggilTabelKomisiKategori, but for units with status 5, and it also shows
    ''' each unit's parent name.
    ''' </summary>
    Sub PanggilTabelKomisiBertingkat()
        Dim qtabeltipe As String
        Dim qtabelsatuan As String

        ' The subquery looks up the parent unit's name through id_induk, and a unit without a
        ' matching parent gets a null nama_induk.
        qtabelsatuan = "SELECT idrec,nama_satuan,(select ms.nama_satuan from m_satuan ms where ms.idrec=m_satuan.id_induk)as nama_induk FROM m_satuan WHERE STATUS=5 AND aktif=1 ORDER BY nama_satuan ASC"
        qtabelsatuan = qtabelsatuan.ToLower
        Dim dtsatuan As DataTable = New DataTable
        LoadTable(qtabelsatuan, dtsatuan)
        'DISPLAY KE DATAGRID LIST KOMISI BERTINGKAT (DATA PARENT DAN CHILD)
        If SuksesKoneksi = False Then
            Exit Sub
        End If

        Dim dt As DataTable = New DataTable
        dt.Columns.Add("nama_induk", GetType(String))
        dt.Columns.Add("idtipe", GetType(Integer))
        dt.Columns.Add("nama_tipe", GetType(String))
        dt.Columns.Add("harga_jual", GetType(Double))
        dt.Columns.Add("komisi_persen", GetType(Double))
        dt.Columns.Add("komisi_rupiah", GetType(Double))

        qtabeltipe = "SELECT * FROM m_barang_tabeltipe WHERE idbarang=" & Me.idEdit
        qtabeltipe = qtabeltipe.ToLower
        Dim dttabeltipe As DataTable = New DataTable
        LoadTable(qtabeltipe, dttabeltipe)
        If SuksesKoneksi = False Then
            Exit Sub
        End If
        '========================================================================
        For k = 0 To dtsatuan.Rows.Count - 1
            ' Column order here must follow the order the columns were added: nama_induk, idtipe,
            ' nama_tipe, then the three zero values.
            dt.Rows.Add(dtsatuan(k)("nama_induk"), dtsatuan(k)("idrec"), dtsatuan(k)("nama_satuan"), 0, 0, 0)
        Next
        'PENGISIAN HARGA JIKA DI TABEL HARGA JUAL SPESIFIK ADA PENGATURAN HARGANYA (EDIT DATA)
        If dttabeltipe.Rows.Count > 0 Then
            For id = 0 To dt.Rows.Count - 1
                For i = 0 To dttabeltipe.Rows.Count - 1
                    ' When a saved row's idtipe equals this unit's id, its price and commissions
                    ' overwrite the zeros, and the last match wins.
                    If dttabeltipe(i)("idtipe") = dt(id)("idtipe") Then
                        dt(id)("harga_jual") = dttabeltipe(i)("harga_jual")
                        dt(id)("komisi_persen") = dttabeltipe(i)("komisi_persen")
                        dt(id)("komisi_rupiah") = dttabeltipe(i)("komisi_rupiah")
                    End If
                Next
            Next
        End If
        '========================================================================
        dgvTabelHargaTipe.DataSource = dt

    End Sub
    '===================================================================================================================================
    'CEK APAKAH BARCODE SUDAH ADA YANG MEMAKAI ATAU BELUM
    '===================================================================================================================================
    Public Function CekBarcode_ApakahAda()
        Dim query As String = ""
        Dim detil As Integer
        ' The text is escaped with MySqlHelper.EscapeString so that quotes in the barcode cannot
        ' break the string literal. An empty textbox counts rows whose barcode is the empty
        ' string.
        query = query & "select count(idrec) from m_barang_detail where barcode='" & MySqlHelper.EscapeString(tbbarcode.Text) & "';"
        ' HasilDataScalar returns the row count, which is stored as an Integer.
        detil = HasilDataScalar(query)

        ' Returns True when at least one detail row already uses the barcode. The function has no
        ' declared return type, so the Boolean comes back as Object.
        If detil > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    '===================================================================================================================================
    'QUERI FOTO INSERT
    '===================================================================================================================================
    Function QueriFotoInsert() As String
        Dim query As String = ""
        ' The column list matches the value list below: one master id and four photos, foto1 to
        ' foto4.
        query += "insert into m_foto (idrec_master,foto1,foto2,foto3,foto4) values "
        ' The text is returned exactly as written, with XX11XXX in the idrec_master position, and
        ' the caller must bind @foto1 to @foto4 as command parameters.
        query += " (XX11XXX,@foto1,@foto2,@foto3,@foto4);"
        Return query
    End Function

End Class
