' Stand-in for IWshRuntimeLibrary, the Windows Script Host COM library, which has no COM here.
' Written from the program's callers: only the members it uses, doing the real work on the disk.
Namespace IWshRuntimeLibrary

    Public Class FileSystemObjectClass
        Public Function GetFile(path As String) As File
            If Not IO.File.Exists(path) Then Throw New FileNotFoundException("File not found", path)
            Return New File(New FileInfo(path))
        End Function

        Public Function GetFolder(path As String) As Folder
            If Not Directory.Exists(path) Then Throw New DirectoryNotFoundException(path)
            Return New Folder(New DirectoryInfo(path))
        End Function
    End Class

    ''' <summary>
    ''' The dates that File and Folder share.
    ''' </summary>
    Public MustInherit Class DiskItem
        Private ReadOnly entry As FileSystemInfo

        Friend Sub New(entry As FileSystemInfo)
            Me.entry = entry
        End Sub

        Public ReadOnly Property DateLastAccessed As Date
            Get
                Return entry.LastAccessTime
            End Get
        End Property

        Public ReadOnly Property DateLastModified As Date
            Get
                Return entry.LastWriteTime
            End Get
        End Property

        Public ReadOnly Property DateCreated As Date
            Get
                Return entry.CreationTime
            End Get
        End Property
    End Class

    Public Class File
        Inherits DiskItem
        Private ReadOnly info As FileInfo

        Friend Sub New(info As FileInfo)
            MyBase.New(info)
            Me.info = info
        End Sub

        Public ReadOnly Property ParentFolder As Folder
            Get
                Return New Folder(info.Directory)
            End Get
        End Property

        ''' <summary>
        ''' The description Windows gives, such as "TXT File".
        ''' </summary>
        Public ReadOnly Property Type As String
            Get
                ' Type is built here from the extension alone, so "a.txt" gives "TXT File" and a
                ' file with no extension gives "File"; the Windows Script Host library instead
                ' returns the type description Windows has registered for the file.
                Dim ext As String = info.Extension.TrimStart("."c)
                Return If(ext.Length > 0, ext.ToUpperInvariant & " File", "File")
            End Get
        End Property

        Public ReadOnly Property Size As Long
            Get
                Return info.Length
            End Get
        End Property
    End Class

    Public Class Folder
        Inherits DiskItem
        Private ReadOnly info As DirectoryInfo

        Friend Sub New(info As DirectoryInfo)
            MyBase.New(info)
            Me.info = info
        End Sub

        Public ReadOnly Property Path As String
            Get
                Return info.FullName
            End Get
        End Property

        Public ReadOnly Property ParentFolder As Folder
            Get
                Return If(info.Parent Is Nothing, Nothing, New Folder(info.Parent))
            End Get
        End Property

        ''' <summary>
        ''' The bytes of all the files below the folder.
        ''' </summary>
        Public ReadOnly Property Size As Long
            Get
                Return info.EnumerateFiles("*", SearchOption.AllDirectories).Sum(Function(f) f.Length)
            End Get
        End Property

        Public ReadOnly Property Type As String
            Get
                Return "File folder"
            End Get
        End Property
    End Class

    Public Class WshShell
        Public Function CreateShortcut(pathLink As String) As WshShortcut
            Return New WshShortcut(pathLink)
        End Function
    End Class

    ''' <summary>
    ''' A shortcut read from a .lnk file in the Shell Link binary format.
    ''' </summary>
    Public Class WshShortcut
        Public ReadOnly Property TargetPath As String = String.Empty

        ''' <summary>
        ''' TargetPath stays empty in this stub when the link lacks a LinkInfo block or a local base
        ''' path, such as a shortcut that holds only an ID list; the Windows Script Host resolves
        ''' such targets through the shell.
        ''' </summary>
        Friend Sub New(pathLink As String)
            If Not IO.File.Exists(pathLink) Then Exit Sub
            Dim b As Byte() = IO.File.ReadAllBytes(pathLink)
            If b.Length < &H4C OrElse BitConverter.ToInt32(b, 0) <> &H4C Then Exit Sub
            Dim flags As Integer = BitConverter.ToInt32(b, &H14)
            Dim pos As Integer = &H4C
            ' HasLinkTargetIDList: an ID list of the given size comes first.
            If (flags And 1) <> 0 Then pos += 2 + BitConverter.ToUInt16(b, pos)
            ' HasLinkInfo: the local base path and the common path suffix make the target.
            If (flags And 2) = 0 OrElse pos + 28 > b.Length Then Exit Sub
            Dim headerSize As Integer = BitConverter.ToInt32(b, pos + 4)
            Dim infoFlags As Integer = BitConverter.ToInt32(b, pos + 8)
            If (infoFlags And 1) = 0 Then Exit Sub
            If headerSize >= &H24 Then
                _TargetPath = ReadUnicode(b, pos + BitConverter.ToInt32(b, pos + 28)) &
                              ReadUnicode(b, pos + BitConverter.ToInt32(b, pos + 32))
            Else
                _TargetPath = ReadAnsi(b, pos + BitConverter.ToInt32(b, pos + 16)) &
                              ReadAnsi(b, pos + BitConverter.ToInt32(b, pos + 24))
            End If
        End Sub

        Private Shared Function ReadAnsi(b As Byte(), start As Integer) As String
            Dim e As Integer = Array.IndexOf(b, CByte(0), start)
            Return Text.Encoding.Default.GetString(b, start, e - start)
        End Function

        Private Shared Function ReadUnicode(b As Byte(), start As Integer) As String
            Dim e As Integer = start
            While e + 1 < b.Length AndAlso (b(e) <> 0 OrElse b(e + 1) <> 0)
                e += 2
            End While
            Return Text.Encoding.Unicode.GetString(b, start, e - start)
        End Function
    End Class

End Namespace
