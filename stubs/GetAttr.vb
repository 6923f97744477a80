' Stand-in for Microsoft.VisualBasic.FileSystem.GetAttr, which under Mono gives Normal (0) for an
' ordinary file; Windows keeps the Archive bit on files, and CB_ファイル検索 lists a file only where
' GetAttr is not 0. This module is in the global namespace, so the program's own GetAttr calls bind
' to it.
Option Explicit On

Public Module FileSystemStandIn

    Public Function GetAttr(ByVal PathName As String) As FileAttribute
        GetAttr = Microsoft.VisualBasic.FileSystem.GetAttr(PathName)
        If (GetAttr And FileAttribute.Directory) = 0 Then GetAttr = GetAttr Or FileAttribute.Archive
    End Function

End Module
