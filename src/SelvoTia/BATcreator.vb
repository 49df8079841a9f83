' A small editor form that writes the text typed in TextBox2 to a chosen .bat file, or loads a
' file's text back into it, and switches its captions to Portuguese when the lobby's language
' selection is "PT-BRASIL".
Imports System.IO
Imports System.Text
Namespace SelvoTia
Public Class BATcreator

    Private Sub BATcreator_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The match is exact text; any other value keeps the designer captions.
        If lobby.cmbLANGUAGE.Text = "PT-BRASIL" Then

            Label2.Text = "Texto:"
            Button1.Text = "SALVAR"

            btn_abrir.Text = "ABRIR"
        End If

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim fc As FileStream


        SaveFileDialog1.Filter = "bat Files (*.bat*)|*.bat"

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Me.TextBox1.Text = SaveFileDialog1.FileName

            ' The path is read back from TextBox1, and File.Create overwrites an existing file.
            fc = File.Create(TextBox1.Text)
            ' GetBytes never emits the byte-order mark, so the file starts directly with the text.
            Dim txt As Byte() = (New UTF8Encoding(True)).GetBytes(TextBox2.Text)
            fc.Write(txt, 0, txt.Length)

            fc.Close()
        End If


    End Sub

    Private Sub btn_abrir_Click(sender As Object, e As EventArgs) Handles btn_abrir.Click


        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim FileReader As String = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName)

            ' The loaded text replaces the box's contents; cancelling the dialog leaves them
            ' unchanged.
            TextBox2.Text = FileReader

        End If
    End Sub

End Class
End Namespace
