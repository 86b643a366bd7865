Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("TrainingManager"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class TrainingManager
    Inherits Global.System.Data.DataSet
    
    Private tableEmployee As EmployeeDataTable
    
    Private tableRole As RoleDataTable
    
    Private tableTrainingEvent As TrainingEventDataTable
    
    Private tableTraining As TrainingDataTable
    
    Private tableEmployeeRole As EmployeeRoleDataTable
    
    Private tableEmployeeTraining As EmployeeTrainingDataTable
    
    Private tableEmployeeTrainingHistory As EmployeeTrainingHistoryDataTable
    
    Private tableRoleTraining As RoleTrainingDataTable
    
    Private tableTrainingEventEmployee As TrainingEventEmployeeDataTable
    
    Private tableRoleEmployee As RoleEmployeeDataTable
    
    Private tableTrainingEmployee As TrainingEmployeeDataTable
    
    Private tableTrainingRole As TrainingRoleDataTable
    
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
            If (Not (ds.Tables("Employee")) Is Nothing) Then
                MyBase.Tables.Add(New EmployeeDataTable(ds.Tables("Employee")))
            End If
            If (Not (ds.Tables("Role")) Is Nothing) Then
                MyBase.Tables.Add(New RoleDataTable(ds.Tables("Role")))
            End If
            If (Not (ds.Tables("TrainingEvent")) Is Nothing) Then
                MyBase.Tables.Add(New TrainingEventDataTable(ds.Tables("TrainingEvent")))
            End If
            If (Not (ds.Tables("Training")) Is Nothing) Then
                MyBase.Tables.Add(New TrainingDataTable(ds.Tables("Training")))
            End If
            If (Not (ds.Tables("EmployeeRole")) Is Nothing) Then
                MyBase.Tables.Add(New EmployeeRoleDataTable(ds.Tables("EmployeeRole")))
            End If
            If (Not (ds.Tables("EmployeeTraining")) Is Nothing) Then
                MyBase.Tables.Add(New EmployeeTrainingDataTable(ds.Tables("EmployeeTraining")))
            End If
            If (Not (ds.Tables("EmployeeTrainingHistory")) Is Nothing) Then
                MyBase.Tables.Add(New EmployeeTrainingHistoryDataTable(ds.Tables("EmployeeTrainingHistory")))
            End If
            If (Not (ds.Tables("RoleTraining")) Is Nothing) Then
                MyBase.Tables.Add(New RoleTrainingDataTable(ds.Tables("RoleTraining")))
            End If
            If (Not (ds.Tables("TrainingEventEmployee")) Is Nothing) Then
                MyBase.Tables.Add(New TrainingEventEmployeeDataTable(ds.Tables("TrainingEventEmployee")))
            End If
            If (Not (ds.Tables("RoleEmployee")) Is Nothing) Then
                MyBase.Tables.Add(New RoleEmployeeDataTable(ds.Tables("RoleEmployee")))
            End If
            If (Not (ds.Tables("TrainingEmployee")) Is Nothing) Then
                MyBase.Tables.Add(New TrainingEmployeeDataTable(ds.Tables("TrainingEmployee")))
            End If
            If (Not (ds.Tables("TrainingRole")) Is Nothing) Then
                MyBase.Tables.Add(New TrainingRoleDataTable(ds.Tables("TrainingRole")))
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
    Public ReadOnly Property Employee() As EmployeeDataTable
        Get
            Return Me.tableEmployee
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Role() As RoleDataTable
        Get
            Return Me.tableRole
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TrainingEvent() As TrainingEventDataTable
        Get
            Return Me.tableTrainingEvent
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Training() As TrainingDataTable
        Get
            Return Me.tableTraining
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EmployeeRole() As EmployeeRoleDataTable
        Get
            Return Me.tableEmployeeRole
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EmployeeTraining() As EmployeeTrainingDataTable
        Get
            Return Me.tableEmployeeTraining
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EmployeeTrainingHistory() As EmployeeTrainingHistoryDataTable
        Get
            Return Me.tableEmployeeTrainingHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RoleTraining() As RoleTrainingDataTable
        Get
            Return Me.tableRoleTraining
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TrainingEventEmployee() As TrainingEventEmployeeDataTable
        Get
            Return Me.tableTrainingEventEmployee
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RoleEmployee() As RoleEmployeeDataTable
        Get
            Return Me.tableRoleEmployee
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TrainingEmployee() As TrainingEmployeeDataTable
        Get
            Return Me.tableTrainingEmployee
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TrainingRole() As TrainingRoleDataTable
        Get
            Return Me.tableTrainingRole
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
        Dim cln As TrainingManager = CType(MyBase.Clone,TrainingManager)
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
            If (Not (ds.Tables("Employee")) Is Nothing) Then
                MyBase.Tables.Add(New EmployeeDataTable(ds.Tables("Employee")))
            End If
            If (Not (ds.Tables("Role")) Is Nothing) Then
                MyBase.Tables.Add(New RoleDataTable(ds.Tables("Role")))
            End If
            If (Not (ds.Tables("TrainingEvent")) Is Nothing) Then
                MyBase.Tables.Add(New TrainingEventDataTable(ds.Tables("TrainingEvent")))
            End If
            If (Not (ds.Tables("Training")) Is Nothing) Then
                MyBase.Tables.Add(New TrainingDataTable(ds.Tables("Training")))
            End If
            If (Not (ds.Tables("EmployeeRole")) Is Nothing) Then
                MyBase.Tables.Add(New EmployeeRoleDataTable(ds.Tables("EmployeeRole")))
            End If
            If (Not (ds.Tables("EmployeeTraining")) Is Nothing) Then
                MyBase.Tables.Add(New EmployeeTrainingDataTable(ds.Tables("EmployeeTraining")))
            End If
            If (Not (ds.Tables("EmployeeTrainingHistory")) Is Nothing) Then
                MyBase.Tables.Add(New EmployeeTrainingHistoryDataTable(ds.Tables("EmployeeTrainingHistory")))
            End If
            If (Not (ds.Tables("RoleTraining")) Is Nothing) Then
                MyBase.Tables.Add(New RoleTrainingDataTable(ds.Tables("RoleTraining")))
            End If
            If (Not (ds.Tables("TrainingEventEmployee")) Is Nothing) Then
                MyBase.Tables.Add(New TrainingEventEmployeeDataTable(ds.Tables("TrainingEventEmployee")))
            End If
            If (Not (ds.Tables("RoleEmployee")) Is Nothing) Then
                MyBase.Tables.Add(New RoleEmployeeDataTable(ds.Tables("RoleEmployee")))
            End If
            If (Not (ds.Tables("TrainingEmployee")) Is Nothing) Then
                MyBase.Tables.Add(New TrainingEmployeeDataTable(ds.Tables("TrainingEmployee")))
            End If
            If (Not (ds.Tables("TrainingRole")) Is Nothing) Then
                MyBase.Tables.Add(New TrainingRoleDataTable(ds.Tables("TrainingRole")))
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
        Me.tableEmployee = CType(MyBase.Tables("Employee"),EmployeeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmployee) Is Nothing) Then
                Me.tableEmployee.InitVars
            End If
        End If
        Me.tableRole = CType(MyBase.Tables("Role"),RoleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRole) Is Nothing) Then
                Me.tableRole.InitVars
            End If
        End If
        Me.tableTrainingEvent = CType(MyBase.Tables("TrainingEvent"),TrainingEventDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTrainingEvent) Is Nothing) Then
                Me.tableTrainingEvent.InitVars
            End If
        End If
        Me.tableTraining = CType(MyBase.Tables("Training"),TrainingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTraining) Is Nothing) Then
                Me.tableTraining.InitVars
            End If
        End If
        Me.tableEmployeeRole = CType(MyBase.Tables("EmployeeRole"),EmployeeRoleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmployeeRole) Is Nothing) Then
                Me.tableEmployeeRole.InitVars
            End If
        End If
        Me.tableEmployeeTraining = CType(MyBase.Tables("EmployeeTraining"),EmployeeTrainingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmployeeTraining) Is Nothing) Then
                Me.tableEmployeeTraining.InitVars
            End If
        End If
        Me.tableEmployeeTrainingHistory = CType(MyBase.Tables("EmployeeTrainingHistory"),EmployeeTrainingHistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmployeeTrainingHistory) Is Nothing) Then
                Me.tableEmployeeTrainingHistory.InitVars
            End If
        End If
        Me.tableRoleTraining = CType(MyBase.Tables("RoleTraining"),RoleTrainingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRoleTraining) Is Nothing) Then
                Me.tableRoleTraining.InitVars
            End If
        End If
        Me.tableTrainingEventEmployee = CType(MyBase.Tables("TrainingEventEmployee"),TrainingEventEmployeeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTrainingEventEmployee) Is Nothing) Then
                Me.tableTrainingEventEmployee.InitVars
            End If
        End If
        Me.tableRoleEmployee = CType(MyBase.Tables("RoleEmployee"),RoleEmployeeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRoleEmployee) Is Nothing) Then
                Me.tableRoleEmployee.InitVars
            End If
        End If
        Me.tableTrainingEmployee = CType(MyBase.Tables("TrainingEmployee"),TrainingEmployeeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTrainingEmployee) Is Nothing) Then
                Me.tableTrainingEmployee.InitVars
            End If
        End If
        Me.tableTrainingRole = CType(MyBase.Tables("TrainingRole"),TrainingRoleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTrainingRole) Is Nothing) Then
                Me.tableTrainingRole.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "TrainingManager"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TrainingManager.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableEmployee = New EmployeeDataTable()
        MyBase.Tables.Add(Me.tableEmployee)
        Me.tableRole = New RoleDataTable()
        MyBase.Tables.Add(Me.tableRole)
        Me.tableTrainingEvent = New TrainingEventDataTable()
        MyBase.Tables.Add(Me.tableTrainingEvent)
        Me.tableTraining = New TrainingDataTable()
        MyBase.Tables.Add(Me.tableTraining)
        Me.tableEmployeeRole = New EmployeeRoleDataTable()
        MyBase.Tables.Add(Me.tableEmployeeRole)
        Me.tableEmployeeTraining = New EmployeeTrainingDataTable()
        MyBase.Tables.Add(Me.tableEmployeeTraining)
        Me.tableEmployeeTrainingHistory = New EmployeeTrainingHistoryDataTable()
        MyBase.Tables.Add(Me.tableEmployeeTrainingHistory)
        Me.tableRoleTraining = New RoleTrainingDataTable()
        MyBase.Tables.Add(Me.tableRoleTraining)
        Me.tableTrainingEventEmployee = New TrainingEventEmployeeDataTable()
        MyBase.Tables.Add(Me.tableTrainingEventEmployee)
        Me.tableRoleEmployee = New RoleEmployeeDataTable()
        MyBase.Tables.Add(Me.tableRoleEmployee)
        Me.tableTrainingEmployee = New TrainingEmployeeDataTable()
        MyBase.Tables.Add(Me.tableTrainingEmployee)
        Me.tableTrainingRole = New TrainingRoleDataTable()
        MyBase.Tables.Add(Me.tableTrainingRole)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeEmployee() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRole() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTrainingEvent() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTraining() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeEmployeeRole() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeEmployeeTraining() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeEmployeeTrainingHistory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRoleTraining() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTrainingEventEmployee() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRoleEmployee() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTrainingEmployee() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTrainingRole() As Boolean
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
        Dim ds As TrainingManager = New TrainingManager()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EmployeeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnEmployeeID As Global.System.Data.DataColumn
        
        Private columnEmployeeName As Global.System.Data.DataColumn
        
        Private columnEmployeeNotes As Global.System.Data.DataColumn
        
        Private columnEmployeeEmail As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Employee"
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
        Public ReadOnly Property EmployeeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeNotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeNotes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeEmail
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As EmployeeRow
            Get
                Return CType(Me.Rows(index),EmployeeRow)
            End Get
        End Property
        
        Public Event EmployeeRowChanging As EmployeeRowChangeEventHandler
        
        Public Event EmployeeRowChanged As EmployeeRowChangeEventHandler
        
        Public Event EmployeeRowDeleting As EmployeeRowChangeEventHandler
        
        Public Event EmployeeRowDeleted As EmployeeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddEmployeeRow(ByVal row As EmployeeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddEmployeeRow(ByVal EmployeeName As String, ByVal EmployeeNotes As String, ByVal EmployeeEmail As String) As EmployeeRow
            Dim rowEmployeeRow As EmployeeRow = CType(Me.NewRow,EmployeeRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, EmployeeName, EmployeeNotes, EmployeeEmail}
            rowEmployeeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEmployeeRow)
            Return rowEmployeeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByEmployeeID(ByVal EmployeeID As Integer) As EmployeeRow
            Return CType(Me.Rows.Find(New Object() {EmployeeID}),EmployeeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EmployeeDataTable = CType(MyBase.Clone,EmployeeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EmployeeDataTable()
        End Function
        
    End Class
    
End Class
