''' <summary>
''' The uninstaller's form: its pages, one shown at a time, and the message a failure leaves for
''' the error page.
''' </summary>
Public Class Main
    Public ErrStr As String
End Class
