Imports System.IO

Module Module2
    ''' <summary>
    ''' Saves "Shortcut to &lt;progName&gt;.lnk" in Programs\&lt;progFolder&gt;, replacing any
    ''' shortcut of that name; an empty progFolder puts it directly in Programs.
    ''' </summary>
    Public Sub createStartMenuEntry(pathToExe As String,
                progDescription As String,
                progName As String,
                progFolder As String)
        ' Get the directory where shortcuts are commonly stored
        Dim startMenuPath As String =
                Environment.GetFolderPath(
                    Environment.SpecialFolder.CommonStartMenu)

        ' Define the directory for your shortcut
        Dim shortcutDirectory As String =
               Path.Combine(startMenuPath, "Programs", progFolder)

        ' Define the path to the shortcut
        Dim shortcutPath As String =
        Path.Combine(shortcutDirectory,
                     "Shortcut to " & progName & ".lnk")

        'test if folder already exists
        If Not Directory.Exists(shortcutDirectory) Then
            ' CreateDirectory also creates any missing parent folders, so Programs need not exist
            ' beforehand.
            Directory.CreateDirectory(shortcutDirectory)
        End If

        ' Create a new instance of WshShell
        Dim wshShell As New IWshRuntimeLibrary.WshShell()

        ' Create a new shortcut
        Dim shortcut As IWshRuntimeLibrary.IWshShortcut =
                    DirectCast(wshShell.CreateShortcut(shortcutPath),
                      IWshRuntimeLibrary.IWshShortcut)

        ' Set shortcut properties
        shortcut.Description = progDescription
        ' Only target and description are set, so the shortcut has no arguments or working folder.
        shortcut.TargetPath = pathToExe

        ' Save the shortcut
        shortcut.Save()
    End Sub
End Module
