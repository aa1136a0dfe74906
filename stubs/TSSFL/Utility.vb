' Stand-in for the utilities of TSSFL, the maker's own library, which cannot be had here.
' Written from the program's callers: only the members it uses. The licence server is not
' rebuilt: VerifyLicense and OfflineVerify always refuse.
Namespace TSSFL.Utility

    Public Class General

        ''' <summary>
        ''' True when value equals one of list's strings.
        ''' </summary>
        Public Shared Function InStrings(value As String, list As String()) As Boolean
            Return Array.IndexOf(list, value) >= 0
        End Function

        ''' <summary>
        ''' Stands in for the licence server: every key is refused and nothing is set.
        ''' </summary>
        Public Shared Function VerifyLicense(key As String, product As String, ByRef company As String, ByRef user As String,
                                             ByRef type As String, ByRef pcs As String, ByRef expire As String) As String
            Return "ERR_KEY"
        End Function

        ''' <summary>
        ''' Stands in for the check of the licence server's cached answer: always refused.
        ''' </summary>
        Public Shared Function OfflineVerify(cached As String, ByRef company As String, ByRef user As String,
                                             ByRef type As String, ByRef pcs As String, ByRef expire As String) As String
            Return "ERR_KEY"
        End Function
    End Class

    Public Class TFile

        Public Enum IconSize
            Small
            Large
        End Enum

        ''' <summary>
        ''' Opens a file, folder or application as the shell does, through the explorer program.
        ''' </summary>
        Public Shared Sub ExecFileFolder(path As String)
            Process.Start(New ProcessStartInfo("explorer", """" & path & """") With {.UseShellExecute = False})
        End Sub

        ''' <summary>
        ''' Stands in for the shell's Properties sheet: the item's name, folder, size and dates.
        ''' </summary>
        Public Shared Sub ShowProperty(owner As IntPtr, path As String)
            Dim info As FileSystemInfo = If(File.Exists(path), CType(New FileInfo(path), FileSystemInfo), New DirectoryInfo(path))
            Dim size As Long = If(TypeOf info Is FileInfo, CType(info, FileInfo).Length,
                CType(info, DirectoryInfo).EnumerateFiles("*", SearchOption.AllDirectories).Sum(Function(f) f.Length))
            MessageBox.Show(Control.FromHandle(owner),
                info.Name & vbCrLf & IO.Path.GetDirectoryName(info.FullName.TrimEnd(IO.Path.DirectorySeparatorChar)) & vbCrLf &
                size.ToString("#,0") & " bytes" & vbCrLf & info.CreationTime.ToString() & vbCrLf &
                info.LastWriteTime.ToString() & vbCrLf & info.LastAccessTime.ToString(), info.Name)
        End Sub

        ''' <summary>
        ''' The file's associated icon at the given size; Nothing when there is none.
        ''' </summary>
        Public Shared Function GetFileIcon(path As String, size As IconSize, linkOverlay As Boolean) As Icon
            Try
                Dim ic As Icon = Icon.ExtractAssociatedIcon(path)
                Dim side As Integer = If(size = IconSize.Small, 16, 32)
                Return New Icon(ic, side, side)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' The value of key in section of an INI file; empty when it is missing.
        ''' </summary>
        Public Shared Function ReadIni(file As String, section As String, key As String) As String
            If Not IO.File.Exists(file) Then Return String.Empty
            Dim current As String = String.Empty
            For Each line As String In IO.File.ReadAllLines(file)
                Dim l As String = line.Trim
                If l.StartsWith("[") AndAlso l.EndsWith("]") Then
                    current = l.Substring(1, l.Length - 2).Trim
                ElseIf l.Contains("=") AndAlso String.Equals(current, section, StringComparison.OrdinalIgnoreCase) AndAlso
                    String.Equals(l.Substring(0, l.IndexOf("=")).Trim, key, StringComparison.OrdinalIgnoreCase) Then
                    Return l.Substring(l.IndexOf("=") + 1).Trim
                End If
            Next
            Return String.Empty
        End Function
    End Class

End Namespace
