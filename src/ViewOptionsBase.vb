Imports System.Windows.Forms
''' <summary>
''' Base panel for list filter options. Derived classes set the query ID, parameter and title, and
''' ViewOptionsChanged tells the view to reload.
''' </summary>
Public Class ViewOptionsBase
    Inherits UserControl

    Protected m_queryID As Integer
    Protected m_parameter As Integer
    Protected m_viewTitle As String = String.Empty
    ''' <summary>
    ''' While True, control change events are ignored so that LoadOptions can fill controls without
    ''' triggering refreshes.
    ''' </summary>
    Private _initializing As Boolean
    Private _processing As Boolean
    Public Event ViewOptionsChanged _
        (ByVal sender As ViewOptionsBase, ByVal e As EventArgs)
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Event Handling"
    ''' <summary>
    ''' Values are taken from designer defaults before any handlers are attached, so those defaults
    ''' raise no change event.
    ''' </summary>
    Private Sub ViewOptionsBase_Load(ByVal sender As Object, _
        ByVal e As System.EventArgs) _
    Handles MyBase.Load

        'Set the values based on designer defaults
        SetViewOptions()

        'Handle form controls
        SetupHandlers(Me)
        SetupStandardBehaviors()
        EnableControls()
    End Sub

    Friend Overridable Sub InitializeQueryMaintenanceControl()
        Throw New NotImplementedException( _
            "InitializeQuerymaintenanceControl method must be implemented")
    End Sub

    ''' <summary>
    ''' Walks all nested controls. Every NumericUpDown, ComboBox and RadioButton at any depth
    ''' triggers a refresh.
    ''' </summary>
    Private Sub SetupHandlers(ByVal parentControl As Control)
        For Each ctrl As Control In parentControl.Controls
            If TypeOf ctrl Is QueryMaintenanceControl Then
                With DirectCast(ctrl, QueryMaintenanceControl)
                    AddHandler .QueryAdded, _
                        AddressOf CustomQueryAdded
                    AddHandler .QueryDeleted, _
                        AddressOf CustomQueryDeleted
                    AddHandler .QueryEdited, _
                        AddressOf CustomQueryEdited
                End With
            End If
            If TypeOf ctrl Is NumericUpDown Then
                ' ValueChanged, so each spin click or entered number raises a change (Mono raises
                ' no MouseUp for the spin buttons and no KeyUp on the NumericUpDown).
                AddHandler DirectCast(ctrl, NumericUpDown).ValueChanged, AddressOf HandleViewOptionChange
            ElseIf TypeOf ctrl Is ComboBox Then
                AddHandler DirectCast(ctrl, ComboBox).SelectedIndexChanged, AddressOf HandleViewOptionChange
            ElseIf TypeOf ctrl Is RadioButton Then
                AddHandler DirectCast(ctrl, RadioButton).CheckedChanged, AddressOf HandleViewOptionChange
            End If

            If ctrl.HasChildren Then SetupHandlers(ctrl)
        Next
    End Sub

    ''' <summary>
    ''' Only radio buttons directly inside a top-level TableLayoutPanel are affected. With AutoSize
    ''' off, long labels are cut with an ellipsis.
    ''' </summary>
    Private Sub SetupStandardBehaviors()


        For Each ctrl As Control In Controls
            If TypeOf ctrl Is TableLayoutPanel Then
                For Each childCtrl As Control In ctrl.Controls
                    If TypeOf childCtrl Is RadioButton Then
                        Dim rb As RadioButton = DirectCast(childCtrl, RadioButton)
                        rb.AutoEllipsis = True
                        rb.AutoSize = False
                    End If
                Next
            End If
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Looks only at radio buttons directly inside top-level TableLayoutPanels. Returns Nothing if
    ''' none is checked.
    ''' </summary>
    Protected Function GetCheckedOption() As RadioButton
        For Each ctrl As Control In Controls
            If TypeOf ctrl Is TableLayoutPanel Then
                For Each optionBtn As Control In ctrl.Controls
                    If TypeOf optionBtn Is RadioButton AndAlso _
                        DirectCast(optionBtn, RadioButton).Checked Then
                        Return DirectCast(optionBtn, RadioButton)
                    End If
                Next
            End If
        Next

        Return Nothing
    End Function

    Friend Function GetParameter() As Integer
        Return m_parameter
    End Function

    Friend Function GetQueryID() As Integer
        Return m_queryID
    End Function

    Friend Overridable ReadOnly Property ViewTitle() As String
        Get
            Return m_viewTitle
        End Get
    End Property
    Protected Sub RaiseViewOptionsChangedEvent()
        ' EventArgs is passed as Nothing, so handlers must not use e.
        RaiseEvent ViewOptionsChanged(Me, Nothing)
    End Sub

    Friend Sub RefreshOptionsData()
        ' Suppresses the change events raised while LoadOptions sets control values.
        _initializing = True
        Try
            LoadOptions()
        Finally
            _initializing = False
        End Try
    End Sub

    Protected Overridable Sub LoadOptions()
        'To be implemented in derived classes
    End Sub

    Protected Overridable Sub EnableControls()
        'To be implemented in derived classes
    End Sub

    Protected Overridable Function GetViewData() As ViewDataBase
        Throw New Exception("GetViewData must be overridden by view options implementations")
    End Function

    Protected Overridable Sub HandleViewOptionChange(ByVal sender As Object, ByVal e As EventArgs)
        'We endure temporary 'foul' querystring each time the user changes any parameter (or stops typing in the search box)
        'Therefore, we will ignore any events during initialization and rebuild the full querystring
        'when the initialization finishes
        If _initializing Then Exit Sub
        If _processing Then Exit Sub

        'Check if sender is a radio button checked event
        If TypeOf sender Is RadioButton Then
            ' CheckedChanged fires for both the button losing and the button gaining the check.
            ' Only the checked one goes on, so a switch causes one refresh.
            If Not DirectCast(sender, RadioButton).Checked Then
                Exit Sub
            End If
        End If

        SetViewOptions()
        EnableControls()
        RaiseViewOptionsChangedEvent()
        ' Runs after the handlers have reloaded the list, and returns focus to the control the
        ' user changed.
        DirectCast(sender, Control).Focus()
    End Sub

    Protected Overridable Sub SetViewOptions()
        ' Base method that is called from view options base
        ' to set the values of the view options
    End Sub

#Region "Query MaintenanceEvents"
    Private Sub CustomQueryAdded(ByVal queryID As Integer)
        ' A new query is picked up through SetViewOptions before the refresh. Delete and edit only
        ' re-raise the event.
        SetViewOptions()
        RaiseViewOptionsChangedEvent()
    End Sub
    Private Sub CustomQueryDeleted(ByVal queryID As Integer)
        RaiseViewOptionsChangedEvent()
    End Sub
    Private Sub CustomQueryEdited(ByVal queryID As Integer)
        RaiseViewOptionsChangedEvent()
    End Sub
#End Region
End Class
