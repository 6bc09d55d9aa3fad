'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tableData As DataDataTable
    
    Private tableProductSettings As ProductSettingsDataTable
    
    Private tableUserInfo As UserInfoDataTable
    
    Private tableEventsTrail As EventsTrailDataTable
    
    Private tableSettings As SettingsDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            If (Not (ds.Tables("Data")) Is Nothing) Then
                MyBase.Tables.Add(New DataDataTable(ds.Tables("Data")))
            End If
            If (Not (ds.Tables("ProductSettings")) Is Nothing) Then
                MyBase.Tables.Add(New ProductSettingsDataTable(ds.Tables("ProductSettings")))
            End If
            If (Not (ds.Tables("UserInfo")) Is Nothing) Then
                MyBase.Tables.Add(New UserInfoDataTable(ds.Tables("UserInfo")))
            End If
            If (Not (ds.Tables("EventsTrail")) Is Nothing) Then
                MyBase.Tables.Add(New EventsTrailDataTable(ds.Tables("EventsTrail")))
            End If
            If (Not (ds.Tables("Settings")) Is Nothing) Then
                MyBase.Tables.Add(New SettingsDataTable(ds.Tables("Settings")))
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
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Data() As DataDataTable
        Get
            Return Me.tableData
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProductSettings() As ProductSettingsDataTable
        Get
            Return Me.tableProductSettings
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UserInfo() As UserInfoDataTable
        Get
            Return Me.tableUserInfo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EventsTrail() As EventsTrailDataTable
        Get
            Return Me.tableEventsTrail
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Settings() As SettingsDataTable
        Get
            Return Me.tableSettings
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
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
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Data")) Is Nothing) Then
                MyBase.Tables.Add(New DataDataTable(ds.Tables("Data")))
            End If
            If (Not (ds.Tables("ProductSettings")) Is Nothing) Then
                MyBase.Tables.Add(New ProductSettingsDataTable(ds.Tables("ProductSettings")))
            End If
            If (Not (ds.Tables("UserInfo")) Is Nothing) Then
                MyBase.Tables.Add(New UserInfoDataTable(ds.Tables("UserInfo")))
            End If
            If (Not (ds.Tables("EventsTrail")) Is Nothing) Then
                MyBase.Tables.Add(New EventsTrailDataTable(ds.Tables("EventsTrail")))
            End If
            If (Not (ds.Tables("Settings")) Is Nothing) Then
                MyBase.Tables.Add(New SettingsDataTable(ds.Tables("Settings")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableData = CType(MyBase.Tables("Data"),DataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableData) Is Nothing) Then
                Me.tableData.InitVars
            End If
        End If
        Me.tableProductSettings = CType(MyBase.Tables("ProductSettings"),ProductSettingsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProductSettings) Is Nothing) Then
                Me.tableProductSettings.InitVars
            End If
        End If
        Me.tableUserInfo = CType(MyBase.Tables("UserInfo"),UserInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUserInfo) Is Nothing) Then
                Me.tableUserInfo.InitVars
            End If
        End If
        Me.tableEventsTrail = CType(MyBase.Tables("EventsTrail"),EventsTrailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEventsTrail) Is Nothing) Then
                Me.tableEventsTrail.InitVars
            End If
        End If
        Me.tableSettings = CType(MyBase.Tables("Settings"),SettingsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSettings) Is Nothing) Then
                Me.tableSettings.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableData = New DataDataTable()
        MyBase.Tables.Add(Me.tableData)
        Me.tableProductSettings = New ProductSettingsDataTable()
        MyBase.Tables.Add(Me.tableProductSettings)
        Me.tableUserInfo = New UserInfoDataTable()
        MyBase.Tables.Add(Me.tableUserInfo)
        Me.tableEventsTrail = New EventsTrailDataTable()
        MyBase.Tables.Add(Me.tableEventsTrail)
        Me.tableSettings = New SettingsDataTable()
        MyBase.Tables.Add(Me.tableSettings)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeData() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProductSettings() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeUserInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeEventsTrail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSettings() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet1 = New DataSet1()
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
    
    Public Delegate Sub DataRowChangeEventHandler(ByVal sender As Object, ByVal e As DataRowChangeEvent)
    
    Public Delegate Sub ProductSettingsRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductSettingsRowChangeEvent)
    
    Public Delegate Sub UserInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As UserInfoRowChangeEvent)
    
    Public Delegate Sub EventsTrailRowChangeEventHandler(ByVal sender As Object, ByVal e As EventsTrailRowChangeEvent)
    
    Public Delegate Sub SettingsRowChangeEventHandler(ByVal sender As Object, ByVal e As SettingsRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DataDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnRecordID As Global.System.Data.DataColumn
        
        Private columnTestName As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnProdModel As Global.System.Data.DataColumn
        
        Private columnProdSrNo As Global.System.Data.DataColumn
        
        Private columnProdLocation As Global.System.Data.DataColumn
        
        Private columnSampleName As Global.System.Data.DataColumn
        
        Private columnBatchNo As Global.System.Data.DataColumn
        
        Private columnJobRef As Global.System.Data.DataColumn
        
        Private columnReadingNd As Global.System.Data.DataColumn
        
        Private columnReadingBrix As Global.System.Data.DataColumn
        
        Private columnUserScaleName As Global.System.Data.DataColumn
        
        Private columnSelectedScale As Global.System.Data.DataColumn
        
        Private columnTemp As Global.System.Data.DataColumn
        
        Private columnDateTime As Global.System.Data.DataColumn
        
        Private columnProdTag As Global.System.Data.DataColumn
        
        Private columnReadingUserScale As Global.System.Data.DataColumn
        
        Private columnAccept As Global.System.Data.DataColumn
        
        Private Shared columnDateTime_defaultValue As Date = Global.System.DateTime.Parse("01/01/2001 00:00:00")
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Data"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RecordIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecordID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TestNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTestName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdModel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdSrNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdSrNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SampleNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSampleName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BatchNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBatchNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JobRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJobRef
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReadingNdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReadingNd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReadingBrixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReadingBrix
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserScaleNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserScaleName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SelectedScaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelectedScale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdTagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdTag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReadingUserScaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReadingUserScale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AcceptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccept
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataRow
            Get
                Return CType(Me.Rows(index),DataRow)
            End Get
        End Property
        
        Public Event DataRowChanging As DataRowChangeEventHandler
        
        Public Event DataRowChanged As DataRowChangeEventHandler
        
        Public Event DataRowDeleting As DataRowChangeEventHandler
        
        Public Event DataRowDeleted As DataRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataRow(ByVal row As DataRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataRow(ByVal TestName As String, ByVal UserName As String, ByVal ProdModel As String, ByVal ProdSrNo As String, ByVal ProdLocation As String, ByVal SampleName As String, ByVal BatchNo As String, ByVal JobRef As String, ByVal ReadingNd As String, ByVal ReadingBrix As String, ByVal UserScaleName As String, ByVal SelectedScale As String, ByVal Temp As String, ByVal DateTime As Date, ByVal ProdTag As String, ByVal ReadingUserScale As String, ByVal Accept As String) As DataRow
            Dim rowDataRow As DataRow = CType(Me.NewRow,DataRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, TestName, UserName, ProdModel, ProdSrNo, ProdLocation, SampleName, BatchNo, JobRef, ReadingNd, ReadingBrix, UserScaleName, SelectedScale, Temp, DateTime, ProdTag, ReadingUserScale, Accept}
            rowDataRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataRow)
            Return rowDataRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByRecordID(ByVal RecordID As Integer) As DataRow
            Return CType(Me.Rows.Find(New Object() {RecordID}),DataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataDataTable = CType(MyBase.Clone,DataDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnRecordID = MyBase.Columns("RecordID")
            Me.columnTestName = MyBase.Columns("TestName")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnProdModel = MyBase.Columns("ProdModel")
            Me.columnProdSrNo = MyBase.Columns("ProdSrNo")
            Me.columnProdLocation = MyBase.Columns("ProdLocation")
            Me.columnSampleName = MyBase.Columns("SampleName")
            Me.columnBatchNo = MyBase.Columns("BatchNo")
            Me.columnJobRef = MyBase.Columns("JobRef")
            Me.columnReadingNd = MyBase.Columns("ReadingNd")
            Me.columnReadingBrix = MyBase.Columns("ReadingBrix")
            Me.columnUserScaleName = MyBase.Columns("UserScaleName")
            Me.columnSelectedScale = MyBase.Columns("SelectedScale")
            Me.columnTemp = MyBase.Columns("Temp")
            Me.columnDateTime = MyBase.Columns("DateTime")
            Me.columnProdTag = MyBase.Columns("ProdTag")
            Me.columnReadingUserScale = MyBase.Columns("ReadingUserScale")
            Me.columnAccept = MyBase.Columns("Accept")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnRecordID = New Global.System.Data.DataColumn("RecordID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecordID)
            Me.columnTestName = New Global.System.Data.DataColumn("TestName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTestName)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnProdModel = New Global.System.Data.DataColumn("ProdModel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdModel)
            Me.columnProdSrNo = New Global.System.Data.DataColumn("ProdSrNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdSrNo)
            Me.columnProdLocation = New Global.System.Data.DataColumn("ProdLocation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdLocation)
            Me.columnSampleName = New Global.System.Data.DataColumn("SampleName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSampleName)
            Me.columnBatchNo = New Global.System.Data.DataColumn("BatchNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatchNo)
            Me.columnJobRef = New Global.System.Data.DataColumn("JobRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobRef)
            Me.columnReadingNd = New Global.System.Data.DataColumn("ReadingNd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReadingNd)
            Me.columnReadingBrix = New Global.System.Data.DataColumn("ReadingBrix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReadingBrix)
            Me.columnUserScaleName = New Global.System.Data.DataColumn("UserScaleName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserScaleName)
            Me.columnSelectedScale = New Global.System.Data.DataColumn("SelectedScale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectedScale)
            Me.columnTemp = New Global.System.Data.DataColumn("Temp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemp)
            Me.columnDateTime = New Global.System.Data.DataColumn("DateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTime)
            Me.columnProdTag = New Global.System.Data.DataColumn("ProdTag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdTag)
            Me.columnReadingUserScale = New Global.System.Data.DataColumn("ReadingUserScale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReadingUserScale)
            Me.columnAccept = New Global.System.Data.DataColumn("Accept", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccept)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRecordID}, true))
            Me.columnRecordID.AutoIncrement = true
            Me.columnRecordID.AllowDBNull = false
            Me.columnRecordID.Unique = true
            Me.columnTestName.DefaultValue = CType("",String)
            Me.columnTestName.MaxLength = 50
            Me.columnUserName.DefaultValue = CType("",String)
            Me.columnUserName.MaxLength = 50
            Me.columnProdModel.DefaultValue = CType("",String)
            Me.columnProdModel.MaxLength = 50
            Me.columnProdSrNo.DefaultValue = CType("",String)
            Me.columnProdSrNo.MaxLength = 50
            Me.columnProdLocation.DefaultValue = CType("",String)
            Me.columnProdLocation.MaxLength = 50
            Me.columnSampleName.DefaultValue = CType("",String)
            Me.columnSampleName.MaxLength = 50
            Me.columnBatchNo.DefaultValue = CType("",String)
            Me.columnBatchNo.MaxLength = 50
            Me.columnJobRef.DefaultValue = CType("",String)
            Me.columnJobRef.MaxLength = 50
            Me.columnReadingNd.DefaultValue = CType("",String)
            Me.columnReadingNd.MaxLength = 50
            Me.columnReadingBrix.DefaultValue = CType("",String)
            Me.columnReadingBrix.MaxLength = 50
            Me.columnUserScaleName.DefaultValue = CType("",String)
            Me.columnUserScaleName.MaxLength = 50
            Me.columnSelectedScale.DefaultValue = CType("",String)
            Me.columnSelectedScale.MaxLength = 50
            Me.columnTemp.DefaultValue = CType("",String)
            Me.columnTemp.MaxLength = 50
            Me.columnDateTime.DefaultValue = CType(DataDataTable.columnDateTime_defaultValue,Date)
            Me.columnProdTag.DefaultValue = CType("",String)
            Me.columnProdTag.MaxLength = 50
            Me.columnReadingUserScale.DefaultValue = CType("",String)
            Me.columnReadingUserScale.MaxLength = 50
            Me.columnAccept.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataRow() As DataRow
            Return CType(Me.NewRow,DataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DataRowChanged(Me, New DataRowChangeEvent(CType(e.Row,DataRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DataRowChanging(Me, New DataRowChangeEvent(CType(e.Row,DataRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DataRowDeleted(Me, New DataRowChangeEvent(CType(e.Row,DataRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DataRowDeleting(Me, New DataRowChangeEvent(CType(e.Row,DataRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataRow(ByVal row As DataRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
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
            attribute2.FixedValue = "DataDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ProductSettingsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnProdID As Global.System.Data.DataColumn
        
        Private columnProdModel As Global.System.Data.DataColumn
        
        Private columnProdScale As Global.System.Data.DataColumn
        
        Private columnProdTag As Global.System.Data.DataColumn
        
        Private columnProdSrNo As Global.System.Data.DataColumn
        
        Private columnProdLocation As Global.System.Data.DataColumn
        
        Private columnProdDefaultUsrID As Global.System.Data.DataColumn
        
        Private columnProdComPort As Global.System.Data.DataColumn
        
        Private columnProdBaudrate As Global.System.Data.DataColumn
        
        Private columnProdParity As Global.System.Data.DataColumn
        
        Private columnProdDataBits As Global.System.Data.DataColumn
        
        Private columnProdStopBits As Global.System.Data.DataColumn
        
        Private columnProdCalDue As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ProductSettings"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdModel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdScaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdScale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdTagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdTag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdSrNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdSrNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdDefaultUsrIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdDefaultUsrID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdComPortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdComPort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdBaudrateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdBaudrate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdParityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdParity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdDataBitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdDataBits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdStopBitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdStopBits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdCalDueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdCalDue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProductSettingsRow
            Get
                Return CType(Me.Rows(index),ProductSettingsRow)
            End Get
        End Property
        
        Public Event ProductSettingsRowChanging As ProductSettingsRowChangeEventHandler
        
        Public Event ProductSettingsRowChanged As ProductSettingsRowChangeEventHandler
        
        Public Event ProductSettingsRowDeleting As ProductSettingsRowChangeEventHandler
        
        Public Event ProductSettingsRowDeleted As ProductSettingsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddProductSettingsRow(ByVal row As ProductSettingsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddProductSettingsRow(ByVal ProdModel As String, ByVal ProdScale As String, ByVal ProdTag As String, ByVal ProdSrNo As String, ByVal ProdLocation As String, ByVal ProdDefaultUsrID As String, ByVal ProdComPort As String, ByVal ProdBaudrate As String, ByVal ProdParity As String, ByVal ProdDataBits As String, ByVal ProdStopBits As String, ByVal ProdCalDue As Date) As ProductSettingsRow
            Dim rowProductSettingsRow As ProductSettingsRow = CType(Me.NewRow,ProductSettingsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ProdModel, ProdScale, ProdTag, ProdSrNo, ProdLocation, ProdDefaultUsrID, ProdComPort, ProdBaudrate, ProdParity, ProdDataBits, ProdStopBits, ProdCalDue}
            rowProductSettingsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProductSettingsRow)
            Return rowProductSettingsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByProdID(ByVal ProdID As Integer) As ProductSettingsRow
            Return CType(Me.Rows.Find(New Object() {ProdID}),ProductSettingsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProductSettingsDataTable = CType(MyBase.Clone,ProductSettingsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProductSettingsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnProdID = MyBase.Columns("ProdID")
            Me.columnProdModel = MyBase.Columns("ProdModel")
            Me.columnProdScale = MyBase.Columns("ProdScale")
            Me.columnProdTag = MyBase.Columns("ProdTag")
            Me.columnProdSrNo = MyBase.Columns("ProdSrNo")
            Me.columnProdLocation = MyBase.Columns("ProdLocation")
            Me.columnProdDefaultUsrID = MyBase.Columns("ProdDefaultUsrID")
            Me.columnProdComPort = MyBase.Columns("ProdComPort")
            Me.columnProdBaudrate = MyBase.Columns("ProdBaudrate")
            Me.columnProdParity = MyBase.Columns("ProdParity")
            Me.columnProdDataBits = MyBase.Columns("ProdDataBits")
            Me.columnProdStopBits = MyBase.Columns("ProdStopBits")
            Me.columnProdCalDue = MyBase.Columns("ProdCalDue")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnProdID = New Global.System.Data.DataColumn("ProdID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdID)
            Me.columnProdModel = New Global.System.Data.DataColumn("ProdModel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdModel)
            Me.columnProdScale = New Global.System.Data.DataColumn("ProdScale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdScale)
            Me.columnProdTag = New Global.System.Data.DataColumn("ProdTag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdTag)
            Me.columnProdSrNo = New Global.System.Data.DataColumn("ProdSrNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdSrNo)
            Me.columnProdLocation = New Global.System.Data.DataColumn("ProdLocation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdLocation)
            Me.columnProdDefaultUsrID = New Global.System.Data.DataColumn("ProdDefaultUsrID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdDefaultUsrID)
            Me.columnProdComPort = New Global.System.Data.DataColumn("ProdComPort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdComPort)
            Me.columnProdBaudrate = New Global.System.Data.DataColumn("ProdBaudrate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdBaudrate)
            Me.columnProdParity = New Global.System.Data.DataColumn("ProdParity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdParity)
            Me.columnProdDataBits = New Global.System.Data.DataColumn("ProdDataBits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdDataBits)
            Me.columnProdStopBits = New Global.System.Data.DataColumn("ProdStopBits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdStopBits)
            Me.columnProdCalDue = New Global.System.Data.DataColumn("ProdCalDue", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdCalDue)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnProdID}, true))
            Me.columnProdID.AutoIncrement = true
            Me.columnProdID.AllowDBNull = false
            Me.columnProdID.Unique = true
            Me.columnProdModel.DefaultValue = CType("",String)
            Me.columnProdModel.MaxLength = 50
            Me.columnProdScale.DefaultValue = CType("",String)
            Me.columnProdScale.MaxLength = 50
            Me.columnProdTag.DefaultValue = CType("",String)
            Me.columnProdTag.MaxLength = 50
            Me.columnProdSrNo.DefaultValue = CType("",String)
            Me.columnProdSrNo.MaxLength = 50
            Me.columnProdLocation.DefaultValue = CType("",String)
            Me.columnProdLocation.MaxLength = 50
            Me.columnProdDefaultUsrID.DefaultValue = CType("",String)
            Me.columnProdDefaultUsrID.MaxLength = 50
            Me.columnProdComPort.DefaultValue = CType("",String)
            Me.columnProdComPort.MaxLength = 50
            Me.columnProdBaudrate.DefaultValue = CType("",String)
            Me.columnProdBaudrate.MaxLength = 50
            Me.columnProdParity.DefaultValue = CType("",String)
            Me.columnProdParity.MaxLength = 50
            Me.columnProdDataBits.DefaultValue = CType("",String)
            Me.columnProdDataBits.MaxLength = 50
            Me.columnProdStopBits.DefaultValue = CType("",String)
            Me.columnProdStopBits.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewProductSettingsRow() As ProductSettingsRow
            Return CType(Me.NewRow,ProductSettingsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProductSettingsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProductSettingsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ProductSettingsRowChanged(Me, New ProductSettingsRowChangeEvent(CType(e.Row,ProductSettingsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ProductSettingsRowChanging(Me, New ProductSettingsRowChangeEvent(CType(e.Row,ProductSettingsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ProductSettingsRowDeleted(Me, New ProductSettingsRowChangeEvent(CType(e.Row,ProductSettingsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ProductSettingsRowDeleting(Me, New ProductSettingsRowChangeEvent(CType(e.Row,ProductSettingsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProductSettingsRow(ByVal row As ProductSettingsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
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
            attribute2.FixedValue = "ProductSettingsDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class UserInfoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnUsrID As Global.System.Data.DataColumn
        
        Private columnUsrName As Global.System.Data.DataColumn
        
        Private columnUsrPassword As Global.System.Data.DataColumn
        
        Private columnUsrOperator As Global.System.Data.DataColumn
        
        Private columnUsrReviewer As Global.System.Data.DataColumn
        
        Private columnUsrAdmin As Global.System.Data.DataColumn
        
        Private columnUsrFailedlAtempts As Global.System.Data.DataColumn
        
        Private columnUsrPasswordChange As Global.System.Data.DataColumn
        
        Private columnUserFullName As Global.System.Data.DataColumn
        
        Private columnUserLocation As Global.System.Data.DataColumn
        
        Private columnUserHint As Global.System.Data.DataColumn
        
        Private columnUserAnswer As Global.System.Data.DataColumn
        
        Private columnUserChangePassword As Global.System.Data.DataColumn
        
        Private columnUserPasswordExpiry As Global.System.Data.DataColumn
        
        Private columnUserMinimumChar As Global.System.Data.DataColumn
        
        Private columnUserLogoutTime As Global.System.Data.DataColumn
        
        Private Shared columnUsrPasswordChange_defaultValue As Date = Global.System.DateTime.Parse("01/01/2001 00:00:00")
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "UserInfo"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsrIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsrID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsrNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsrName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsrPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsrPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsrOperatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsrOperator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsrReviewerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsrReviewer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsrAdminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsrAdmin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsrFailedlAtemptsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsrFailedlAtempts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsrPasswordChangeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsrPasswordChange
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserFullNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserFullName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserHintColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserHint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserAnswerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserAnswer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserChangePasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserChangePassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserPasswordExpiryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserPasswordExpiry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserMinimumCharColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserMinimumChar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserLogoutTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserLogoutTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As UserInfoRow
            Get
                Return CType(Me.Rows(index),UserInfoRow)
            End Get
        End Property
        
        Public Event UserInfoRowChanging As UserInfoRowChangeEventHandler
        
        Public Event UserInfoRowChanged As UserInfoRowChangeEventHandler
        
        Public Event UserInfoRowDeleting As UserInfoRowChangeEventHandler
        
        Public Event UserInfoRowDeleted As UserInfoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddUserInfoRow(ByVal row As UserInfoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddUserInfoRow(ByVal UsrName As String, ByVal UsrPassword As String, ByVal UsrOperator As Boolean, ByVal UsrReviewer As Boolean, ByVal UsrAdmin As Boolean, ByVal UsrFailedlAtempts As Byte, ByVal UsrPasswordChange As Date, ByVal UserFullName As String, ByVal UserLocation As String, ByVal UserHint As String, ByVal UserAnswer As String, ByVal UserChangePassword As Boolean, ByVal UserPasswordExpiry As String, ByVal UserMinimumChar As String, ByVal UserLogoutTime As String) As UserInfoRow
            Dim rowUserInfoRow As UserInfoRow = CType(Me.NewRow,UserInfoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, UsrName, UsrPassword, UsrOperator, UsrReviewer, UsrAdmin, UsrFailedlAtempts, UsrPasswordChange, UserFullName, UserLocation, UserHint, UserAnswer, UserChangePassword, UserPasswordExpiry, UserMinimumChar, UserLogoutTime}
            rowUserInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUserInfoRow)
            Return rowUserInfoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByUsrID(ByVal UsrID As Integer) As UserInfoRow
            Return CType(Me.Rows.Find(New Object() {UsrID}),UserInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As UserInfoDataTable = CType(MyBase.Clone,UserInfoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New UserInfoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnUsrID = MyBase.Columns("UsrID")
            Me.columnUsrName = MyBase.Columns("UsrName")
            Me.columnUsrPassword = MyBase.Columns("UsrPassword")
            Me.columnUsrOperator = MyBase.Columns("UsrOperator")
            Me.columnUsrReviewer = MyBase.Columns("UsrReviewer")
            Me.columnUsrAdmin = MyBase.Columns("UsrAdmin")
            Me.columnUsrFailedlAtempts = MyBase.Columns("UsrFailedlAtempts")
            Me.columnUsrPasswordChange = MyBase.Columns("UsrPasswordChange")
            Me.columnUserFullName = MyBase.Columns("UserFullName")
            Me.columnUserLocation = MyBase.Columns("UserLocation")
            Me.columnUserHint = MyBase.Columns("UserHint")
            Me.columnUserAnswer = MyBase.Columns("UserAnswer")
            Me.columnUserChangePassword = MyBase.Columns("UserChangePassword")
            Me.columnUserPasswordExpiry = MyBase.Columns("UserPasswordExpiry")
            Me.columnUserMinimumChar = MyBase.Columns("UserMinimumChar")
            Me.columnUserLogoutTime = MyBase.Columns("UserLogoutTime")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnUsrID = New Global.System.Data.DataColumn("UsrID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsrID)
            Me.columnUsrName = New Global.System.Data.DataColumn("UsrName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsrName)
            Me.columnUsrPassword = New Global.System.Data.DataColumn("UsrPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsrPassword)
            Me.columnUsrOperator = New Global.System.Data.DataColumn("UsrOperator", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsrOperator)
            Me.columnUsrReviewer = New Global.System.Data.DataColumn("UsrReviewer", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsrReviewer)
            Me.columnUsrAdmin = New Global.System.Data.DataColumn("UsrAdmin", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsrAdmin)
            Me.columnUsrFailedlAtempts = New Global.System.Data.DataColumn("UsrFailedlAtempts", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsrFailedlAtempts)
            Me.columnUsrPasswordChange = New Global.System.Data.DataColumn("UsrPasswordChange", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsrPasswordChange)
            Me.columnUserFullName = New Global.System.Data.DataColumn("UserFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserFullName)
            Me.columnUserLocation = New Global.System.Data.DataColumn("UserLocation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserLocation)
            Me.columnUserHint = New Global.System.Data.DataColumn("UserHint", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserHint)
            Me.columnUserAnswer = New Global.System.Data.DataColumn("UserAnswer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserAnswer)
            Me.columnUserChangePassword = New Global.System.Data.DataColumn("UserChangePassword", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserChangePassword)
            Me.columnUserPasswordExpiry = New Global.System.Data.DataColumn("UserPasswordExpiry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserPasswordExpiry)
            Me.columnUserMinimumChar = New Global.System.Data.DataColumn("UserMinimumChar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserMinimumChar)
            Me.columnUserLogoutTime = New Global.System.Data.DataColumn("UserLogoutTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserLogoutTime)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnUsrID}, true))
            Me.columnUsrID.AutoIncrement = true
            Me.columnUsrID.AllowDBNull = false
            Me.columnUsrID.Unique = true
            Me.columnUsrName.DefaultValue = CType("",String)
            Me.columnUsrName.MaxLength = 50
            Me.columnUsrPassword.DefaultValue = CType("",String)
            Me.columnUsrPassword.MaxLength = 50
            Me.columnUsrOperator.DefaultValue = CType(false,Boolean)
            Me.columnUsrReviewer.DefaultValue = CType(false,Boolean)
            Me.columnUsrAdmin.DefaultValue = CType(false,Boolean)
            Me.columnUsrFailedlAtempts.DefaultValue = CType(0,Byte)
            Me.columnUsrPasswordChange.DefaultValue = CType(UserInfoDataTable.columnUsrPasswordChange_defaultValue,Date)
            Me.columnUserFullName.MaxLength = 50
            Me.columnUserLocation.MaxLength = 50
            Me.columnUserHint.MaxLength = 50
            Me.columnUserAnswer.MaxLength = 50
            Me.columnUserPasswordExpiry.MaxLength = 50
            Me.columnUserMinimumChar.MaxLength = 50
            Me.columnUserLogoutTime.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewUserInfoRow() As UserInfoRow
            Return CType(Me.NewRow,UserInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UserInfoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UserInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent UserInfoRowChanged(Me, New UserInfoRowChangeEvent(CType(e.Row,UserInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent UserInfoRowChanging(Me, New UserInfoRowChangeEvent(CType(e.Row,UserInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent UserInfoRowDeleted(Me, New UserInfoRowChangeEvent(CType(e.Row,UserInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent UserInfoRowDeleting(Me, New UserInfoRowChangeEvent(CType(e.Row,UserInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveUserInfoRow(ByVal row As UserInfoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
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
            attribute2.FixedValue = "UserInfoDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EventsTrailDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnEventId As Global.System.Data.DataColumn
        
        Private columnEventName As Global.System.Data.DataColumn
        
        Private columnEventTime As Global.System.Data.DataColumn
        
        Private columnEventOwner As Global.System.Data.DataColumn
        
        Private columnEventComment As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "EventsTrail"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EventIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EventNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EventTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EventOwnerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventOwner
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EventCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EventsTrailRow
            Get
                Return CType(Me.Rows(index),EventsTrailRow)
            End Get
        End Property
        
        Public Event EventsTrailRowChanging As EventsTrailRowChangeEventHandler
        
        Public Event EventsTrailRowChanged As EventsTrailRowChangeEventHandler
        
        Public Event EventsTrailRowDeleting As EventsTrailRowChangeEventHandler
        
        Public Event EventsTrailRowDeleted As EventsTrailRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddEventsTrailRow(ByVal row As EventsTrailRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddEventsTrailRow(ByVal EventName As String, ByVal EventTime As Date, ByVal EventOwner As String, ByVal EventComment As String) As EventsTrailRow
            Dim rowEventsTrailRow As EventsTrailRow = CType(Me.NewRow,EventsTrailRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, EventName, EventTime, EventOwner, EventComment}
            rowEventsTrailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEventsTrailRow)
            Return rowEventsTrailRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByEventId(ByVal EventId As Integer) As EventsTrailRow
            Return CType(Me.Rows.Find(New Object() {EventId}),EventsTrailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EventsTrailDataTable = CType(MyBase.Clone,EventsTrailDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EventsTrailDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnEventId = MyBase.Columns("EventId")
            Me.columnEventName = MyBase.Columns("EventName")
            Me.columnEventTime = MyBase.Columns("EventTime")
            Me.columnEventOwner = MyBase.Columns("EventOwner")
            Me.columnEventComment = MyBase.Columns("EventComment")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnEventId = New Global.System.Data.DataColumn("EventId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEventId)
            Me.columnEventName = New Global.System.Data.DataColumn("EventName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEventName)
            Me.columnEventTime = New Global.System.Data.DataColumn("EventTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEventTime)
            Me.columnEventOwner = New Global.System.Data.DataColumn("EventOwner", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEventOwner)
            Me.columnEventComment = New Global.System.Data.DataColumn("EventComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEventComment)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnEventId}, true))
            Me.columnEventId.AutoIncrement = true
            Me.columnEventId.AllowDBNull = false
            Me.columnEventId.Unique = true
            Me.columnEventName.MaxLength = 50
            Me.columnEventOwner.MaxLength = 50
            Me.columnEventComment.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewEventsTrailRow() As EventsTrailRow
            Return CType(Me.NewRow,EventsTrailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EventsTrailRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EventsTrailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent EventsTrailRowChanged(Me, New EventsTrailRowChangeEvent(CType(e.Row,EventsTrailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent EventsTrailRowChanging(Me, New EventsTrailRowChangeEvent(CType(e.Row,EventsTrailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent EventsTrailRowDeleted(Me, New EventsTrailRowChangeEvent(CType(e.Row,EventsTrailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent EventsTrailRowDeleting(Me, New EventsTrailRowChangeEvent(CType(e.Row,EventsTrailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveEventsTrailRow(ByVal row As EventsTrailRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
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
            attribute2.FixedValue = "EventsTrailDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SettingsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAutoBackTime As Global.System.Data.DataColumn
        
        Private columnBackupPath As Global.System.Data.DataColumn
        
        Private columnLastBackup As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Settings"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AutoBackTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoBackTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BackupPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackupPath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastBackupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastBackup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SettingsRow
            Get
                Return CType(Me.Rows(index),SettingsRow)
            End Get
        End Property
        
        Public Event SettingsRowChanging As SettingsRowChangeEventHandler
        
        Public Event SettingsRowChanged As SettingsRowChangeEventHandler
        
        Public Event SettingsRowDeleting As SettingsRowChangeEventHandler
        
        Public Event SettingsRowDeleted As SettingsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSettingsRow(ByVal row As SettingsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSettingsRow(ByVal AutoBackTime As Short, ByVal BackupPath As String, ByVal LastBackup As Date) As SettingsRow
            Dim rowSettingsRow As SettingsRow = CType(Me.NewRow,SettingsRow)
            Dim columnValuesArray() As Object = New Object() {AutoBackTime, BackupPath, LastBackup}
            rowSettingsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSettingsRow)
            Return rowSettingsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SettingsDataTable = CType(MyBase.Clone,SettingsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SettingsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAutoBackTime = MyBase.Columns("AutoBackTime")
            Me.columnBackupPath = MyBase.Columns("BackupPath")
            Me.columnLastBackup = MyBase.Columns("LastBackup")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAutoBackTime = New Global.System.Data.DataColumn("AutoBackTime", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoBackTime)
            Me.columnBackupPath = New Global.System.Data.DataColumn("BackupPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackupPath)
            Me.columnLastBackup = New Global.System.Data.DataColumn("LastBackup", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastBackup)
            Me.columnBackupPath.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSettingsRow() As SettingsRow
            Return CType(Me.NewRow,SettingsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SettingsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SettingsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SettingsRowChanged(Me, New SettingsRowChangeEvent(CType(e.Row,SettingsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SettingsRowChanging(Me, New SettingsRowChangeEvent(CType(e.Row,SettingsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SettingsRowDeleted(Me, New SettingsRowChangeEvent(CType(e.Row,SettingsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent SettingsRowDeleting(Me, New SettingsRowChangeEvent(CType(e.Row,SettingsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSettingsRow(ByVal row As SettingsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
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
            attribute2.FixedValue = "SettingsDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DataRow
        Inherits Global.System.Data.DataRow
        
        Private tableData As DataDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableData = CType(Me.Table,DataDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecordID() As Integer
            Get
                Return CType(Me(Me.tableData.RecordIDColumn),Integer)
            End Get
            Set
                Me(Me.tableData.RecordIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TestName() As String
            Get
                If Me.IsTestNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.TestNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.TestNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserName() As String
            Get
                If Me.IsUserNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.UserNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.UserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdModel() As String
            Get
                If Me.IsProdModelNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.ProdModelColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.ProdModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdSrNo() As String
            Get
                If Me.IsProdSrNoNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.ProdSrNoColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.ProdSrNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdLocation() As String
            Get
                If Me.IsProdLocationNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.ProdLocationColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.ProdLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SampleName() As String
            Get
                If Me.IsSampleNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.SampleNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.SampleNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatchNo() As String
            Get
                If Me.IsBatchNoNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.BatchNoColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.BatchNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property JobRef() As String
            Get
                If Me.IsJobRefNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.JobRefColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.JobRefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReadingNd() As String
            Get
                If Me.IsReadingNdNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.ReadingNdColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.ReadingNdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReadingBrix() As String
            Get
                If Me.IsReadingBrixNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.ReadingBrixColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.ReadingBrixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserScaleName() As String
            Get
                If Me.IsUserScaleNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.UserScaleNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.UserScaleNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SelectedScale() As String
            Get
                If Me.IsSelectedScaleNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.SelectedScaleColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.SelectedScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Temp() As String
            Get
                If Me.IsTempNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.TempColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.TempColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableData.DateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTime' in table 'Data' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData.DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdTag() As String
            Get
                If Me.IsProdTagNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.ProdTagColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.ProdTagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReadingUserScale() As String
            Get
                If Me.IsReadingUserScaleNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.ReadingUserScaleColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.ReadingUserScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Accept() As String
            Get
                If Me.IsAcceptNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableData.AcceptColumn),String)
                End If
            End Get
            Set
                Me(Me.tableData.AcceptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTestNameNull() As Boolean
            Return Me.IsNull(Me.tableData.TestNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTestNameNull()
            Me(Me.tableData.TestNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserNameNull() As Boolean
            Return Me.IsNull(Me.tableData.UserNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserNameNull()
            Me(Me.tableData.UserNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdModelNull() As Boolean
            Return Me.IsNull(Me.tableData.ProdModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdModelNull()
            Me(Me.tableData.ProdModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdSrNoNull() As Boolean
            Return Me.IsNull(Me.tableData.ProdSrNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdSrNoNull()
            Me(Me.tableData.ProdSrNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdLocationNull() As Boolean
            Return Me.IsNull(Me.tableData.ProdLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdLocationNull()
            Me(Me.tableData.ProdLocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSampleNameNull() As Boolean
            Return Me.IsNull(Me.tableData.SampleNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSampleNameNull()
            Me(Me.tableData.SampleNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBatchNoNull() As Boolean
            Return Me.IsNull(Me.tableData.BatchNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBatchNoNull()
            Me(Me.tableData.BatchNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJobRefNull() As Boolean
            Return Me.IsNull(Me.tableData.JobRefColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJobRefNull()
            Me(Me.tableData.JobRefColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReadingNdNull() As Boolean
            Return Me.IsNull(Me.tableData.ReadingNdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReadingNdNull()
            Me(Me.tableData.ReadingNdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReadingBrixNull() As Boolean
            Return Me.IsNull(Me.tableData.ReadingBrixColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReadingBrixNull()
            Me(Me.tableData.ReadingBrixColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserScaleNameNull() As Boolean
            Return Me.IsNull(Me.tableData.UserScaleNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserScaleNameNull()
            Me(Me.tableData.UserScaleNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSelectedScaleNull() As Boolean
            Return Me.IsNull(Me.tableData.SelectedScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSelectedScaleNull()
            Me(Me.tableData.SelectedScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTempNull() As Boolean
            Return Me.IsNull(Me.tableData.TempColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTempNull()
            Me(Me.tableData.TempColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateTimeNull() As Boolean
            Return Me.IsNull(Me.tableData.DateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateTimeNull()
            Me(Me.tableData.DateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdTagNull() As Boolean
            Return Me.IsNull(Me.tableData.ProdTagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdTagNull()
            Me(Me.tableData.ProdTagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReadingUserScaleNull() As Boolean
            Return Me.IsNull(Me.tableData.ReadingUserScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReadingUserScaleNull()
            Me(Me.tableData.ReadingUserScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAcceptNull() As Boolean
            Return Me.IsNull(Me.tableData.AcceptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAcceptNull()
            Me(Me.tableData.AcceptColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ProductSettingsRow
        Inherits Global.System.Data.DataRow
        
        Private tableProductSettings As ProductSettingsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProductSettings = CType(Me.Table,ProductSettingsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdID() As Integer
            Get
                Return CType(Me(Me.tableProductSettings.ProdIDColumn),Integer)
            End Get
            Set
                Me(Me.tableProductSettings.ProdIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdModel() As String
            Get
                If Me.IsProdModelNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProductSettings.ProdModelColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProductSettings.ProdModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdScale() As String
            Get
                If Me.IsProdScaleNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProductSettings.ProdScaleColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProductSettings.ProdScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdTag() As String
            Get
                If Me.IsProdTagNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProductSettings.ProdTagColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProductSettings.ProdTagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdSrNo() As String
            Get
                If Me.IsProdSrNoNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProductSettings.ProdSrNoColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProductSettings.ProdSrNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdLocation() As String
            Get
                If Me.IsProdLocationNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProductSettings.ProdLocationColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProductSettings.ProdLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdDefaultUsrID() As String
            Get
                If Me.IsProdDefaultUsrIDNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProductSettings.ProdDefaultUsrIDColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProductSettings.ProdDefaultUsrIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdComPort() As String
            Get
                If Me.IsProdComPortNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProductSettings.ProdComPortColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProductSettings.ProdComPortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdBaudrate() As String
            Get
                If Me.IsProdBaudrateNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProductSettings.ProdBaudrateColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProductSettings.ProdBaudrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdParity() As String
            Get
                If Me.IsProdParityNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProductSettings.ProdParityColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProductSettings.ProdParityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdDataBits() As String
            Get
                If Me.IsProdDataBitsNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProductSettings.ProdDataBitsColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProductSettings.ProdDataBitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdStopBits() As String
            Get
                If Me.IsProdStopBitsNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProductSettings.ProdStopBitsColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProductSettings.ProdStopBitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProdCalDue() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProductSettings.ProdCalDueColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProdCalDue' in table 'ProductSettings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductSettings.ProdCalDueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdModelNull() As Boolean
            Return Me.IsNull(Me.tableProductSettings.ProdModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdModelNull()
            Me(Me.tableProductSettings.ProdModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdScaleNull() As Boolean
            Return Me.IsNull(Me.tableProductSettings.ProdScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdScaleNull()
            Me(Me.tableProductSettings.ProdScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdTagNull() As Boolean
            Return Me.IsNull(Me.tableProductSettings.ProdTagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdTagNull()
            Me(Me.tableProductSettings.ProdTagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdSrNoNull() As Boolean
            Return Me.IsNull(Me.tableProductSettings.ProdSrNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdSrNoNull()
            Me(Me.tableProductSettings.ProdSrNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdLocationNull() As Boolean
            Return Me.IsNull(Me.tableProductSettings.ProdLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdLocationNull()
            Me(Me.tableProductSettings.ProdLocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdDefaultUsrIDNull() As Boolean
            Return Me.IsNull(Me.tableProductSettings.ProdDefaultUsrIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdDefaultUsrIDNull()
            Me(Me.tableProductSettings.ProdDefaultUsrIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdComPortNull() As Boolean
            Return Me.IsNull(Me.tableProductSettings.ProdComPortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdComPortNull()
            Me(Me.tableProductSettings.ProdComPortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdBaudrateNull() As Boolean
            Return Me.IsNull(Me.tableProductSettings.ProdBaudrateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdBaudrateNull()
            Me(Me.tableProductSettings.ProdBaudrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdParityNull() As Boolean
            Return Me.IsNull(Me.tableProductSettings.ProdParityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdParityNull()
            Me(Me.tableProductSettings.ProdParityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdDataBitsNull() As Boolean
            Return Me.IsNull(Me.tableProductSettings.ProdDataBitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdDataBitsNull()
            Me(Me.tableProductSettings.ProdDataBitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdStopBitsNull() As Boolean
            Return Me.IsNull(Me.tableProductSettings.ProdStopBitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdStopBitsNull()
            Me(Me.tableProductSettings.ProdStopBitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProdCalDueNull() As Boolean
            Return Me.IsNull(Me.tableProductSettings.ProdCalDueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProdCalDueNull()
            Me(Me.tableProductSettings.ProdCalDueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class UserInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableUserInfo As UserInfoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUserInfo = CType(Me.Table,UserInfoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsrID() As Integer
            Get
                Return CType(Me(Me.tableUserInfo.UsrIDColumn),Integer)
            End Get
            Set
                Me(Me.tableUserInfo.UsrIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsrName() As String
            Get
                If Me.IsUsrNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableUserInfo.UsrNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableUserInfo.UsrNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsrPassword() As String
            Get
                If Me.IsUsrPasswordNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableUserInfo.UsrPasswordColumn),String)
                End If
            End Get
            Set
                Me(Me.tableUserInfo.UsrPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsrOperator() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUserInfo.UsrOperatorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UsrOperator' in table 'UserInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUserInfo.UsrOperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsrReviewer() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUserInfo.UsrReviewerColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UsrReviewer' in table 'UserInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUserInfo.UsrReviewerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsrAdmin() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUserInfo.UsrAdminColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UsrAdmin' in table 'UserInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUserInfo.UsrAdminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsrFailedlAtempts() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableUserInfo.UsrFailedlAtemptsColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UsrFailedlAtempts' in table 'UserInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUserInfo.UsrFailedlAtemptsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsrPasswordChange() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUserInfo.UsrPasswordChangeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UsrPasswordChange' in table 'UserInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUserInfo.UsrPasswordChangeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserFullName() As String
            Get
                Try 
                    Return CType(Me(Me.tableUserInfo.UserFullNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserFullName' in table 'UserInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUserInfo.UserFullNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserLocation() As String
            Get
                If Me.IsUserLocationNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableUserInfo.UserLocationColumn),String)
                End If
            End Get
            Set
                Me(Me.tableUserInfo.UserLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserHint() As String
            Get
                If Me.IsUserHintNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableUserInfo.UserHintColumn),String)
                End If
            End Get
            Set
                Me(Me.tableUserInfo.UserHintColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserAnswer() As String
            Get
                If Me.IsUserAnswerNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableUserInfo.UserAnswerColumn),String)
                End If
            End Get
            Set
                Me(Me.tableUserInfo.UserAnswerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserChangePassword() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUserInfo.UserChangePasswordColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserChangePassword' in table 'UserInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUserInfo.UserChangePasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserPasswordExpiry() As String
            Get
                If Me.IsUserPasswordExpiryNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableUserInfo.UserPasswordExpiryColumn),String)
                End If
            End Get
            Set
                Me(Me.tableUserInfo.UserPasswordExpiryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserMinimumChar() As String
            Get
                If Me.IsUserMinimumCharNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableUserInfo.UserMinimumCharColumn),String)
                End If
            End Get
            Set
                Me(Me.tableUserInfo.UserMinimumCharColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserLogoutTime() As String
            Get
                If Me.IsUserLogoutTimeNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableUserInfo.UserLogoutTimeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableUserInfo.UserLogoutTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsrNameNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UsrNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsrNameNull()
            Me(Me.tableUserInfo.UsrNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsrPasswordNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UsrPasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsrPasswordNull()
            Me(Me.tableUserInfo.UsrPasswordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsrOperatorNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UsrOperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsrOperatorNull()
            Me(Me.tableUserInfo.UsrOperatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsrReviewerNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UsrReviewerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsrReviewerNull()
            Me(Me.tableUserInfo.UsrReviewerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsrAdminNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UsrAdminColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsrAdminNull()
            Me(Me.tableUserInfo.UsrAdminColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsrFailedlAtemptsNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UsrFailedlAtemptsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsrFailedlAtemptsNull()
            Me(Me.tableUserInfo.UsrFailedlAtemptsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsrPasswordChangeNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UsrPasswordChangeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsrPasswordChangeNull()
            Me(Me.tableUserInfo.UsrPasswordChangeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserFullNameNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UserFullNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserFullNameNull()
            Me(Me.tableUserInfo.UserFullNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserLocationNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UserLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserLocationNull()
            Me(Me.tableUserInfo.UserLocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserHintNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UserHintColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserHintNull()
            Me(Me.tableUserInfo.UserHintColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserAnswerNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UserAnswerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserAnswerNull()
            Me(Me.tableUserInfo.UserAnswerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserChangePasswordNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UserChangePasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserChangePasswordNull()
            Me(Me.tableUserInfo.UserChangePasswordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserPasswordExpiryNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UserPasswordExpiryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserPasswordExpiryNull()
            Me(Me.tableUserInfo.UserPasswordExpiryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserMinimumCharNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UserMinimumCharColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserMinimumCharNull()
            Me(Me.tableUserInfo.UserMinimumCharColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserLogoutTimeNull() As Boolean
            Return Me.IsNull(Me.tableUserInfo.UserLogoutTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserLogoutTimeNull()
            Me(Me.tableUserInfo.UserLogoutTimeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class EventsTrailRow
        Inherits Global.System.Data.DataRow
        
        Private tableEventsTrail As EventsTrailDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEventsTrail = CType(Me.Table,EventsTrailDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EventId() As Integer
            Get
                Return CType(Me(Me.tableEventsTrail.EventIdColumn),Integer)
            End Get
            Set
                Me(Me.tableEventsTrail.EventIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EventName() As String
            Get
                If Me.IsEventNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableEventsTrail.EventNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableEventsTrail.EventNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EventTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEventsTrail.EventTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EventTime' in table 'EventsTrail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEventsTrail.EventTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EventOwner() As String
            Get
                If Me.IsEventOwnerNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableEventsTrail.EventOwnerColumn),String)
                End If
            End Get
            Set
                Me(Me.tableEventsTrail.EventOwnerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EventComment() As String
            Get
                If Me.IsEventCommentNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableEventsTrail.EventCommentColumn),String)
                End If
            End Get
            Set
                Me(Me.tableEventsTrail.EventCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEventNameNull() As Boolean
            Return Me.IsNull(Me.tableEventsTrail.EventNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEventNameNull()
            Me(Me.tableEventsTrail.EventNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEventTimeNull() As Boolean
            Return Me.IsNull(Me.tableEventsTrail.EventTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEventTimeNull()
            Me(Me.tableEventsTrail.EventTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEventOwnerNull() As Boolean
            Return Me.IsNull(Me.tableEventsTrail.EventOwnerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEventOwnerNull()
            Me(Me.tableEventsTrail.EventOwnerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEventCommentNull() As Boolean
            Return Me.IsNull(Me.tableEventsTrail.EventCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEventCommentNull()
            Me(Me.tableEventsTrail.EventCommentColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SettingsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSettings As SettingsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSettings = CType(Me.Table,SettingsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoBackTime() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSettings.AutoBackTimeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoBackTime' in table 'Settings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSettings.AutoBackTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BackupPath() As String
            Get
                If Me.IsBackupPathNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableSettings.BackupPathColumn),String)
                End If
            End Get
            Set
                Me(Me.tableSettings.BackupPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastBackup() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSettings.LastBackupColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastBackup' in table 'Settings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSettings.LastBackupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutoBackTimeNull() As Boolean
            Return Me.IsNull(Me.tableSettings.AutoBackTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutoBackTimeNull()
            Me(Me.tableSettings.AutoBackTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBackupPathNull() As Boolean
            Return Me.IsNull(Me.tableSettings.BackupPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBackupPathNull()
            Me(Me.tableSettings.BackupPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastBackupNull() As Boolean
            Return Me.IsNull(Me.tableSettings.LastBackupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastBackupNull()
            Me(Me.tableSettings.LastBackupColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DataRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DataRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProductSettingsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ProductSettingsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProductSettingsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProductSettingsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UserInfoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As UserInfoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As UserInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As UserInfoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EventsTrailRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EventsTrailRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As EventsTrailRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As EventsTrailRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SettingsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SettingsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SettingsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SettingsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class

Namespace DataSet1TableAdapters
    
    '''<summary>
    '''Base of the TableAdapters below: each reads and writes one table of Data.mdb, the SQLite database
    '''in the working folder, through Mono.Data.Sqlite and the connection string of My.Settings.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public MustInherit Class SqliteTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private ReadOnly tableName As String
        
        Private ReadOnly keyColumn As String
        
        Private _clearBeforeFill As Boolean = true
        
        Protected Sub New(ByVal tableName As String, ByVal keyColumn As String)
            MyBase.New
            Me.tableName = tableName
            Me.keyColumn = keyColumn
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Function OpenConnection() As Global.Mono.Data.Sqlite.SqliteConnection
            Dim connection As New Global.Mono.Data.Sqlite.SqliteConnection(Global.LanteLin.My.MySettings.Default.DataConnectionString)
            connection.Open
            Return connection
        End Function
        
        Private Function NewCommand(ByVal connection As Global.Mono.Data.Sqlite.SqliteConnection, ByVal commandText As String, ByVal sourceColumns As Global.System.Collections.Generic.IEnumerable(Of String)) As Global.Mono.Data.Sqlite.SqliteCommand
            Dim command As New Global.Mono.Data.Sqlite.SqliteCommand(commandText, connection)
            For Each sourceColumn As String In sourceColumns
                Dim parameter As New Global.Mono.Data.Sqlite.SqliteParameter()
                parameter.SourceColumn = sourceColumn
                If (sourceColumn = Me.keyColumn) Then
                    parameter.SourceVersion = Global.System.Data.DataRowVersion.Original
                End If
                command.Parameters.Add(parameter)
            Next
            Return command
        End Function
        
        Protected Function FillTable(ByVal dataTable As Global.System.Data.DataTable) As Integer
            If (Me._clearBeforeFill = true) Then
                dataTable.Clear
            End If
            Using connection As Global.Mono.Data.Sqlite.SqliteConnection = Me.OpenConnection, adapter As New Global.Mono.Data.Sqlite.SqliteDataAdapter("SELECT * FROM [" & Me.tableName & "] ORDER BY [" & Me.keyColumn & "]", connection)
                Return adapter.Fill(dataTable)
            End Using
        End Function
        
        '''<summary>
        '''Writes the added, changed and deleted rows: each row is found by its key, which the database numbers.
        '''</summary>
        Protected Function UpdateRows(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            If (dataRows.Length = 0) Then
                Return 0
            End If
            Dim columns As New Global.System.Collections.Generic.List(Of String)()
            For Each column As Global.System.Data.DataColumn In dataRows(0).Table.Columns
                If (column.ColumnName <> Me.keyColumn) Then
                    columns.Add(column.ColumnName)
                End If
            Next
            Dim keyOnly() As String = New String() {Me.keyColumn}
            Using connection As Global.Mono.Data.Sqlite.SqliteConnection = Me.OpenConnection, adapter As New Global.Mono.Data.Sqlite.SqliteDataAdapter()
                adapter.InsertCommand = Me.NewCommand(connection, "INSERT INTO [" & Me.tableName & "] ([" & String.Join("], [", columns) & "]) VALUES (" & String.Join(", ", columns.ConvertAll(Function(c) "?")) & ")", columns)
                adapter.UpdateCommand = Me.NewCommand(connection, "UPDATE [" & Me.tableName & "] SET [" & String.Join("] = ?, [", columns) & "] = ? WHERE [" & Me.keyColumn & "] = ?", Global.System.Linq.Enumerable.Concat(columns, keyOnly))
                adapter.DeleteCommand = Me.NewCommand(connection, "DELETE FROM [" & Me.tableName & "] WHERE [" & Me.keyColumn & "] = ?", keyOnly)
                Return adapter.Update(dataRows)
            End Using
        End Function
        
        Public Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.UpdateRows(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        Protected Function Execute(ByVal commandText As String, ByVal ParamArray values() As Object) As Integer
            Using connection As Global.Mono.Data.Sqlite.SqliteConnection = Me.OpenConnection, command As New Global.Mono.Data.Sqlite.SqliteCommand(commandText, connection)
                For Each value As Object In values
                    command.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter() With {.Value = If(value, Global.System.DBNull.Value)})
                Next
                Return command.ExecuteNonQuery
            End Using
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class DataTableAdapter
        Inherits SqliteTableAdapter
        
        Public Sub New()
            MyBase.New("Data", "RecordID")
        End Sub
        
        Public Overridable Function Fill(ByVal dataTable As DataSet1.DataDataTable) As Integer
            Return Me.FillTable(dataTable)
        End Function
        
        Public Overridable Function Insert(ByVal TestName As String, ByVal UserName As String, ByVal ProdModel As String, ByVal ProdSrNo As String, ByVal ProdLocation As String, ByVal BatchNo As String, ByVal DateTime As Date, ByVal JobRef As String, ByVal ProdTag As String, ByVal ReadingBrix As String, ByVal ReadingNd As String, ByVal SampleName As String, ByVal SelectedScale As String, ByVal Temp As String, ByVal UserScaleName As String, ByVal ReadingUserScale As String, ByVal Accept As String) As Integer
            Return Me.Execute("INSERT INTO [Data] ([TestName], [UserName], [ProdModel], [ProdSrNo], [ProdLocation], [BatchNo], [DateTime], [JobRef], [ProdTag], [ReadingBrix], [ReadingNd], [SampleName], [SelectedScale], [Temp], [UserScaleName], [ReadingUserScale], [Accept]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", TestName, UserName, ProdModel, ProdSrNo, ProdLocation, BatchNo, DateTime, JobRef, ProdTag, ReadingBrix, ReadingNd, SampleName, SelectedScale, Temp, UserScaleName, ReadingUserScale, Accept)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ProductSettingsTableAdapter
        Inherits SqliteTableAdapter
        
        Public Sub New()
            MyBase.New("ProductSettings", "ProdID")
        End Sub
        
        Public Overridable Function Fill(ByVal dataTable As DataSet1.ProductSettingsDataTable) As Integer
            Return Me.FillTable(dataTable)
        End Function
        
        Public Overridable Overloads Function Update(ByVal dataTable As DataSet1.ProductSettingsDataTable) As Integer
            Return Me.UpdateRows(dataTable.Select("", "", Global.System.Data.DataViewRowState.CurrentRows Or Global.System.Data.DataViewRowState.Deleted))
        End Function
        
        '''<summary>
        '''Deletes the instrument by its ProdID; the other original values are passed as the callers have them.
        '''</summary>
        Public Overridable Function Delete(ByVal Original_ProdID As Integer, ByVal Original_ProdModel As Object, ByVal Original_ProdScale As Object, ByVal Original_ProdTag As Object, ByVal Original_ProdSrNo As Object, ByVal Original_ProdLocation As Object, ByVal Original_ProdDefaultUsrID As Object, ByVal Original_ProdComPort As Object, ByVal Original_ProdBaudrate As Object, ByVal Original_ProdParity As Object, ByVal Original_ProdDataBits As Object, ByVal Original_ProdStopBits As Object, ByVal Original_ProdCalDue As Object) As Integer
            Return Me.Execute("DELETE FROM [ProductSettings] WHERE [ProdID] = ?", Original_ProdID)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UserInfoTableAdapter
        Inherits SqliteTableAdapter
        
        Public Sub New()
            MyBase.New("UserInfo", "UsrID")
        End Sub
        
        Public Overridable Function Fill(ByVal dataTable As DataSet1.UserInfoDataTable) As Integer
            Return Me.FillTable(dataTable)
        End Function
        
        Public Overridable Overloads Function Update(ByVal dataTable As DataSet1.UserInfoDataTable) As Integer
            Return Me.UpdateRows(dataTable.Select("", "", Global.System.Data.DataViewRowState.CurrentRows Or Global.System.Data.DataViewRowState.Deleted))
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EventsTrailTableAdapter
        Inherits SqliteTableAdapter
        
        Public Sub New()
            MyBase.New("EventsTrail", "EventId")
        End Sub
        
        Public Overridable Function Fill(ByVal dataTable As DataSet1.EventsTrailDataTable) As Integer
            Return Me.FillTable(dataTable)
        End Function
        
        Public Overridable Function Insert(ByVal EventName As String, ByVal EventTime As Date, ByVal EventOwner As String, ByVal EventComment As String) As Integer
            Return Me.Execute("INSERT INTO [EventsTrail] ([EventName], [EventTime], [EventOwner], [EventComment]) VALUES (?, ?, ?, ?)", EventName, EventTime, EventOwner, EventComment)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data. Settings has no key: its
    '''rows are read in the order they were written, so the last row holds the settings in force.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SettingsTableAdapter
        Inherits SqliteTableAdapter
        
        Public Sub New()
            MyBase.New("Settings", "rowid")
        End Sub
        
        Public Overridable Function Fill(ByVal dataTable As DataSet1.SettingsDataTable) As Integer
            Return Me.FillTable(dataTable)
        End Function
        
        Public Overridable Function Insert(ByVal AutoBackTime As Short, ByVal BackupPath As String, ByVal LastBackup As Date) As Integer
            Return Me.Execute("INSERT INTO [Settings] ([AutoBackTime], [BackupPath], [LastBackup]) VALUES (?, ?, ?)", AutoBackTime, BackupPath, LastBackup)
        End Function
    End Class
End Namespace
