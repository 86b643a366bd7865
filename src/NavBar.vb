' Builds a vertical stack of navigation buttons, each tagged with a NavPanelView that pairs a view
' category with a heading and an options panel. A custom renderer paints the strip's title band
' and the gradient button backgrounds. Selecting a category, by a click or through SetView, checks
' the matching button, copies its heading to the header strip and brings its options panel to the
' front of a set of overlapping panels that all fill the same area. NavGroupChanging is raised
' before the switch and NavGroupChanged after it. Other code finds a category's panel with
' GetViewOptionsControl and reads the current category from SelectedNavGroup.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D

Public Class NavBar
    ' nested class to define a nav group-(tree)view combination
    Friend Class NavPanelView
        ''' <summary>
        ''' Category compared by SetView, GetViewOptionsControl and SelectedNavGroup to match
        ''' buttons to views.
        ''' </summary>
        Private _category As ViewDataBase.ViewTypes
        Private _toolkey, _headingText As String
        ''' <summary>
        ''' Panel brought to the front when this category is selected.
        ''' </summary>
        Private _navOptions As ViewOptionsBase
        Friend Sub New(ByVal cat As ViewDataBase.ViewTypes, ByVal heading As String, ByVal toolkey As String, ByVal options As ViewOptionsBase)
            _category = cat
            _toolkey = toolkey
            _navOptions = options
            _headingText = heading
        End Sub
        Friend ReadOnly Property HeadingText() As String
            Get
                Return _headingText
            End Get
        End Property
        Friend ReadOnly Property Category() As Training_Manager_3.ViewDataBase.ViewTypes
            Get
                Return _category
            End Get
        End Property
        Friend ReadOnly Property ViewOptions() As ViewOptionsBase
            Get
                Return _navOptions
            End Get
        End Property

    End Class
    ' Renderer for the "Accordion" navigation
    Friend Class StackRenderer
        Inherits System.Windows.Forms.ToolStripProfessionalRenderer
        ''' <summary>
        ''' Decoded once by the shared constructor from the Base64 text below and used by every
        ''' renderer instance.
        ''' </summary>
        Private Shared titleBarGripBmp As Bitmap
        Private Shared titleBarGripEnc As String = _
                   "Qk16AQAAAAAAADYAAAAoAAAAIwAAAAMAAAABABgAAAAAAAAAAADEDgAAxA4AAAAAAAAAAAAAuGMy" + _
                   "+/n5+/n5uGMyuGMy+/n5+/n5uGMyuGMy+/n5+/n5uGMyuGMy+/n5+/n5uGMyuGMy+/n5+/n5uGMy" + _
                   "uGMy+/n5+/n5uGMyuGMy+/n5+/n5uGMyuGMy+/n5+/n5uGMyuGMy+/n5+/n5ANj+RzIomHRh+/n5" + _
                   "wm8/RzIomHRh+/n5wm8/RzIomHRh+/n5wm8/RzIomHRh+/n5wm8/RzIomHRh+/n5wm8/RzIomHRh" + _
                   "+/n5wm8/RzIomHRh+/n5wm8/RzIomHRh+/n5wm8/RzIomHRh+/n5ANj+RzIoRzIozHtMzHtMRzIo" + _
                   "RzIozHtMzHtMRzIoRzIozHtMzHtMRzIoRzIozHtMzHtMRzIoRzIozHtMzHtMRzIoRzIozHtMzHtM" + _
                   "RzIoRzIozHtMzHtMRzIoRzIozHtMzHtMRzIoRzIozHtMANj+"
        ''' <summary>
        ''' One colour per pixel row of the seven-row title band; red, green and blue all fall at
        ''' each step, so the band darkens from top to bottom.
        ''' </summary>
        Private Shared titlebarColor1 As System.Drawing.Color = Color.FromArgb(&H59, &H87, &HD6)
        Private Shared titlebarColor2 As System.Drawing.Color = Color.FromArgb(&H4C, &H7B, &HCC)
        Private Shared titlebarColor3 As System.Drawing.Color = Color.FromArgb(&H3F, &H6F, &HC2)
        Private Shared titlebarColor4 As System.Drawing.Color = Color.FromArgb(&H32, &H63, &HB8)
        Private Shared titlebarColor5 As System.Drawing.Color = Color.FromArgb(&H26, &H58, &HAE)
        Private Shared titlebarColor6 As System.Drawing.Color = Color.FromArgb(&H19, &H4C, &HA4)
        Private Shared titlebarColor7 As System.Drawing.Color = Color.FromArgb(&HC, &H40, &H9A)
        Private Shared borderColor As Color = Color.FromArgb(&H0, &H0, &H80)
        ''' <summary>
        ''' Runs once before the first renderer is used, so the grip image exists before
        ''' DrawTitleBar needs it.
        ''' </summary>
        Shared Sub New()
            titleBarGripBmp = DeserializeFromBase64(titleBarGripEnc)
        End Sub
        Public Sub New()
            MyBase.New()
            ' Square corners, so the custom border and title band are not clipped by rounded
            ' edges.
            Me.RoundedEdges = False
        End Sub
        Private Shared Function DeserializeFromBase64(ByVal data As String) As Bitmap
            ' The decoded bytes are wrapped in a stream because the Bitmap constructor reads image
            ' data from a stream.
            Dim m As New System.IO.MemoryStream(Convert.FromBase64String(data))
            Return New Bitmap(m)
        End Function
        Private Sub DrawTitleBar(ByVal g As Graphics, ByVal rect As Rectangle)
            Dim gripBmp As Image = StackRenderer.titleBarGripBmp
            ' One pen is reused and recoloured for each row, drawing lines at rect.Y through
            ' rect.Y + 6 across the full width.
            Using p As New Pen(titlebarColor1)
                g.DrawLine(p, rect.X, rect.Y, rect.X + rect.Width, rect.Y)
                p.Color = titlebarColor2
                g.DrawLine(p, rect.X, rect.Y + 1, rect.X + rect.Width, rect.Y + 1)
                p.Color = titlebarColor3
                g.DrawLine(p, rect.X, rect.Y + 2, rect.X + rect.Width, rect.Y + 2)
                p.Color = titlebarColor4
                g.DrawLine(p, rect.X, rect.Y + 3, rect.X + rect.Width, rect.Y + 3)
                p.Color = titlebarColor5
                g.DrawLine(p, rect.X, rect.Y + 4, rect.X + rect.Width, rect.Y + 4)
                p.Color = titlebarColor6
                g.DrawLine(p, rect.X, rect.Y + 5, rect.X + rect.Width, rect.Y + 5)
                p.Color = titlebarColor7
                g.DrawLine(p, rect.X, rect.Y + 6, rect.X + rect.Width, rect.Y + 6)
            End Using
            ' The grip image is centred horizontally one pixel below the top: on a 200-pixel
            ' strip, an image 40 pixels wide lands at x = 100 - 20 = 80.
            g.DrawImage(gripBmp, New Point(CInt(rect.X + ((rect.Width / 2) - (gripBmp.Width / 2))), rect.Y + 1))
        End Sub
        Protected Overrides Sub OnRenderGrip(ByVal e As System.Windows.Forms.ToolStripGripRenderEventArgs)
            ' The grip and the border hooks both paint the same 7-pixel band at the top of the
            ' strip, in place of the default drawing.
            Me.DrawTitleBar(e.Graphics, New Rectangle(0, 0, e.ToolStrip.Width, 7))
        End Sub
        Protected Overrides Sub OnRenderToolStripBorder(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
            Me.DrawTitleBar(e.Graphics, New Rectangle(0, 0, e.ToolStrip.Width, 7))
        End Sub

        Protected Overrides Sub OnRenderButtonBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
            Dim g As Graphics = e.Graphics
            Dim rect As New Rectangle(Point.Empty, e.Item.Size)
            ' Idle colours; the branches below switch to the pressed/checked pair, or to the hover
            ' pair when the mouse is over the button.
            Dim control1 As Color = Color.FromArgb(&HCB, &HE1, &HFC)
            Dim control2 As Color = Color.FromArgb(&H7D, &HA5, &HE0)
            ' Requires every item this renderer paints to be a ToolStripButton.
            Dim butn As ToolStripButton = CType(e.Item, ToolStripButton)
            ' pressed or checked
            If butn.Pressed OrElse butn.Checked Then
                control1 = Color.FromArgb(&HFE, &H80, &H3E)
                control2 = Color.FromArgb(&HFF, &HDF, &H9A)
            ElseIf butn.Selected Then
                ' mouse over
                control1 = Color.FromArgb(&HFF, &HFF, &HDE)
                control2 = Color.FromArgb(&HFF, &HCB, &H88)
            End If
            Using gradientBrsh As LinearGradientBrush = New LinearGradientBrush(rect, control1, control2, LinearGradientMode.Vertical)
                ' Fill a rectangle.
                g.FillRectangle(gradientBrsh, rect)
            End Using
            ' Top and left edges are drawn on every button, so stacked buttons share a single
            ' dividing line.
            e.Graphics.DrawRectangle(SystemPens.ControlDarkDark, rect)
            g.DrawLine(System.Drawing.SystemPens.ControlDarkDark, rect.X, rect.Y, rect.Width - 1, _
                       rect.Y)
            g.DrawLine(System.Drawing.SystemPens.ControlDarkDark, rect.X, rect.Y, rect.X, _
                       rect.Height - 1)
            Dim owner As ToolStrip = butn.Owner
            ' Looks for an item one pixel below this button's bottom edge; a button at y 30 to 55
            ' is probed at y 56.
            Dim b As System.Windows.Forms.ToolStripButton = CType(owner.GetItemAt(butn.Bounds.X, _
                      butn.Bounds.Bottom + 1), System.Windows.Forms.ToolStripButton)
            ' Only the lowest button, with nothing beneath it, gets its own bottom edge.
            If b Is Nothing Then
                g.DrawLine(System.Drawing.SystemPens.ControlDarkDark, rect.X, rect.Height - 1, _
                           rect.X + rect.Width - 1, rect.Height - 1)
            End If
        End Sub 'OnRenderButtonBackground

    End Class
    ' re-Declares
    Friend Event NavGroupChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Raised at the start of SetView, before any button or panel changes.
    ''' </summary>
    Friend Event NavGroupChanging(ByVal sender As System.Object, ByVal e As System.EventArgs)

    ' begin class definition
    Public Sub New()
        InitializeComponent()
        ' Set a stack renderer.
        Me.stackStrip.Renderer = New StackRenderer()
        ' Tag the buttons with the various view options
        ' new navgroups are created here

        Me.EmployeeStackButton.Tag = New NavPanelView(ViewDataBase.ViewTypes.Employee, "Employees", String.Empty, ViewOptionsEmployee1)
        Me.trainingStackButton.Tag = New NavPanelView(ViewDataBase.ViewTypes.Training, "Training", String.Empty, ViewOptionsTraining1)
        Me.RoleStackButton.Tag = New NavPanelView(ViewDataBase.ViewTypes.Role, "Roles", String.Empty, ViewOptionsRole1)
        Me.TrainingTrainingEventStackButton.Tag = New NavPanelView(ViewDataBase.ViewTypes.TrainingEvent, "Training Events", String.Empty, ViewOptionsTrainingEvent1)
        Me.StatusStackButton.Tag = New NavPanelView(ViewDataBase.ViewTypes.TrainingStatus, "Training Status", String.Empty, ViewOptionsStatus1)

        ' Every panel fills the same space, so the one brought to the front is the only one
        ' visible.
        For Each c As ViewOptionsBase In MainOptionsPanel.Controls
            c.Dock = DockStyle.Fill
        Next c
        ' Marks Employees as the starting selection that SelectedNavGroup reports; this assignment
        ' does not go through SetView.
        Me.EmployeeStackButton.Checked = True
    End Sub
    ''' <summary>
    ''' Linear scan that returns the first button whose tag has the requested category, or Nothing
    ''' when none matches; items without a NavPanelView tag are skipped.
    ''' </summary>
    Friend Function GetViewOptionsControl(ByVal viewIndex As ViewDataBase.ViewTypes) As ViewOptionsBase
        For Each tsi As ToolStripItem In Me.stackStrip.Items
            If TypeOf tsi.Tag Is NavPanelView Then
                If (DirectCast(tsi.Tag, NavPanelView).Category = viewIndex) Then
                    Return DirectCast(tsi.Tag, NavPanelView).ViewOptions
                End If
            End If
        Next
        Return Nothing
    End Function
    Private Function getViewInfo(ByVal b As ToolStripButton) As NavPanelView
        Return CType(b.Tag, NavPanelView)
    End Function
    Private ReadOnly Property SelectedButton() As ToolStripButton
        Get
            ' Returns the first checked button in strip order, or Nothing if no button is checked.
            For Each tsi As ToolStripButton In stackStrip.Items
                If tsi.Checked Then Return tsi
            Next
            Return Nothing
        End Get
    End Property
    Friend ReadOnly Property SelectedNavGroup() As ViewDataBase.ViewTypes
        Get
            ' The current category is read from the checked button's tag, not stored separately.
            Return getViewInfo(SelectedButton).Category
        End Get
    End Property
    Private Sub stackButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EmployeeStackButton.Click, trainingStackButton.Click, RoleStackButton.Click, TrainingTrainingEventStackButton.Click, StatusStackButton.Click
        Dim b As System.Windows.Forms.ToolStripButton = CType(sender, System.Windows.Forms.ToolStripButton)
        ' All five buttons share this handler, so a click behaves exactly like calling SetView in
        ' code.
        SetView(getViewInfo(b).Category)
    End Sub
    Friend Sub SetView(ByVal cat As Training_Manager_3.ViewDataBase.ViewTypes)
        RaiseEvent NavGroupChanging(Me, New System.EventArgs())
        Dim b As System.Windows.Forms.ToolStripButton
        Dim nav As NavPanelView
        ' Assumes every strip item is a ToolStripButton with a NavPanelView tag.
        For Each tsi As System.Windows.Forms.ToolStripItem In stackStrip.Items
            b = CType(tsi, ToolStripButton)
            nav = getViewInfo(b)
            ' Matching buttons are checked and the rest cleared; if no category matches, every
            ' button ends up unchecked and the heading is left unchanged.
            If nav.Category = cat Then
                Me.HeaderToolStrip1.HeadingText = nav.HeadingText
                b.Checked = True
                nav.ViewOptions.BringToFront()
            Else : b.Checked = False
            End If
        Next
        ' Raised after the new selection is in place; handlers receive Nothing for both sender and
        ' arguments.
        RaiseEvent NavGroupChanged(Nothing, Nothing)
    End Sub
End Class
