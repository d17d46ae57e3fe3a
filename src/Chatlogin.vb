Imports System.Net

Public Class Chatlogin

    ''' <summary>
    ''' Parallel arrays: pass(i) is the password for user(i).
    ''' </summary>
    Public user() As String
    Public pass() As String
    Private WithEvents webclient1 As New WebClient

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Dim i As Integer = 0
        Dim logged As Boolean = False

        ' Every pair is checked with no early exit, and any single match sets logged.
        While i < user.Length

            If user(i) = TextBox1.Text AndAlso pass(i) = TextBox2.Text Then
                logged = True
            End If

            i = i + 1
        End While

        If logged = True Then
            ' The name is set on the default Chat instance before Show, so its Load handler
            ' already has it.
            Chat.user = TextBox1.Text
            Me.Close()
            Chat.Show()
        Else
            MsgBox("Wrong username/password, if you haven't registered, go to private pokemon and register", , "Login")
        End If

    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged

        ' The button is enabled only when the typed text exactly matches a known name.
        If user.Contains(TextBox1.Text) Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If

    End Sub
End Class
