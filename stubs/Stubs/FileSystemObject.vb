' Stand-in for Windows' Scripting.FileSystemObject (a COM object): CreateObject finds it by its
' ProgId. Only FolderExists, which the settings savers call, is here.
Imports System.Runtime.InteropServices

Namespace Scripting
    <ProgId("Scripting.FileSystemObject")> Public Class FileSystemObject
        Public Function FolderExists(ByVal folderspec As String) As Boolean
            Return IO.Directory.Exists(folderspec)
        End Function
    End Class
End Namespace
