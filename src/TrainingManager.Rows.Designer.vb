Partial Public Class TrainingManager
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TrainingEventRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TrainingEventActualDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTrainingEvent.TrainingEventActualDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrainingEventActualDate' in table 'TrainingEvent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrainingEvent.TrainingEventActualDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TrainingEventLocation() As String
            Get
                Try 
                    Return CType(Me(Me.tableTrainingEvent.TrainingEventLocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrainingEventLocation' in table 'TrainingEvent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrainingEvent.TrainingEventLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TrainingName() As String
            Get
                Try 
                    Return CType(Me(Me.tableTrainingEvent.TrainingNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrainingName' in table 'TrainingEvent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrainingEvent.TrainingNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTrainingIDNull() As Boolean
            Return Me.IsNull(Me.tableTrainingEvent.TrainingIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTrainingIDNull()
            Me(Me.tableTrainingEvent.TrainingIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTrainingEventNameNull() As Boolean
            Return Me.IsNull(Me.tableTrainingEvent.TrainingEventNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTrainingEventNameNull()
            Me(Me.tableTrainingEvent.TrainingEventNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTrainingEventNotesNull() As Boolean
            Return Me.IsNull(Me.tableTrainingEvent.TrainingEventNotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTrainingEventNotesNull()
            Me(Me.tableTrainingEvent.TrainingEventNotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTrainingEventDateNull() As Boolean
            Return Me.IsNull(Me.tableTrainingEvent.TrainingEventDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTrainingEventDateNull()
            Me(Me.tableTrainingEvent.TrainingEventDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTrainingEventActualDateNull() As Boolean
            Return Me.IsNull(Me.tableTrainingEvent.TrainingEventActualDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTrainingEventActualDateNull()
            Me(Me.tableTrainingEvent.TrainingEventActualDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTrainingEventLocationNull() As Boolean
            Return Me.IsNull(Me.tableTrainingEvent.TrainingEventLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTrainingEventLocationNull()
            Me(Me.tableTrainingEvent.TrainingEventLocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTrainingNameNull() As Boolean
            Return Me.IsNull(Me.tableTrainingEvent.TrainingNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTrainingNameNull()
            Me(Me.tableTrainingEvent.TrainingNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TrainingRow
        Inherits Global.System.Data.DataRow
        
        Private tableTraining As TrainingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTraining = CType(Me.Table,TrainingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrainingID() As Integer
            Get
                Return CType(Me(Me.tableTraining.TrainingIDColumn),Integer)
            End Get
            Set
                Me(Me.tableTraining.TrainingIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrainingName() As String
            Get
                Try 
                    Return CType(Me(Me.tableTraining.TrainingNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrainingName' in table 'Training' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTraining.TrainingNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrainingNotes() As String
            Get
                Try 
                    Return CType(Me(Me.tableTraining.TrainingNotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrainingNotes' in table 'Training' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTraining.TrainingNotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExpiresInDays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTraining.ExpiresInDaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExpiresInDays' in table 'Training' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTraining.ExpiresInDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTrainingNameNull() As Boolean
            Return Me.IsNull(Me.tableTraining.TrainingNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTrainingNameNull()
            Me(Me.tableTraining.TrainingNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTrainingNotesNull() As Boolean
            Return Me.IsNull(Me.tableTraining.TrainingNotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTrainingNotesNull()
            Me(Me.tableTraining.TrainingNotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpiresInDaysNull() As Boolean
            Return Me.IsNull(Me.tableTraining.ExpiresInDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpiresInDaysNull()
            Me(Me.tableTraining.ExpiresInDaysColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EmployeeRoleRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmployeeRole As EmployeeRoleDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployeeRole = CType(Me.Table,EmployeeRoleDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeID() As Integer
            Get
                Return CType(Me(Me.tableEmployeeRole.EmployeeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableEmployeeRole.EmployeeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RoleID() As Integer
            Get
                Return CType(Me(Me.tableEmployeeRole.RoleIDColumn),Integer)
            End Get
            Set
                Me(Me.tableEmployeeRole.RoleIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RoleName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeRole.RoleNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RoleName' in table 'EmployeeRole' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeRole.RoleNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRoleNameNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeRole.RoleNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRoleNameNull()
            Me(Me.tableEmployeeRole.RoleNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EmployeeTrainingRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmployeeTraining As EmployeeTrainingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployeeTraining = CType(Me.Table,EmployeeTrainingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeID() As Integer
            Get
                Return CType(Me(Me.tableEmployeeTraining.EmployeeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableEmployeeTraining.EmployeeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrainingID() As Integer
            Get
                Return CType(Me(Me.tableEmployeeTraining.TrainingIDColumn),Integer)
            End Get
            Set
                Me(Me.tableEmployeeTraining.TrainingIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExpirationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeTraining.ExpirationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExpirationDate' in table 'EmployeeTraining' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeTraining.ExpirationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateQualified() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeTraining.DateQualifiedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateQualified' in table 'EmployeeTraining' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeTraining.DateQualifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Certified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeTraining.CertifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Certified' in table 'EmployeeTraining' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeTraining.CertifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrainingName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeTraining.TrainingNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrainingName' in table 'EmployeeTraining' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeTraining.TrainingNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpirationDateNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeTraining.ExpirationDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpirationDateNull()
            Me(Me.tableEmployeeTraining.ExpirationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateQualifiedNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeTraining.DateQualifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateQualifiedNull()
            Me(Me.tableEmployeeTraining.DateQualifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCertifiedNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeTraining.CertifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCertifiedNull()
            Me(Me.tableEmployeeTraining.CertifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTrainingNameNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeTraining.TrainingNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTrainingNameNull()
            Me(Me.tableEmployeeTraining.TrainingNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EmployeeTrainingHistoryRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmployeeTrainingHistory As EmployeeTrainingHistoryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployeeTrainingHistory = CType(Me.Table,EmployeeTrainingHistoryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeTrainingHistory.EmployeeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeID' in table 'EmployeeTrainingHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeTrainingHistory.EmployeeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrainingName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeTrainingHistory.TrainingNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrainingName' in table 'EmployeeTrainingHistory' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeTrainingHistory.TrainingNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrainingID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeTrainingHistory.TrainingIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrainingID' in table 'EmployeeTrainingHistory' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeTrainingHistory.TrainingIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExpirationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeTrainingHistory.ExpirationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExpirationDate' in table 'EmployeeTrainingHistory' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeTrainingHistory.ExpirationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateQualified() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeTrainingHistory.DateQualifiedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateQualified' in table 'EmployeeTrainingHistory' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeTrainingHistory.DateQualifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Certified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeTrainingHistory.CertifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Certified' in table 'EmployeeTrainingHistory' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeTrainingHistory.CertifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeIDNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeTrainingHistory.EmployeeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeIDNull()
            Me(Me.tableEmployeeTrainingHistory.EmployeeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTrainingNameNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeTrainingHistory.TrainingNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTrainingNameNull()
            Me(Me.tableEmployeeTrainingHistory.TrainingNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTrainingIDNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeTrainingHistory.TrainingIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTrainingIDNull()
            Me(Me.tableEmployeeTrainingHistory.TrainingIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpirationDateNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeTrainingHistory.ExpirationDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpirationDateNull()
            Me(Me.tableEmployeeTrainingHistory.ExpirationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateQualifiedNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeTrainingHistory.DateQualifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateQualifiedNull()
            Me(Me.tableEmployeeTrainingHistory.DateQualifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCertifiedNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeTrainingHistory.CertifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCertifiedNull()
            Me(Me.tableEmployeeTrainingHistory.CertifiedColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RoleTrainingRow
        Inherits Global.System.Data.DataRow
        
        Private tableRoleTraining As RoleTrainingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRoleTraining = CType(Me.Table,RoleTrainingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RoleID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRoleTraining.RoleIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RoleID' in table 'RoleTraining' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableRoleTraining.RoleIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrainingID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRoleTraining.TrainingIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrainingID' in table 'RoleTraining' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableRoleTraining.TrainingIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RoleTrainingRequired() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRoleTraining.RoleTrainingRequiredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RoleTrainingRequired' in table 'RoleTraining' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableRoleTraining.RoleTrainingRequiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrainingName() As String
            Get
                Try 
                    Return CType(Me(Me.tableRoleTraining.TrainingNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrainingName' in table 'RoleTraining' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableRoleTraining.TrainingNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRoleIDNull() As Boolean
            Return Me.IsNull(Me.tableRoleTraining.RoleIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRoleIDNull()
            Me(Me.tableRoleTraining.RoleIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTrainingIDNull() As Boolean
            Return Me.IsNull(Me.tableRoleTraining.TrainingIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTrainingIDNull()
            Me(Me.tableRoleTraining.TrainingIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRoleTrainingRequiredNull() As Boolean
            Return Me.IsNull(Me.tableRoleTraining.RoleTrainingRequiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRoleTrainingRequiredNull()
            Me(Me.tableRoleTraining.RoleTrainingRequiredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTrainingNameNull() As Boolean
            Return Me.IsNull(Me.tableRoleTraining.TrainingNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTrainingNameNull()
            Me(Me.tableRoleTraining.TrainingNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TrainingEventEmployeeRow
        Inherits Global.System.Data.DataRow
        
        Private tableTrainingEventEmployee As TrainingEventEmployeeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTrainingEventEmployee = CType(Me.Table,TrainingEventEmployeeDataTable)
        End Sub
        
    End Class
    
End Class
