Module basTools

    ' ---------------------------------------------------------------
    ' FILE AND TEXT HELPERS
    ' ---------------------------------------------------------------
    Private BINARY_EXTENSIONS() As String = {"exe", "dll", "com", "sys", "bin", "obj", "lib", "so", "o", "class", "pyc",
        "zip", "rar", "7z", "gz", "tar", "jar", "cab", "msi", "iso", "img", "dmg",
        "jpg", "jpeg", "png", "gif", "bmp", "ico", "tif", "tiff", "psd",
        "mp3", "wav", "wma", "ogg", "flac", "mp4", "avi", "mov", "wmv", "mkv", "mpg", "swf",
        "pdf", "doc", "docx", "xls", "xlsx", "ppt", "pptx", "mdb", "accdb", "db", "dat"}

    ' The n-th part (1-based) of the text split at the delimiter, or "" when there is no such part.
    Public Function Get_Part(ByVal sText As String, ByVal sDelimiter As String, ByVal n As Integer) As String
        Dim parts() As String = Split(sText, sDelimiter)
        If n < 1 Or n > parts.Length Then Return ""
        Return parts(n - 1)
    End Function

    ' The file-name part of a full path, split at either kind of slash.
    Public Function Filename_Only(ByVal sPath As String) As String
        Return Mid(sPath, InStrRev(Replace(sPath, "\", "/"), "/") + 1)
    End Function

    Public Function IsBinaryExtension(ByVal sName As String) As Boolean
        If InStr(sName, ".") = 0 Then Return False
        Return Array.IndexOf(BINARY_EXTENSIONS, LCase(Mid(sName, InStrRev(sName, ".") + 1))) >= 0
    End Function

    Public Sub KillAFile(ByVal sPath As String)
        If File.Exists(sPath) Then File.Delete(sPath)
    End Sub

    ' The file's whole text, or sDefault when it cannot be read.
    Public Function GetFileContents(ByVal sPath As String, ByVal sDefault As String) As String
        Try
            Return File.ReadAllText(sPath)
        Catch
            Return sDefault
        End Try
    End Function

    ' Every occurrence of sFind replaced, whatever its case.
    Public Function ReplaceAnyCase(ByVal sText As String, ByVal sFind As String, ByVal sReplace As String) As String
        Return Replace(sText, sFind, sReplace, 1, -1, CompareMethod.Text)
    End Function

    ' Opens the address or folder with the desktop's handler. Mono on Linux cannot start one
    ' itself, so xdg-open is asked there.
    Public Sub OpenURL(ByVal sURL As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", """" & sURL & """")
        Else
            Process.Start(sURL)
        End If
    End Sub

End Module
