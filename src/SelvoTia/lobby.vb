' Drives a startup form that downloads a text note into a public folder, shows the current user's
' Windows security identifier, and compares a remotely fetched string with the running version. On
' load the note is fetched and a status label is set to an up-to-date or out-of-date message. The
' update button repeats the comparison and, if the user agrees, downloads a new executable and
' copies it into a folder on the desktop. The login button reads the same remote string, may first
' run the update handler, and shows the next form only when that string equals the identifier in
' the text box. The note can be reopened from disk, and is fetched again if the file is missing.
Imports System
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.IO

Namespace SelvoTia
Public Class lobby
    ''' <summary>
    ''' This client is shared by the load, update and login handlers for every text fetch from the
    ''' version address; they run one at a time on the UI thread.
    ''' </summary>
    Dim cliente As New System.Net.WebClient
  ''' <summary>
  ''' Creates the public folder, which is not an error if it already exists, then overwrites
  ''' notas.txt with the download; any network or IO failure propagates to the caller.
  ''' </summary>
  Public Sub CreateNote()
        Dim clienteNota As New System.Net.WebClient
        System.IO.Directory.CreateDirectory("C:\Users\Public\SelvoTia")
        clienteNota.DownloadFile(My.Settings.NoteAddress, "C:\Users\Public\SelvoTia\notas.txt")
    End Sub
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub btn_serial_Click(sender As Object, e As EventArgs) Handles btn_serial.Click
        ' The value is the user's SID string; the login handler later compares it with the
        ' downloaded text. It is copied to the clipboard so the user can pass it on.
        Dim id As String = System.Security.Principal.WindowsIdentity.GetCurrent.User.Value
        TXT_hwid1.Text = id
        My.Computer.Clipboard.SetText(TXT_hwid1.Text)
        btn_serial.Text = "Copied"
        btn_serial.ForeColor = Color.Green
    End Sub

    Private Sub lobby_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This call sits before the Try, so a failed note download is not caught below and the
        ' remaining setup lines do not run.
        CreateNote()
        Dim id As String = System.Security.Principal.WindowsIdentity.GetCurrent.User.Value
        TXT_hwid1.Text = id
        ' The default language selects the Portuguese branches in the button handlers; any other
        ' combo text selects the English ones.
        cmbLANGUAGE.Text = "PT-BRASIL"
        ' If the fetch fails, the empty Catch leaves TXT_att and TXT_versão with their designer
        ' values.
        Try
            Dim descricao As String = cliente.DownloadString(My.Settings.VersionAddress)
            If descricao = Application.ProductVersion Then
                TXT_versão.Text = Application.ProductVersion
                TXT_att.Visible = True
                TXT_att.ForeColor = Color.Lime
                TXT_att.Text = "Seu programa está atualizado!"

            Else
                TXT_versão.Text = Application.ProductVersion
                TXT_att.Visible = True
                TXT_att.ForeColor = Color.Red
                TXT_att.Text = "Seu programa está desatualizado!"
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Both language branches follow the same steps and differ only in message text.
        If cmbLANGUAGE.Text = "PT-BRASIL" Then
            Try
                ' The version is fetched again rather than reusing the load result, so a change on
                ' the server since startup is seen.
                Dim descricao As String = cliente.DownloadString(My.Settings.VersionAddress)
                If descricao = Application.ProductVersion Then
                    MsgBox("Seu programa está atualizado!")

                Else
                    MsgBox("Seu programa está desatualizado!")

                    ' Only a Yes answer proceeds; No leaves the form open and downloads nothing.
                    If MsgBox("Você deseja atualizar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim clientePrograma As New System.Net.WebClient
                        ' This text box shows a path directly on the desktop, while the copy below
                        ' goes into the SelvoTia subfolder.
                        TXT_desktop.Text = My.Computer.FileSystem.SpecialDirectories.Desktop + "\SelvoTia.exe"
                        Dim desktop As String = My.Computer.FileSystem.SpecialDirectories.Desktop
                        ' Both branches download to the public folder and copy to
                        ' desktop\SelvoTia. The Else branch first creates the public folder,
                        ' because DownloadFile needs the target directory to exist.
                        If File.Exists("C:\Users\Public\SelvoTia") Then
                            clientePrograma.DownloadFile(My.Settings.ProgramAddress, "C:\Users\Public\SelvoTia\SelvoTia.exe")
                            If Not Directory.Exists(desktop + "\SelvoTia") Then MkDir(desktop + "\SelvoTia")
                            Dim destino As String = desktop + "\SelvoTia\SelvoTia.exe"
                            ' An error here, after the download has succeeded, is reported by the
                            ' Catch below and the form stays open.
                            FileCopy("C:\Users\Public\SelvoTia\SelvoTia.exe", destino)
                            MsgBox("Seu programa foi atualizado com sucesso!", , "SUCESSO!")
                            ' After a successful update the note is fetched again and the form
                            ' closes.
                            CreateNote()
                            Me.Close()
                        Else
                            System.IO.Directory.CreateDirectory("C:\Users\Public\SelvoTia")
                            clientePrograma.DownloadFile(My.Settings.ProgramAddress, "C:\Users\Public\SelvoTia\SelvoTia.exe")
                            If Not Directory.Exists(desktop + "\SelvoTia") Then MkDir(desktop + "\SelvoTia")
                            Dim destino As String = desktop + "\SelvoTia\SelvoTia.exe"
                            FileCopy("C:\Users\Public\SelvoTia\SelvoTia.exe", destino)
                            MsgBox("Seu programa foi atualizado com sucesso!", , "SUCESSO!")
                            CreateNote()
                            Me.Close()
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any network, IO or copy failure in the steps above ends here and shows the
                ' exception message.
                MsgBox("Erro : " & ex.Message)
            End Try
        Else
            ' Mirrors the Portuguese branch step for step, with English messages.
            Try
                Dim descricao As String = cliente.DownloadString(My.Settings.VersionAddress)
                If descricao = Application.ProductVersion Then
                    MsgBox("Your program is up to date!")

                Else
                    MsgBox("Your program is out of date!")

                    If MsgBox("Want to update?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim clientePrograma As New System.Net.WebClient
                        TXT_desktop.Text = My.Computer.FileSystem.SpecialDirectories.Desktop + "\SelvoTia.exe"
                        Dim desktop As String = My.Computer.FileSystem.SpecialDirectories.Desktop
                        If File.Exists("C:\Users\Public\SelvoTia") Then
                            clientePrograma.DownloadFile(My.Settings.ProgramAddress, "C:\Users\Public\SelvoTia\SelvoTia.exe")
                            If Not Directory.Exists(desktop + "\SelvoTia") Then MkDir(desktop + "\SelvoTia")
                            Dim destino As String = desktop + "\SelvoTia\SelvoTia.exe"
                            FileCopy("C:\Users\Public\SelvoTia\SelvoTia.exe", destino)
                            MsgBox("The update was a success!", , "SUCCESS!")
                            CreateNote()
                            Me.Close()
                        Else
                            System.IO.Directory.CreateDirectory("C:\Users\Public\SelvoTia")
                            clientePrograma.DownloadFile(My.Settings.ProgramAddress, "C:\Users\Public\SelvoTia\SelvoTia.exe")
                            If Not Directory.Exists(desktop + "\SelvoTia") Then MkDir(desktop + "\SelvoTia")
                            Dim destino As String = desktop + "\SelvoTia\SelvoTia.exe"
                            FileCopy("C:\Users\Public\SelvoTia\SelvoTia.exe", destino)
                            MsgBox("The update was a success!", , "SUCCESS!")
                            CreateNote()
                            Me.Close()
                        End If
                    End If
                End If
            Catch ex As Exception
                MsgBox("Erro : " & ex.Message)
            End Try
        End If

    End Sub

    Private Sub TXT_desktop_Click(sender As Object, e As EventArgs) Handles TXT_desktop.Click

    End Sub

    Private Sub btn_login_Click(sender As Object, e As EventArgs) Handles btn_login.Click
        If cmbLANGUAGE.Text = "PT-BRASIL" Then
            ' Download errors fall into the empty Catch, so nothing is shown and the form stays as
            ' it is.
            Try
                ' PARTE DO CÓDIGO USADA PARA VERIFICAR ATUALIZAÇÃO DO PROGRAMA

                Dim descricao As String = cliente.DownloadString(My.Settings.VersionAddress) ' Carrega tudo do bloco de notas para a variavel descricao
                ' This reads the status label set during Load rather than the fresh download, so
                ' the prompt reflects the startup result. Whatever the answer, the update handler
                ' then runs and asks its own Yes/No question.
                If TXT_att.Text = "Seu programa está desatualizado!" Then
                    MsgBox("Atualização disponível! Você deseja continuar?", MsgBoxStyle.YesNo)
                    Button1_Click(sender, e)
                End If
                ' PARTE DO CÓDIGO USADA PARA VERIFICAR ATUALIZAÇÃO DO PROGRAMA

                If descricao = TXT_hwid1.Text Then ' Verifica se o id é igual a mensagem
                    ' Hide keeps this form alive rather than closing it; youtube2 is shown through
                    ' its default instance.
                    Me.Hide()
                    youtube2.Show()
                Else
                    MsgBox("Você não possui licença!")
                End If

            Catch ex As Exception

            End Try
        Else
            Try
                ' PARTE DO CÓDIGO USADA PARA VERIFICAR ATUALIZAÇÃO DO PROGRAMA

                Dim descricao As String = cliente.DownloadString(My.Settings.VersionAddress) ' Carrega tudo do bloco de notas para a variavel descricao
                ' Mirrors the Portuguese check with English text for the label and prompt.
                If TXT_att.Text = "YOUR PROGRAM IS OUT OF DATE!" Then
                    MsgBox("Upadate available! Do you wish to continue?", MsgBoxStyle.YesNo)
                    Button1_Click(sender, e)
                End If
                ' PARTE DO CÓDIGO USADA PARA VERIFICAR ATUALIZAÇÃO DO PROGRAMA

                If descricao = TXT_hwid1.Text Then ' Verifica se o id é igual a mensagem
                    Me.Hide()
                    youtube2.Show()
                Else
                    MsgBox("You don't have a license!")
                End If

            Catch ex As Exception

            End Try
        End If
    End Sub


    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox2_CursorChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub PictureBox2_Click_1(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' The note is shown from disk when the file exists. Otherwise CreateNote downloads it
        ' first, and a failed download throws out of this handler uncaught.
        If File.Exists("C:\Users\Public\SelvoTia\notas.txt") Then
            Dim fileReader As String
            fileReader = My.Computer.FileSystem.ReadAllText("C:\Users\Public\SelvoTia\notas.txt")
            TXT_note.Text = fileReader
            TXT_note.Visible = True
            BTN_closenote.Visible = True
        Else
            CreateNote()
            Dim fileReader As String
            fileReader = My.Computer.FileSystem.ReadAllText("C:\Users\Public\SelvoTia\notas.txt")
            TXT_note.Text = fileReader
            TXT_note.Visible = True
            BTN_closenote.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Hides the note panel only; TXT_note keeps its text until the next open overwrites it.
    ''' </summary>
    Private Sub BTN_closenote_Click(sender As Object, e As EventArgs) Handles BTN_closenote.Click
        BTN_closenote.Visible = False
        TXT_note.Visible = False
    End Sub
End Class
End Namespace
