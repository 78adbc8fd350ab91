'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tablepos_head As pos_headDataTable
    
    Private tableksg As ksgDataTable
    
    Private tablepos_bengkel_detail_servis As pos_bengkel_detail_servisDataTable
    
    Private tablepos_bengkel_detail_item As pos_bengkel_detail_itemDataTable
    
    Private tablenota_hotel As nota_hotelDataTable
    
    Private tablenota_hotel_detil As nota_hotel_detilDataTable
    
    Private tablehistory_jual_hotel As history_jual_hotelDataTable
    
    Private tablelaporan_kas_harian_bat As laporan_kas_harian_batDataTable
    
    Private tablehistory_jual_beli As history_jual_beliDataTable
    
    Private tablelap_min_stok_max_stok As lap_min_stok_max_stokDataTable
    
    Private tablelap_barang_tidak_terjual As lap_barang_tidak_terjualDataTable
    
    Private tabledaftar_kartu_stok As daftar_kartu_stokDataTable
    
    Private tabledaftar_fast_slow_moving As daftar_fast_slow_movingDataTable
    
    Private tablelap_hutang_piutang As lap_hutang_piutangDataTable
    
    Private tablelap_laba_rugi As lap_laba_rugiDataTable
    
    Private tabledaftar_rekapstok As daftar_rekapstokDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("pos_head")) Is Nothing) Then
                MyBase.Tables.Add(New pos_headDataTable(ds.Tables("pos_head")))
            End If
            If (Not (ds.Tables("ksg")) Is Nothing) Then
                MyBase.Tables.Add(New ksgDataTable(ds.Tables("ksg")))
            End If
            If (Not (ds.Tables("pos_bengkel_detail_servis")) Is Nothing) Then
                MyBase.Tables.Add(New pos_bengkel_detail_servisDataTable(ds.Tables("pos_bengkel_detail_servis")))
            End If
            If (Not (ds.Tables("pos_bengkel_detail_item")) Is Nothing) Then
                MyBase.Tables.Add(New pos_bengkel_detail_itemDataTable(ds.Tables("pos_bengkel_detail_item")))
            End If
            If (Not (ds.Tables("nota_hotel")) Is Nothing) Then
                MyBase.Tables.Add(New nota_hotelDataTable(ds.Tables("nota_hotel")))
            End If
            If (Not (ds.Tables("nota_hotel_detil")) Is Nothing) Then
                MyBase.Tables.Add(New nota_hotel_detilDataTable(ds.Tables("nota_hotel_detil")))
            End If
            If (Not (ds.Tables("history_jual_hotel")) Is Nothing) Then
                MyBase.Tables.Add(New history_jual_hotelDataTable(ds.Tables("history_jual_hotel")))
            End If
            If (Not (ds.Tables("laporan_kas_harian_bat")) Is Nothing) Then
                MyBase.Tables.Add(New laporan_kas_harian_batDataTable(ds.Tables("laporan_kas_harian_bat")))
            End If
            If (Not (ds.Tables("history_jual_beli")) Is Nothing) Then
                MyBase.Tables.Add(New history_jual_beliDataTable(ds.Tables("history_jual_beli")))
            End If
            If (Not (ds.Tables("lap_min_stok_max_stok")) Is Nothing) Then
                MyBase.Tables.Add(New lap_min_stok_max_stokDataTable(ds.Tables("lap_min_stok_max_stok")))
            End If
            If (Not (ds.Tables("lap_barang_tidak_terjual")) Is Nothing) Then
                MyBase.Tables.Add(New lap_barang_tidak_terjualDataTable(ds.Tables("lap_barang_tidak_terjual")))
            End If
            If (Not (ds.Tables("daftar_kartu_stok")) Is Nothing) Then
                MyBase.Tables.Add(New daftar_kartu_stokDataTable(ds.Tables("daftar_kartu_stok")))
            End If
            If (Not (ds.Tables("daftar_fast_slow_moving")) Is Nothing) Then
                MyBase.Tables.Add(New daftar_fast_slow_movingDataTable(ds.Tables("daftar_fast_slow_moving")))
            End If
            If (Not (ds.Tables("lap_hutang_piutang")) Is Nothing) Then
                MyBase.Tables.Add(New lap_hutang_piutangDataTable(ds.Tables("lap_hutang_piutang")))
            End If
            If (Not (ds.Tables("lap_laba_rugi")) Is Nothing) Then
                MyBase.Tables.Add(New lap_laba_rugiDataTable(ds.Tables("lap_laba_rugi")))
            End If
            If (Not (ds.Tables("daftar_rekapstok")) Is Nothing) Then
                MyBase.Tables.Add(New daftar_rekapstokDataTable(ds.Tables("daftar_rekapstok")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property pos_head() As pos_headDataTable
        Get
            Return Me.tablepos_head
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ksg() As ksgDataTable
        Get
            Return Me.tableksg
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property pos_bengkel_detail_servis() As pos_bengkel_detail_servisDataTable
        Get
            Return Me.tablepos_bengkel_detail_servis
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property pos_bengkel_detail_item() As pos_bengkel_detail_itemDataTable
        Get
            Return Me.tablepos_bengkel_detail_item
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property nota_hotel() As nota_hotelDataTable
        Get
            Return Me.tablenota_hotel
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property nota_hotel_detil() As nota_hotel_detilDataTable
        Get
            Return Me.tablenota_hotel_detil
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property history_jual_hotel() As history_jual_hotelDataTable
        Get
            Return Me.tablehistory_jual_hotel
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property laporan_kas_harian_bat() As laporan_kas_harian_batDataTable
        Get
            Return Me.tablelaporan_kas_harian_bat
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property history_jual_beli() As history_jual_beliDataTable
        Get
            Return Me.tablehistory_jual_beli
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property lap_min_stok_max_stok() As lap_min_stok_max_stokDataTable
        Get
            Return Me.tablelap_min_stok_max_stok
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property lap_barang_tidak_terjual() As lap_barang_tidak_terjualDataTable
        Get
            Return Me.tablelap_barang_tidak_terjual
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property daftar_kartu_stok() As daftar_kartu_stokDataTable
        Get
            Return Me.tabledaftar_kartu_stok
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property daftar_fast_slow_moving() As daftar_fast_slow_movingDataTable
        Get
            Return Me.tabledaftar_fast_slow_moving
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property lap_hutang_piutang() As lap_hutang_piutangDataTable
        Get
            Return Me.tablelap_hutang_piutang
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property lap_laba_rugi() As lap_laba_rugiDataTable
        Get
            Return Me.tablelap_laba_rugi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property daftar_rekapstok() As daftar_rekapstokDataTable
        Get
            Return Me.tabledaftar_rekapstok
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("pos_head")) Is Nothing) Then
                MyBase.Tables.Add(New pos_headDataTable(ds.Tables("pos_head")))
            End If
            If (Not (ds.Tables("ksg")) Is Nothing) Then
                MyBase.Tables.Add(New ksgDataTable(ds.Tables("ksg")))
            End If
            If (Not (ds.Tables("pos_bengkel_detail_servis")) Is Nothing) Then
                MyBase.Tables.Add(New pos_bengkel_detail_servisDataTable(ds.Tables("pos_bengkel_detail_servis")))
            End If
            If (Not (ds.Tables("pos_bengkel_detail_item")) Is Nothing) Then
                MyBase.Tables.Add(New pos_bengkel_detail_itemDataTable(ds.Tables("pos_bengkel_detail_item")))
            End If
            If (Not (ds.Tables("nota_hotel")) Is Nothing) Then
                MyBase.Tables.Add(New nota_hotelDataTable(ds.Tables("nota_hotel")))
            End If
            If (Not (ds.Tables("nota_hotel_detil")) Is Nothing) Then
                MyBase.Tables.Add(New nota_hotel_detilDataTable(ds.Tables("nota_hotel_detil")))
            End If
            If (Not (ds.Tables("history_jual_hotel")) Is Nothing) Then
                MyBase.Tables.Add(New history_jual_hotelDataTable(ds.Tables("history_jual_hotel")))
            End If
            If (Not (ds.Tables("laporan_kas_harian_bat")) Is Nothing) Then
                MyBase.Tables.Add(New laporan_kas_harian_batDataTable(ds.Tables("laporan_kas_harian_bat")))
            End If
            If (Not (ds.Tables("history_jual_beli")) Is Nothing) Then
                MyBase.Tables.Add(New history_jual_beliDataTable(ds.Tables("history_jual_beli")))
            End If
            If (Not (ds.Tables("lap_min_stok_max_stok")) Is Nothing) Then
                MyBase.Tables.Add(New lap_min_stok_max_stokDataTable(ds.Tables("lap_min_stok_max_stok")))
            End If
            If (Not (ds.Tables("lap_barang_tidak_terjual")) Is Nothing) Then
                MyBase.Tables.Add(New lap_barang_tidak_terjualDataTable(ds.Tables("lap_barang_tidak_terjual")))
            End If
            If (Not (ds.Tables("daftar_kartu_stok")) Is Nothing) Then
                MyBase.Tables.Add(New daftar_kartu_stokDataTable(ds.Tables("daftar_kartu_stok")))
            End If
            If (Not (ds.Tables("daftar_fast_slow_moving")) Is Nothing) Then
                MyBase.Tables.Add(New daftar_fast_slow_movingDataTable(ds.Tables("daftar_fast_slow_moving")))
            End If
            If (Not (ds.Tables("lap_hutang_piutang")) Is Nothing) Then
                MyBase.Tables.Add(New lap_hutang_piutangDataTable(ds.Tables("lap_hutang_piutang")))
            End If
            If (Not (ds.Tables("lap_laba_rugi")) Is Nothing) Then
                MyBase.Tables.Add(New lap_laba_rugiDataTable(ds.Tables("lap_laba_rugi")))
            End If
            If (Not (ds.Tables("daftar_rekapstok")) Is Nothing) Then
                MyBase.Tables.Add(New daftar_rekapstokDataTable(ds.Tables("daftar_rekapstok")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablepos_head = CType(MyBase.Tables("pos_head"),pos_headDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepos_head) Is Nothing) Then
                Me.tablepos_head.InitVars
            End If
        End If
        Me.tableksg = CType(MyBase.Tables("ksg"),ksgDataTable)
        If (initTable = true) Then
            If (Not (Me.tableksg) Is Nothing) Then
                Me.tableksg.InitVars
            End If
        End If
        Me.tablepos_bengkel_detail_servis = CType(MyBase.Tables("pos_bengkel_detail_servis"),pos_bengkel_detail_servisDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepos_bengkel_detail_servis) Is Nothing) Then
                Me.tablepos_bengkel_detail_servis.InitVars
            End If
        End If
        Me.tablepos_bengkel_detail_item = CType(MyBase.Tables("pos_bengkel_detail_item"),pos_bengkel_detail_itemDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepos_bengkel_detail_item) Is Nothing) Then
                Me.tablepos_bengkel_detail_item.InitVars
            End If
        End If
        Me.tablenota_hotel = CType(MyBase.Tables("nota_hotel"),nota_hotelDataTable)
        If (initTable = true) Then
            If (Not (Me.tablenota_hotel) Is Nothing) Then
                Me.tablenota_hotel.InitVars
            End If
        End If
        Me.tablenota_hotel_detil = CType(MyBase.Tables("nota_hotel_detil"),nota_hotel_detilDataTable)
        If (initTable = true) Then
            If (Not (Me.tablenota_hotel_detil) Is Nothing) Then
                Me.tablenota_hotel_detil.InitVars
            End If
        End If
        Me.tablehistory_jual_hotel = CType(MyBase.Tables("history_jual_hotel"),history_jual_hotelDataTable)
        If (initTable = true) Then
            If (Not (Me.tablehistory_jual_hotel) Is Nothing) Then
                Me.tablehistory_jual_hotel.InitVars
            End If
        End If
        Me.tablelaporan_kas_harian_bat = CType(MyBase.Tables("laporan_kas_harian_bat"),laporan_kas_harian_batDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelaporan_kas_harian_bat) Is Nothing) Then
                Me.tablelaporan_kas_harian_bat.InitVars
            End If
        End If
        Me.tablehistory_jual_beli = CType(MyBase.Tables("history_jual_beli"),history_jual_beliDataTable)
        If (initTable = true) Then
            If (Not (Me.tablehistory_jual_beli) Is Nothing) Then
                Me.tablehistory_jual_beli.InitVars
            End If
        End If
        Me.tablelap_min_stok_max_stok = CType(MyBase.Tables("lap_min_stok_max_stok"),lap_min_stok_max_stokDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelap_min_stok_max_stok) Is Nothing) Then
                Me.tablelap_min_stok_max_stok.InitVars
            End If
        End If
        Me.tablelap_barang_tidak_terjual = CType(MyBase.Tables("lap_barang_tidak_terjual"),lap_barang_tidak_terjualDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelap_barang_tidak_terjual) Is Nothing) Then
                Me.tablelap_barang_tidak_terjual.InitVars
            End If
        End If
        Me.tabledaftar_kartu_stok = CType(MyBase.Tables("daftar_kartu_stok"),daftar_kartu_stokDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledaftar_kartu_stok) Is Nothing) Then
                Me.tabledaftar_kartu_stok.InitVars
            End If
        End If
        Me.tabledaftar_fast_slow_moving = CType(MyBase.Tables("daftar_fast_slow_moving"),daftar_fast_slow_movingDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledaftar_fast_slow_moving) Is Nothing) Then
                Me.tabledaftar_fast_slow_moving.InitVars
            End If
        End If
        Me.tablelap_hutang_piutang = CType(MyBase.Tables("lap_hutang_piutang"),lap_hutang_piutangDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelap_hutang_piutang) Is Nothing) Then
                Me.tablelap_hutang_piutang.InitVars
            End If
        End If
        Me.tablelap_laba_rugi = CType(MyBase.Tables("lap_laba_rugi"),lap_laba_rugiDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelap_laba_rugi) Is Nothing) Then
                Me.tablelap_laba_rugi.InitVars
            End If
        End If
        Me.tabledaftar_rekapstok = CType(MyBase.Tables("daftar_rekapstok"),daftar_rekapstokDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledaftar_rekapstok) Is Nothing) Then
                Me.tabledaftar_rekapstok.InitVars
            End If
        End If
    End Sub
    
End Class
