Imports System.Net
Imports System.Reflection

''' <summary>
''' Uses the program as a person would: the stand-in server of stubs/ serves a copy of stubs/www, the forms are
''' the program's own default instances, and the modal dialogs they open are answered by <see cref="Dialogs"/>.
''' </summary>
Public Module Person
    Private ReadOnly server As HttpListener = StubServer.Server.Start(Served(""), 18081)

    ''' <summary>The working folder the program runs in, which holds its installed folder C:\Users\Public\SelvoTia.</summary>
    Public ReadOnly Property Work As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ' The program's settings point at the server, as stubs/start.sh does.
    Sub New()
        Dim settings = CType(GetType(SelvoTia.lobby).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing), System.Configuration.SettingsBase)
        For Each setting In {"NoteAddress", "VersionAddress", "ProgramAddress"}
            settings(setting) = "http://127.0.0.1:18081" & New Uri(CStr(settings(setting))).AbsolutePath
        Next
        Directory.CreateDirectory(Installed(""))
        Directory.SetCurrentDirectory(Work)
    End Sub

    ''' <summary>The file that MONO_IOMAP maps the program's C:\Users\Public\SelvoTia\name to.</summary>
    Public Function Installed(name As String) As String
        Return Path.Combine(Work, "C:", "Users", "Public", "SelvoTia", name)
    End Function

    Public Function Served(name As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www", name)
    End Function

    ''' <summary>The program's Application.ProductVersion.</summary>
    Public ReadOnly Property ProgramVersion As String =
        GetType(SelvoTia.lobby).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion

    Public Sub ServeVersion(text As String)
        File.WriteAllText(Served("raw/version.txt"), text)
    End Sub

    ''' <summary>The form's default instance on this thread, the one the program's forms refer to by name.</summary>
    Public Function DefaultForm(Of T As Form)() As T
        Dim project As Type = GetType(SelvoTia.lobby).Assembly.GetType("My.MyProject")
        Dim forms As Object = project.GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    Public Function Shown(Of T As Form)(form As T) As T
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Public Sub Press(form As Form, name As String)
        Dim control As Control = form.Controls(name)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Friend Function Field(target As Object, name As String) As Object
        Dim type As Type = target.GetType()
        Do Until type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) IsNot Nothing
            type = type.BaseType
        Loop
        Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function
End Module

''' <summary>
''' Answers the modal dialogs that open on this thread while it lives: records each message box's text and
''' answers Yes/No boxes with <see cref="Answer"/>, and gives file and folder dialogs <see cref="Choice"/>.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Property Messages As New List(Of String)
    Public Property Answer As DialogResult = DialogResult.Yes
    Public Property Choice As String
    Private ReadOnly answered As New HashSet(Of Form)
    Private WithEvents timer As New Timer With {.Interval = 50, .Enabled = True}

    Private Sub Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not answered.Add(form) Then Continue For
            Select Case form.GetType().Name
                Case "MessageBoxForm"
                    Messages.Add(CStr(Field(form, "msgbox_text")))
                    Dim yesNo As Boolean = CType(Field(form, "msgbox_buttons"), MessageBoxButtons) = MessageBoxButtons.YesNo
                    form.DialogResult = If(yesNo, Answer, DialogResult.OK)
                Case "DialogForm"
                    Dim dialog As Object = Field(form, "owner")
                    If TypeOf dialog Is FolderBrowserDialog Then
                        CType(dialog, FolderBrowserDialog).SelectedPath = Choice
                        form.DialogResult = DialogResult.OK
                    Else
                        CType(Field(dialog, "fileNameComboBox"), ComboBox).Text = Choice
                        form.BeginInvoke(New Action(AddressOf CType(Field(dialog, "openSaveButton"), Button).PerformClick))
                    End If
                Case Else
                    answered.Remove(form)
            End Select
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
