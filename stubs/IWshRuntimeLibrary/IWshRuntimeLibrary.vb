' Stand-in for the Windows Script Host object model (IWshRuntimeLibrary, COM), which Mono lacks.
' Only what Setup and Reinstall call: WshShellClass.CreateShortcut and the shortcut's TargetPath,
' IconLocation, Description and Save, which writes the shortcut file for real, as a desktop entry
' that starts the target under Mono. Compiled into the programs, as Windows embeds interop types.
Namespace Global.IWshRuntimeLibrary

    Public Class WshShellClass
        Public Function CreateShortcut(ByVal PathLink As String) As Object
            Return New WshShortcut(PathLink)
        End Function
    End Class

    Public Interface IWshShortcut
        Property TargetPath() As String
        Property IconLocation() As String
        Property Description() As String
        Sub Save()
    End Interface

    Friend Class WshShortcut
        Implements IWshShortcut

        Private ReadOnly PathLink As String

        Public Sub New(ByVal PathLink As String)
            Me.PathLink = PathLink
        End Sub

        Public Property TargetPath() As String Implements IWshShortcut.TargetPath
        Public Property IconLocation() As String Implements IWshShortcut.IconLocation
        Public Property Description() As String Implements IWshShortcut.Description

        Public Sub Save() Implements IWshShortcut.Save
            System.IO.File.WriteAllText(PathLink, "[Desktop Entry]" & vbLf & "Type=Application" & vbLf & _
                "Name=" & System.IO.Path.GetFileNameWithoutExtension(PathLink.Replace("\"c, "/"c)) & vbLf & _
                "Comment=" & Description & vbLf & _
                "Exec=mono """ & TargetPath.Replace("\"c, "/"c) & """" & vbLf & _
                "Icon=" & IconLocation.Replace("\"c, "/"c) & vbLf)
        End Sub
    End Class
End Namespace
