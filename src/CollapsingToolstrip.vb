''' <summary>
''' A toolstrip with a button to collapse/expand the parent panel 
''' </summary>
''' <remarks></remarks>
Public Class CollapsingToolstrip
    Inherits ToolStrip

    ''' <summary>
    ''' Flipped only by the button click, and it drives the button caption in RefreshView.
    ''' </summary>
    Private _collapsed As Boolean = False
    ''' <summary>
    ''' Panel height saved at collapse time; it is meaningful only while _collapsed is True.
    ''' </summary>
    Private _parentHeight As Integer

    Friend WithEvents btnShowHide As ToolStripButton

    Public Sub New()
        MyBase.New()
        Me.GripStyle = ToolStripGripStyle.Hidden
        btnShowHide = New ToolStripButton
        Me.Items.Add(btnShowHide)
        btnShowHide.Alignment = ToolStripItemAlignment.Right
        btnShowHide.DisplayStyle = ToolStripItemDisplayStyle.Text
        RefreshView()
    End Sub

    Private Sub RefreshView()
        If _collapsed Then
            btnShowHide.Text = "Expand"
        Else
            btnShowHide.Text = "Collapse"
        End If
    End Sub

    ''' <summary>
    ''' Expects the toolstrip's container to sit inside a Panel, and returns Nothing when the
    ''' toolstrip has no parent.
    ''' </summary>
    Private Function ParentPanel() As Panel
        If Not IsNothing(Parent) Then
            Return CType(Parent.Parent, Panel)
        End If
        Return Nothing
    End Function

    Private Sub btnShowHide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowHide.Click
        If Not IsNothing(ParentPanel) Then
            _collapsed = Not _collapsed
            If _collapsed Then
                ' Saves the height before shrinking so that Expand can restore it. For example, a
                ' 200-pixel panel with a 25-pixel strip collapses to 25 and returns to 200.
                _parentHeight = ParentPanel.Height
                ParentPanel.Height = Me.Height
            Else
                ParentPanel.Height = _parentHeight
            End If

            RefreshView()
        End If
    End Sub
End Class
