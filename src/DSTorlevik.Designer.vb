'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSTorlevik"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DSTorlevik
    Inherits Global.System.Data.DataSet
    
    Private tableVKKOPF As VKKOPFDataTable
    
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
            If (Not (ds.Tables("VKKOPF")) Is Nothing) Then
                MyBase.Tables.Add(New VKKOPFDataTable(ds.Tables("VKKOPF")))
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
    Public ReadOnly Property VKKOPF() As VKKOPFDataTable
        Get
            Return Me.tableVKKOPF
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
        Dim cln As DSTorlevik = CType(MyBase.Clone,DSTorlevik)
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
            If (Not (ds.Tables("VKKOPF")) Is Nothing) Then
                MyBase.Tables.Add(New VKKOPFDataTable(ds.Tables("VKKOPF")))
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
        Me.tableVKKOPF = CType(MyBase.Tables("VKKOPF"),VKKOPFDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVKKOPF) Is Nothing) Then
                Me.tableVKKOPF.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DSTorlevik"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSTorlevik.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVKKOPF = New VKKOPFDataTable()
        MyBase.Tables.Add(Me.tableVKKOPF)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVKKOPF() As Boolean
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
        Dim ds As DSTorlevik = New DSTorlevik()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub VKKOPFRowChangeEventHandler(ByVal sender As Object, ByVal e As VKKOPFRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class VKKOPFDataTable
        Inherits Global.System.Data.TypedTableBase(Of VKKOPFRow)
        
        Private columnvkkopf_bestellnr As Global.System.Data.DataColumn
        
        Private columnvkkopf_kopfpos As Global.System.Data.DataColumn
        
        Private columnvkkopf_projekt As Global.System.Data.DataColumn
        
        Private columnvkkopf_bestaetig_lang As Global.System.Data.DataColumn
        
        Private columnvkkopf_kunde As Global.System.Data.DataColumn
        
        Private columnvkkopf_eingang_nr As Global.System.Data.DataColumn
        
        Private columnvkkopf_gew_netto As Global.System.Data.DataColumn
        
        Private columnvkkopf_liefadr_name1 As Global.System.Data.DataColumn
        
        Private columnvkkopf_liefadr_name2 As Global.System.Data.DataColumn
        
        Private columnvkkopf_liefadr_name3 As Global.System.Data.DataColumn
        
        Private columnvkkopf_liefadr_strasse As Global.System.Data.DataColumn
        
        Private columnvkkopf_liefadr_land_nr As Global.System.Data.DataColumn
        
        Private columnvkkopf_liefadr_ldplz As Global.System.Data.DataColumn
        
        Private columnvkkopf_liefadr_ort As Global.System.Data.DataColumn
        
        Private columnvkkopf_liefadr_telefon As Global.System.Data.DataColumn
        
        Private columnvkkopf_liefadr_email As Global.System.Data.DataColumn
        
        Private columnvkkopf_anspr_vorname As Global.System.Data.DataColumn
        
        Private columnvkkopf_anspr_name As Global.System.Data.DataColumn
        
        Private columnvkkopf_anspr_telefon As Global.System.Data.DataColumn
        
        Private columnvkkopf_anspr_email As Global.System.Data.DataColumn
        
        Private columnvkkopf_vertriebsweg As Global.System.Data.DataColumn
        
        Private columnGUID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VKKOPF"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_bestellnrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_bestellnr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_kopfposColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_kopfpos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_projektColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_projekt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_bestaetig_langColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_bestaetig_lang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_kundeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_kunde
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_eingang_nrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_eingang_nr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_gew_nettoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_gew_netto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_liefadr_name1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_liefadr_name1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_liefadr_name2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_liefadr_name2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_liefadr_name3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_liefadr_name3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_liefadr_strasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_liefadr_strasse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_liefadr_land_nrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_liefadr_land_nr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_liefadr_ldplzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_liefadr_ldplz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_liefadr_ortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_liefadr_ort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_liefadr_telefonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_liefadr_telefon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_liefadr_emailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_liefadr_email
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_anspr_vornameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_anspr_vorname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_anspr_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_anspr_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_anspr_telefonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_anspr_telefon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_anspr_emailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_anspr_email
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vkkopf_vertriebswegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvkkopf_vertriebsweg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VKKOPFRow
            Get
                Return CType(Me.Rows(index),VKKOPFRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VKKOPFRowChanging As VKKOPFRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VKKOPFRowChanged As VKKOPFRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VKKOPFRowDeleting As VKKOPFRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VKKOPFRowDeleted As VKKOPFRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVKKOPFRow(ByVal row As VKKOPFRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVKKOPFRow( _
                    ByVal vkkopf_bestellnr As Long,  _
                    ByVal vkkopf_kopfpos As Long,  _
                    ByVal vkkopf_projekt As String,  _
                    ByVal vkkopf_bestaetig_lang As String,  _
                    ByVal vkkopf_kunde As Long,  _
                    ByVal vkkopf_eingang_nr As Long,  _
                    ByVal vkkopf_gew_netto As Decimal,  _
                    ByVal vkkopf_liefadr_name1 As String,  _
                    ByVal vkkopf_liefadr_name2 As String,  _
                    ByVal vkkopf_liefadr_name3 As String,  _
                    ByVal vkkopf_liefadr_strasse As String,  _
                    ByVal vkkopf_liefadr_land_nr As String,  _
                    ByVal vkkopf_liefadr_ldplz As String,  _
                    ByVal vkkopf_liefadr_ort As String,  _
                    ByVal vkkopf_liefadr_telefon As String,  _
                    ByVal vkkopf_liefadr_email As String,  _
                    ByVal vkkopf_anspr_vorname As String,  _
                    ByVal vkkopf_anspr_name As String,  _
                    ByVal vkkopf_anspr_telefon As String,  _
                    ByVal vkkopf_anspr_email As String,  _
                    ByVal vkkopf_vertriebsweg As String) As VKKOPFRow
            Dim rowVKKOPFRow As VKKOPFRow = CType(Me.NewRow,VKKOPFRow)
            Dim columnValuesArray() As Object = New Object() {vkkopf_bestellnr, vkkopf_kopfpos, vkkopf_projekt, vkkopf_bestaetig_lang, vkkopf_kunde, vkkopf_eingang_nr, vkkopf_gew_netto, vkkopf_liefadr_name1, vkkopf_liefadr_name2, vkkopf_liefadr_name3, vkkopf_liefadr_strasse, vkkopf_liefadr_land_nr, vkkopf_liefadr_ldplz, vkkopf_liefadr_ort, vkkopf_liefadr_telefon, vkkopf_liefadr_email, vkkopf_anspr_vorname, vkkopf_anspr_name, vkkopf_anspr_telefon, vkkopf_anspr_email, vkkopf_vertriebsweg, Nothing}
            rowVKKOPFRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVKKOPFRow)
            Return rowVKKOPFRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VKKOPFDataTable = CType(MyBase.Clone,VKKOPFDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VKKOPFDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnvkkopf_bestellnr = MyBase.Columns("vkkopf_bestellnr")
            Me.columnvkkopf_kopfpos = MyBase.Columns("vkkopf_kopfpos")
            Me.columnvkkopf_projekt = MyBase.Columns("vkkopf_projekt")
            Me.columnvkkopf_bestaetig_lang = MyBase.Columns("vkkopf_bestaetig_lang")
            Me.columnvkkopf_kunde = MyBase.Columns("vkkopf_kunde")
            Me.columnvkkopf_eingang_nr = MyBase.Columns("vkkopf_eingang_nr")
            Me.columnvkkopf_gew_netto = MyBase.Columns("vkkopf_gew_netto")
            Me.columnvkkopf_liefadr_name1 = MyBase.Columns("vkkopf_liefadr_name1")
            Me.columnvkkopf_liefadr_name2 = MyBase.Columns("vkkopf_liefadr_name2")
            Me.columnvkkopf_liefadr_name3 = MyBase.Columns("vkkopf_liefadr_name3")
            Me.columnvkkopf_liefadr_strasse = MyBase.Columns("vkkopf_liefadr_strasse")
            Me.columnvkkopf_liefadr_land_nr = MyBase.Columns("vkkopf_liefadr_land_nr")
            Me.columnvkkopf_liefadr_ldplz = MyBase.Columns("vkkopf_liefadr_ldplz")
            Me.columnvkkopf_liefadr_ort = MyBase.Columns("vkkopf_liefadr_ort")
            Me.columnvkkopf_liefadr_telefon = MyBase.Columns("vkkopf_liefadr_telefon")
            Me.columnvkkopf_liefadr_email = MyBase.Columns("vkkopf_liefadr_email")
            Me.columnvkkopf_anspr_vorname = MyBase.Columns("vkkopf_anspr_vorname")
            Me.columnvkkopf_anspr_name = MyBase.Columns("vkkopf_anspr_name")
            Me.columnvkkopf_anspr_telefon = MyBase.Columns("vkkopf_anspr_telefon")
            Me.columnvkkopf_anspr_email = MyBase.Columns("vkkopf_anspr_email")
            Me.columnvkkopf_vertriebsweg = MyBase.Columns("vkkopf_vertriebsweg")
            Me.columnGUID = MyBase.Columns("GUID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnvkkopf_bestellnr = New Global.System.Data.DataColumn("vkkopf_bestellnr", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_bestellnr)
            Me.columnvkkopf_kopfpos = New Global.System.Data.DataColumn("vkkopf_kopfpos", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_kopfpos)
            Me.columnvkkopf_projekt = New Global.System.Data.DataColumn("vkkopf_projekt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_projekt)
            Me.columnvkkopf_bestaetig_lang = New Global.System.Data.DataColumn("vkkopf_bestaetig_lang", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_bestaetig_lang)
            Me.columnvkkopf_kunde = New Global.System.Data.DataColumn("vkkopf_kunde", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_kunde)
            Me.columnvkkopf_eingang_nr = New Global.System.Data.DataColumn("vkkopf_eingang_nr", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_eingang_nr)
            Me.columnvkkopf_gew_netto = New Global.System.Data.DataColumn("vkkopf_gew_netto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_gew_netto)
            Me.columnvkkopf_liefadr_name1 = New Global.System.Data.DataColumn("vkkopf_liefadr_name1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_liefadr_name1)
            Me.columnvkkopf_liefadr_name2 = New Global.System.Data.DataColumn("vkkopf_liefadr_name2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_liefadr_name2)
            Me.columnvkkopf_liefadr_name3 = New Global.System.Data.DataColumn("vkkopf_liefadr_name3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_liefadr_name3)
            Me.columnvkkopf_liefadr_strasse = New Global.System.Data.DataColumn("vkkopf_liefadr_strasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_liefadr_strasse)
            Me.columnvkkopf_liefadr_land_nr = New Global.System.Data.DataColumn("vkkopf_liefadr_land_nr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_liefadr_land_nr)
            Me.columnvkkopf_liefadr_ldplz = New Global.System.Data.DataColumn("vkkopf_liefadr_ldplz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_liefadr_ldplz)
            Me.columnvkkopf_liefadr_ort = New Global.System.Data.DataColumn("vkkopf_liefadr_ort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_liefadr_ort)
            Me.columnvkkopf_liefadr_telefon = New Global.System.Data.DataColumn("vkkopf_liefadr_telefon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_liefadr_telefon)
            Me.columnvkkopf_liefadr_email = New Global.System.Data.DataColumn("vkkopf_liefadr_email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_liefadr_email)
            Me.columnvkkopf_anspr_vorname = New Global.System.Data.DataColumn("vkkopf_anspr_vorname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_anspr_vorname)
            Me.columnvkkopf_anspr_name = New Global.System.Data.DataColumn("vkkopf_anspr_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_anspr_name)
            Me.columnvkkopf_anspr_telefon = New Global.System.Data.DataColumn("vkkopf_anspr_telefon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_anspr_telefon)
            Me.columnvkkopf_anspr_email = New Global.System.Data.DataColumn("vkkopf_anspr_email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_anspr_email)
            Me.columnvkkopf_vertriebsweg = New Global.System.Data.DataColumn("vkkopf_vertriebsweg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvkkopf_vertriebsweg)
            Me.columnGUID = New Global.System.Data.DataColumn("GUID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGUID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnvkkopf_bestellnr, Me.columnvkkopf_kopfpos}, false))
            Me.columnvkkopf_projekt.MaxLength = 25
            Me.columnvkkopf_bestaetig_lang.MaxLength = 60
            Me.columnvkkopf_liefadr_name1.MaxLength = 50
            Me.columnvkkopf_liefadr_name2.MaxLength = 50
            Me.columnvkkopf_liefadr_name3.MaxLength = 50
            Me.columnvkkopf_liefadr_strasse.MaxLength = 50
            Me.columnvkkopf_liefadr_land_nr.MaxLength = 10
            Me.columnvkkopf_liefadr_ldplz.MaxLength = 8
            Me.columnvkkopf_liefadr_ort.MaxLength = 50
            Me.columnvkkopf_liefadr_telefon.MaxLength = 20
            Me.columnvkkopf_liefadr_email.MaxLength = 100
            Me.columnvkkopf_anspr_vorname.MaxLength = 30
            Me.columnvkkopf_anspr_name.MaxLength = 30
            Me.columnvkkopf_anspr_telefon.MaxLength = 20
            Me.columnvkkopf_anspr_email.MaxLength = 100
            Me.columnvkkopf_vertriebsweg.MaxLength = 60
            Me.columnGUID.AutoIncrement = true
            Me.columnGUID.AutoIncrementSeed = -1
            Me.columnGUID.AutoIncrementStep = -1
            Me.columnGUID.AllowDBNull = false
            Me.columnGUID.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVKKOPFRow() As VKKOPFRow
            Return CType(Me.NewRow,VKKOPFRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VKKOPFRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VKKOPFRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VKKOPFRowChanged(Me, New VKKOPFRowChangeEvent(CType(e.Row,VKKOPFRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VKKOPFRowChanging(Me, New VKKOPFRowChangeEvent(CType(e.Row,VKKOPFRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VKKOPFRowDeleted(Me, New VKKOPFRowChangeEvent(CType(e.Row,VKKOPFRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VKKOPFRowDeleting(Me, New VKKOPFRowChangeEvent(CType(e.Row,VKKOPFRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVKKOPFRow(ByVal row As VKKOPFRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSTorlevik = New DSTorlevik()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "VKKOPFDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VKKOPFRow
        Inherits Global.System.Data.DataRow
        
        Private tableVKKOPF As VKKOPFDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVKKOPF = CType(Me.Table,VKKOPFDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_bestellnr() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_bestellnrColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_bestellnr in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_bestellnrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_kopfpos() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_kopfposColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_kopfpos in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_kopfposColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_projekt() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_projektColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_projekt in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_projektColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_bestaetig_lang() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_bestaetig_langColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_bestaetig_lang in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_bestaetig_langColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_kunde() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_kundeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_kunde in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_kundeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_eingang_nr() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_eingang_nrColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_eingang_nr in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_eingang_nrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_gew_netto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_gew_nettoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_gew_netto in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_gew_nettoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_liefadr_name1() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_liefadr_name1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_liefadr_name1 in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_liefadr_name1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_liefadr_name2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_liefadr_name2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_liefadr_name2 in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_liefadr_name2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_liefadr_name3() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_liefadr_name3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_liefadr_name3 in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_liefadr_name3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_liefadr_strasse() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_liefadr_strasseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_liefadr_strasse in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_liefadr_strasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_liefadr_land_nr() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_liefadr_land_nrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_liefadr_land_nr in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_liefadr_land_nrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_liefadr_ldplz() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_liefadr_ldplzColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_liefadr_ldplz in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_liefadr_ldplzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_liefadr_ort() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_liefadr_ortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_liefadr_ort in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_liefadr_ortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_liefadr_telefon() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_liefadr_telefonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_liefadr_telefon in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_liefadr_telefonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_liefadr_email() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_liefadr_emailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_liefadr_email in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_liefadr_emailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_anspr_vorname() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_anspr_vornameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_anspr_vorname in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_anspr_vornameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_anspr_name() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_anspr_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_anspr_name in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_anspr_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_anspr_telefon() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_anspr_telefonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_anspr_telefon in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_anspr_telefonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_anspr_email() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_anspr_emailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_anspr_email in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_anspr_emailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vkkopf_vertriebsweg() As String
            Get
                Try 
                    Return CType(Me(Me.tableVKKOPF.vkkopf_vertriebswegColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vkkopf_vertriebsweg in Tabelle VKKOPF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVKKOPF.vkkopf_vertriebswegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GUID() As Integer
            Get
                Return CType(Me(Me.tableVKKOPF.GUIDColumn),Integer)
            End Get
            Set
                Me(Me.tableVKKOPF.GUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_bestellnrNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_bestellnrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_bestellnrNull()
            Me(Me.tableVKKOPF.vkkopf_bestellnrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_kopfposNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_kopfposColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_kopfposNull()
            Me(Me.tableVKKOPF.vkkopf_kopfposColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_projektNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_projektColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_projektNull()
            Me(Me.tableVKKOPF.vkkopf_projektColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_bestaetig_langNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_bestaetig_langColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_bestaetig_langNull()
            Me(Me.tableVKKOPF.vkkopf_bestaetig_langColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_kundeNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_kundeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_kundeNull()
            Me(Me.tableVKKOPF.vkkopf_kundeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_eingang_nrNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_eingang_nrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_eingang_nrNull()
            Me(Me.tableVKKOPF.vkkopf_eingang_nrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_gew_nettoNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_gew_nettoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_gew_nettoNull()
            Me(Me.tableVKKOPF.vkkopf_gew_nettoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_liefadr_name1Null() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_liefadr_name1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_liefadr_name1Null()
            Me(Me.tableVKKOPF.vkkopf_liefadr_name1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_liefadr_name2Null() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_liefadr_name2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_liefadr_name2Null()
            Me(Me.tableVKKOPF.vkkopf_liefadr_name2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_liefadr_name3Null() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_liefadr_name3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_liefadr_name3Null()
            Me(Me.tableVKKOPF.vkkopf_liefadr_name3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_liefadr_strasseNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_liefadr_strasseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_liefadr_strasseNull()
            Me(Me.tableVKKOPF.vkkopf_liefadr_strasseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_liefadr_land_nrNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_liefadr_land_nrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_liefadr_land_nrNull()
            Me(Me.tableVKKOPF.vkkopf_liefadr_land_nrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_liefadr_ldplzNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_liefadr_ldplzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_liefadr_ldplzNull()
            Me(Me.tableVKKOPF.vkkopf_liefadr_ldplzColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_liefadr_ortNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_liefadr_ortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_liefadr_ortNull()
            Me(Me.tableVKKOPF.vkkopf_liefadr_ortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_liefadr_telefonNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_liefadr_telefonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_liefadr_telefonNull()
            Me(Me.tableVKKOPF.vkkopf_liefadr_telefonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_liefadr_emailNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_liefadr_emailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_liefadr_emailNull()
            Me(Me.tableVKKOPF.vkkopf_liefadr_emailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_anspr_vornameNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_anspr_vornameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_anspr_vornameNull()
            Me(Me.tableVKKOPF.vkkopf_anspr_vornameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_anspr_nameNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_anspr_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_anspr_nameNull()
            Me(Me.tableVKKOPF.vkkopf_anspr_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_anspr_telefonNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_anspr_telefonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_anspr_telefonNull()
            Me(Me.tableVKKOPF.vkkopf_anspr_telefonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_anspr_emailNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_anspr_emailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_anspr_emailNull()
            Me(Me.tableVKKOPF.vkkopf_anspr_emailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvkkopf_vertriebswegNull() As Boolean
            Return Me.IsNull(Me.tableVKKOPF.vkkopf_vertriebswegColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvkkopf_vertriebswegNull()
            Me(Me.tableVKKOPF.vkkopf_vertriebswegColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class VKKOPFRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VKKOPFRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As VKKOPFRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As VKKOPFRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
