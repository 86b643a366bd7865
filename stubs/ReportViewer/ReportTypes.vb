' Stand-in for the data and event types of Microsoft's ReportViewer control
' (Microsoft.Reporting.WinForms): only the members the program calls.
Imports System.Collections.ObjectModel

Namespace Microsoft.Reporting.WinForms

    Public Enum ParameterDataType
        [Boolean]
        DateTime
        [Integer]
        Float
        [String]
    End Enum

    ''' <summary>
    ''' A parameter of a subreport: its declared type and the values the parent passed.
    ''' </summary>
    Public Class ReportParameterInfo
        Public ReadOnly Name As String
        Public ReadOnly DataType As ParameterDataType
        Public ReadOnly Values As IList(Of String)

        Friend Sub New(ByVal name As String, ByVal dataType As ParameterDataType, ByVal values As IList(Of String))
            Me.Name = name
            Me.DataType = dataType
            Me.Values = values
        End Sub
    End Class

    Public Class ReportParameterInfoCollection
        Inherits Collection(Of ReportParameterInfo)

        ''' <summary>
        ''' Nothing when no parameter has this name.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ReportParameterInfo
            Get
                For Each p As ReportParameterInfo In Me
                    If p.Name = name Then Return p
                Next
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Data for the report's dataset of the same name; the report reads a DataTable.
    ''' </summary>
    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)

        Friend Function Find(ByVal name As String) As ReportDataSource
            For Each ds As ReportDataSource In Me
                If ds.Name = name Then Return ds
            Next
            Return Nothing
        End Function
    End Class

    Public Delegate Sub SubreportProcessingEventHandler(ByVal sender As Object, ByVal e As SubreportProcessingEventArgs)

    ''' <summary>
    ''' Raised for each subreport instance; the handler adds the data for DataSourceNames to
    ''' DataSources.
    ''' </summary>
    Public Class SubreportProcessingEventArgs
        Inherits EventArgs
        Public ReadOnly ReportPath As String
        Public ReadOnly Parameters As ReportParameterInfoCollection
        Public ReadOnly DataSourceNames As IList(Of String)
        Public ReadOnly DataSources As New ReportDataSourceCollection

        Friend Sub New(ByVal reportPath As String, ByVal parameters As ReportParameterInfoCollection, ByVal dataSourceNames As IList(Of String))
            Me.ReportPath = reportPath
            Me.Parameters = parameters
            Me.DataSourceNames = dataSourceNames
        End Sub
    End Class

    Public Class ReportErrorEventArgs
        Inherits EventArgs
        Public ReadOnly Exception As System.Exception
        Public Handled As Boolean

        Friend Sub New(ByVal ex As System.Exception)
            Exception = ex
        End Sub
    End Class

End Namespace
