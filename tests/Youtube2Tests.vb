Imports SelvoTia

Public Class Youtube2Tests
    Private Shared Function Link(page As String) As String
        Return "http://127.0.0.1:18081/" & page
    End Function

    <Fact>
    Public Sub DownloadsTheVideoIntoTheChosenFolder()
        ServeVersion(ProgramVersion)
        Shown(DefaultForm(Of lobby)())
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Work, "videos")).FullName
        Using form As youtube2 = Shown(New youtube2()), dialogs As New Dialogs With {.Choice = folder}
            Assert.Equal("Baixar", form.Controls("btnDownload").Text)
            form.Controls("txtUri").Text = Link("watch/clip1.html")
            Press(form, "btnDownload")
            Dim saved As String = folder & "\Primeiro clipe.mp4"
            Assert.Equal(File.ReadAllBytes(Served("media/clip1.mp4")), File.ReadAllBytes(saved))
            Assert.Equal({saved}, CType(form.Controls("lbArquivo"), ListBox).Items.Cast(Of String))
            Assert.Equal(1, dialogs.Messages.Count)
        End Using
        DefaultForm(Of lobby)().Close()
    End Sub

    <Fact>
    Public Sub ShowsAnErrorForALinkWithoutVideoAndAsksForAnEmptyLink()
        Using form As youtube2 = Shown(New youtube2()), dialogs As New Dialogs With {.Choice = Work}
            Press(form, "btnDownload")
            form.Controls("txtUri").Text = Link("notes/nots.txt")
            Press(form, "btnDownload")
            Assert.Equal("Enter the URI of the Youtube file ...", dialogs.Messages(0))
            Assert.StartsWith("Erro : ", dialogs.Messages(1))
            Assert.Empty(CType(form.Controls("lbArquivo"), ListBox).Items)
        End Using
    End Sub
End Class
