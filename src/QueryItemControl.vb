' A user control for one condition row of a custom query, with a field combo, an operator combo,
' and a value area where a text box, numeric box, date picker or message label are stacked and one
' is brought to the front. Initialize must run first. It stores the field and operator lists,
' binds the fields, pre-fills an editor from the stored value, selects the field, loads its
' operators and then selects the operator. The field-change handler is attached only at the end,
' so the setup selection does not reload the row a second time. Choosing a field or deleting the
' row raises UnusedChanged for the owner.
Imports System.Data.OleDb

Public Class QueryItemControl

    Private _fields As List(Of FieldInfo)
    Private _operators As List(Of CustomQuery.QueryOperator)

    Private _queryItemID As Integer
    Private _queryItemGroup As Integer

    Friend Event UnusedChanged()

    Friend Sub Initialize(ByVal fields As List(Of FieldInfo), ByVal itemID As Integer, ByVal itemGroup As Integer, ByVal fieldName As String, ByVal operatorType As Integer, ByVal value As String, ByVal operators As List(Of CustomQuery.QueryOperator))
        Me._fields = fields
        Me._operators = operators

        _queryItemID = itemID

        ' The date picker defaults to today so it still holds a sensible date when no stored value
        ' is given.
        dateValue.Value = Now.Date

        comboFields.DataSource = fields

        ' The stored string is parsed by the category of the operator whose type matches. For
        ' example, a matching dateTime operator sends CDate(value).Date to the picker, and a
        ' numeric one sends CDec(value) to the numeric box.
        If Not String.IsNullOrEmpty(value) Then
            For Each o As CustomQuery.QueryOperator In operators
                If o.OperatorType = operatorType Then
                    Select Case o.Category
                        Case CustomQuery.QueryOperator.Categories.dateTime
                            dateValue.Value = CDate(value).Date
                        Case CustomQuery.QueryOperator.Categories.numeric
                            numericValue.Value = CDec(value)
                        Case Else
                            txtValue.Text = value
                    End Select
                End If
            Next
        End If

        SetComboFieldsValue(fieldName)
        LoadSelectedFieldOptions()
        SetOperatorType(operatorType)

        AddHandler comboFields.SelectedIndexChanged, AddressOf handleFieldChange

    End Sub

    ''' <summary>
    ''' The row counts as unused only while it is visible with no field chosen, so a row hidden by
    ''' Delete never counts as unused.
    ''' </summary>
    Public ReadOnly Property Unused() As Boolean
        Get
            Return Me.Visible AndAlso comboFields.SelectedIndex = -1
        End Get
    End Property

    Public ReadOnly Property QueryItemID() As Integer
        Get
            Return _queryItemID
        End Get
    End Property


    Public ReadOnly Property FieldName() As String
        Get
            If Not IsNothing(comboFields.SelectedItem) Then
                Return CType(comboFields.SelectedItem, FieldInfo).ColumnName
            Else
                Return String.Empty
            End If

        End Get
    End Property

    ''' <summary>
    ''' With no operator selected the getter falls through and returns the Integer default of 0.
    ''' </summary>
    Public ReadOnly Property OperatorType() As Integer
        Get
            If Not IsNothing(comboOperators.SelectedItem) Then
                Return CType(comboOperators.SelectedItem, CustomQuery.QueryOperator).OperatorType
            End If
        End Get
    End Property

    Public ReadOnly Property HasChanges() As Boolean
        Get
            Return Not String.IsNullOrEmpty(FieldName)
        End Get
    End Property

    ''' <summary>
    ''' A field must be selected, because with none the cast yields Nothing and reading FieldType
    ''' throws. HasChanges can be checked first. Dates come back as the date part only, at midnight.
    ''' </summary>
    Public ReadOnly Property Value() As String
        Get
            Select Case CType(comboFields.SelectedItem, FieldInfo).FieldType
                Case Customization.FieldType.Numeric
                    Return numericValue.Value
                Case Customization.FieldType.DateTime
                    Return dateValue.Value.Date
                Case Customization.FieldType.ComboBox
                    Return txtValue.Text
                Case Else
                    Return txtValue.Text
            End Select
        End Get
    End Property

    Public ReadOnly Property ItemGroup() As Integer
        Get
            Return 0
        End Get
    End Property

    Public ReadOnly Property UpperValue() As String
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Uses the first item whose ColumnName matches. With no match the selection is cleared, and
    ''' LoadSelectedFieldOptions then shows the message label.
    ''' </summary>
    Private Sub SetComboFieldsValue(ByVal fieldName As String)

        For i As Integer = 0 To comboFields.Items.Count - 1
            If CType(comboFields.Items.Item(i), FieldInfo).ColumnName = fieldName Then
                comboFields.SelectedIndex = i
                Return
            End If
        Next

        comboFields.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Matches by position in the combo's items. It falls back to the first operator and leaves
    ''' nothing selected when the list is empty.
    ''' </summary>
    Private Sub SetOperatorType(ByVal operatorType As Integer)
        Dim i As Integer = 0

        For Each o As CustomQuery.QueryOperator In comboOperators.Items
            If o.OperatorType = operatorType Then
                comboOperators.SelectedIndex = i
                Return
            End If
            i += 1
        Next

        If comboOperators.Items.Count > 0 Then
            comboOperators.SelectedIndex = 0
        End If
    End Sub

    Private Sub LoadQueryOperators(ByVal fi As FieldInfo)
        Dim cat As CustomQuery.QueryOperator.Categories

        ' The operator category comes from the OleDb DataType, while the editor shown comes from
        ' FieldType. Date maps to dateTime, Integer and Double to numeric, and every other type,
        ' including other numeric OleDb types, to text.
        Select Case fi.DataType
            Case System.Data.OleDb.OleDbType.Date
                cat = CustomQuery.QueryOperator.Categories.dateTime
            Case System.Data.OleDb.OleDbType.Integer
                cat = CustomQuery.QueryOperator.Categories.numeric
            Case System.Data.OleDb.OleDbType.Double
                cat = CustomQuery.QueryOperator.Categories.numeric
            Case Else
                cat = CustomQuery.QueryOperator.Categories.text
        End Select

        comboOperators.Items.Clear()
        For Each o As CustomQuery.QueryOperator In _operators
            If o.Category = cat Then
                comboOperators.Items.Add(o)
            End If
        Next

        If comboOperators.Items.Count > 0 Then
            comboOperators.SelectedIndex = 0
        End If
    End Sub

    Private Sub LoadSelectedFieldOptions()
        Dim fi As FieldInfo = CType(comboFields.SelectedItem, FieldInfo)

        comboOperators.Visible = Not IsNothing(fi)
        btnDelete.Visible = Not IsNothing(fi)

        ' With no field the method returns before raising UnusedChanged.
        If IsNothing(fi) Then
            lblMessage.BringToFront()
            Return
        End If

        'Move correct panel to front
        Select Case fi.FieldType
            Case Customization.FieldType.Numeric
                numericValue.BringToFront()
            Case Customization.FieldType.DateTime
                dateValue.BringToFront()
            Case Else
                txtValue.BringToFront()
        End Select

        LoadQueryOperators(fi)

        RaiseEvent UnusedChanged()
    End Sub

    Private Sub handleFieldChange(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadSelectedFieldOptions()
    End Sub

    Private Sub QueryItemControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All four value controls fill the same area, so the BringToFront calls alone decide which
        ' one is visible.
        txtValue.Dock = DockStyle.Fill
        numericValue.Dock = DockStyle.Fill
        dateValue.Dock = DockStyle.Fill
        lblMessage.Dock = DockStyle.Fill

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' The row is hidden rather than removed, so its QueryItemID stays readable and Unused
        ' turns false.
        Me.Visible = False
        RaiseEvent UnusedChanged()
    End Sub
End Class
