Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("PJ_DS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class PJ_DS
    Inherits Global.System.Data.DataSet
    
    Private tablePJ_Comment As PJ_CommentDataTable
    
    Private tablePJ_Error As PJ_ErrorDataTable
    
    Private tablePJ_ErrorType As PJ_ErrorTypeDataTable
    
    Private tablePJ_Project As PJ_ProjectDataTable
    
    Private tablePJ_Prog As PJ_ProgDataTable
    
    Private tablePJ_StateLog As PJ_StateLogDataTable
    
    Private tableFind As FindDataTable
    
    Private relationFK_PJ_Comment_PJ_Error As Global.System.Data.DataRelation
    
    Private relationFK_PJ_Error_PJ_ErrorType As Global.System.Data.DataRelation
    
    Private relationFK_PJ_Error_PJ_Project As Global.System.Data.DataRelation
    
    Private relationFK_PJ_Error_PJ_Programmer As Global.System.Data.DataRelation
    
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
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("PJ_Comment")) Is Nothing) Then
                MyBase.Tables.Add(New PJ_CommentDataTable(ds.Tables("PJ_Comment")))
            End If
            If (Not (ds.Tables("PJ_Error")) Is Nothing) Then
                MyBase.Tables.Add(New PJ_ErrorDataTable(ds.Tables("PJ_Error")))
            End If
            If (Not (ds.Tables("PJ_ErrorType")) Is Nothing) Then
                MyBase.Tables.Add(New PJ_ErrorTypeDataTable(ds.Tables("PJ_ErrorType")))
            End If
            If (Not (ds.Tables("PJ_Project")) Is Nothing) Then
                MyBase.Tables.Add(New PJ_ProjectDataTable(ds.Tables("PJ_Project")))
            End If
            If (Not (ds.Tables("PJ_Prog")) Is Nothing) Then
                MyBase.Tables.Add(New PJ_ProgDataTable(ds.Tables("PJ_Prog")))
            End If
            If (Not (ds.Tables("PJ_StateLog")) Is Nothing) Then
                MyBase.Tables.Add(New PJ_StateLogDataTable(ds.Tables("PJ_StateLog")))
            End If
            If (Not (ds.Tables("Find")) Is Nothing) Then
                MyBase.Tables.Add(New FindDataTable(ds.Tables("Find")))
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
    Public ReadOnly Property PJ_Comment() As PJ_CommentDataTable
        Get
            Return Me.tablePJ_Comment
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PJ_Error() As PJ_ErrorDataTable
        Get
            Return Me.tablePJ_Error
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PJ_ErrorType() As PJ_ErrorTypeDataTable
        Get
            Return Me.tablePJ_ErrorType
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PJ_Project() As PJ_ProjectDataTable
        Get
            Return Me.tablePJ_Project
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PJ_Prog() As PJ_ProgDataTable
        Get
            Return Me.tablePJ_Prog
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PJ_StateLog() As PJ_StateLogDataTable
        Get
            Return Me.tablePJ_StateLog
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Find() As FindDataTable
        Get
            Return Me.tableFind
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
        Dim cln As PJ_DS = CType(MyBase.Clone,PJ_DS)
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
            If (Not (ds.Tables("PJ_Comment")) Is Nothing) Then
                MyBase.Tables.Add(New PJ_CommentDataTable(ds.Tables("PJ_Comment")))
            End If
            If (Not (ds.Tables("PJ_Error")) Is Nothing) Then
                MyBase.Tables.Add(New PJ_ErrorDataTable(ds.Tables("PJ_Error")))
            End If
            If (Not (ds.Tables("PJ_ErrorType")) Is Nothing) Then
                MyBase.Tables.Add(New PJ_ErrorTypeDataTable(ds.Tables("PJ_ErrorType")))
            End If
            If (Not (ds.Tables("PJ_Project")) Is Nothing) Then
                MyBase.Tables.Add(New PJ_ProjectDataTable(ds.Tables("PJ_Project")))
            End If
            If (Not (ds.Tables("PJ_Prog")) Is Nothing) Then
                MyBase.Tables.Add(New PJ_ProgDataTable(ds.Tables("PJ_Prog")))
            End If
            If (Not (ds.Tables("PJ_StateLog")) Is Nothing) Then
                MyBase.Tables.Add(New PJ_StateLogDataTable(ds.Tables("PJ_StateLog")))
            End If
            If (Not (ds.Tables("Find")) Is Nothing) Then
                MyBase.Tables.Add(New FindDataTable(ds.Tables("Find")))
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
        Me.tablePJ_Comment = CType(MyBase.Tables("PJ_Comment"),PJ_CommentDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePJ_Comment) Is Nothing) Then
                Me.tablePJ_Comment.InitVars
            End If
        End If
        Me.tablePJ_Error = CType(MyBase.Tables("PJ_Error"),PJ_ErrorDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePJ_Error) Is Nothing) Then
                Me.tablePJ_Error.InitVars
            End If
        End If
        Me.tablePJ_ErrorType = CType(MyBase.Tables("PJ_ErrorType"),PJ_ErrorTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePJ_ErrorType) Is Nothing) Then
                Me.tablePJ_ErrorType.InitVars
            End If
        End If
        Me.tablePJ_Project = CType(MyBase.Tables("PJ_Project"),PJ_ProjectDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePJ_Project) Is Nothing) Then
                Me.tablePJ_Project.InitVars
            End If
        End If
        Me.tablePJ_Prog = CType(MyBase.Tables("PJ_Prog"),PJ_ProgDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePJ_Prog) Is Nothing) Then
                Me.tablePJ_Prog.InitVars
            End If
        End If
        Me.tablePJ_StateLog = CType(MyBase.Tables("PJ_StateLog"),PJ_StateLogDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePJ_StateLog) Is Nothing) Then
                Me.tablePJ_StateLog.InitVars
            End If
        End If
        Me.tableFind = CType(MyBase.Tables("Find"),FindDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFind) Is Nothing) Then
                Me.tableFind.InitVars
            End If
        End If
        Me.relationFK_PJ_Comment_PJ_Error = Me.Relations("FK_PJ_Comment_PJ_Error")
        Me.relationFK_PJ_Error_PJ_ErrorType = Me.Relations("FK_PJ_Error_PJ_ErrorType")
        Me.relationFK_PJ_Error_PJ_Project = Me.Relations("FK_PJ_Error_PJ_Project")
        Me.relationFK_PJ_Error_PJ_Programmer = Me.Relations("FK_PJ_Error_PJ_Programmer")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "PJ_DS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/PJ_DS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePJ_Comment = New PJ_CommentDataTable()
        MyBase.Tables.Add(Me.tablePJ_Comment)
        Me.tablePJ_Error = New PJ_ErrorDataTable()
        MyBase.Tables.Add(Me.tablePJ_Error)
        Me.tablePJ_ErrorType = New PJ_ErrorTypeDataTable()
        MyBase.Tables.Add(Me.tablePJ_ErrorType)
        Me.tablePJ_Project = New PJ_ProjectDataTable()
        MyBase.Tables.Add(Me.tablePJ_Project)
        Me.tablePJ_Prog = New PJ_ProgDataTable()
        MyBase.Tables.Add(Me.tablePJ_Prog)
        Me.tablePJ_StateLog = New PJ_StateLogDataTable()
        MyBase.Tables.Add(Me.tablePJ_StateLog)
        Me.tableFind = New FindDataTable()
        MyBase.Tables.Add(Me.tableFind)
        Me.relationFK_PJ_Comment_PJ_Error = New Global.System.Data.DataRelation("FK_PJ_Comment_PJ_Error", New Global.System.Data.DataColumn() {Me.tablePJ_Error.iColumn}, New Global.System.Data.DataColumn() {Me.tablePJ_Comment.ToErrorColumn}, false)
        Me.Relations.Add(Me.relationFK_PJ_Comment_PJ_Error)
        Me.relationFK_PJ_Error_PJ_ErrorType = New Global.System.Data.DataRelation("FK_PJ_Error_PJ_ErrorType", New Global.System.Data.DataColumn() {Me.tablePJ_ErrorType.iColumn}, New Global.System.Data.DataColumn() {Me.tablePJ_Error.ToErrorTypeColumn}, false)
        Me.Relations.Add(Me.relationFK_PJ_Error_PJ_ErrorType)
        Me.relationFK_PJ_Error_PJ_Project = New Global.System.Data.DataRelation("FK_PJ_Error_PJ_Project", New Global.System.Data.DataColumn() {Me.tablePJ_Project.iColumn}, New Global.System.Data.DataColumn() {Me.tablePJ_Error.ToProjectColumn}, false)
        Me.Relations.Add(Me.relationFK_PJ_Error_PJ_Project)
        Me.relationFK_PJ_Error_PJ_Programmer = New Global.System.Data.DataRelation("FK_PJ_Error_PJ_Programmer", New Global.System.Data.DataColumn() {Me.tablePJ_Prog.iColumn}, New Global.System.Data.DataColumn() {Me.tablePJ_Error.ToProgrammerColumn}, false)
        Me.Relations.Add(Me.relationFK_PJ_Error_PJ_Programmer)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePJ_Comment() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePJ_Error() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePJ_ErrorType() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePJ_Project() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePJ_Prog() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePJ_StateLog() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFind() As Boolean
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
        Dim ds As PJ_DS = New PJ_DS()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub PJ_CommentRowChangeEventHandler(ByVal sender As Object, ByVal e As PJ_CommentRowChangeEvent)
    
    Public Delegate Sub PJ_ErrorRowChangeEventHandler(ByVal sender As Object, ByVal e As PJ_ErrorRowChangeEvent)
    
    Public Delegate Sub PJ_ErrorTypeRowChangeEventHandler(ByVal sender As Object, ByVal e As PJ_ErrorTypeRowChangeEvent)
    
    Public Delegate Sub PJ_ProjectRowChangeEventHandler(ByVal sender As Object, ByVal e As PJ_ProjectRowChangeEvent)
    
    Public Delegate Sub PJ_ProgRowChangeEventHandler(ByVal sender As Object, ByVal e As PJ_ProgRowChangeEvent)
    
    Public Delegate Sub PJ_StateLogRowChangeEventHandler(ByVal sender As Object, ByVal e As PJ_StateLogRowChangeEvent)
    
    Public Delegate Sub FindRowChangeEventHandler(ByVal sender As Object, ByVal e As FindRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class PJ_CommentDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columni As Global.System.Data.DataColumn
        
        Private columnToError As Global.System.Data.DataColumn
        
        Private columnPrgURLComment As Global.System.Data.DataColumn
        
        Private columnPrgDirectComment As Global.System.Data.DataColumn
        
        Private columnPrgSignature As Global.System.Data.DataColumn
        
        Private columnPrgDate As Global.System.Data.DataColumn
        
        Private columnAttachFile As Global.System.Data.DataColumn
        
        Private columnAttachName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PJ_Comment"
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
        Public ReadOnly Property iColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ToErrorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToError
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrgURLCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrgURLComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrgDirectCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrgDirectComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrgSignatureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrgSignature
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrgDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrgDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AttachFileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttachFile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AttachNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttachName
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PJ_CommentRow
            Get
                Return CType(Me.Rows(index),PJ_CommentRow)
            End Get
        End Property
        
        Public Event PJ_CommentRowChanging As PJ_CommentRowChangeEventHandler
        
        Public Event PJ_CommentRowChanged As PJ_CommentRowChangeEventHandler
        
        Public Event PJ_CommentRowDeleting As PJ_CommentRowChangeEventHandler
        
        Public Event PJ_CommentRowDeleted As PJ_CommentRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPJ_CommentRow(ByVal row As PJ_CommentRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPJ_CommentRow(ByVal parentPJ_ErrorRowByFK_PJ_Comment_PJ_Error As PJ_ErrorRow, ByVal PrgURLComment As String, ByVal PrgDirectComment As String, ByVal PrgSignature As String, ByVal PrgDate As Date, ByVal AttachFile() As Byte, ByVal AttachName As String) As PJ_CommentRow
            Dim rowPJ_CommentRow As PJ_CommentRow = CType(Me.NewRow,PJ_CommentRow)
            rowPJ_CommentRow.ItemArray = New Object() {Nothing, parentPJ_ErrorRowByFK_PJ_Comment_PJ_Error(1), PrgURLComment, PrgDirectComment, PrgSignature, PrgDate, AttachFile, AttachName}
            Me.Rows.Add(rowPJ_CommentRow)
            Return rowPJ_CommentRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByi(ByVal i As Integer) As PJ_CommentRow
            Return CType(Me.Rows.Find(New Object() {i}),PJ_CommentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PJ_CommentDataTable = CType(MyBase.Clone,PJ_CommentDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PJ_CommentDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columni = MyBase.Columns("i")
            Me.columnToError = MyBase.Columns("ToError")
            Me.columnPrgURLComment = MyBase.Columns("PrgURLComment")
            Me.columnPrgDirectComment = MyBase.Columns("PrgDirectComment")
            Me.columnPrgSignature = MyBase.Columns("PrgSignature")
            Me.columnPrgDate = MyBase.Columns("PrgDate")
            Me.columnAttachFile = MyBase.Columns("AttachFile")
            Me.columnAttachName = MyBase.Columns("AttachName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columni = New Global.System.Data.DataColumn("i", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni)
            Me.columnToError = New Global.System.Data.DataColumn("ToError", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToError)
            Me.columnPrgURLComment = New Global.System.Data.DataColumn("PrgURLComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrgURLComment)
            Me.columnPrgDirectComment = New Global.System.Data.DataColumn("PrgDirectComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrgDirectComment)
            Me.columnPrgSignature = New Global.System.Data.DataColumn("PrgSignature", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrgSignature)
            Me.columnPrgDate = New Global.System.Data.DataColumn("PrgDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrgDate)
            Me.columnAttachFile = New Global.System.Data.DataColumn("AttachFile", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttachFile)
            Me.columnAttachName = New Global.System.Data.DataColumn("AttachName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttachName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columni}, true))
            Me.columni.AutoIncrement = true
            Me.columni.AllowDBNull = false
            Me.columni.ReadOnly = true
            Me.columni.Unique = true
            Me.columnPrgURLComment.MaxLength = 300
            Me.columnPrgDirectComment.MaxLength = 2147483647
            Me.columnPrgSignature.MaxLength = 50
            Me.columnAttachName.MaxLength = 300
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPJ_CommentRow() As PJ_CommentRow
            Return CType(Me.NewRow,PJ_CommentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PJ_CommentRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PJ_CommentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PJ_CommentRowChanged(Me, New PJ_CommentRowChangeEvent(CType(e.Row,PJ_CommentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PJ_CommentRowChanging(Me, New PJ_CommentRowChangeEvent(CType(e.Row,PJ_CommentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PJ_CommentRowDeleted(Me, New PJ_CommentRowChangeEvent(CType(e.Row,PJ_CommentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PJ_CommentRowDeleting(Me, New PJ_CommentRowChangeEvent(CType(e.Row,PJ_CommentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePJ_CommentRow(ByVal row As PJ_CommentRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PJ_DS = New PJ_DS()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "PJ_CommentDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class PJ_ErrorDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnTesterDirectComment As Global.System.Data.DataColumn
        
        Private columni As Global.System.Data.DataColumn
        
        Private columnToErrorType As Global.System.Data.DataColumn
        
        Private columnToProject As Global.System.Data.DataColumn
        
        Private columnToProgrammer As Global.System.Data.DataColumn
        
        Private columnCreateSignature As Global.System.Data.DataColumn
        
        Private columnCreateDate As Global.System.Data.DataColumn
        
        Private columnIsCommentsPresent As Global.System.Data.DataColumn
        
        Private columnErrorIcon As Global.System.Data.DataColumn
        
        Private columnProgrammerIcon As Global.System.Data.DataColumn
        
        Private columnProjectIcon As Global.System.Data.DataColumn
        
        Private columnCommentIcon As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PJ_Error"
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
        Public ReadOnly Property TesterDirectCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTesterDirectComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property iColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ToErrorTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToErrorType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ToProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToProject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ToProgrammerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToProgrammer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreateSignatureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateSignature
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsCommentsPresentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsCommentsPresent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ErrorIconColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErrorIcon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProgrammerIconColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProgrammerIcon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectIconColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectIcon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommentIconColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommentIcon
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PJ_ErrorRow
            Get
                Return CType(Me.Rows(index),PJ_ErrorRow)
            End Get
        End Property
        
        Public Event PJ_ErrorRowChanging As PJ_ErrorRowChangeEventHandler
        
        Public Event PJ_ErrorRowChanged As PJ_ErrorRowChangeEventHandler
        
        Public Event PJ_ErrorRowDeleting As PJ_ErrorRowChangeEventHandler
        
        Public Event PJ_ErrorRowDeleted As PJ_ErrorRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPJ_ErrorRow(ByVal row As PJ_ErrorRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPJ_ErrorRow(ByVal TesterDirectComment As String, ByVal parentPJ_ErrorTypeRowByFK_PJ_Error_PJ_ErrorType As PJ_ErrorTypeRow, ByVal parentPJ_ProjectRowByFK_PJ_Error_PJ_Project As PJ_ProjectRow, ByVal parentPJ_ProgRowByFK_PJ_Error_PJ_Programmer As PJ_ProgRow, ByVal CreateSignature As String, ByVal CreateDate As Date, ByVal IsCommentsPresent As Integer, ByVal ErrorIcon() As Byte, ByVal ProgrammerIcon() As Byte, ByVal ProjectIcon() As Byte, ByVal CommentIcon() As Byte) As PJ_ErrorRow
            Dim rowPJ_ErrorRow As PJ_ErrorRow = CType(Me.NewRow,PJ_ErrorRow)
            rowPJ_ErrorRow.ItemArray = New Object() {TesterDirectComment, Nothing, parentPJ_ErrorTypeRowByFK_PJ_Error_PJ_ErrorType(0), parentPJ_ProjectRowByFK_PJ_Error_PJ_Project(0), parentPJ_ProgRowByFK_PJ_Error_PJ_Programmer(0), CreateSignature, CreateDate, IsCommentsPresent, ErrorIcon, ProgrammerIcon, ProjectIcon, CommentIcon}
            Me.Rows.Add(rowPJ_ErrorRow)
            Return rowPJ_ErrorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByi(ByVal i As Integer) As PJ_ErrorRow
            Return CType(Me.Rows.Find(New Object() {i}),PJ_ErrorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PJ_ErrorDataTable = CType(MyBase.Clone,PJ_ErrorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PJ_ErrorDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTesterDirectComment = MyBase.Columns("TesterDirectComment")
            Me.columni = MyBase.Columns("i")
            Me.columnToErrorType = MyBase.Columns("ToErrorType")
            Me.columnToProject = MyBase.Columns("ToProject")
            Me.columnToProgrammer = MyBase.Columns("ToProgrammer")
            Me.columnCreateSignature = MyBase.Columns("CreateSignature")
            Me.columnCreateDate = MyBase.Columns("CreateDate")
            Me.columnIsCommentsPresent = MyBase.Columns("IsCommentsPresent")
            Me.columnErrorIcon = MyBase.Columns("ErrorIcon")
            Me.columnProgrammerIcon = MyBase.Columns("ProgrammerIcon")
            Me.columnProjectIcon = MyBase.Columns("ProjectIcon")
            Me.columnCommentIcon = MyBase.Columns("CommentIcon")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTesterDirectComment = New Global.System.Data.DataColumn("TesterDirectComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTesterDirectComment)
            Me.columni = New Global.System.Data.DataColumn("i", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni)
            Me.columnToErrorType = New Global.System.Data.DataColumn("ToErrorType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToErrorType)
            Me.columnToProject = New Global.System.Data.DataColumn("ToProject", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToProject)
            Me.columnToProgrammer = New Global.System.Data.DataColumn("ToProgrammer", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToProgrammer)
            Me.columnCreateSignature = New Global.System.Data.DataColumn("CreateSignature", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateSignature)
            Me.columnCreateDate = New Global.System.Data.DataColumn("CreateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateDate)
            Me.columnIsCommentsPresent = New Global.System.Data.DataColumn("IsCommentsPresent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsCommentsPresent)
            Me.columnErrorIcon = New Global.System.Data.DataColumn("ErrorIcon", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErrorIcon)
            Me.columnProgrammerIcon = New Global.System.Data.DataColumn("ProgrammerIcon", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProgrammerIcon)
            Me.columnProjectIcon = New Global.System.Data.DataColumn("ProjectIcon", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectIcon)
            Me.columnCommentIcon = New Global.System.Data.DataColumn("CommentIcon", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommentIcon)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columni}, true))
            Me.columnTesterDirectComment.MaxLength = 2147483647
            Me.columni.AutoIncrement = true
            Me.columni.AllowDBNull = false
            Me.columni.Unique = true
            Me.columnCreateSignature.MaxLength = 50
            Me.columnIsCommentsPresent.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPJ_ErrorRow() As PJ_ErrorRow
            Return CType(Me.NewRow,PJ_ErrorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PJ_ErrorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PJ_ErrorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PJ_ErrorRowChanged(Me, New PJ_ErrorRowChangeEvent(CType(e.Row,PJ_ErrorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PJ_ErrorRowChanging(Me, New PJ_ErrorRowChangeEvent(CType(e.Row,PJ_ErrorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PJ_ErrorRowDeleted(Me, New PJ_ErrorRowChangeEvent(CType(e.Row,PJ_ErrorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PJ_ErrorRowDeleting(Me, New PJ_ErrorRowChangeEvent(CType(e.Row,PJ_ErrorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePJ_ErrorRow(ByVal row As PJ_ErrorRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PJ_DS = New PJ_DS()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "PJ_ErrorDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class PJ_ErrorTypeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columni As Global.System.Data.DataColumn
        
        Private columnErrorName As Global.System.Data.DataColumn
        
        Private columnErrorIcon As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PJ_ErrorType"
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
        Public ReadOnly Property iColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ErrorNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErrorName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ErrorIconColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErrorIcon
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PJ_ErrorTypeRow
            Get
                Return CType(Me.Rows(index),PJ_ErrorTypeRow)
            End Get
        End Property
        
        Public Event PJ_ErrorTypeRowChanging As PJ_ErrorTypeRowChangeEventHandler
        
        Public Event PJ_ErrorTypeRowChanged As PJ_ErrorTypeRowChangeEventHandler
        
        Public Event PJ_ErrorTypeRowDeleting As PJ_ErrorTypeRowChangeEventHandler
        
        Public Event PJ_ErrorTypeRowDeleted As PJ_ErrorTypeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPJ_ErrorTypeRow(ByVal row As PJ_ErrorTypeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPJ_ErrorTypeRow(ByVal ErrorName As String, ByVal ErrorIcon() As Byte) As PJ_ErrorTypeRow
            Dim rowPJ_ErrorTypeRow As PJ_ErrorTypeRow = CType(Me.NewRow,PJ_ErrorTypeRow)
            rowPJ_ErrorTypeRow.ItemArray = New Object() {Nothing, ErrorName, ErrorIcon}
            Me.Rows.Add(rowPJ_ErrorTypeRow)
            Return rowPJ_ErrorTypeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByi(ByVal i As Integer) As PJ_ErrorTypeRow
            Return CType(Me.Rows.Find(New Object() {i}),PJ_ErrorTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PJ_ErrorTypeDataTable = CType(MyBase.Clone,PJ_ErrorTypeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PJ_ErrorTypeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columni = MyBase.Columns("i")
            Me.columnErrorName = MyBase.Columns("ErrorName")
            Me.columnErrorIcon = MyBase.Columns("ErrorIcon")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columni = New Global.System.Data.DataColumn("i", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni)
            Me.columnErrorName = New Global.System.Data.DataColumn("ErrorName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErrorName)
            Me.columnErrorIcon = New Global.System.Data.DataColumn("ErrorIcon", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErrorIcon)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columni}, true))
            Me.columni.AutoIncrement = true
            Me.columni.AllowDBNull = false
            Me.columni.ReadOnly = true
            Me.columni.Unique = true
            Me.columnErrorName.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPJ_ErrorTypeRow() As PJ_ErrorTypeRow
            Return CType(Me.NewRow,PJ_ErrorTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PJ_ErrorTypeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PJ_ErrorTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PJ_ErrorTypeRowChanged(Me, New PJ_ErrorTypeRowChangeEvent(CType(e.Row,PJ_ErrorTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PJ_ErrorTypeRowChanging(Me, New PJ_ErrorTypeRowChangeEvent(CType(e.Row,PJ_ErrorTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PJ_ErrorTypeRowDeleted(Me, New PJ_ErrorTypeRowChangeEvent(CType(e.Row,PJ_ErrorTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PJ_ErrorTypeRowDeleting(Me, New PJ_ErrorTypeRowChangeEvent(CType(e.Row,PJ_ErrorTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePJ_ErrorTypeRow(ByVal row As PJ_ErrorTypeRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PJ_DS = New PJ_DS()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "PJ_ErrorTypeDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class PJ_ProjectDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columni As Global.System.Data.DataColumn
        
        Private columnProjectName As Global.System.Data.DataColumn
        
        Private columnProjectIcon As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PJ_Project"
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
        Public ReadOnly Property iColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectIconColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectIcon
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PJ_ProjectRow
            Get
                Return CType(Me.Rows(index),PJ_ProjectRow)
            End Get
        End Property
        
        Public Event PJ_ProjectRowChanging As PJ_ProjectRowChangeEventHandler
        
        Public Event PJ_ProjectRowChanged As PJ_ProjectRowChangeEventHandler
        
        Public Event PJ_ProjectRowDeleting As PJ_ProjectRowChangeEventHandler
        
        Public Event PJ_ProjectRowDeleted As PJ_ProjectRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPJ_ProjectRow(ByVal row As PJ_ProjectRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPJ_ProjectRow(ByVal ProjectName As String, ByVal ProjectIcon() As Byte) As PJ_ProjectRow
            Dim rowPJ_ProjectRow As PJ_ProjectRow = CType(Me.NewRow,PJ_ProjectRow)
            rowPJ_ProjectRow.ItemArray = New Object() {Nothing, ProjectName, ProjectIcon}
            Me.Rows.Add(rowPJ_ProjectRow)
            Return rowPJ_ProjectRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByi(ByVal i As Integer) As PJ_ProjectRow
            Return CType(Me.Rows.Find(New Object() {i}),PJ_ProjectRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PJ_ProjectDataTable = CType(MyBase.Clone,PJ_ProjectDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PJ_ProjectDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columni = MyBase.Columns("i")
            Me.columnProjectName = MyBase.Columns("ProjectName")
            Me.columnProjectIcon = MyBase.Columns("ProjectIcon")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columni = New Global.System.Data.DataColumn("i", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni)
            Me.columnProjectName = New Global.System.Data.DataColumn("ProjectName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectName)
            Me.columnProjectIcon = New Global.System.Data.DataColumn("ProjectIcon", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectIcon)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columni}, true))
            Me.columni.AutoIncrement = true
            Me.columni.AllowDBNull = false
            Me.columni.ReadOnly = true
            Me.columni.Unique = true
            Me.columnProjectName.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPJ_ProjectRow() As PJ_ProjectRow
            Return CType(Me.NewRow,PJ_ProjectRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PJ_ProjectRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PJ_ProjectRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PJ_ProjectRowChanged(Me, New PJ_ProjectRowChangeEvent(CType(e.Row,PJ_ProjectRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PJ_ProjectRowChanging(Me, New PJ_ProjectRowChangeEvent(CType(e.Row,PJ_ProjectRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PJ_ProjectRowDeleted(Me, New PJ_ProjectRowChangeEvent(CType(e.Row,PJ_ProjectRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PJ_ProjectRowDeleting(Me, New PJ_ProjectRowChangeEvent(CType(e.Row,PJ_ProjectRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePJ_ProjectRow(ByVal row As PJ_ProjectRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PJ_DS = New PJ_DS()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "PJ_ProjectDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class PJ_ProgDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columni As Global.System.Data.DataColumn
        
        Private columnProgrammerName As Global.System.Data.DataColumn
        
        Private columnProgrammerIcon As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PJ_Prog"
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
        Public ReadOnly Property iColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProgrammerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProgrammerName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProgrammerIconColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProgrammerIcon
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PJ_ProgRow
            Get
                Return CType(Me.Rows(index),PJ_ProgRow)
            End Get
        End Property
        
        Public Event PJ_ProgRowChanging As PJ_ProgRowChangeEventHandler
        
        Public Event PJ_ProgRowChanged As PJ_ProgRowChangeEventHandler
        
        Public Event PJ_ProgRowDeleting As PJ_ProgRowChangeEventHandler
        
        Public Event PJ_ProgRowDeleted As PJ_ProgRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPJ_ProgRow(ByVal row As PJ_ProgRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPJ_ProgRow(ByVal ProgrammerName As String, ByVal ProgrammerIcon() As Byte) As PJ_ProgRow
            Dim rowPJ_ProgRow As PJ_ProgRow = CType(Me.NewRow,PJ_ProgRow)
            rowPJ_ProgRow.ItemArray = New Object() {Nothing, ProgrammerName, ProgrammerIcon}
            Me.Rows.Add(rowPJ_ProgRow)
            Return rowPJ_ProgRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByi(ByVal i As Integer) As PJ_ProgRow
            Return CType(Me.Rows.Find(New Object() {i}),PJ_ProgRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PJ_ProgDataTable = CType(MyBase.Clone,PJ_ProgDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PJ_ProgDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columni = MyBase.Columns("i")
            Me.columnProgrammerName = MyBase.Columns("ProgrammerName")
            Me.columnProgrammerIcon = MyBase.Columns("ProgrammerIcon")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columni = New Global.System.Data.DataColumn("i", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni)
            Me.columnProgrammerName = New Global.System.Data.DataColumn("ProgrammerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProgrammerName)
            Me.columnProgrammerIcon = New Global.System.Data.DataColumn("ProgrammerIcon", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProgrammerIcon)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columni}, true))
            Me.columni.AutoIncrement = true
            Me.columni.AllowDBNull = false
            Me.columni.ReadOnly = true
            Me.columni.Unique = true
            Me.columnProgrammerName.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPJ_ProgRow() As PJ_ProgRow
            Return CType(Me.NewRow,PJ_ProgRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PJ_ProgRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PJ_ProgRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PJ_ProgRowChanged(Me, New PJ_ProgRowChangeEvent(CType(e.Row,PJ_ProgRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PJ_ProgRowChanging(Me, New PJ_ProgRowChangeEvent(CType(e.Row,PJ_ProgRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PJ_ProgRowDeleted(Me, New PJ_ProgRowChangeEvent(CType(e.Row,PJ_ProgRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PJ_ProgRowDeleting(Me, New PJ_ProgRowChangeEvent(CType(e.Row,PJ_ProgRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePJ_ProgRow(ByVal row As PJ_ProgRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PJ_DS = New PJ_DS()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "PJ_ProgDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class PJ_StateLogDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columni As Global.System.Data.DataColumn
        
        Private columnToError As Global.System.Data.DataColumn
        
        Private columnStateDate As Global.System.Data.DataColumn
        
        Private columnStateSignature As Global.System.Data.DataColumn
        
        Private columnOldProg As Global.System.Data.DataColumn
        
        Private columnOldProj As Global.System.Data.DataColumn
        
        Private columnOldType As Global.System.Data.DataColumn
        
        Private columnNewProg As Global.System.Data.DataColumn
        
        Private columnNewProj As Global.System.Data.DataColumn
        
        Private columnNewType As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PJ_StateLog"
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
        Public ReadOnly Property iColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ToErrorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToError
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StateSignatureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateSignature
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OldProgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOldProg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OldProjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOldProj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OldTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOldType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewProgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewProg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewProjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewProj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewType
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PJ_StateLogRow
            Get
                Return CType(Me.Rows(index),PJ_StateLogRow)
            End Get
        End Property
        
        Public Event PJ_StateLogRowChanging As PJ_StateLogRowChangeEventHandler
        
        Public Event PJ_StateLogRowChanged As PJ_StateLogRowChangeEventHandler
        
        Public Event PJ_StateLogRowDeleting As PJ_StateLogRowChangeEventHandler
        
        Public Event PJ_StateLogRowDeleted As PJ_StateLogRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPJ_StateLogRow(ByVal row As PJ_StateLogRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPJ_StateLogRow(ByVal ToError As Integer, ByVal StateDate As Date, ByVal StateSignature As String, ByVal OldProg As Integer, ByVal OldProj As Integer, ByVal OldType As Integer, ByVal NewProg As Integer, ByVal NewProj As Integer, ByVal NewType As Integer) As PJ_StateLogRow
            Dim rowPJ_StateLogRow As PJ_StateLogRow = CType(Me.NewRow,PJ_StateLogRow)
            rowPJ_StateLogRow.ItemArray = New Object() {Nothing, ToError, StateDate, StateSignature, OldProg, OldProj, OldType, NewProg, NewProj, NewType}
            Me.Rows.Add(rowPJ_StateLogRow)
            Return rowPJ_StateLogRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByi(ByVal i As Integer) As PJ_StateLogRow
            Return CType(Me.Rows.Find(New Object() {i}),PJ_StateLogRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PJ_StateLogDataTable = CType(MyBase.Clone,PJ_StateLogDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PJ_StateLogDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columni = MyBase.Columns("i")
            Me.columnToError = MyBase.Columns("ToError")
            Me.columnStateDate = MyBase.Columns("StateDate")
            Me.columnStateSignature = MyBase.Columns("StateSignature")
            Me.columnOldProg = MyBase.Columns("OldProg")
            Me.columnOldProj = MyBase.Columns("OldProj")
            Me.columnOldType = MyBase.Columns("OldType")
            Me.columnNewProg = MyBase.Columns("NewProg")
            Me.columnNewProj = MyBase.Columns("NewProj")
            Me.columnNewType = MyBase.Columns("NewType")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columni = New Global.System.Data.DataColumn("i", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni)
            Me.columnToError = New Global.System.Data.DataColumn("ToError", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToError)
            Me.columnStateDate = New Global.System.Data.DataColumn("StateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateDate)
            Me.columnStateSignature = New Global.System.Data.DataColumn("StateSignature", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateSignature)
            Me.columnOldProg = New Global.System.Data.DataColumn("OldProg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOldProg)
            Me.columnOldProj = New Global.System.Data.DataColumn("OldProj", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOldProj)
            Me.columnOldType = New Global.System.Data.DataColumn("OldType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOldType)
            Me.columnNewProg = New Global.System.Data.DataColumn("NewProg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewProg)
            Me.columnNewProj = New Global.System.Data.DataColumn("NewProj", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewProj)
            Me.columnNewType = New Global.System.Data.DataColumn("NewType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewType)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columni}, true))
            Me.columni.AutoIncrement = true
            Me.columni.AllowDBNull = false
            Me.columni.ReadOnly = true
            Me.columni.Unique = true
            Me.columnToError.AllowDBNull = false
            Me.columnStateSignature.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPJ_StateLogRow() As PJ_StateLogRow
            Return CType(Me.NewRow,PJ_StateLogRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PJ_StateLogRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PJ_StateLogRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PJ_StateLogRowChanged(Me, New PJ_StateLogRowChangeEvent(CType(e.Row,PJ_StateLogRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PJ_StateLogRowChanging(Me, New PJ_StateLogRowChangeEvent(CType(e.Row,PJ_StateLogRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PJ_StateLogRowDeleted(Me, New PJ_StateLogRowChangeEvent(CType(e.Row,PJ_StateLogRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PJ_StateLogRowDeleting(Me, New PJ_StateLogRowChangeEvent(CType(e.Row,PJ_StateLogRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePJ_StateLogRow(ByVal row As PJ_StateLogRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PJ_DS = New PJ_DS()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "PJ_StateLogDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class FindDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columni As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Find"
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
        Public ReadOnly Property iColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FindRow
            Get
                Return CType(Me.Rows(index),FindRow)
            End Get
        End Property
        
        Public Event FindRowChanging As FindRowChangeEventHandler
        
        Public Event FindRowChanged As FindRowChangeEventHandler
        
        Public Event FindRowDeleting As FindRowChangeEventHandler
        
        Public Event FindRowDeleted As FindRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFindRow(ByVal row As FindRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFindRow(ByVal i As Integer) As FindRow
            Dim rowFindRow As FindRow = CType(Me.NewRow,FindRow)
            rowFindRow.ItemArray = New Object() {i}
            Me.Rows.Add(rowFindRow)
            Return rowFindRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FindDataTable = CType(MyBase.Clone,FindDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FindDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columni = MyBase.Columns("i")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columni = New Global.System.Data.DataColumn("i", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFindRow() As FindRow
            Return CType(Me.NewRow,FindRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FindRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FindRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FindRowChanged(Me, New FindRowChangeEvent(CType(e.Row,FindRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FindRowChanging(Me, New FindRowChangeEvent(CType(e.Row,FindRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FindRowDeleted(Me, New FindRowChangeEvent(CType(e.Row,FindRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FindRowDeleting(Me, New FindRowChangeEvent(CType(e.Row,FindRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFindRow(ByVal row As FindRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PJ_DS = New PJ_DS()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "FindDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PJ_CommentRow
        Inherits Global.System.Data.DataRow
        
        Private tablePJ_Comment As PJ_CommentDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePJ_Comment = CType(Me.Table,PJ_CommentDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property i() As Integer
            Get
                Return CType(Me(Me.tablePJ_Comment.iColumn),Integer)
            End Get
            Set
                Me(Me.tablePJ_Comment.iColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ToError() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Comment.ToErrorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToError' in table 'PJ_Comment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Comment.ToErrorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrgURLComment() As String
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Comment.PrgURLCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrgURLComment' in table 'PJ_Comment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Comment.PrgURLCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrgDirectComment() As String
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Comment.PrgDirectCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrgDirectComment' in table 'PJ_Comment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Comment.PrgDirectCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrgSignature() As String
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Comment.PrgSignatureColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrgSignature' in table 'PJ_Comment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Comment.PrgSignatureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrgDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Comment.PrgDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrgDate' in table 'PJ_Comment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Comment.PrgDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AttachFile() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Comment.AttachFileColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttachFile' in table 'PJ_Comment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Comment.AttachFileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AttachName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Comment.AttachNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttachName' in table 'PJ_Comment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Comment.AttachNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PJ_ErrorRow() As PJ_ErrorRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_PJ_Comment_PJ_Error")),PJ_ErrorRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_PJ_Comment_PJ_Error"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsToErrorNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Comment.ToErrorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetToErrorNull()
            Me(Me.tablePJ_Comment.ToErrorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrgURLCommentNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Comment.PrgURLCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrgURLCommentNull()
            Me(Me.tablePJ_Comment.PrgURLCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrgDirectCommentNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Comment.PrgDirectCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrgDirectCommentNull()
            Me(Me.tablePJ_Comment.PrgDirectCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrgSignatureNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Comment.PrgSignatureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrgSignatureNull()
            Me(Me.tablePJ_Comment.PrgSignatureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrgDateNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Comment.PrgDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrgDateNull()
            Me(Me.tablePJ_Comment.PrgDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttachFileNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Comment.AttachFileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttachFileNull()
            Me(Me.tablePJ_Comment.AttachFileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttachNameNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Comment.AttachNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttachNameNull()
            Me(Me.tablePJ_Comment.AttachNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PJ_ErrorRow
        Inherits Global.System.Data.DataRow
        
        Private tablePJ_Error As PJ_ErrorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePJ_Error = CType(Me.Table,PJ_ErrorDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TesterDirectComment() As String
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Error.TesterDirectCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TesterDirectComment' in table 'PJ_Error' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Error.TesterDirectCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property i() As Integer
            Get
                Return CType(Me(Me.tablePJ_Error.iColumn),Integer)
            End Get
            Set
                Me(Me.tablePJ_Error.iColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ToErrorType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Error.ToErrorTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToErrorType' in table 'PJ_Error' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Error.ToErrorTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ToProject() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Error.ToProjectColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToProject' in table 'PJ_Error' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Error.ToProjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ToProgrammer() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Error.ToProgrammerColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToProgrammer' in table 'PJ_Error' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Error.ToProgrammerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreateSignature() As String
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Error.CreateSignatureColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreateSignature' in table 'PJ_Error' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Error.CreateSignatureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreateDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Error.CreateDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreateDate' in table 'PJ_Error' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Error.CreateDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsCommentsPresent() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Error.IsCommentsPresentColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsCommentsPresent' in table 'PJ_Error' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Error.IsCommentsPresentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ErrorIcon() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Error.ErrorIconColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ErrorIcon' in table 'PJ_Error' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Error.ErrorIconColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProgrammerIcon() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Error.ProgrammerIconColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProgrammerIcon' in table 'PJ_Error' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Error.ProgrammerIconColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectIcon() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Error.ProjectIconColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProjectIcon' in table 'PJ_Error' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Error.ProjectIconColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CommentIcon() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Error.CommentIconColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CommentIcon' in table 'PJ_Error' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Error.CommentIconColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PJ_ErrorTypeRow() As PJ_ErrorTypeRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_PJ_Error_PJ_ErrorType")),PJ_ErrorTypeRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_PJ_Error_PJ_ErrorType"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PJ_ProjectRow() As PJ_ProjectRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_PJ_Error_PJ_Project")),PJ_ProjectRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_PJ_Error_PJ_Project"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PJ_ProgRow() As PJ_ProgRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_PJ_Error_PJ_Programmer")),PJ_ProgRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_PJ_Error_PJ_Programmer"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTesterDirectCommentNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Error.TesterDirectCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTesterDirectCommentNull()
            Me(Me.tablePJ_Error.TesterDirectCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsToErrorTypeNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Error.ToErrorTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetToErrorTypeNull()
            Me(Me.tablePJ_Error.ToErrorTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsToProjectNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Error.ToProjectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetToProjectNull()
            Me(Me.tablePJ_Error.ToProjectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsToProgrammerNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Error.ToProgrammerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetToProgrammerNull()
            Me(Me.tablePJ_Error.ToProgrammerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreateSignatureNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Error.CreateSignatureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreateSignatureNull()
            Me(Me.tablePJ_Error.CreateSignatureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreateDateNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Error.CreateDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreateDateNull()
            Me(Me.tablePJ_Error.CreateDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsCommentsPresentNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Error.IsCommentsPresentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsCommentsPresentNull()
            Me(Me.tablePJ_Error.IsCommentsPresentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsErrorIconNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Error.ErrorIconColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetErrorIconNull()
            Me(Me.tablePJ_Error.ErrorIconColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProgrammerIconNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Error.ProgrammerIconColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProgrammerIconNull()
            Me(Me.tablePJ_Error.ProgrammerIconColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjectIconNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Error.ProjectIconColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjectIconNull()
            Me(Me.tablePJ_Error.ProjectIconColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentIconNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Error.CommentIconColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentIconNull()
            Me(Me.tablePJ_Error.CommentIconColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetPJ_CommentRows() As PJ_CommentRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("FK_PJ_Comment_PJ_Error")),PJ_CommentRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PJ_ErrorTypeRow
        Inherits Global.System.Data.DataRow
        
        Private tablePJ_ErrorType As PJ_ErrorTypeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePJ_ErrorType = CType(Me.Table,PJ_ErrorTypeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property i() As Integer
            Get
                Return CType(Me(Me.tablePJ_ErrorType.iColumn),Integer)
            End Get
            Set
                Me(Me.tablePJ_ErrorType.iColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ErrorName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePJ_ErrorType.ErrorNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ErrorName' in table 'PJ_ErrorType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_ErrorType.ErrorNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ErrorIcon() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePJ_ErrorType.ErrorIconColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ErrorIcon' in table 'PJ_ErrorType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_ErrorType.ErrorIconColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsErrorNameNull() As Boolean
            Return Me.IsNull(Me.tablePJ_ErrorType.ErrorNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetErrorNameNull()
            Me(Me.tablePJ_ErrorType.ErrorNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsErrorIconNull() As Boolean
            Return Me.IsNull(Me.tablePJ_ErrorType.ErrorIconColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetErrorIconNull()
            Me(Me.tablePJ_ErrorType.ErrorIconColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetPJ_ErrorRows() As PJ_ErrorRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("FK_PJ_Error_PJ_ErrorType")),PJ_ErrorRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PJ_ProjectRow
        Inherits Global.System.Data.DataRow
        
        Private tablePJ_Project As PJ_ProjectDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePJ_Project = CType(Me.Table,PJ_ProjectDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property i() As Integer
            Get
                Return CType(Me(Me.tablePJ_Project.iColumn),Integer)
            End Get
            Set
                Me(Me.tablePJ_Project.iColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Project.ProjectNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProjectName' in table 'PJ_Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Project.ProjectNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectIcon() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Project.ProjectIconColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProjectIcon' in table 'PJ_Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Project.ProjectIconColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjectNameNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Project.ProjectNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjectNameNull()
            Me(Me.tablePJ_Project.ProjectNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjectIconNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Project.ProjectIconColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjectIconNull()
            Me(Me.tablePJ_Project.ProjectIconColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetPJ_ErrorRows() As PJ_ErrorRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("FK_PJ_Error_PJ_Project")),PJ_ErrorRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PJ_ProgRow
        Inherits Global.System.Data.DataRow
        
        Private tablePJ_Prog As PJ_ProgDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePJ_Prog = CType(Me.Table,PJ_ProgDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property i() As Integer
            Get
                Return CType(Me(Me.tablePJ_Prog.iColumn),Integer)
            End Get
            Set
                Me(Me.tablePJ_Prog.iColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProgrammerName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Prog.ProgrammerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProgrammerName' in table 'PJ_Prog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Prog.ProgrammerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProgrammerIcon() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePJ_Prog.ProgrammerIconColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProgrammerIcon' in table 'PJ_Prog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_Prog.ProgrammerIconColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProgrammerNameNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Prog.ProgrammerNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProgrammerNameNull()
            Me(Me.tablePJ_Prog.ProgrammerNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProgrammerIconNull() As Boolean
            Return Me.IsNull(Me.tablePJ_Prog.ProgrammerIconColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProgrammerIconNull()
            Me(Me.tablePJ_Prog.ProgrammerIconColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetPJ_ErrorRows() As PJ_ErrorRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("FK_PJ_Error_PJ_Programmer")),PJ_ErrorRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PJ_StateLogRow
        Inherits Global.System.Data.DataRow
        
        Private tablePJ_StateLog As PJ_StateLogDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePJ_StateLog = CType(Me.Table,PJ_StateLogDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property i() As Integer
            Get
                Return CType(Me(Me.tablePJ_StateLog.iColumn),Integer)
            End Get
            Set
                Me(Me.tablePJ_StateLog.iColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ToError() As Integer
            Get
                Return CType(Me(Me.tablePJ_StateLog.ToErrorColumn),Integer)
            End Get
            Set
                Me(Me.tablePJ_StateLog.ToErrorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StateDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePJ_StateLog.StateDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StateDate' in table 'PJ_StateLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_StateLog.StateDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StateSignature() As String
            Get
                Try 
                    Return CType(Me(Me.tablePJ_StateLog.StateSignatureColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StateSignature' in table 'PJ_StateLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_StateLog.StateSignatureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OldProg() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePJ_StateLog.OldProgColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OldProg' in table 'PJ_StateLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_StateLog.OldProgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OldProj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePJ_StateLog.OldProjColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OldProj' in table 'PJ_StateLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_StateLog.OldProjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OldType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePJ_StateLog.OldTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OldType' in table 'PJ_StateLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_StateLog.OldTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewProg() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePJ_StateLog.NewProgColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewProg' in table 'PJ_StateLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_StateLog.NewProgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewProj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePJ_StateLog.NewProjColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewProj' in table 'PJ_StateLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_StateLog.NewProjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePJ_StateLog.NewTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewType' in table 'PJ_StateLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePJ_StateLog.NewTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStateDateNull() As Boolean
            Return Me.IsNull(Me.tablePJ_StateLog.StateDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStateDateNull()
            Me(Me.tablePJ_StateLog.StateDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStateSignatureNull() As Boolean
            Return Me.IsNull(Me.tablePJ_StateLog.StateSignatureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStateSignatureNull()
            Me(Me.tablePJ_StateLog.StateSignatureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOldProgNull() As Boolean
            Return Me.IsNull(Me.tablePJ_StateLog.OldProgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOldProgNull()
            Me(Me.tablePJ_StateLog.OldProgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOldProjNull() As Boolean
            Return Me.IsNull(Me.tablePJ_StateLog.OldProjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOldProjNull()
            Me(Me.tablePJ_StateLog.OldProjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOldTypeNull() As Boolean
            Return Me.IsNull(Me.tablePJ_StateLog.OldTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOldTypeNull()
            Me(Me.tablePJ_StateLog.OldTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewProgNull() As Boolean
            Return Me.IsNull(Me.tablePJ_StateLog.NewProgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewProgNull()
            Me(Me.tablePJ_StateLog.NewProgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewProjNull() As Boolean
            Return Me.IsNull(Me.tablePJ_StateLog.NewProjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewProjNull()
            Me(Me.tablePJ_StateLog.NewProjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewTypeNull() As Boolean
            Return Me.IsNull(Me.tablePJ_StateLog.NewTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewTypeNull()
            Me(Me.tablePJ_StateLog.NewTypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FindRow
        Inherits Global.System.Data.DataRow
        
        Private tableFind As FindDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFind = CType(Me.Table,FindDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property i() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFind.iColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i' in table 'Find' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFind.iColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsiNull() As Boolean
            Return Me.IsNull(Me.tableFind.iColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetiNull()
            Me(Me.tableFind.iColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PJ_CommentRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PJ_CommentRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PJ_CommentRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PJ_CommentRow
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
    Public Class PJ_ErrorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PJ_ErrorRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PJ_ErrorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PJ_ErrorRow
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
    Public Class PJ_ErrorTypeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PJ_ErrorTypeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PJ_ErrorTypeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PJ_ErrorTypeRow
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
    Public Class PJ_ProjectRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PJ_ProjectRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PJ_ProjectRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PJ_ProjectRow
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
    Public Class PJ_ProgRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PJ_ProgRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PJ_ProgRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PJ_ProgRow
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
    Public Class PJ_StateLogRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PJ_StateLogRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PJ_StateLogRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PJ_StateLogRow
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
    Public Class FindRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FindRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As FindRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As FindRow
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
