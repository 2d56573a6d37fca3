' Stand-in for Unrar.exe, the RAR extractor, which can't be had here. Takes the one command line
' that Setup and Reinstall give it, Unrar.exe x -o+ "archive" "folder": x extracts with the folder
' paths, -o+ overwrites. The work is handed to Debian's unar, which reads RAR and zip alike; the
' Windows paths' backslashes become slashes.
Module Unrar
    Function Main(ByVal Args As String()) As Integer
        Dim Archive As String = Args(2).Replace("\"c, "/"c)
        Dim Folder As String = Args(3).Replace("\"c, "/"c)
        Dim Start As New ProcessStartInfo("unar", "-quiet -force-overwrite -no-directory -output-directory """ & Folder & """ """ & Archive & """")
        Start.UseShellExecute = False
        Using P As Process = Process.Start(Start)
            P.WaitForExit()
            Return P.ExitCode
        End Using
    End Function
End Module
