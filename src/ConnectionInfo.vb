''' <summary>
''' Holds the path of a Jet database file and derives a display name and an OLE DB connection string
''' from it. A null or empty path makes the instance invalid, and then the display text says no
''' database is selected. ConnectionType is stored but no member shown here reads it.
''' </summary>
Public Class ConnectionInfo

#Region " Fields "
    Private _fileName As String
    Private _connectionType As Integer
#End Region

#Region " Public Methods "
    Public Sub New(ByVal filename As String)
        _fileName = filename
    End Sub
#End Region

#Region " Public Properties "
    Public Property ConnectionType() As Integer
        Get
            Return _connectionType
        End Get
        Set(ByVal value As Integer)
            _connectionType = value
        End Set
    End Property

    Public ReadOnly Property IsValid() As Boolean
        Get
            Return Not String.IsNullOrEmpty(_fileName)
        End Get
    End Property

    Public ReadOnly Property DisplayText() As String
        Get
            If IsValid Then
                ' For example, C:\Data\train.mdb gives train.mdb. With no backslash, LastIndexOf
                ' returns -1, so the whole name is returned.
                Return _fileName.Substring(_fileName.LastIndexOf("\") + 1)
            End If
            Return "No Database Selected"
        End Get
    End Property

    Public ReadOnly Property DatabasePath() As String
        Get
            Return _fileName
        End Get
    End Property

    Public ReadOnly Property ConnectionString() As String
        Get
            Return String.Format("PROVIDER = Microsoft.Jet.OLEDB.4.0;DATA SOURCE = {0}", _fileName)
        End Get
    End Property

#End Region

End Class
