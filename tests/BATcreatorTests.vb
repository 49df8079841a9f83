Imports SelvoTia

Public Class BATcreatorTests
    <Fact>
    Public Sub SavesAndOpensBatFilesWithPortugueseCaptions()
        ServeVersion(ProgramVersion)
        Shown(DefaultForm(Of lobby)())
        Dim saved As String = Path.Combine(Work, "saved.bat")
        Dim other As String = Path.Combine(Work, "other.bat")
        File.WriteAllText(other, "echo other")
        Using form As BATcreator = Shown(New BATcreator()), dialogs As New Dialogs()
            Assert.Equal({"Texto:", "SALVAR", "ABRIR"}, {form.Controls("Label2").Text, form.Controls("Button1").Text, form.Controls("btn_abrir").Text})
            form.Controls("TextBox2").Text = "@echo off" & vbCrLf & "echo olá"
            dialogs.Choice = saved
            Press(form, "Button1")
            Assert.Equal("@echo off" & vbCrLf & "echo olá", File.ReadAllText(saved))
            Assert.Equal(saved, form.Controls("TextBox1").Text)
            dialogs.Choice = other
            Press(form, "btn_abrir")
            Assert.Equal("echo other", form.Controls("TextBox2").Text)
        End Using
        DefaultForm(Of lobby)().Close()
    End Sub
End Class
