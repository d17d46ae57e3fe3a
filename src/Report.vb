Imports System.Net
Imports System.Net.Mail

Public Class Report
    Public type As String
    Public pkm As String = ""
    Public screen As String = ""

    ''' <summary>
    ''' Clears the attachment paths and the option left from an earlier use, so only files picked
    ''' this time are sent.
    ''' </summary>
    Private Sub Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pkm = ""
        screen = ""
        RadioButton1.Checked = False
        RadioButton2.Checked = False
        ' Unchecking a radio button can raise CheckedChanged, and those handlers enable these
        ' controls again, so they are disabled after the unchecking.
        TextBox1.Enabled = False
        Button1.Enabled = False
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        TextBox1.Enabled = True
        Button1.Enabled = True
        type = "Bug report"
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        TextBox1.Enabled = True
        Button1.Enabled = True
        type = "Message"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Mensaje As New System.Net.Mail.MailMessage 'creamos una instancia a la clase System.Net.Mail.MailMessage
        ' type is always set here, because only the radio handlers enable Send.
        Mensaje.Subject = type
        Mensaje.To.Add("apps@developer.example") 'Podemos usar more of one si quisieramos, es decir mas de una cuenta de correo
        Mensaje.From = New System.Net.Mail.MailAddress("reports@developer.example") 'colocamos la cuenta de correo gmail, yahoo o hotmail desde donde se enviara el mensaje
        ' An empty path means no file was chosen. The attachment is read from the given path.
        If Not pkm = "" Then
            Dim AdjuntosBug As New System.Net.Mail.Attachment(pkm)
            Mensaje.Attachments.Add(AdjuntosBug)
        End If
        If Not screen = "" Then
            Dim AdjuntosBug As New System.Net.Mail.Attachment(screen)
            Mensaje.Attachments.Add(AdjuntosBug) 'Creamos la instancia a los archivos adjuntos y le mandamos la ruta en la cual se encuentra el o los archivos   
        End If
        Mensaje.Body = "Name: " & TextBox2.Text & Environment.NewLine & (TextBox1.Text) 'Colocamos el cuerpo del mensaje

        Dim Servidor As New System.Net.Mail.SmtpClient("smtp.gmail.com") 'Creamos una instancia a la clase SmtpClient y mandamos como parametro el servidor que usaremos para enviar los correos
        Servidor.EnableSsl = True
        Servidor.Credentials = New System.Net.NetworkCredential("reports@developer.example", "YOUR_SMTP_PASSWORD") 'Autentificamos la cuenta desde la que se envia
        Servidor.Port = 587

        Try
            ' Nothing is sent without a name, and the form stays open so the user can add one. The
            ' form closes only after Send returns.
            If Not TextBox2.Text = "" Then
                Servidor.Send(Mensaje)
                Me.Close()
            Else
                MsgBox("Give a name", , "Name missing")
            End If
        Catch ex As Exception
            MsgBox("Unable to send", , "Error")
        End Try
        Mensaje.Dispose()
        Servidor.Dispose()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancelling the dialog keeps the file picked earlier, and a new pick replaces it, so at most
    ''' one file of each kind is attached.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim dr As DialogResult = OpenFileDialog1.ShowDialog

        If dr = Windows.Forms.DialogResult.OK Then
            pkm = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim dr As DialogResult = OpenFileDialog2.ShowDialog

        If dr = Windows.Forms.DialogResult.OK Then
            screen = OpenFileDialog2.FileName
        End If
    End Sub
End Class
