' Stand-in for WindowsHookLib, a library of Windows hooks that can't be had here. Only what Multi
' Copy calls. No global hook can be had, so LLKeyboardHook sees the keys pressed in the program's
' own windows, and ClipboardHook polls the clipboard text. The Boolean arguments are taken and
' have nothing to decide here. Mono gives the Windows keys no key code; they are known by the X
' key code that it puts in bits 16-23 of LParam (133 and 134 in the X server's usual keymap).

''' <summary>
''' Raises KeyDown for each key pressed in the program's own windows while installed.
''' </summary>
Public Class LLKeyboardHook
    Implements IMessageFilter

    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_SYSKEYDOWN As Integer = &H104
    Private Const X_SUPER_L As Integer = 133
    Private Const X_SUPER_R As Integer = 134

    Public Event KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)

    Public Sub InstallHook(ByVal ThrowOnError As Boolean)
        Application.AddMessageFilter(Me)
    End Sub

    Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        If m.Msg = WM_KEYDOWN Or m.Msg = WM_SYSKEYDOWN Then
            Dim Key As Keys = CType(m.WParam.ToInt32(), Keys)
            If Key = Keys.None Then
                Select Case (m.LParam.ToInt64() >> 16) And &HFF
                    Case X_SUPER_L : Key = Keys.LWin
                    Case X_SUPER_R : Key = Keys.RWin
                End Select
            End If
            RaiseEvent KeyDown(Me, New KeyEventArgs(Key Or Control.ModifierKeys))
        End If
        Return False
    End Function
End Class

''' <summary>
''' Control, Alt, Shift and KeyValue of the key pressed.
''' </summary>
Public Class KeyEventArgs
    Inherits System.Windows.Forms.KeyEventArgs

    Public Sub New(ByVal KeyData As Keys)
        MyBase.New(KeyData)
    End Sub

    ''' <summary>
    ''' The key's code alone, as on Windows; Mono's KeyValue keeps the modifiers in it.
    ''' </summary>
    Public Shadows ReadOnly Property KeyValue() As Integer
        Get
            Return KeyCode
        End Get
    End Property
End Class

''' <summary>
''' Raises ClipboardChanged when the clipboard text changes while installed; not on install, and
''' not for what was set while removed.
''' </summary>
Public Class ClipboardHook
    Private WithEvents Poll As New Timer With {.Interval = 250}
    Private Last As String

    Public Event ClipboardChanged(ByVal sender As Object, ByVal e As ClipboardEventArgs)

    Public Sub InstallHook(ByVal Window As IntPtr, ByVal ThrowOnError As Boolean)
        Last = If(ReadText(), Last)
        Poll.Start()
    End Sub

    Public Sub RemoveHook(ByVal ThrowOnError As Boolean)
        Poll.Stop()
    End Sub

    Private Sub Poll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Poll.Tick
        Dim Text As String = ReadText()
        If Text IsNot Nothing AndAlso Text <> Last Then
            Last = Text
            RaiseEvent ClipboardChanged(Me, New ClipboardEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Nothing when the clipboard can't be read, as happens once after this program lost it.
    ''' </summary>
    Private Function ReadText() As String
        Try
            Return Clipboard.GetText()
        Catch
            Return Nothing
        End Try
    End Function
End Class

Public Class ClipboardEventArgs
    Inherits EventArgs
End Class
