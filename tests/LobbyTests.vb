Imports SelvoTia

Public Class LobbyTests
    Private Shared Function Text(form As Form, name As String) As String
        Return form.Controls(name).Text
    End Function

    <Fact>
    Public Sub LoadShowsNoteSerialAndWhetherTheVersionIsCurrent()
        ServeVersion(ProgramVersion)
        Using form As lobby = Shown(New lobby())
            Assert.Equal("PT-BRASIL", Text(form, "cmbLANGUAGE"))
            Assert.Matches("^S-1-5-21-\d+-\d+-\d+$", Text(form, "TXT_hwid1"))
            Assert.Equal(File.ReadAllText(Served("notes/nots.txt")), File.ReadAllText(Installed("notas.txt")))
            Assert.Equal(ProgramVersion, Text(form, "TXT_versão"))
            Assert.Equal("Seu programa está atualizado!", Text(form, "TXT_att"))
            Assert.Equal(Drawing.Color.Lime, form.Controls("TXT_att").ForeColor)
        End Using
        ServeVersion("0.9")
        Using form As lobby = Shown(New lobby())
            Assert.Equal("Seu programa está desatualizado!", Text(form, "TXT_att"))
            Assert.Equal(Drawing.Color.Red, form.Controls("TXT_att").ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub CopySerialPutsTheSerialOnTheClipboard()
        ServeVersion(ProgramVersion)
        Using form As lobby = Shown(New lobby())
            Press(form, "btn_serial")
            Assert.Equal(Text(form, "TXT_hwid1"), Clipboard.GetText())
            Assert.Equal("Copied", Text(form, "btn_serial"))
            Assert.Equal(Drawing.Color.Green, form.Controls("btn_serial").ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub CheckUpdateAnswersInBothLanguagesAndUpdatesOnYes()
        ServeVersion(ProgramVersion)
        Using form As lobby = Shown(New lobby()), dialogs As New Dialogs()
            form.Controls("cmbLANGUAGE").Text = "ING-INGLÊS"
            Press(form, "Button1")
            ServeVersion("0.9")
            dialogs.Answer = DialogResult.No
            Press(form, "Button1")
            Assert.Equal({"Your program is up to date!", "Your program is out of date!", "Want to update?"}, dialogs.Messages)
            Assert.True(form.Visible)
        End Using
        Dim copy As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "SelvoTia", "SelvoTia.exe")
        If File.Exists(copy) Then File.Delete(copy)
        Using form As lobby = Shown(New lobby()), dialogs As New Dialogs()
            File.Delete(Installed("notas.txt"))
            Press(form, "Button1")
            Assert.Equal({"Seu programa está desatualizado!", "Você deseja atualizar?", "Seu programa foi atualizado com sucesso!"}, dialogs.Messages)
            Assert.Equal(File.ReadAllBytes(Served("app/SelvoTia.exe")), File.ReadAllBytes(copy))
            Assert.True(File.Exists(Installed("notas.txt")))
            Assert.False(form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub LoginIsRefusedInBothLanguages()
        ServeVersion(ProgramVersion)
        Using form As lobby = Shown(New lobby()), dialogs As New Dialogs()
            Press(form, "btn_login")
            form.Controls("cmbLANGUAGE").Text = "ING-INGLÊS"
            Press(form, "btn_login")
            Assert.Equal({"Você não possui licença!", "You don't have a license!"}, dialogs.Messages)
            Assert.True(form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub NoteIsShownAndHidden()
        ServeVersion(ProgramVersion)
        Using form As lobby = Shown(New lobby())
            Press(form, "PictureBox2")
            Assert.Equal(File.ReadAllText(Served("notes/nots.txt")), Text(form, "TXT_note"))
            Assert.True(form.Controls("TXT_note").Visible AndAlso form.Controls("BTN_closenote").Visible)
            Press(form, "BTN_closenote")
            Assert.False(form.Controls("TXT_note").Visible OrElse form.Controls("BTN_closenote").Visible)
        End Using
    End Sub
End Class
