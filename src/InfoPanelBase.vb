''' <summary>
''' Base control for panels placed inside a ViewBase. It reads the selected record through that
''' view's binding source. RefreshContents, SavePendingChanges, GetDataSource and SetTitleText throw
''' here, so each derived panel that is used must override them.
''' </summary>
Public Class InfoPanelBase

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Reference to parent's BindingSource object that holds reference
    ''' to parent binding source object
    ''' Version: 3.0.4108.30046
    ''' Date   :        mm/dd/yy
    ''' Time   :        03:46 PM
    ''' </summary>
    ''' <remarks></remarks>
    Protected WithEvents m_parentBindingSource As BindingSource

    Private _parentKeyFieldName As String
    Private _parentDisplayFieldName As String
    Private _category As ViewDataBase.ViewTypes

    ''' <summary>
    ''' Returns the binding source of the view that holds this panel,
    ''' so it doesn't need to be fetched from the view every time.
    ''' Version: 3.0.4090.27105
    ''' Date   :        mm/dd/yy
    ''' Time   :        06:59 PM
    ''' </summary>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property ParentBindingSource() As BindingSource
        Get
            ' GetView returns Nothing while the panel has no ViewBase ancestor. This line then
            ' throws NullReferenceException, which HaveCurrentRecord catches and turns into False.
            Return Me.GetView.ViewBindingSource
        End Get
    End Property

    ''' <summary>
    ''' Reference to parent class object where current object is holded on
    ''' strongly typed for easier code handling overview
    ''' </summary>
    ''' <remarks></remarks>
    Protected Function MyForm() As frmMain
        Return frmMain
    End Function

    Protected Sub SetStatus(ByVal message As String)
        MyForm.SetStatus(message)
    End Sub

    Protected Function GetView() As ViewBase

        Dim ctrl As Control
        Dim retval As ViewBase

        'Walk up the parent chain until the view is found
        ctrl = Me
        ' The search starts at the immediate parent and stops at the nearest ViewBase. It returns
        ' Nothing once the top of the chain is reached without finding one.
        Do Until IsNothing(ctrl.Parent)
            If TypeOf ctrl.Parent Is ViewBase Then
                retval = CType(ctrl.Parent, ViewBase)
                Return retval
            End If
            ctrl = ctrl.Parent
        Loop

        Return Nothing

    End Function


    ''' <summary>
    ''' Fetch control data for control
    ''' Version: 3.0.4094.22463
    ''' Date   :        mm/dd/yy
    ''' Time   :        12:32 AM
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function GetViewData() As ViewDataBase
        Dim v As ViewBase = GetView()
        ' Without a hosting view there is no view data, so callers must allow for Nothing.
        If Not IsNothing(v) Then
            GetViewData = v.GetViewDataBase
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Version: 3.0.4090.22407
    ''' Date   :        mm/dd/yy
    ''' Time   :        04:17 PM
    ''' </summary>
    ''' <remarks></remarks>
    Protected Friend Overridable Sub RefreshContents()
        Throw New System.NotImplementedException("RefreshContents method must be inherited/implemented")
    End Sub

    ''' <summary>
    ''' If any unsaved changes are left, save them 
    ''' Version: 3.0.4184.30074
    ''' Date   :        mm/dd/yy
    ''' Time   :        01:31 AM
    ''' </summary>
    ''' <remarks></remarks>
    Protected Friend Overridable Sub SavePendingChanges()
        Throw New System.NotImplementedException("SavePendingChanges method must be inherited/implemented")
    End Sub

    ''' <summary>
    ''' Populates and returns ds for selected view
    ''' Version: 3.0.4090.21137
    ''' Date   :        mm/dd/yy
    ''' Time   :        02:35 PM
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function GetDataSource() As DataSet
        Throw New System.NotImplementedException("This method must be inherited/implemented")
    End Function

    ''' <summary>
    ''' Version: 3.0.4090.22242
    ''' Date   :        mm/dd/yy
    ''' Time   :        04:03 PM
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public Property ParentKeyFieldName() As String
        Get
            Return _parentKeyFieldName
        End Get
        Set(ByVal value As String)
            _parentKeyFieldName = value
        End Set
    End Property

    ''' <summary>
    ''' Version: 3.0.4090.22242
    ''' Date   :        mm/dd/yy
    ''' Time   :        04:03 PM
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public Property ParentDisplayFieldName() As String
        Get
            Return _parentDisplayFieldName
        End Get
        Set(ByVal value As String)
            _parentDisplayFieldName = value
        End Set
    End Property

    ''' <summary>
    ''' Check so we have selected a record, if not we return false
    ''' Version: 3.0.4090.30479
    ''' Date   :        mm/dd/yy
    ''' Time   :        06:25 PM
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected ReadOnly Property HaveCurrentRecord() As Boolean
        Get
            ' Any exception, including the missing-view case above, yields False, so callers can
            ' use this as a plain check.
            Try
                Dim retval As Integer

                If IsNothing(ParentBindingSource) OrElse _
                        IsNothing(ParentBindingSource.Position) OrElse _
                        IsNothing(ParentBindingSource.Current) Then
                    retval = 0
                Else
                    retval = 1
                End If

                HaveCurrentRecord = retval > 0

            Catch ex As Exception
                HaveCurrentRecord = False
            End Try

        End Get
    End Property

    ''' <summary>
    ''' Version: 3.0.4090.22242
    ''' Date   :        mm/dd/yy
    ''' Time   :        04:03 PM
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected ReadOnly Property ParentRecordID() As Integer
        Get
            ' The result stays 0 in three cases: no current record, a DBNull key, or a Current
            ' that is not a DataRowView.
            If Not HaveCurrentRecord Then Exit Property

            ' The field name is checked only after a record exists, so an empty setting surfaces
            ' only once a record is selected.
            If String.IsNullOrEmpty(ParentKeyFieldName) Then
                Throw New Exception("Must specify ParentKeyFieldName in designer")
            End If

            If TypeOf ParentBindingSource.Current Is DataRowView Then
                Dim drv As DataRowView = CType(ParentBindingSource.Current, DataRowView)

                If Not Convert.IsDBNull(drv.Item(ParentKeyFieldName)) Then
                    ParentRecordID = CInt(drv.Item(ParentKeyFieldName))
                End If
                drv = Nothing
            End If

        End Get
    End Property


    ''' <summary>
    ''' Version: 3.0.4090.22242
    ''' Date   :        mm/dd/yy
    ''' Time   :        04:03 PM
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected ReadOnly Property ParentDisplayName() As String
        Get
            ' An empty string is also returned for a DBNull value or a Current that is not a
            ' DataRowView.
            If Not HaveCurrentRecord Then Return String.Empty

            If String.IsNullOrEmpty(ParentDisplayFieldName) Then
                Throw New Exception("Must specify ParentDisplayFieldName in designer")
            End If

            Dim retval As String = String.Empty

            If TypeOf ParentBindingSource.Current Is DataRowView Then
                Dim drv As DataRowView = CType(ParentBindingSource.Current, DataRowView)

                If Not Convert.IsDBNull(drv.Item(ParentDisplayFieldName)) Then
                    retval = drv.Item(ParentDisplayFieldName).ToString
                End If
            End If

            Return retval

        End Get
    End Property

    ''' <summary>
    ''' Version: 3.0.4094.29261
    ''' Date   :        mm/dd/yy
    ''' Time   :        08:09 PM
    ''' </summary>
    ''' <param name="titleText"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub SetTitleText(ByVal titleText As String)
        Throw New System.NotImplementedException("This method must be inherited/implemented")

    End Sub

    ''' <summary>
    ''' Version: 3.0.4159.33692
    ''' Date   :        mm/dd/yy
    ''' Time   :        06:14 PM
    ''' </summary>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public Property Category() As ViewDataBase.ViewTypes
        Get
            Return _category
        End Get
        Set(ByVal value As ViewDataBase.ViewTypes)
            _category = value
        End Set
    End Property

End Class
