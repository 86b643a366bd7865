Imports System.Windows.Forms

Public Class DBNumberPicker
    Inherits NumericUpDown
    Private _isNull As Boolean
    Private _flagging As Boolean

    Private Sub SetDBValue(ByVal val As Object)
        ' Setting MyBase.Value raises ValueChanged, which calls back into this method. The flag
        ' stops that nested call.
        If _flagging Then Exit Sub
        _flagging = True
        Try
            If IsDBNull(val) OrElse IsNothing(val) Then
                _isNull = True
                ' A blank value shows as 0. This throws ArgumentOutOfRangeException if 0 lies outside
                ' Minimum..Maximum.
                MyBase.Value = 0
            ElseIf IsNumeric(val) Then
                _isNull = False
                ' Non-numeric input leaves the state unchanged.
                MyBase.Value = CType(val, Decimal)
            End If
            ' As in the date picker, the value goes straight into the bound row.
            For Each bnd As Binding In Me.DataBindings
                bnd.WriteValue()
            Next
        Finally
            _flagging = False
        End Try
    End Sub
    Public Overloads Property Value() As Object
        Get
            If _isNull Then
                Return System.DBNull.Value
            End If
            Return MyBase.Value
        End Get
        Set(ByVal value As Object)
            SetDBValue(value)
        End Set
    End Property
    Private Sub my_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ValueChanged
        SetDBValue(CType(sender, NumericUpDown).Value)
    End Sub
    ''' <summary>
    ''' A blank value already shows as 0, so typing 0 over it raises no ValueChanged: the typed
    ''' number is taken here.
    ''' </summary>
    Protected Overrides Sub ValidateEditText()
        Dim typedOverNull As Boolean = _isNull AndAlso UserEdit AndAlso IsNumeric(Text)
        MyBase.ValidateEditText()
        If typedOverNull AndAlso _isNull Then SetDBValue(MyBase.Value)
    End Sub
    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        ' Mono parses typed text on leaving without ValidateEditText, so it is called here.
        If UserEdit Then ValidateEditText()
        MyBase.OnLostFocus(e)
    End Sub
End Class
