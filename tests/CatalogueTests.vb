Imports Xunit

Public Class CatalogueTests
    Inherits FormTest

    <Fact>
    Public Sub StartShowsUtilities()
        Assert.Equal(302, Form.List1.Items.Count)
        Assert.Equal(0, Form.List1.SelectedIndex)
        Assert.Equal("Utility 001", Form.Label1.Text)
        Assert.Equal("Sample tool 1.", Form.Label2.Text)
        Assert.Equal("Author 1", Form.Label7.Text)
        Assert.Equal("$10", Form.Label9.Text)
        Assert.Equal("Utilities", Form.Label3.Text)
        Assert.True(Form.Button12.Font.Italic)
    End Sub

    <Fact>
    Public Sub CategoryReloadsListAndDetailsBlankDots()
        Form.Button8.PerformClick()
        Assert.Equal(49, Form.List1.Items.Count)
        Assert.Equal("Business", Form.Label3.Text)
        Assert.True(Form.Button8.Font.Italic)
        Assert.False(Form.Button12.Font.Italic)
        Assert.Equal("Business 001", Form.Label1.Text)
        Assert.True(Form.Command3D1.Enabled)

        Form.List1.SelectedIndex = 1
        Assert.Equal("Business 002", Form.Label1.Text)
        Assert.Equal("", Form.Label7.Text)
        Assert.Equal("", Form.Label9.Text)
        Assert.False(Form.Command3D1.Enabled)
    End Sub

    <Fact>
    Public Sub FindWalksHitsToNoOrEndAndEmptyEntryCancels()
        ' "utility 00" matches the first row, Yes moves to the next hit and No stops there,
        ' leaving Utility 002 shown; the lower-case entry shows that the match ignores case.
        Dim shown = Answer("utility 00", "Yes", "No")
        Form.Command3D4.PerformClick()
        Assert.Equal({"Enter Find String", "String Found--Find Next Occurence?", "String Found--Find Next Occurence?"}, shown)
        Assert.Equal("Utility 002", Form.Label1.Text)

        ' UTILITY 302 matches only the last row, index 301, so Yes finds no further hit, ends the
        ' search and keeps that row selected.
        shown = Answer("UTILITY 302", "Yes", "OK")
        Form.Command3D4.PerformClick()
        Assert.Equal({"Enter Find String", "String Found--Find Next Occurence?", "End of Search"}, shown)
        Assert.Equal(301, Form.List1.SelectedIndex)

        ' An empty entry cancels the search, so only the prompt appears.
        shown = Answer("")
        Form.Command3D4.PerformClick()
        Assert.Equal({"Enter Find String"}, shown)
    End Sub

    <Fact>
    Public Sub FindWalksOnlyTheRowsOfSmallerCategory()
        ' Button9 loads a different, smaller category, so the search runs only over its rows and
        ' never reaches a row named Utility 300.
        Form.Button9.PerformClick()
        Dim shown = Answer("Utility 300", "OK")
        Form.Command3D4.PerformClick()
        Assert.Equal({"Enter Find String", "End of Search"}, shown)
    End Sub
End Class
