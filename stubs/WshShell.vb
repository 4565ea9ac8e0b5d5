' Stand-in for the Windows Script Host's IWshRuntimeLibrary (COM, not on this machine): a shortcut
' is a small text file at its path, holding the target and the description. The path is taken
' with its backslashes as slashes, as a FileStream here reads it, and its folder is made there.
Namespace IWshRuntimeLibrary
    Public Interface IWshShortcut
        Property Description As String
        Property TargetPath As String
        Sub Save()
    End Interface

    Public Class WshShell
        Public Function CreateShortcut(pathLink As String) As Object
            Return New WshShortcut With {.FullName = pathLink}
        End Function
    End Class

    Public Class WshShortcut
        Implements IWshShortcut

        Public Property FullName As String
        Public Property Description As String Implements IWshShortcut.Description
        Public Property TargetPath As String Implements IWshShortcut.TargetPath

        Public Sub Save() Implements IWshShortcut.Save
            Dim file As String = FullName.Replace("\"c, "/"c)
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(file))
            System.IO.File.WriteAllLines(file, {TargetPath, Description})
        End Sub
    End Class
End Namespace
