' Stand-in for System.Diagnostics.Process where Mono 6.8 fails the programs: its Start of a
' document throws "Access denied" instead of handing the file to a viewer, and it names every
' managed program mono-sgen, so GetProcessesByName finds none. Only what Multi Copy and the Updater
' call. Compiled into each program, so that it lies in the program's root namespace and their
' calls bind to it unchanged.
Friend Class Process
    Private ReadOnly Id As Integer

    Private Sub New(ByVal Id As Integer)
        Me.Id = Id
    End Sub

    ''' <summary>
    ''' A program (.exe) starts as before; any other file goes to xdg-open, as Windows hands a
    ''' document to its viewer.
    ''' </summary>
    Public Shared Sub Start(ByVal FileName As String)
        If IO.Path.GetExtension(FileName).ToLower = ".exe" Then
            Diagnostics.Process.Start(FileName)
        Else
            Diagnostics.Process.Start(New ProcessStartInfo("xdg-open", """" & FileName & """") With {.UseShellExecute = False})
        End If
    End Sub

    ''' <summary>
    ''' The programs whose assembly, the argument after the runtime on the command line
    ''' (/proc/PID/cmdline), is Name.exe.
    ''' </summary>
    Public Shared Function GetProcessesByName(ByVal Name As String) As Process()
        Dim Found As New List(Of Process)
        For Each Folder As String In IO.Directory.GetDirectories("/proc")
            Dim Id As Integer
            If Not Integer.TryParse(IO.Path.GetFileName(Folder), Id) Then Continue For
            Try
                Dim Args As String() = IO.File.ReadAllText(Folder & "/cmdline").Split(Chr(0))
                If Args.Length > 1 AndAlso IO.Path.GetFileNameWithoutExtension(Args(1)) = Name Then Found.Add(New Process(Id))
            Catch ex As IO.IOException
                ' The process ended while it was read.
            End Try
        Next
        Return Found.ToArray()
    End Function

    Public Sub Kill()
        Diagnostics.Process.GetProcessById(Id).Kill()
    End Sub
End Class
