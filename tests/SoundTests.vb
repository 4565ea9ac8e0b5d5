Imports System.IO
Imports Xunit

Public Class SoundTests
    Inherits FormTest

    <Fact>
    Public Sub SoundsListsFilesAndDisablesCatalogueButtons()
        Form.Button11.PerformClick()
        Assert.True(Form.File1.Visible)
        Assert.False(Form.List1.Visible)
        ' The stub sorts the names, so the order is fixed whatever the order on disk.
        Assert.Equal({"BEEP.WAV", "CHIME.WAV"}, Form.File1.Items.Cast(Of String))
        Assert.False(Form.Command3D1.Enabled)
        Assert.False(Form.Command3D2.Enabled)
        Assert.False(Form.Command3D4.Enabled)
    End Sub

    <Fact>
    Public Sub SelectingSoundPlaysItAndShowsName()
        Form.Button11.PerformClick()
        Form.File1.SelectedIndex = 1
        Assert.Equal("CHIME.WAV", Form.Label1.Text)
    End Sub

    <Fact>
    Public Sub CopySoundCopiesIntoEnteredFolder()
        Form.Button11.PerformClick()
        Form.File1.SelectedIndex = 0
        ' The destination is typed and then OK is pressed on the success message.
        Dim shown = Answer(Destination, "OK")
        Form.Command3D8.PerformClick()
        Assert.Equal({"Please enter a destination", "The file has been copied successfully."}, shown)
        Assert.True(File.Exists(Path.Combine(Destination, "BEEP.WAV")))

        ' With an empty destination only the prompt is expected, so nothing is copied.
        shown = Answer("")
        Form.Command3D8.PerformClick()
        Assert.Equal({"Please enter a destination"}, shown)
    End Sub

    <Fact>
    Public Sub CopySoundOfMissingFileGivesMessage()
        Form.Button11.PerformClick()
        Form.File1.SelectedIndex = 0
        Threading.Thread.Sleep(1000)
        ' The file is deleted after it was selected, so BEEP.WAV stays listed while the copy finds
        ' nothing on disk.
        File.Delete(Path.Combine(Copy, "SOUNDS", "BEEP.WAV"))
        Dim shown = Answer(Destination, "OK")
        Form.Command3D8.PerformClick()
        Assert.Equal({"Please enter a destination", "The file to copy does not exist."}, shown)
    End Sub
End Class
