' Downloads one YouTube video into a folder the user picks, with Portuguese or English messages
' chosen from the language combo box on lobby. On load, the button caption switches to Portuguese
' when that combo reads "PT-BRASIL". On click, the URL in txtUri is fetched through VideoLibrary
' and written in full to the chosen folder under the video's FullName, and the saved path is
' appended to lbArquivo. The language is read again on every click, so the messages follow the
' current combo value.
Imports System.IO
Imports VideoLibrary

Namespace SelvoTia
Public Class youtube2

    ''' <summary>
    ''' Both language branches run the same steps and differ only in text, so any change to the
    ''' download logic has to be made twice.
    ''' </summary>
    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        If lobby.cmbLANGUAGE.Text = "PT-BRASIL" Then
            If txtUri.Text <> String.Empty Then
                ' Cancelling the folder dialog does nothing and leaves the URL in place.
                If fbdlg1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        lblStatus.Text = "Baixando..."
                        ' The whole video is held in memory by GetBytes before writing. Any
                        ' failure goes to the Catch and adds nothing to lbArquivo.
                        Dim v As YouTubeVideo = YouTube.Default.GetVideo(txtUri.Text)
                        ' WriteAllBytes replaces an existing file of the same name.
                        File.WriteAllBytes(fbdlg1.SelectedPath & "\" & v.FullName, v.GetBytes())
                        lblStatus.Text = "Baixado com sucesso..."
                        lbArquivo.Items.Add(fbdlg1.SelectedPath & "\" & v.FullName)
                        lblStatus.Text = ""
                        txtUri.Text = ""
                        MsgBox("Lembrando que a qualidade e velocidade do vídeo são unicamente dependentes de sua internet! Nós recomendamos que após a instalação Você use o Windows Media player para mais qualidade!")
                    Catch ex As Exception
                        MessageBox.Show("Erro : " & ex.Message)
                        lblStatus.Text = ""
                    End Try
                End If
            Else
                MessageBox.Show("Coloque o link do vídeo...")
            End If
        Else
            'BAIXAR O ARQUIVO
            If txtUri.Text <> String.Empty Then
                If fbdlg1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        lblStatus.Text = "Downloading..."
                        Dim v As YouTubeVideo = YouTube.Default.GetVideo(txtUri.Text)
                        File.WriteAllBytes(fbdlg1.SelectedPath & "\" & v.FullName, v.GetBytes())
                        lblStatus.Text = "Download successfully..."
                        lbArquivo.Items.Add(fbdlg1.SelectedPath & "\" & v.FullName)
                        lblStatus.Text = ""
                        txtUri.Text = ""
                        MsgBox("Remembering that the quality and speed depends exclusively on your internet! We recommend using Windows media player for better performance!")
                    Catch ex As Exception
                        MessageBox.Show("Erro : " & ex.Message)
                        lblStatus.Text = ""
                    End Try
                End If
            Else
                MessageBox.Show("Enter the URI of the Youtube file ...")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only Portuguese is set here; otherwise the designer caption stays.
    ''' </summary>
    Private Sub youtube2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If lobby.cmbLANGUAGE.Text = "PT-BRASIL" Then
            btnDownload.Text = "Baixar"
        End If
    End Sub
End Class
End Namespace
