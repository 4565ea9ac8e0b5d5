Imports System.IO
Imports Xunit

Public Class ActionTests
    Inherits FormTest

    <Fact>
    Public Sub InstallIconSavesShortcutUnderCategory()
        Dim programs As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonStartMenu), "Programs")
        ' The Programs folder is wiped first, so the shortcut read below can only come from this
        ' click and not from an earlier run.
        Run("rm -rf '" & programs & "'")
        Form.Command3D2.PerformClick()
        ' The shortcut stub writes the target on the first line and the description on the second,
        ' so the file is compared as those two lines.
        Assert.Equal({Path.Combine("C:\sharew~1", "UTIL\U001", "U001.EXE"), "Sample tool 1."},
                     File.ReadAllLines(Path.Combine(programs, "Utilities", "Shortcut to Utility 001.lnk")))
    End Sub

    <Fact>
    Public Sub LaunchStartsProgramInItsFolder()
        Dim folder As String = Path.Combine(Copy, "UTIL", "U001")
        ' U001.EXE is replaced by a shell script that writes its physical working folder into
        ' "launched", which shows where the program was started.
        File.WriteAllText(Path.Combine(folder, "U001.EXE"), "#!/bin/sh" & vbLf & "pwd -P > launched" & vbLf)
        Form.Command3D1.PerformClick()
        ' The program runs as a separate process, so Arrives polls for up to ten seconds for its
        ' output.
        Assert.True(Arrives(Path.Combine(folder, "launched")))
        ' pwd -P resolves symlinks, so the real copied folder is expected here, not the /sharew~1
        ' link.
        Assert.Equal(folder, File.ReadAllText(Path.Combine(folder, "launched")).Trim())
    End Sub

    <Fact>
    Public Sub LaunchOfMissingProgramGivesMessage()
        Form.List1.SelectedIndex = 2
        Dim shown = Answer("OK")
        Form.Command3D1.PerformClick()
        Assert.StartsWith("An error occurred during the launch process", Assert.Single(shown))
    End Sub

    <Fact>
    Public Sub CopyFilesUnzipsIntoEnteredFolder()
        ' The first reply is typed into the destination InputBox, and the second presses OK on the
        ' result message.
        Dim shown = Answer(Destination, "OK")
        Form.Command3D5.PerformClick()
        Assert.Equal({"Please enter a destination", "Files copied successfully."}, shown)
        Assert.True(Arrives(Path.Combine(Destination, "U001.EXE")))

        ' An empty reply still presses OK on the InputBox, with blank text; only the prompt is
        ' expected, so an empty destination copies nothing.
        shown = Answer("")
        Form.Command3D5.PerformClick()
        Assert.Equal({"Please enter a destination"}, shown)
    End Sub

    <Fact>
    Public Sub CopyFilesOfBusinessUsesLongerPrefix()
        ' The Business zip is a copy of the Utility zip renamed B001.ZIP, so extracting it also
        ' yields U001.EXE.
        Directory.CreateDirectory(Path.Combine(Copy, "ZIP", "BUSINESS"))
        File.Copy(Path.Combine(Copy, "ZIP", "UTIL", "U001.ZIP"), Path.Combine(Copy, "ZIP", "BUSINESS", "B001.ZIP"))
        Form.Button8.PerformClick()
        Answer(Destination, "OK")
        Form.Command3D5.PerformClick()
        Assert.True(Arrives(Path.Combine(Destination, "U001.EXE")))
    End Sub

    <Fact>
    Public Sub HelpIsUnderConstruction()
        Dim shown = Answer("OK")
        Form.Command3D6.PerformClick()
        Assert.Equal({"Under construction!"}, shown)
    End Sub

    <Fact>
    Public Sub QuitClosesTheWindow()
        Form.Command3D3.PerformClick()
        Assert.True(Form.IsDisposed)
    End Sub
End Class
