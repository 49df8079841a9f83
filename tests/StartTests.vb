Public Class StartTests
    <Fact>
    Public Sub StartOpensTheLoginWindow()
        ServeVersion(ProgramVersion)
        Dim opened As Form = Nothing, versionText As String = Nothing
        Using timer As New Timer With {.Interval = 50, .Enabled = True}
            AddHandler timer.Tick, Sub()
                                       opened = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible)
                                       If opened Is Nothing Then Return
                                       versionText = opened.Controls("TXT_att").Text
                                       opened.Close()
                                   End Sub
            GetType(SelvoTia.lobby).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        End Using
        Assert.IsType(Of SelvoTia.lobby)(opened)
        Assert.Equal("Seu programa está atualizado!", versionText)
    End Sub
End Class
