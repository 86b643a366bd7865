Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System.Text

Public Class MyGlobals

    Friend Enum CONFIGPARAMS
        UNDO = 0
        COPY = 1
        CUT = 2
        PASTE = 3
        CANUNDO = 4
        CLEAR = 5
        ALL = 6
    End Enum

    ''' <summary>
    ''' Both EncryptPassWord and DecryptPassWord derive their key from this value. Changing it makes
    ''' previously stored encrypted passwords impossible to decrypt.
    ''' </summary>
    Private Shared SecretPassword As String = "SecretPassword"

    Public Shared Function Version() As String
        ' Comes from the assembly information, so it changes only when the assembly version does.
        Return My.Application.Info.Version.ToString
    End Function
    Public Shared Function Product() As String
        ' Lower-cases the product name and replaces spaces with underscores; for example, "My App"
        ' becomes "my_app".
        Return My.Application.Info.ProductName.ToLower.Replace(" ", "_")
    End Function

#Region " Training_Manager_3 - Shared Classes "

    ''' <summary>
    ''' Each of these shared properties returns the object held by frmMain, so every caller shares
    ''' the same instance. Access goes through the My.Forms default instance, which is created if it
    ''' does not exist yet.
    ''' </summary>
    Friend Shared ReadOnly Property Employee() As Employee
        Get
            Return My.Forms.frmMain.Employee
        End Get
    End Property
    Friend Shared ReadOnly Property TrainingEvent() As TrainingEvent
        Get
            Return My.Forms.frmMain.TrainingEvent
        End Get
    End Property
    Friend Shared ReadOnly Property Training() As Training
        Get
            Return My.Forms.frmMain.Training
        End Get
    End Property
    Friend Shared ReadOnly Property Role() As Role
        Get
            Return My.Forms.frmMain.Role
        End Get
    End Property
    Friend Shared ReadOnly Property TrainingStatus() As TrainingStatus
        Get
            Return My.Forms.frmMain.TrainingStatus
        End Get
    End Property

#End Region

#Region "Setup ..."
    Friend Shared Sub LoadCombo(ByVal c As ComboBox, ByVal viewData As ViewDataBase)
        ' DisplayMember and ValueMember are set before DataSource so the binding picks them up.
        ' Only the first table of GetListBoxData is used.
        c.DisplayMember = viewData.ViewTitleFieldName
        c.ValueMember = viewData.ViewPrimaryKeyFieldName
        c.DataSource = viewData.GetListBoxData.Tables(0)
    End Sub

    Friend Shared Sub LoadQueryCombo(ByVal c As ComboBox, ByVal viewData As ViewDataBase)
        ' Saved queries always use Query's fixed QueryName and QueryID columns, whatever view is
        ' passed.
        c.DisplayMember = Query.ViewTitleFieldName
        c.ValueMember = Query.ViewPrimaryKeyFieldName
        c.DataSource = viewData.GetCustomQueryList()
    End Sub

    Friend Shared Sub SetupGridView(ByVal gridView As DataGridView, ByVal fields As Dictionary(Of String, FieldInfo))
        With gridView
            For Each col As DataGridViewColumn In .Columns
                ' Only columns whose name appears in fields are changed; all other columns keep
                ' their current visibility and header text.
                If fields.ContainsKey(col.Name) Then
                    Dim field As FieldInfo = fields(col.Name)
                    col.Visible = field.Visible
                    col.HeaderText = field.FieldLabel
                End If
            Next
        End With
    End Sub

#End Region

#Region " PassWord En/ Decryption "
    Public Shared Function EncryptPassWord(ByVal OriginalPassword As String) As String
        'Encryption based on discussion forum at:
        '   http://www.codeproject.com/KB/web-security/TripleDESEncryption.aspx

        Dim md5 As New MD5CryptoServiceProvider
        Dim tdes As New TripleDESCryptoServiceProvider
        Dim bytes() As Byte
        Dim encrypted As String
        Dim key() As Byte
        ' MD5 of the secret gives a 16-byte hash, which is used directly as the TripleDES key.
        key = md5.ComputeHash(New UTF8Encoding().GetBytes(SecretPassword))
        ' An empty or whitespace-only password returns an empty string instead of encrypting. Trim
        ' is called on the argument, so Nothing cannot be passed.
        If Not OriginalPassword.Trim = "" Then
            tdes.Key = key
            tdes.Mode = CipherMode.ECB
            ' Convert the input string to a byte[]
            bytes = Encoding.UTF8.GetBytes(OriginalPassword)
            ' Encrypt the input 
            encrypted = Convert.ToBase64String(tdes.CreateEncryptor.TransformFinalBlock(bytes, 0, bytes.Length))
            Return encrypted
        End If
        Return String.Empty
    End Function

    Public Shared Function DecryptPassWord(ByVal Hashedpassword As String) As String
        'Encryption based on discussion forum at:
        '   http://www.codeproject.com/KB/web-security/TripleDESEncryption.aspx

        Dim md5 As New MD5CryptoServiceProvider
        Dim tdes As New TripleDESCryptoServiceProvider
        Dim bytes() As Byte
        Dim hash As String
        Dim key() As Byte
        key = md5.ComputeHash(New UTF8Encoding().GetBytes(SecretPassword))
        ' This is the reverse of EncryptPassWord, using the same key and mode. The input must be
        ' Base64 text produced by EncryptPassWord; otherwise the Base64 decode or the decryption
        ' throws.
        If Not Hashedpassword.Trim = "" Then
            tdes.Key = key
            tdes.Mode = CipherMode.ECB
            ' Convert the Base64 input string to a byte[]
            bytes = Convert.FromBase64String(Hashedpassword)
            ' Decrypt the input
            hash = Encoding.UTF8.GetString(tdes.CreateDecryptor.TransformFinalBlock(bytes, 0, bytes.Length))
            Return hash
        End If
        Return String.Empty
    End Function
#End Region

End Class

#Region "Query management: Get Query, Query Items and Where Clause"

''' <summary>
''' Gives access to saved queries in tblQuery and their items in tblQueryItems, through a DataHelper
''' of its own.
''' </summary>
Public Class Query
    Private _datahelper As DataHelper
    Private _queryExists As Boolean
    Public Sub New(ByVal connectionString As String)
        _datahelper = New DataHelper(connectionString)
    End Sub

    ''' <summary>
    ''' These shared column names let LoadQueryCombo bind to the lists returned by
    ''' GetCustomQueryList.
    ''' </summary>
    Public Shared ReadOnly Property ViewPrimaryKeyFieldName() As String
        Get
            Return "QueryID"
        End Get
    End Property
    Public Shared ReadOnly Property ViewTitleFieldName() As String
        Get
            Return "QueryName"
        End Get
    End Property


    Public Function GetCustomQueryList(ByVal view As ViewDataBase.ViewTypes) As DataTable
        ' Queries are kept per view; the enum's integer value is what is stored in ViewID.
        Dim sql As String = String.Format("SELECT QueryID, QueryName from tblQuery WHERE ViewID={0} ORDER BY QueryName", CInt(view))
        Return _datahelper.ExecuteDatatable(sql)
    End Function

    Public Sub DeleteCustomQuery(ByVal queryID As Integer)
        Dim sql1 As String = String.Format("DELETE FROM tblQueryItems WHERE QueryID={0}", queryID)
        Dim sql2 As String = String.Format("DELETE FROM tblQuery WHERE QueryID={0}", queryID)
        ' Items are deleted before their parent query so that no item is left without its query.
        _datahelper.ExecuteNonQuery(sql1)
        _datahelper.ExecuteNonQuery(sql2)
    End Sub
    Public Function GetCustomQuery(ByVal queryID As Integer) As CustomQuery
        Return New CustomQuery(_datahelper, queryID)
    End Function
    Public Function GetNewQuery() As CustomQuery
        ' queryID 0 is used for a query that has not been saved yet.
        Return New CustomQuery(_datahelper, 0)
    End Function
    Public Function GetWhereClause(ByVal queryID As Integer, ByVal availableFields As Dictionary(Of String, FieldInfo)) As String
        ' Loads the query and builds its WHERE text from availableFields; this is the kind of
        ' clause GetQueriedData appends for custom queries.
        Dim q As New CustomQuery(_datahelper, queryID)
        Return q.GetWhereClause(availableFields)
    End Function

End Class

#End Region
