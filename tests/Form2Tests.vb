''' <summary>
''' Opens the help window through the main window's help button and checks its texts, its two images
''' and how its link behaves when visited.
''' </summary>
Public Class Form2Tests
    Inherits FormTest

    Private Shared Function OpenHelp() As Form2
        CType(ControlOf(StartForm1(), "Button操作説明"), Button).PerformClick()
        ' Single fails the test unless the click left exactly one help window open.
        Return Application.OpenForms.OfType(Of Form2)().Single()
    End Function

    <Fact>
    Public Sub HelpButtonOpensTheHelpWindowWithTextsAndImages()
        Dim help = OpenHelp()

        Assert.Equal("操作説明", help.Text)
        Assert.NotEmpty(ControlOf(help, "TextBox1").Text)
        Assert.NotEmpty(ControlOf(help, "TextBox2").Text)
        ' These sizes match the banner and sharer images that the generated HTML declares.
        Assert.Equal(New Drawing.Size(240, 60), CType(ControlOf(help, "PictureBox1"), PictureBox).Image.Size)
        Assert.Equal(New Drawing.Size(24, 11), CType(ControlOf(help, "PictureBox2"), PictureBox).Image.Size)
    End Sub

    <Fact>
    Public Sub VisitLinkMarksTheLinkVisitedAndReportsTheFailedLaunch()
        Dim help = OpenHelp()

        ' VisitLink is expected to show the error message and still mark the link as visited.
        Assert.Equal("エラーが発生しました。", CloseMessage(AddressOf help.VisitLink))
        Assert.True(CType(ControlOf(help, "LinkLabel1"), LinkLabel).LinkVisited)
    End Sub
End Class
