Imports System
Imports System.Net

Public Class Chat

    Public user As String
    Private WithEvents webclient1 As New WebClient

    Private Sub uploadchat()

        ' Keeps the unsent text so the box can be put back if the request fails.
        Dim typed As String
        typed = TextBox1.Text.Replace(Environment.NewLine, "")

        Dim request As WebRequest
        ' The whole line goes in the w query value as user, colon and space, the text with its
        ' line breaks removed, then a literal backslash and n, since VB strings do not process
        ' escapes. EscapeDataString encodes it all, so user "ann" typing "hi" sends
        ' w=ann%3A%20hi%5Cn.
        request = WebRequest.Create("http://chat.example/chat/chatsend.php?w=" + Uri.EscapeDataString(user + ": " + TextBox1.Text.Replace(Environment.NewLine, "") + "\n"))
        request.Credentials = New NetworkCredential("chatuser", Form1.ftpass)
        ' The send runs on the UI thread, so the three-second limit bounds how long the form can
        ' freeze.
        request.Timeout = 3000

        Try
            Dim response As WebResponse = request.GetResponse()
            response.Close()
            ' The box is cleared only after the server has answered.
            TextBox1.Text = ""
        Catch ex As Exception
            request.Abort()
            TextBox1.Text = typed
        End Try

    End Sub

    Private Sub enterchat()

        Dim request As WebRequest
        ' Unlike uploadchat, the user name is put into the URL without escaping.
        request = WebRequest.Create("http://chat.example/chat/chatsend.php?w=" + user + " has entered the chat\n")
        request.Credentials = New NetworkCredential("chatuser", Form1.ftpass)
        request.Timeout = 3000

        Try
            Dim response As WebResponse = request.GetResponse()
            response.Close()
        Catch ex As Exception
            ' A failed announcement is dropped and the chat opens anyway.
            request.Abort()
        End Try

    End Sub

    Private Sub exitchat()

        Dim request As WebRequest
        request = WebRequest.Create("http://chat.example/chat/chatsend.php?w=" + user + " has leaved the chat\n")
        request.Credentials = New NetworkCredential("chatuser", Form1.ftpass)
        request.Timeout = 3000

        Try
            Dim response As WebResponse = request.GetResponse()
            response.Close()
        Catch ex As Exception
            request.Abort()
        End Try

        Dim remaining As String
        webclient1.Credentials = New NetworkCredential("chatuser", Form1.ftpass)
        Dim address = "ftp://chatuser@chat.example/public_html/chat/chatusers.txt"
        ' Splits the user list on the literal three-character separator, drops every entry equal
        ' to user, and joins the rest with the same separator before writing the file back.
        remaining = String.Join("\\n", webclient1.DownloadString(address).Split({"\\n"}, StringSplitOptions.None).Where(Function(entry) entry <> user))
        webclient1.UploadString("ftp://chatuser@chat.example/public_html/chat/chatusers.txt", remaining)

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        uploadchat()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        ' Credentials are set again on each tick before the shared client is used.
        webclient1.Credentials = New NetworkCredential("chatuser", Form1.ftpass)
        Dim address = "ftp://chatuser@chat.example/public_html/chat/chat.txt"
        ' A failed read leaves the chat as it was until the next tick.
        Try
            ' Each tick replaces the whole box with the full chat file, turning the literal
            ' separators into real line breaks.
            RichTextBox1.Text = webclient1.DownloadString(address).Replace("\\n", Environment.NewLine)
        Catch ex As Exception
            Exit Sub
        End Try
        ' Putting the caret at the end scrolls to the newest line, and focus goes back to the
        ' input box.
        RichTextBox1.Select(RichTextBox1.TextLength, 0)
        TextBox1.Focus()

    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown

        If e.KeyValue = Keys.Enter Then
            uploadchat()
        End If

    End Sub

    Private Sub Chat_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        exitchat()
    End Sub

    Private Sub Chat_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim request As WebRequest
        ' Registers the user through chatlist.php before the entry announcement. No timeout or Try
        ' is set here, so a failure raises out of Load before either timer starts.
        request = WebRequest.Create("http://chat.example/chat/chatlist.php?w=" + user + "\n")
        request.Credentials = New NetworkCredential("chatuser", Form1.ftpass)
        Dim response As WebResponse = request.GetResponse()
        response.Close()

        enterchat()

        ' Timer1 refreshes the chat text and Timer2 refreshes the user list.
        Timer1.Start()
        Timer2.Start()

    End Sub

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick

        webclient1.Credentials = New NetworkCredential("chatuser", Form1.ftpass)
        Dim address = "ftp://chatuser@chat.example/public_html/chat/chatusers.txt"
        Dim userlist As String
        Try
            userlist = webclient1.DownloadString(address).Replace("\\n", Environment.NewLine)
        Catch ex As Exception
            Exit Sub
        End Try

        ' Because the separators were turned into newlines, each entry becomes one item. A
        ' trailing separator adds a blank item.
        Dim names As String() = userlist.Split({Environment.NewLine}, StringSplitOptions.None)
        Dim index As Integer
        index = 0

        ' The list is cleared and rebuilt in full on every tick.
        ListBox1.Items.Clear()

        While index < names.Length

            ListBox1.Items.Add(names(index))
            index = index + 1
        End While

    End Sub

End Class
