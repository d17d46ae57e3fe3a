Imports System.IO
Imports System.Net

Public Class Login

    ''' <summary>
    ''' user and pass are parallel arrays: the same index holds one account's name and password.
    ''' updateusers fills them, and Button1_Click and TextBox1_TextChanged read them, so loadusers
    ''' must run before either is used.
    ''' </summary>
    Public user() As String
    Public pass() As String
    Private WithEvents webclient1 As New System.Net.WebClient
    Private userlist As String = ""
    Private privatelist As String = ""

    Private Sub Button1_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles Button1.Click

        ' The loop checks every entry and does not stop at the first match, so logged ends True if
        ' any index pairs both typed values. For example, user {"a","b"} and pass {"x","y"} with
        ' input "b"/"y" match at index 1.
        Dim index As Integer = 0, logged As Boolean = False
        ' UBound(user) + 1 is the array length. pass must be at least as long as user, or
        ' pass(index) goes out of range.
        While index < UBound(user) + 1
            If user(index) = TextBox1.Text Then
                If pass(index) = TextBox2.Text Then
                    logged = True
                End If
            End If
            index += 1
        End While

        If logged = True Then
            Privatepkm.Label1.Text = "Username: " & TextBox1.Text
            Privatepkm.user = TextBox1.Text
            Privatepkm.pass = TextBox2.Text
            webclient1.Credentials = New NetworkCredential("siteuser", Form1.ftpass)
            privatelist = webclient1.DownloadString("ftp://siteuser@pkmhost.example/public_html/private/privatepkm.txt")
            ' The text stores line breaks as backslash-backslash-n. Those are turned into real
            ' newlines first, and only then is any remaining doubled backslash collapsed. In the
            ' other order, "\\n" would become "\n" and no longer match.
            privatelist = privatelist.Replace("\\n", Environment.NewLine)
            privatelist = privatelist.Replace("\\", "\")
            ' privatedown parses this list for the typed username, closes this form and opens
            ' Privatepkm modally.
            privatedown()

        Else
            MsgBox("Wrong username/password, if you haven't registered, use the register button", , "Login")
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles Button2.Click

        If TextBox1.Text <> "" And TextBox2.Text <> "" Then
            If user.Contains(TextBox1.Text) = True Then
                MsgBox("Username alredy exists", , "Register")

            Else
                ' Tabs in the input become spaces because tab is the field separator in the users
                ' file. The record ends with a literal backslash-n that loadusers later turns into
                ' a newline. For example, "ash" and "pi<tab>ka" become "ash<tab>pi ka\n".
                Dim record As String = TextBox1.Text.Replace(vbTab, " ") & vbTab & TextBox2.Text.Replace(vbTab, " ") & "\n"
                ' The record is escaped into the w query value. GetResponse blocks until the
                ' server answers and throws WebException on an error status.
                Dim request As WebRequest = WebRequest.Create("http://pkmhost.example/register.php?w=" & Uri.EscapeDataString(record))
                request.Credentials = New NetworkCredential("siteuser", Form1.ftpass)
                Dim response As WebResponse = request.GetResponse()
                response.Close()
                MsgBox("Username registered, you can now login", , "Register complete")
                ' Reloading refreshes user and pass so the new name is found, and updateusers
                ' switches the form to the login button.
                loadusers()
            End If

        Else
            MsgBox("Give a username and password", , "Register")
        End If

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles TextBox1.TextChanged

        ' Only one button is shown at a time: Login when the typed name is an exact,
        ' case-sensitive match in user, Register otherwise.
        If user.Contains(TextBox1.Text) = True Then
            Button2.Enabled = False
            Button2.Visible = False
            Button1.Enabled = True
            Button1.Visible = True
        Else
            Button2.Enabled = True
            Button2.Visible = True
            Button1.Enabled = False
            Button1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the site's users.txt into user and pass.
    ''' </summary>
    Friend Sub loadusers()
        webclient1.Credentials = New NetworkCredential("siteuser", Form1.ftpass)
        userlist = webclient1.DownloadString("ftp://siteuser@pkmhost.example/public_html/users.txt")
        userlist = userlist.Replace("\\n", Environment.NewLine)
        userlist = userlist.Replace("\\", "\")
        updateusers()
    End Sub

    Private Sub updateusers()
        ' The downloaded text is written to private.txt in the working directory so it can be read
        ' line by line, and the file is deleted afterwards.
        Dim textfile1 As New StreamWriter("private.txt")
        textfile1.Write(userlist)
        textfile1.Close()
        Dim textfile As New StreamReader("private.txt")
        Dim fields As String()
        Dim names As String
        Dim passwords As String
        names = ""
        passwords = ""
        While textfile.Peek() <> -1
            Dim line As String = textfile.ReadLine()
            ' Each line is name, tab, password. A line without a tab leaves fields(1) out of
            ' range.
            fields = line.Split(vbTab)
            If names = "" Then
                names = fields(0)
            Else
                names = names & vbTab & fields(0)
            End If
            If passwords = "" Then
                passwords = fields(1)
            Else
                passwords = passwords & vbTab & fields(1)
            End If
        End While
        textfile.Close()
        My.Computer.FileSystem.DeleteFile("private.txt")
        ' If the file is empty, names stays "", so user and pass each become one empty string.
        user = names.Split(vbTab)
        pass = passwords.Split(vbTab)
        ' The button choice is applied again here because the arrays have just changed under the
        ' current text.
        If user.Contains(TextBox1.Text) = True Then
            Button2.Enabled = False
            Button2.Visible = False
            Button1.Enabled = True
            Button1.Visible = True
        Else
            Button2.Enabled = True
            Button2.Visible = True
            Button1.Enabled = False
            Button1.Visible = False
        End If
    End Sub

    Private Sub privatedown()
        Dim textfile1 As New StreamWriter("ppkm.txt")
        textfile1.Write(privatelist)
        textfile1.Close()
        Dim textfile As New StreamReader("ppkm.txt")
        Dim fields As String()
        Dim index As Integer
        index = 0
        Privatepkm.CheckedListBox1.Items.Clear()
        Dim titles As String 'ID for editing
        Dim link As String 'Link for the DL
        Dim info As String
        Dim codes As String
        titles = ""
        link = ""
        info = Nothing
        codes = Nothing
        While textfile.Peek() <> -1
            Dim line As String = textfile.ReadLine()
            fields = line.Split(vbTab)
            ' Fields are title, link, info, owner and optional codes. Only lines whose owner
            ' equals the typed username are kept, so each line needs at least four fields.
            If fields(3) = TextBox1.Text Then
                If titles = "" Then
                    titles = fields(0)
                Else
                    titles = titles & vbTab & fields(0)
                End If
                If link = "" Then
                    link = fields(1)
                Else
                    link = link & vbTab & fields(1)
                End If
                ' When info is empty, a blank slot is still appended so info stays index-aligned
                ' with titles and link. Nothing, not "", marks the start, so an empty first entry
                ' still counts. Entries "" then "a,b" split to {"", "a<newline>b"}.
                If fields(2) <> "" Then
                    If info Is Nothing Then
                        info = fields(2).Replace(",", Environment.NewLine)
                    Else
                        info = info & vbTab & fields(2).Replace(",", Environment.NewLine)
                    End If
                Else
                    info = If(info Is Nothing, "", info & vbTab)
                End If
                If fields.Length > 4 AndAlso fields(4) <> "" Then
                    If codes Is Nothing Then
                        codes = fields(4)
                    Else
                        codes = codes & vbTab & fields(4)
                    End If
                Else
                    codes = If(codes Is Nothing, "", codes & vbTab)
                End If
            End If
        End While
        textfile.Close()
        My.Computer.FileSystem.DeleteFile("ppkm.txt")
        Privatepkm.titles = titles.Split(vbTab)
        Privatepkm.link = link.Split(vbTab)
        ' & "" turns Nothing into "", so with no matching lines info and codes become one-element
        ' arrays, like titles.
        Privatepkm.info = (info & "").Split(vbTab)
        Privatepkm.codes = (codes & "").Split(vbTab)

        index = 0
        ' Every title is listed, including a single "" when nothing matched.
        While index < Privatepkm.titles.Length
            Privatepkm.CheckedListBox1.Items.Add(Privatepkm.titles(index))
            index += 1
        End While
        ' This form is closed before ShowDialog, which blocks until Privatepkm is dismissed.
        Me.Close()
        Privatepkm.ShowDialog()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
        Handles LinkLabel1.LinkClicked

        MsgBox("You need to register to allow you upload/download your pkm and entering the chat. It is recommended that you enter a password you don't use, do not use email adresses, phone numbers, or any personal information", , "About Registering")
    End Sub
End Class
