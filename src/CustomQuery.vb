''' <summary>
''' Stores a saved query, made of a name in tblQuery plus field/operator/value item rows in
''' tblQueryItems, and turns those items into an SQL WHERE clause. The constructor loads the name
''' for an existing ID, and UpdateQueryName and UpdateQueryItem write changes back. UpdateQueryItem
''' first creates the tblQuery row when the ID is 0 or less, so items are written under that new ID.
''' GetWhereClause reads the cached items through GetQueryItems and hands each one to
''' GetQueryPhrase, which checks and formats the value by operator. OperatorTypes numbers are what
''' tblQueryItems stores, and GetQueryOperators pairs each one with a label and a category.
''' </summary>
Public Class CustomQuery
    Private _queryName As String = String.Empty
    Private _queryID As Integer
    Private _tblQueryItems As DataTable = Nothing

    Private _datahelper As DataHelper

    ''' <summary>
    ''' A queryID of 0 or less means an unsaved query: nothing is read and the name stays empty. A
    ''' positive ID with no matching tblQuery row is still kept, and the name stays empty.
    ''' </summary>
    Public Sub New(ByVal datahelper As DataHelper, ByVal queryID As Integer)

        _datahelper = datahelper
        _queryID = queryID
        If queryID > 0 Then
            Dim row As DataRow = _datahelper.ExecuteDataRow(String.Format("SELECT * FROM tblQuery WHERE QueryID={0}", queryID))
            If Not IsNothing(row) Then
                _queryName = row("QueryName").ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a new list on every call, in enum order: five text, five numeric and three date
    ''' operators. Labels repeat across categories ("Equals" is both StringEquals and NumEquals), so
    ''' Category is what tells them apart.
    ''' </summary>
    Public Shared Function GetQueryOperators() As List(Of QueryOperator)
        Dim operators As New List(Of QueryOperator)
        operators.Add(New QueryOperator(OperatorTypes.StringContains, "Contains", QueryOperator.Categories.text))
        operators.Add(New QueryOperator(OperatorTypes.StringEquals, "Equals", QueryOperator.Categories.text))
        operators.Add(New QueryOperator(OperatorTypes.StringStartsWith, "Starts with", QueryOperator.Categories.text))
        operators.Add(New QueryOperator(OperatorTypes.StringEndsWith, "Ends with", QueryOperator.Categories.text))
        operators.Add(New QueryOperator(OperatorTypes.StringIsBlank, "Is blank", QueryOperator.Categories.text))

        operators.Add(New QueryOperator(OperatorTypes.NumEquals, "Equals", QueryOperator.Categories.numeric))
        operators.Add(New QueryOperator(OperatorTypes.NumGreater, ">", QueryOperator.Categories.numeric))
        operators.Add(New QueryOperator(OperatorTypes.NumGreaterEquals, ">=", QueryOperator.Categories.numeric))
        operators.Add(New QueryOperator(OperatorTypes.NumLess, "<", QueryOperator.Categories.numeric))
        operators.Add(New QueryOperator(OperatorTypes.NumLessEquals, "<=", QueryOperator.Categories.numeric))

        operators.Add(New QueryOperator(OperatorTypes.DateEquals, "Is", QueryOperator.Categories.dateTime))
        operators.Add(New QueryOperator(OperatorTypes.DateGreater, "On or after", QueryOperator.Categories.dateTime))
        operators.Add(New QueryOperator(OperatorTypes.DateLess, "On or before", QueryOperator.Categories.dateTime))


        Return operators
    End Function

    Public ReadOnly Property QueryID() As Integer
        Get
            Return _queryID
        End Get

    End Property

    Public Property QueryName() As String
        Get
            Return _queryName
        End Get
        Set(ByVal value As String)
            _queryName = value
        End Set
    End Property

    ''' <summary>
    ''' Loads this query's items once and reuses _tblQueryItems afterward, so items later written
    ''' through UpdateQueryItem or DeleteQueryItem are not in it. If the dataset is Nothing or has
    ''' no tables, the result is Nothing and the next call queries again.
    ''' </summary>
    Public Function GetQueryItems() As DataTable
        If IsNothing(_tblQueryItems) Then
            Dim ds As DataSet
            Dim sql As String = String.Format("SELECT * from tblQueryItems WHERE QueryID={0}", QueryID)
            ds = _datahelper.ExecuteDataset(sql)
            If Not IsNothing(ds) AndAlso ds.Tables.Count > 0 Then
                _tblQueryItems = ds.Tables(0)
            End If
        End If


        Return _tblQueryItems
    End Function

    ''' <summary>
    ''' Uses every item row in table order and joins the phrases with AND; the ItemGroup column is
    ''' not read. An item counts only if GetQueryPhrase returns text and its field name is a key of
    ''' availableFields, matched with the dictionary's own comparer; the FieldInfo values are not
    ''' used. With no usable items the result is an empty string.
    ''' </summary>
    Public Function GetWhereClause(ByVal availableFields As Dictionary(Of String, FieldInfo)) As String
        Dim sb As New System.Text.StringBuilder
        Dim itemsTable As DataTable = GetQueryItems()
        If Not IsNothing(itemsTable) Then
            For Each row As DataRow In itemsTable.Rows
                Dim fieldName As String = row("FieldName").ToString()
                ' A DBNull OperatorType leaves this at 0, which is StringContains, so such an item
                ' becomes a contains match.
                Dim operatorType As Integer
                If Not Convert.IsDBNull(row("OperatorType")) Then
                    operatorType = CInt(row("OperatorType"))
                End If
                Dim value As String = row("QueryItemValue").ToString
                Dim upperValue As String = row("UpperValue").ToString
                Dim where As String = GetQueryPhrase(fieldName, CType(operatorType, OperatorTypes), value, upperValue)
                If (Not String.IsNullOrEmpty(where)) AndAlso availableFields.ContainsKey(fieldName) Then
                    If sb.Length > 0 Then
                        sb.Append(" AND ")
                    End If
                    sb.Append(where)
                End If

            Next
        End If

        ' For example, two items give " WHERE Name LIKE "%ab%"  AND Age > 5 "; the leading space
        ' lets the clause follow a table name directly.
        If sb.Length > 0 Then
            sb.Insert(0, " WHERE ")
        End If
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Returns an empty string to drop an item. Text is cleaned for every operator: % signs are
    ''' removed so only the operator decides where wildcards go, and each double quote is doubled to
    ''' stay inside the double-quoted literal. For example ab"c becomes ab""c, and the Contains
    ''' phrase is Name LIKE "%ab""c%". The first Select normalises date and number values; the
    ''' second builds the phrase.
    ''' </summary>
    Private Function GetQueryPhrase(ByVal fieldName As String, ByVal operatorType As OperatorTypes, ByVal value As String, ByVal upperValue As String) As String
        Dim phrase As String = String.Empty

        If value.Contains("%") Then
            value = value.Replace("%", String.Empty)
        End If
        If value.Contains("""") Then
            value = value.Replace("""", """" & """")
        End If

        Select Case operatorType
            ' Dates go between # delimiters. Only letters, digits, space and / - . : , are
            ' accepted; anything else drops the item. The value is in the user's culture
            ' (QueryItemControl.Value) and Jet reads #a/b/c# as month/day/year, so it is rewritten.
            Case OperatorTypes.DateEquals, OperatorTypes.DateGreater, OperatorTypes.DateLess
                Dim day As Date
                ' The character check runs before parsing, so text containing # or quotes never
                ' reaches the # literal; parsing uses the current culture.
                If Not IsDateLiteralText(value) OrElse Not Date.TryParse(value, day) Then
                    Return String.Empty
                End If
                value = day.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            ' Numbers are parsed in the user's culture and rewritten in invariant culture so the SQL
            ' always uses a dot separator. For example "1,000.5" becomes 1000.5, and text that is
            ' not a number drops the item.
            Case OperatorTypes.NumEquals, OperatorTypes.NumGreater, OperatorTypes.NumGreaterEquals, OperatorTypes.NumLess, OperatorTypes.NumLessEquals
                Dim number As Decimal
                ' NumberStyles.Number allows a sign, thousands separators and surrounding spaces,
                ' and AllowExponent also accepts forms like 1e3, which is written as 1000. Values
                ' outside the Decimal range fail TryParse and drop the item.
                If Not Decimal.TryParse(value.Trim(), System.Globalization.NumberStyles.Number Or System.Globalization.NumberStyles.AllowExponent, _
                    System.Globalization.CultureInfo.CurrentCulture, number) Then
                    Return String.Empty
                End If
                value = number.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End Select

        ' The date "after" and "before" operators include the boundary (>= and <=), while the
        ' numeric > and < are strict. Any code not listed here, including StringContains, falls to
        ' Case Else and becomes a contains match.
        Select Case operatorType
            Case OperatorTypes.DateEquals
                phrase = String.Format("{0} = #{1}# ", fieldName, value)
            Case OperatorTypes.DateGreater
                phrase = String.Format("{0} >= #{1}# ", fieldName, value)
            Case OperatorTypes.DateLess
                phrase = String.Format("{0} <= #{1}# ", fieldName, value)

            Case OperatorTypes.NumEquals
                phrase = String.Format("{0} = {1} ", fieldName, value)
            Case OperatorTypes.NumGreater
                phrase = String.Format("{0} > {1} ", fieldName, value)
            Case OperatorTypes.NumGreaterEquals
                phrase = String.Format("{0} >= {1} ", fieldName, value)
            Case OperatorTypes.NumLess
                phrase = String.Format("{0} < {1} ", fieldName, value)
            Case OperatorTypes.NumLessEquals
                phrase = String.Format("{0} <= {1}", fieldName, value)

            Case OperatorTypes.StringEndsWith
                phrase = String.Format("{0} LIKE ""%{1}"" ", fieldName, value)
            Case OperatorTypes.StringEquals
                phrase = String.Format("{0} = ""{1}"" ", fieldName, value)
            Case OperatorTypes.StringIsBlank
                ' Ignores the value and matches both NULL and empty text; the parentheses keep the
                ' OR as one term when phrases are joined with AND.
                phrase = String.Format("({0} IS NULL OR {0} = '')", fieldName)
            Case OperatorTypes.StringStartsWith
                phrase = String.Format("{0} LIKE ""{1}%"" ", fieldName, value)
            Case Else
                phrase = String.Format("{0} LIKE ""%{1}%"" ", fieldName, value)

        End Select
        Return phrase
    End Function

    ''' <summary>
    ''' Char.IsLetterOrDigit accepts any Unicode letter or digit, so named months pass the check;
    ''' Nothing and empty text return False.
    ''' </summary>
    Private Shared Function IsDateLiteralText(ByVal value As String) As Boolean
        If String.IsNullOrEmpty(value) Then
            Return False
        End If
        For Each c As Char In value
            If Not (Char.IsLetterOrDigit(c) OrElse c = " "c OrElse c = "/"c OrElse c = "-"c OrElse c = "."c OrElse c = ":"c OrElse c = ","c) Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' The name is cut to 255 characters. With a query ID of 0 or less this inserts a row and keeps the
    ''' returned ID; otherwise only the name is updated and ViewID stays as stored. OLE DB binds ?
    ''' placeholders by position, so parameter order must follow placeholder order.
    ''' </summary>
    Public Sub UpdateQueryName(ByVal queryName As String, ByVal viewType As ViewDataBase.ViewTypes)
        If queryName.Length > 255 Then
            queryName = queryName.Substring(0, 255)
        End If

        Dim params As New List(Of System.Data.OleDb.OleDbParameter)
        params.Add(New System.Data.OleDb.OleDbParameter("QueryName", queryName))
        params.Add(New System.Data.OleDb.OleDbParameter("ViewID", CInt(viewType)))
        ' The field changes before the database call, so QueryName shows the new text even if the
        ' write throws.
        _queryName = queryName
        If _queryID <= 0 Then
            Dim sql As String = "INSERT INTO tblQuery (QueryName, ViewID) VALUES (?, ?)"
            _queryID = _datahelper.ExecuteInsertQuery(sql, params.ToArray())
        Else
            Dim sql As String = String.Format("UPDATE tblQuery SET QueryName=? WHERE QueryID={0}", _queryID)
            _datahelper.ExecuteNonQuery(sql, params.ToArray())
        End If
    End Sub

    ''' <summary>
    ''' Writes one item, saving the query itself first if it has no ID yet. An itemID of 0 inserts a
    ''' row; any other value, negative included, runs an UPDATE that changes nothing unless that
    ''' QueryItemID exists. The value is cut to 255 characters on both paths.
    ''' </summary>
    Public Sub UpdateQueryItem(ByVal itemID As Integer, ByVal itemGroup As Integer, ByVal fieldName As String, _
        ByVal operatorType As Integer, ByVal value As String, ByVal upperValue As String)

        If _queryID <= 0 Then
            ' Saves the query with the name "New Query" and changes both QueryID and QueryName, so
            ' the item below is stored under the new ID.
            UpdateQueryName("New Query", ViewDataBase.ViewTypes.Employee)
        End If

        If itemID = 0 Then
            InsertQueryItem(itemGroup, fieldName, operatorType, value, upperValue)
        Else
            If value.Length > 255 Then
                value = value.Substring(0, 255)
            End If
            ' Parameters are added in the same order as the four ? placeholders, while the Integer
            ' item ID is formatted straight into the text.
            Dim sql As String = String.Format("UPDATE tblQueryItems SET itemGroup=?,FieldName=?,OperatorType=?,QueryItemValue=? WHERE QueryItemID={0}", itemID)
            Dim parameters As New List(Of Data.OleDb.OleDbParameter)

            parameters.Add(New Data.OleDb.OleDbParameter("ItemGroup", CType(itemGroup, Integer)))
            parameters.Add(New Data.OleDb.OleDbParameter("FieldName", CType(fieldName, String)))
            parameters.Add(New Data.OleDb.OleDbParameter("OperatorType", CType(operatorType, Integer)))
            parameters.Add(New Data.OleDb.OleDbParameter("QueryItemValue", CType(value, String)))

            _datahelper.ExecuteNonQuery(sql, parameters.ToArray)
        End If

    End Sub

    ''' <summary>
    ''' Reached only from UpdateQueryItem, after _queryID has been made positive; the new item's ID
    ''' is not read back.
    ''' </summary>
    Private Sub InsertQueryItem(ByVal itemGroup As Integer, ByVal fieldName As String, ByVal operatorType As Integer, _
        ByVal value As String, ByVal upperValue As String)
        If value.Length > 255 Then
            value = value.Substring(0, 255)
        End If
        Dim sql As String = "INSERT INTO tblQueryItems (queryID, itemGroup,FieldName,OperatorType,QueryItemValue) VALUES (?,?,?,?,?)"
        Dim parameters As New List(Of Data.OleDb.OleDbParameter)
        parameters.Add(New Data.OleDb.OleDbParameter("QueryID", CType(_queryID, Integer)))
        parameters.Add(New Data.OleDb.OleDbParameter("ItemGroup", CType(itemGroup, Integer)))
        parameters.Add(New Data.OleDb.OleDbParameter("FieldName", CType(fieldName, String)))
        parameters.Add(New Data.OleDb.OleDbParameter("OperatorType", CType(operatorType, Integer)))
        parameters.Add(New Data.OleDb.OleDbParameter("QueryItemValue", CType(value, String)))

        _datahelper.ExecuteNonQuery(sql, parameters.ToArray)
    End Sub

    Private Sub CreateQuery()
        Dim sql As String = String.Format("INSERT INTO tblQuery (QueryName) VALUES (?)")
        Dim parameters As New List(Of Data.OleDb.OleDbParameter)
        parameters.Add(New Data.OleDb.OleDbParameter("QueryName", CType(QueryName, String)))
        _datahelper.ExecuteNonQuery(sql, parameters.ToArray)
    End Sub

    ''' <summary>
    ''' IDs of 0 or less are ignored, so an item that was never saved (ID 0) can be passed without a
    ''' database call.
    ''' </summary>
    Public Sub DeleteQueryItem(ByVal itemID As Integer)
        If itemID > 0 Then
            Dim sql As String = String.Format("DELETE * FROM tblQueryItems WHERE QueryItemID={0}", itemID)
            _datahelper.ExecuteNonQuery(sql)
        End If
    End Sub

    ''' <summary>
    ''' These numbers are what tblQueryItems.OperatorType stores and what GetWhereClause casts back,
    ''' so renumbering would change the meaning of saved items. Each category starts its own block
    ''' at 0, 101 or 201 and counts up by one, so NumLessEquals is 105 and DateLess is 203.
    ''' </summary>
    Public Enum OperatorTypes
        StringContains
        StringEquals
        StringStartsWith
        StringEndsWith
        StringIsBlank
        NumEquals = 101
        NumGreater
        NumGreaterEquals
        NumLess
        NumLessEquals
        DateEquals = 201
        DateGreater
        DateLess
    End Enum

    ''' <summary>
    ''' Pairs an operator code with the label to show and the kind of field it suits. ToString
    ''' returns the label, so list controls that display objects show Text.
    ''' </summary>
    Public Class QueryOperator
        Private _operatorType As Integer
        Private _Text As String
        Private _category As Categories
        Friend Sub New(ByVal operatorType As Integer, ByVal text As String, ByVal category As Categories)
            _operatorType = operatorType
            _Text = text
            _category = category
        End Sub

        Public Overrides Function ToString() As String
            Return Me.Text
        End Function
        Public Property Category() As Categories
            Get
                Return _category
            End Get
            Set(ByVal value As Categories)
                _category = value
            End Set
        End Property

        Public Property Text() As String
            Get
                Return _Text
            End Get
            Set(ByVal value As String)
                _Text = value
            End Set
        End Property

        Public Property OperatorType() As Integer
            Get
                Return _operatorType
            End Get
            Set(ByVal value As Integer)
                _operatorType = value
            End Set
        End Property

        Public Enum Categories
            text = 0
            numeric = 1
            dateTime = 2
        End Enum

    End Class

End Class
