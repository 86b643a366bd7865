''' <summary>
''' declaration of win32 functions for manipulating text
''' </summary>
''' <remarks></remarks>
Public Class Win32API
    ''' <summary>
    ''' Win32 edit and clipboard message identifiers, sent by the helpers below through SendMessage.
    ''' </summary>
    Public Const EM_CANUNDO As Integer = &HC6
    Public Const EM_EMPTYUNDOBUFFER As Integer = &HCD
    Public Const WM_CUT = &H300
    Public Const WM_COPY = &H301
    Public Const WM_PASTE = &H302
    Public Const WM_CLEAR = &H303
    Public Const WM_UNDO = &H304
    ''' <summary>
    ''' wParam and lParam are declared as Integer, and every helper here passes 0 for both.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32.dll" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal uMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Declare Function GetFocus Lib "user32" Alias "GetFocus" () As IntPtr
    Public Declare Function GetParent Lib "user32" (ByVal hWnd As IntPtr) As IntPtr

    ''' <summary>
    ''' determine the current winforms control that has focus given the handle to 
    ''' the top of the windows hierarchy 
    ''' </summary>
    ''' <param name="hControl"></param>
    ''' <returns>winforms control with focus</returns>
    ''' <remarks></remarks>
    Public Shared Function GetFrameWorkControl(ByVal hControl As IntPtr) As Control
        ' Stays Nothing when the handle is zero, which is how the recursion stops at the top of
        ' the window chain.
        Dim ctl As Control = Nothing
        If hControl.ToInt32 <> 0 Then
            ctl = Control.FromHandle(hControl)
            If ctl Is Nothing Then
                ' The handle is not a managed control, so the search walks up to its native parent
                ' and tries again.
                ctl = GetFrameWorkControl(GetParent(hControl))
            End If
        End If
        Return ctl
    End Function

    Public Shared Sub Undo(ByVal hEdit As IntPtr)
        ' Acts on whatever window the handle names, such as a focused edit box found through
        ' GetFocus.
        SendMessage(hEdit, Win32API.WM_UNDO, 0, 0)
    End Sub

    Public Shared Sub Cut(ByVal hedit As IntPtr)
        SendMessage(hedit, Win32API.WM_CUT, 0, 0)
    End Sub

    Public Shared Sub Copy(ByVal hedit As IntPtr)
        SendMessage(hedit, Win32API.WM_COPY, 0, 0)
    End Sub

    Public Shared Sub Paste(ByVal hedit As IntPtr)
        SendMessage(hedit, Win32API.WM_PASTE, 0, 0)
    End Sub

    Public Shared Sub Delete(ByVal hedit As IntPtr)
        SendMessage(hedit, Win32API.WM_CLEAR, 0, 0)
    End Sub

    Public Shared Function CanUndo(ByVal hEdit As IntPtr) As Boolean
        ' The edit window returns nonzero when it has an undo step available.
        Return SendMessage(hEdit, Win32API.EM_CANUNDO, 0, 0) <> 0
    End Function
End Class
