' Stand-in for the Windows Shell COM library (Shell32), which Mono lacks. Only what Updater's
' Unzip calls: NameSpace on a zip or a folder, Folder.Items, FolderItems.Count and Folder.CopyHere,
' which unzips for real with System.IO.Compression, before it returns. Compiled into the program,
' as Windows embeds interop types.
Imports System.IO
Imports System.IO.Compression

Namespace Global.Shell32

    Public Class ShellClass
        Public Function [NameSpace](ByVal vDir As Object) As Folder
            Return New Folder(CStr(vDir))
        End Function
    End Class

    Public Class Folder
        Private ReadOnly Path As String

        Public Sub New(ByVal Path As String)
            Me.Path = Path
        End Sub

        Public ReadOnly Property Items() As FolderItems
            Get
                Return New FolderItems(Path)
            End Get
        End Property

        ''' <summary>
        ''' Extracts the entries of the zip file that vItem came from into this folder, with their
        ''' paths. vOptions (no progress, yes to all) has nothing to ask here.
        ''' </summary>
        Public Sub CopyHere(ByVal vItem As Object, Optional ByVal vOptions As Object = Nothing)
            Using Zip As ZipArchive = ZipFile.OpenRead(CType(vItem, FolderItems).Path)
                For Each Entry As ZipArchiveEntry In Zip.Entries
                    Dim Target As String = System.IO.Path.Combine(Path, Entry.FullName.Replace("\"c, "/"c))
                    If Entry.Name = "" Then
                        Directory.CreateDirectory(Target)
                    Else
                        Directory.CreateDirectory(System.IO.Path.GetDirectoryName(Target))
                        Entry.ExtractToFile(Target, True)
                    End If
                Next
            End Using
        End Sub
    End Class

    Public Class FolderItems
        Friend ReadOnly Path As String

        Friend Sub New(ByVal Path As String)
            Me.Path = Path
        End Sub

        ''' <summary>
        ''' The files and folders at the top of the folder, or of the zip file.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                If Directory.Exists(Path) Then Return Directory.GetFileSystemEntries(Path).Length
                Using Zip As ZipArchive = ZipFile.OpenRead(Path)
                    Return Zip.Entries.Select(Function(Entry) Entry.FullName.Split("/"c, "\"c)(0)).Distinct().Count()
                End Using
            End Get
        End Property
    End Class
End Namespace
