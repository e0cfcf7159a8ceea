' Stands in for the Scripting Runtime's FileSystemObject (CreateObject("Scripting.FileSystemObject")): the folder check the program makes.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Scripting

    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject

        ' Windows paths (backslashes) are read as this system's paths.
        Public Function FolderExists(FolderSpec As String) As Boolean
            If FolderSpec Is Nothing Then Return False
            If Path.DirectorySeparatorChar = "/"c Then FolderSpec = FolderSpec.Replace("\"c, "/"c)
            Return Directory.Exists(FolderSpec)
        End Function

    End Class

End Namespace
