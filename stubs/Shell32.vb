' Stand-in for the Windows shell's automation objects (Shell32, ProgId "Shell.Application"), which
' cannot be had on this machine. Namespace gives a folder over a real directory; its items are the
' directory's subfolders and files, and GetDetailsOf answers the shell's detail columns from the
' file system: 0 name, 1 size, 2 type, 3 date modified, 4 date created, 5 date accessed,
' 6 attributes. Media tags (length, bit rate, album and the like) cannot be read here, so those
' columns, and every other one, give an empty string. CreateObject("Shell.Application") on this
' machine makes the class below, which carries that ProgId.
Imports System.IO

Namespace Global.Shell32

    <System.Runtime.InteropServices.ProgId("Shell.Application")>
    Public Class Shell
        ''' <summary>
        ''' vDir is a directory path, or 0 for the desktop (the home folder when there is no
        ''' desktop folder). A path that is not an existing directory gives Nothing.
        ''' </summary>
        Public Function [Namespace](ByVal vDir As Object) As Folder
            Dim path As String
            If TypeOf vDir Is String Then
                path = CStr(vDir)
            ElseIf vDir IsNot Nothing AndAlso IsNumeric(vDir) AndAlso CInt(vDir) = 0 Then
                path = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                If Not Directory.Exists(path) Then path = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
            Else
                Return Nothing
            End If
            If String.IsNullOrEmpty(path) OrElse Not Directory.Exists(path) Then Return Nothing
            Return New Folder(path)
        End Function
    End Class

    Public Class Folder
        Private ReadOnly _path As String

        Friend Sub New(ByVal path As String)
            _path = path
        End Sub

        Public Function Items() As FolderItems
            Dim list As New List(Of FolderItem2)
            Dim dirs As String() = Directory.GetDirectories(_path)
            Dim files As String() = Directory.GetFiles(_path)
            Array.Sort(dirs, StringComparer.OrdinalIgnoreCase)
            Array.Sort(files, StringComparer.OrdinalIgnoreCase)
            For Each p As String In dirs.Concat(files)
                list.Add(New FolderItem2(p))
            Next
            Return New FolderItems(list)
        End Function

        Public Function GetDetailsOf(ByVal vItem As Object, ByVal iColumn As Integer) As String
            Dim item As FolderItem2 = TryCast(vItem, FolderItem2)
            If item Is Nothing Then Return String.Empty
            Dim info As FileSystemInfo
            If Directory.Exists(item.FullPath) Then
                info = New DirectoryInfo(item.FullPath)
            ElseIf File.Exists(item.FullPath) Then
                info = New FileInfo(item.FullPath)
            Else
                Return String.Empty
            End If
            Dim fi As FileInfo = TryCast(info, FileInfo)
            Select Case iColumn
                Case 0
                    Return info.Name
                Case 1
                    If fi Is Nothing Then Return String.Empty
                    Return Math.Ceiling(fi.Length / 1024.0).ToString("N0") & " KB"
                Case 2
                    If fi Is Nothing Then Return "File folder"
                    Return If(fi.Extension.Length > 1, fi.Extension.Substring(1).ToUpperInvariant() & " File", "File")
                Case 3
                    Return info.LastWriteTime.ToString("g")
                Case 4
                    Return info.CreationTime.ToString("g")
                Case 5
                    Return info.LastAccessTime.ToString("g")
                Case 6
                    Dim a As FileAttributes = info.Attributes
                    Return If((a And FileAttributes.ReadOnly) <> 0, "R", "") & If((a And FileAttributes.Hidden) <> 0, "H", "") &
                        If((a And FileAttributes.System) <> 0, "S", "") & If((a And FileAttributes.Archive) <> 0, "A", "")
                Case Else
                    Return String.Empty
            End Select
        End Function
    End Class

    Public Class FolderItems
        Implements IEnumerable
        Private ReadOnly _items As List(Of FolderItem2)

        Friend Sub New(ByVal items As List(Of FolderItem2))
            _items = items
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class FolderItem2
        Friend ReadOnly FullPath As String

        Friend Sub New(ByVal path As String)
            FullPath = path
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return System.IO.Path.GetFileName(FullPath)
            End Get
        End Property
    End Class

End Namespace
