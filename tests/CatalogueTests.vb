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
End Class
