''' <summary>
''' The wizard's form: its pages, one shown at a time, and the choices they hand on to Install.
''' </summary>
Public Class Wizard
    Public Dest, ErrStr As String
    Public Desktop, StartMenu, QuickLaunch As Boolean
End Class
