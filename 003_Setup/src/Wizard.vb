''' <summary>
''' The wizard's form: its pages, one shown at a time, and the choices they hand on to Install.
''' </summary>
Public Class Wizard
    Public File, ErrStr As String
    Public Desktop, Start, Quick As Boolean
End Class
