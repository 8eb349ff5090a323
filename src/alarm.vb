' Declares user32 imports for posting window messages and for registering a named message. It also
' provides a tool strip renderer that leaves out the border and a holder for a time value.
Imports System.Runtime.InteropServices
Friend Class NativeMethods
    Public Const HWND_BROADCAST As Integer = &HFFFF
    <DllImport("user32", EntryPoint:="PostMessage")> _
    Public Shared Function PostMessage(ByVal hwnd As IntPtr, ByVal msg As Integer, ByVal wparam As IntPtr, ByVal lparam As IntPtr) As Boolean
    End Function
    <DllImport("user32", EntryPoint:="RegisterWindowMessage")> _
    Public Shared Function RegisterWindowMessage(ByVal message As String) As Integer
    End Function
    ''' <summary>
    ''' The id is registered when the class is first used, and every process that registers the same
    ''' string gets the same id, so it can be posted to HWND_BROADCAST.
    ''' </summary>
    Public Shared ReadOnly WM_SHOWME As Integer = RegisterWindowMessage("WM_SHOWME")
End Class
Public Class CustomRenderer
    Inherits ToolStripSystemRenderer
    Protected Overrides Sub OnRenderToolStripBorder(ByVal e As ToolStripRenderEventArgs)
        'dont do nuthin
    End Sub
End Class
Public Class wakearg
    Public time As Long
End Class
