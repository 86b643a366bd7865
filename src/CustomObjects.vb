Imports System.Windows.Forms
Imports System.Data.OleDb

#Region "FieldInfo, UserSelected Fields, etc"
''' <summary>
''' Helper class to manipulate ViewFields
''' </summary>
Public Class FieldInfo
    Private _builtInField As Boolean
    Private _columnName As String
    Private _dataType As OleDbType
    Private _dataLength As Integer
    Private _fieldLabel As String
    Private _visible As Boolean
    Private _viewType As ViewDataBase.ViewTypes
    Private _displayIndex As Integer
    Private _fieldType As Customization.FieldType
    Private _isReadOnly As Boolean
    Private _fieldID As Integer

    Sub New(ByVal viewType As ViewDataBase.ViewTypes, ByVal columnName As String, ByVal fieldLabel As String, ByVal builtInField As Boolean, ByVal visible As Boolean)
        Me.New(viewType, columnName, fieldLabel, builtInField, visible, OleDbType.Empty, False)
    End Sub

    Sub New(ByVal viewType As ViewDataBase.ViewTypes, ByVal columnName As String, ByVal fieldLabel As String, ByVal builtInField As Boolean, ByVal visible As Boolean, ByVal datatype As OleDbType, ByVal isReadOnly As Boolean)
        _viewType = viewType
        _columnName = columnName
        _fieldLabel = fieldLabel
        _builtInField = builtInField
        _visible = visible
        If datatype = OleDbType.Empty Then
            datatype = OleDbType.VarChar
        End If
        _dataType = datatype
        _isReadOnly = isReadOnly
    End Sub

    Public Overrides Function ToString() As String
        If String.IsNullOrEmpty(_fieldLabel) OrElse _fieldLabel = _columnName Then
            Return _columnName
        Else
            Return _fieldLabel
        End If
    End Function
    ''' <summary>
    ''' Test only --- Is this field read only in the Field Customization DataGridView
    ''' </summary>
    Property IsReadOnly() As Boolean
        Get
            Return _isReadOnly
        End Get
        Set(ByVal value As Boolean)
            _isReadOnly = value
        End Set
    End Property
    ''' <summary>
    ''' The FieldID as contained in tblField. This is a combination of ViewType and FieldName
    ''' </summary>
    Property FieldID() As Integer
        Get
            Return _fieldID
        End Get
        Set(ByVal value As Integer)
            _fieldID = value
        End Set
    End Property
    ''' <summary>
    ''' Used in FieldCustomization to filter out incompatible fields
    ''' </summary>
    Property FieldType() As Customization.FieldType
        Get
            If _dataType = OleDbType.Date OrElse _dataType = OleDbType.DBTime OrElse _dataType = OleDbType.DBDate Then
                Return Customization.FieldType.DateTime
            ElseIf _dataType = OleDbType.Decimal OrElse _dataType = OleDbType.Currency OrElse _dataType = OleDbType.Integer Then
                Return Customization.FieldType.Numeric
            End If
            Return _fieldType
        End Get
        Set(ByVal value As Customization.FieldType)
            _fieldType = value
        End Set
    End Property
    ''' <summary>
    ''' Used to determine the display index of a field when creating or displaying a view
    ''' This index corresponds to the tblField.DisplayIndex column
    ''' </summary>
    Property DisplayIndex() As Integer
        Get
            Return _displayIndex
        End Get
        Set(ByVal value As Integer)
            _displayIndex = value
        End Set
    End Property
    ''' <summary>
    ''' Which view is this field part of 
    ''' </summary>
    ''' <remarks>This corresponds to one of the values defined in ViewDataBase.ViewTypes enumeration</remarks>
    Property ViewType() As ViewDataBase.ViewTypes
        Get
            Return _viewType
        End Get
        Set(ByVal value As ViewDataBase.ViewTypes)
            _viewType = value
        End Set
    End Property
    ''' <summary>
    ''' Is this column to be visible or not
    ''' </summary>
    Property Visible() As Boolean
        Get
            Return _visible
        End Get
        Set(ByVal value As Boolean)
            _visible = value
        End Set
    End Property
    ''' <summary>
    ''' What is the column label ...
    ''' </summary>
    ''' <remarks>FieldLabel defaults to the Column name</remarks>
    Property FieldLabel() As String
        Get
            If String.IsNullOrEmpty(_fieldLabel) Then
                Return _columnName
            Else
                Return _fieldLabel
            End If
        End Get
        Set(ByVal value As String)
            If Not String.IsNullOrEmpty(value) Then
                _fieldLabel = value
            End If
        End Set
    End Property
    Property DataLength() As Integer
        Get
            Return _dataLength
        End Get
        Set(ByVal value As Integer)
            _dataLength = value
        End Set
    End Property
    ''' <summary>
    ''' Hm. What datatype is this 
    ''' </summary>
    ''' <returns>Corresponds to an OleDbType</returns>
    Property DataType() As OleDbType
        Get
            Return _dataType
        End Get
        Set(ByVal value As OleDbType)
            _dataType = value
        End Set
    End Property

    ''' <summary>
    ''' Which column does this FieldInfo refer to
    ''' </summary>
    Property ColumnName() As String
        Get
            Return _columnName
        End Get
        Set(ByVal value As String)
            _columnName = value
        End Set
    End Property
    Property BuiltInField() As Boolean
        Get
            Return _builtInField
        End Get
        Set(ByVal value As Boolean)
            _builtInField = value
        End Set
    End Property
End Class

#End Region

#Region "Help"
Public Class HelpManager
    Friend Shared Sub HelpContents()
        Dim helpFilePath As String = System.IO.Path.Combine(Application.StartupPath, "manual.chm")
        Try
            If Not System.IO.File.Exists(helpFilePath) Then
                Throw New Exception("The Help File cannot be found")
            End If
            Process.Start(helpFilePath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End Try
    End Sub

End Class
#End Region

#Region "Info objects"

Public Class EmployeeInfo
    Private _employeeID As Integer
    Private _employeeName As String

    Sub New(ByVal employeeId As Integer, ByVal employeeName As String)
        _employeeID = employeeId
        _employeeName = employeeName
    End Sub


    Public Overrides Function ToString() As String
        Return EmployeeName
    End Function

    ReadOnly Property EmployeeName() As String
        Get
            Return _employeeName
        End Get
    End Property

    ReadOnly Property EmployeeID() As Integer
        Get
            Return _employeeID
        End Get
    End Property

End Class

#End Region
