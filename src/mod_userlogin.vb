' Public fields here hold program-wide state that any code can read or write between calls: login
' values, POS and expedition lookup values, company and footer text, price label names and module
' flags. Two helpers fill a TextBox's suggestion list from a DataTable column and shut the
' application down.
Imports MySql.Data.MySqlClient
Module mod_userlogin
    Public userlogin1 As String
    Public passlogin1 As String
    Public idlogin As String

    Public CariBarcodeVarPOS As String
    Public CariItemVarPOS As String
    Public CariItemUrutanVarPOS As String


    Public cariItem_Armada_expedisi As Integer
    Public cariItem_Sopir_expedisi As Integer
    Public cariItem_uuid_expedisi As String
    Public cariItem_idItem_expedisi As String
    Public cariItem_NamaItem_expedisi As String
    Public cariItem_NamaArmada_expedisi As String
    Public cariItem_NamaSopir_expedisi As String
    Public cariItem_IDNOTA_expedisi As String
    Public cariItem_IDNOTADetail_expedisi As String
    ''' <summary>
    ''' Has no initializer, so it stays Nothing until some code assigns a table.
    ''' </summary>
    Public DTDaftarCariItemRetur As DataTable


    Public CariCustVarPOS As String
    Public CariKodeNotaVarPOS As String

    Public Property cariVarSales As String

    Public PaymentSukses As Boolean


    Public NamaPerusahaan As String
    Public AlamatPerusahaan As String
    Public TelpPerusahaan As String
    Public KotaPerusahaan As String
    Public EmailPerusahaan As String

    Public Footer1 As String
    Public Footer2 As String
    Public Footer3 As String

    Public NamaLabelHJual1 As String
    Public NamaLabelHJual2 As String
    Public NamaLabelHJual3 As String
    Public NamaLabelHJual4 As String
    Public NamaLabelHJual5 As String

    Public NamaProgram As String
    Public Shortname As String

    Public PaginasiData As Integer

    Public PerluRefresh As Boolean

    Public Modul_BengkelMotor As Boolean
    Public Modul_Akuntasi As Boolean
    Public Modul_Hotel As Boolean
    Public Modul_SNIMEI As Boolean
    Public Modul_Expedisi As Boolean
    Public Modul_Cabang As Boolean
    Public Modul_Ada_POS As Boolean
    Public Modul_PromoPaket As Boolean


    ''' <summary>
    ''' Both tables start empty instead of Nothing.
    ''' </summary>
    Public dtProfileManagement As New DataTable
    Public dtDaftarReport As New DataTable

    Public Sub IsiTextboxBarangAuto(ByVal NamaTextbox As TextBox,
                                    ByVal NamaDataTable As DataTable,
                                    ByVal NamaKolom As String)

        Try
            Dim AutoCompleteStringCollection As AutoCompleteStringCollection = New AutoCompleteStringCollection()

            ' This runs before the table is read, so a Nothing table leaves the box with no custom
            ' source: the loop throws and the outer catch swallows it.
            NamaTextbox.AutoCompleteCustomSource = Nothing

            For x As Integer = 0 To NamaDataTable.Rows.Count - 1
                Try
                    ' CStr throws on DBNull, and this per-row catch skips that row. Rows "A",
                    ' DBNull, "B" give suggestions {A, B}. A wrong column name skips every row and
                    ' leaves an empty list. Duplicates are kept.
                    AutoCompleteStringCollection.Add(CStr(NamaDataTable.Rows(x).Item(NamaKolom)))

                Catch ex2 As Exception

                End Try
            Next x

            NamaTextbox.AutoCompleteMode = AutoCompleteMode.Suggest
            NamaTextbox.AutoCompleteSource = AutoCompleteSource.CustomSource
            ' The collection is attached only after the mode and source are set.
            NamaTextbox.AutoCompleteCustomSource = AutoCompleteStringCollection

        Catch ex As Exception

        End Try

    End Sub


    Public Sub ExitTOTAL()
        Try
            Try
                ' If Exit throws, ExitThread ends only the current thread's message loop. Any
                ' error from either call is swallowed.
                Application.Exit()
            Catch ex As Exception
                Try
                    Application.ExitThread()
                Catch ex1 As Exception

                End Try

            End Try
        Catch ex As Exception

        End Try

    End Sub

End Module
