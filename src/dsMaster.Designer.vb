Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsMaster"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsMaster
    Inherits Global.System.Data.DataSet
    
    Private tablem_barang As m_barangDataTable
    
    Private tablem_customer As m_customerDataTable
    
    Private tablem_satuan As m_satuanDataTable
    
    Private tablem_coa As m_coaDataTable
    
    Private tabletransaksi_head As transaksi_headDataTable
    
    Private tabledaftar_ulangtahun As daftar_ulangtahunDataTable
    
    Private tablewarning_stnk As warning_stnkDataTable
    
    Private tabledaftar_koreksi_opname As daftar_koreksi_opnameDataTable
    
    Private tabledaftar_trx_dana As daftar_trx_danaDataTable
    
    Private tabletransaksi_detail_koreksi As transaksi_detail_koreksiDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("m_barang")) Is Nothing) Then
                MyBase.Tables.Add(New m_barangDataTable(ds.Tables("m_barang")))
            End If
            If (Not (ds.Tables("m_customer")) Is Nothing) Then
                MyBase.Tables.Add(New m_customerDataTable(ds.Tables("m_customer")))
            End If
            If (Not (ds.Tables("m_satuan")) Is Nothing) Then
                MyBase.Tables.Add(New m_satuanDataTable(ds.Tables("m_satuan")))
            End If
            If (Not (ds.Tables("m_coa")) Is Nothing) Then
                MyBase.Tables.Add(New m_coaDataTable(ds.Tables("m_coa")))
            End If
            If (Not (ds.Tables("transaksi_head")) Is Nothing) Then
                MyBase.Tables.Add(New transaksi_headDataTable(ds.Tables("transaksi_head")))
            End If
            If (Not (ds.Tables("daftar_ulangtahun")) Is Nothing) Then
                MyBase.Tables.Add(New daftar_ulangtahunDataTable(ds.Tables("daftar_ulangtahun")))
            End If
            If (Not (ds.Tables("warning_stnk")) Is Nothing) Then
                MyBase.Tables.Add(New warning_stnkDataTable(ds.Tables("warning_stnk")))
            End If
            If (Not (ds.Tables("daftar_koreksi_opname")) Is Nothing) Then
                MyBase.Tables.Add(New daftar_koreksi_opnameDataTable(ds.Tables("daftar_koreksi_opname")))
            End If
            If (Not (ds.Tables("daftar_trx_dana")) Is Nothing) Then
                MyBase.Tables.Add(New daftar_trx_danaDataTable(ds.Tables("daftar_trx_dana")))
            End If
            If (Not (ds.Tables("transaksi_detail_koreksi")) Is Nothing) Then
                MyBase.Tables.Add(New transaksi_detail_koreksiDataTable(ds.Tables("transaksi_detail_koreksi")))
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
    Public ReadOnly Property m_barang() As m_barangDataTable
        Get
            Return Me.tablem_barang
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property m_customer() As m_customerDataTable
        Get
            Return Me.tablem_customer
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property m_satuan() As m_satuanDataTable
        Get
            Return Me.tablem_satuan
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property m_coa() As m_coaDataTable
        Get
            Return Me.tablem_coa
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property transaksi_head() As transaksi_headDataTable
        Get
            Return Me.tabletransaksi_head
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property daftar_ulangtahun() As daftar_ulangtahunDataTable
        Get
            Return Me.tabledaftar_ulangtahun
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property warning_stnk() As warning_stnkDataTable
        Get
            Return Me.tablewarning_stnk
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property daftar_koreksi_opname() As daftar_koreksi_opnameDataTable
        Get
            Return Me.tabledaftar_koreksi_opname
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property daftar_trx_dana() As daftar_trx_danaDataTable
        Get
            Return Me.tabledaftar_trx_dana
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property transaksi_detail_koreksi() As transaksi_detail_koreksiDataTable
        Get
            Return Me.tabletransaksi_detail_koreksi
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
        Dim cln As dsMaster = CType(MyBase.Clone,dsMaster)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("m_barang")) Is Nothing) Then
                MyBase.Tables.Add(New m_barangDataTable(ds.Tables("m_barang")))
            End If
            If (Not (ds.Tables("m_customer")) Is Nothing) Then
                MyBase.Tables.Add(New m_customerDataTable(ds.Tables("m_customer")))
            End If
            If (Not (ds.Tables("m_satuan")) Is Nothing) Then
                MyBase.Tables.Add(New m_satuanDataTable(ds.Tables("m_satuan")))
            End If
            If (Not (ds.Tables("m_coa")) Is Nothing) Then
                MyBase.Tables.Add(New m_coaDataTable(ds.Tables("m_coa")))
            End If
            If (Not (ds.Tables("transaksi_head")) Is Nothing) Then
                MyBase.Tables.Add(New transaksi_headDataTable(ds.Tables("transaksi_head")))
            End If
            If (Not (ds.Tables("daftar_ulangtahun")) Is Nothing) Then
                MyBase.Tables.Add(New daftar_ulangtahunDataTable(ds.Tables("daftar_ulangtahun")))
            End If
            If (Not (ds.Tables("warning_stnk")) Is Nothing) Then
                MyBase.Tables.Add(New warning_stnkDataTable(ds.Tables("warning_stnk")))
            End If
            If (Not (ds.Tables("daftar_koreksi_opname")) Is Nothing) Then
                MyBase.Tables.Add(New daftar_koreksi_opnameDataTable(ds.Tables("daftar_koreksi_opname")))
            End If
            If (Not (ds.Tables("daftar_trx_dana")) Is Nothing) Then
                MyBase.Tables.Add(New daftar_trx_danaDataTable(ds.Tables("daftar_trx_dana")))
            End If
            If (Not (ds.Tables("transaksi_detail_koreksi")) Is Nothing) Then
                MyBase.Tables.Add(New transaksi_detail_koreksiDataTable(ds.Tables("transaksi_detail_koreksi")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tablem_barang = CType(MyBase.Tables("m_barang"),m_barangDataTable)
        If (initTable = true) Then
            If (Not (Me.tablem_barang) Is Nothing) Then
                Me.tablem_barang.InitVars
            End If
        End If
        Me.tablem_customer = CType(MyBase.Tables("m_customer"),m_customerDataTable)
        If (initTable = true) Then
            If (Not (Me.tablem_customer) Is Nothing) Then
                Me.tablem_customer.InitVars
            End If
        End If
        Me.tablem_satuan = CType(MyBase.Tables("m_satuan"),m_satuanDataTable)
        If (initTable = true) Then
            If (Not (Me.tablem_satuan) Is Nothing) Then
                Me.tablem_satuan.InitVars
            End If
        End If
        Me.tablem_coa = CType(MyBase.Tables("m_coa"),m_coaDataTable)
        If (initTable = true) Then
            If (Not (Me.tablem_coa) Is Nothing) Then
                Me.tablem_coa.InitVars
            End If
        End If
        Me.tabletransaksi_head = CType(MyBase.Tables("transaksi_head"),transaksi_headDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletransaksi_head) Is Nothing) Then
                Me.tabletransaksi_head.InitVars
            End If
        End If
        Me.tabledaftar_ulangtahun = CType(MyBase.Tables("daftar_ulangtahun"),daftar_ulangtahunDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledaftar_ulangtahun) Is Nothing) Then
                Me.tabledaftar_ulangtahun.InitVars
            End If
        End If
        Me.tablewarning_stnk = CType(MyBase.Tables("warning_stnk"),warning_stnkDataTable)
        If (initTable = true) Then
            If (Not (Me.tablewarning_stnk) Is Nothing) Then
                Me.tablewarning_stnk.InitVars
            End If
        End If
        Me.tabledaftar_koreksi_opname = CType(MyBase.Tables("daftar_koreksi_opname"),daftar_koreksi_opnameDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledaftar_koreksi_opname) Is Nothing) Then
                Me.tabledaftar_koreksi_opname.InitVars
            End If
        End If
        Me.tabledaftar_trx_dana = CType(MyBase.Tables("daftar_trx_dana"),daftar_trx_danaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledaftar_trx_dana) Is Nothing) Then
                Me.tabledaftar_trx_dana.InitVars
            End If
        End If
        Me.tabletransaksi_detail_koreksi = CType(MyBase.Tables("transaksi_detail_koreksi"),transaksi_detail_koreksiDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletransaksi_detail_koreksi) Is Nothing) Then
                Me.tabletransaksi_detail_koreksi.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsMaster"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsMaster.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablem_barang = New m_barangDataTable
        MyBase.Tables.Add(Me.tablem_barang)
        Me.tablem_customer = New m_customerDataTable
        MyBase.Tables.Add(Me.tablem_customer)
        Me.tablem_satuan = New m_satuanDataTable
        MyBase.Tables.Add(Me.tablem_satuan)
        Me.tablem_coa = New m_coaDataTable
        MyBase.Tables.Add(Me.tablem_coa)
        Me.tabletransaksi_head = New transaksi_headDataTable
        MyBase.Tables.Add(Me.tabletransaksi_head)
        Me.tabledaftar_ulangtahun = New daftar_ulangtahunDataTable
        MyBase.Tables.Add(Me.tabledaftar_ulangtahun)
        Me.tablewarning_stnk = New warning_stnkDataTable
        MyBase.Tables.Add(Me.tablewarning_stnk)
        Me.tabledaftar_koreksi_opname = New daftar_koreksi_opnameDataTable
        MyBase.Tables.Add(Me.tabledaftar_koreksi_opname)
        Me.tabledaftar_trx_dana = New daftar_trx_danaDataTable
        MyBase.Tables.Add(Me.tabledaftar_trx_dana)
        Me.tabletransaksi_detail_koreksi = New transaksi_detail_koreksiDataTable
        MyBase.Tables.Add(Me.tabletransaksi_detail_koreksi)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializem_barang() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializem_customer() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializem_satuan() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializem_coa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetransaksi_head() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedaftar_ulangtahun() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializewarning_stnk() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedaftar_koreksi_opname() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedaftar_trx_dana() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetransaksi_detail_koreksi() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsMaster = New dsMaster
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class m_barangDataTable
        Inherits Global.System.Data.TypedTableBase(Of m_barangRow)
        
        Private columnkodebarang As Global.System.Data.DataColumn
        
        Private columnnama_barang As Global.System.Data.DataColumn
        
        Private columnjenis As Global.System.Data.DataColumn
        
        Private columnkategori As Global.System.Data.DataColumn
        
        Private columnharga_jual As Global.System.Data.DataColumn
        
        Private columnstok As Global.System.Data.DataColumn
        
        Private columnsatuan As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "m_barang"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event m_barangRowChanging As m_barangRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event m_barangRowChanged As m_barangRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event m_barangRowDeleting As m_barangRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event m_barangRowDeleted As m_barangRowChangeEventHandler
        
    End Class
    
End Class
