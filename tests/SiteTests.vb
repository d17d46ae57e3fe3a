Imports System.IO

''' <summary>
''' Chat and reports, against the site and mail stand-in that stubs/start.sh starts.
''' </summary>
Public Class SiteTests

    <Fact>
    Sub ChatSendsALineAndShowsIt()
        Ui.Run(Sub()
                   Dim name = "chatter" & Date.Now.Ticks
                   ' The user and a chat-user line starting with fl are written straight into the
                   ' site files before the login.
                   File.AppendAllText(SiteData("public_html", "users.txt"), name & vbTab & "pw\\n")
                   File.AppendAllText(SiteData("public_html", "chat", "chatusers.txt"), "fl" & name & "\\n")
                   Form1.Show()
                   Ui.Steps.Enqueue(Sub()
                                        Chatlogin.TextBox1.Text = name
                                        Chatlogin.TextBox2.Text = "wrong"
                                        ' A wrong password must give the one message checked at
                                        ' the end before the right password opens the chat.
                                        Chatlogin.Button1.PerformClick()
                                        Chatlogin.TextBox2.Text = "pw"
                                        Chatlogin.Button1.PerformClick()
                                    End Sub)
                   ' The queued step answers the chat login that this menu item opens; Chat is
                   ' then used directly.
                   Form1.ChatToolStripMenuItem.PerformClick()
                   ' The line holds # and %, which must come back unchanged in the chat text.
                   Chat.TextBox1.Text = "C# and 50% from " & name
                   Chat.Button1.PerformClick()
                   Assert.Equal("", Chat.TextBox1.Text)
                   ' The test polls until both the sent line and the user's name show up.
                   Ui.WaitFor(Function() Chat.RichTextBox1.Text.Contains(name & ": C# and 50% from " & name) And Chat.ListBox1.Items.Contains(name))
                   Assert.Contains(name & " has entered the chat" & vbLf & name & ": C# and 50% from " & name & vbLf, Chat.RichTextBox1.Text)
                   Assert.Contains(name, Chat.ListBox1.Items.Cast(Of String))
                   Chat.Close()
                   Assert.Equal({"Login: Wrong username/password, if you haven't registered, go to private pokemon and register"}, Ui.Messages)
                   ' Closing the chat must write the leaving line to chat.txt.
                   Assert.Contains(name & " has leaved the chat\\n", File.ReadAllText(SiteData("public_html", "chat", "chat.txt")))
                   Dim users = File.ReadAllText(SiteData("public_html", "chat", "chatusers.txt"))
                   Assert.Contains("fl" & name & "\\n", users)
                   ' Apart from the pre-written fl line, the name must appear nowhere in
                   ' chatusers.txt after leaving.
                   Assert.DoesNotContain(name, users.Replace("fl" & name, ""))
               End Sub)
    End Sub

    <Fact>
    Sub ReportIsMailedWithItsPkm()
        Ui.Run(Sub()
                   Dim pkm = Records.Save(Records.Make(136), "report.pkm")
                   Dim before = Directory.GetFiles(SiteData("mail")).Length
                   Form1.Show()
                   Ui.Steps.Enqueue(Sub()
                                        Report.RadioButton1.Checked = True
                                        Report.TextBox1.Text = "It broke"
                                        ' Sending before a name is given must give the Name
                                        ' missing message and send no mail, which the count of one
                                        ' new mail confirms.
                                        Report.Button1.PerformClick()
                                        Report.TextBox2.Text = "Tester"
                                        Ui.Files.Enqueue(pkm)
                                        ' Button3 is expected to take the queued path as the
                                        ' attachment.
                                        Report.Button3.PerformClick()
                                        Report.Button1.PerformClick()
                                    End Sub)
                   Form1.SendMessageReportBugToolStripMenuItem.PerformClick()
                   Assert.Equal({"Name missing: Give a name"}, Ui.Messages)
                   Dim mails = Directory.GetFiles(SiteData("mail"))
                   Assert.Equal(before + 1, mails.Length)
                   ' The stub site names mails by their running count, so the newest mail is that
                   ' count plus .eml.
                   Dim mail = File.ReadAllText(Path.Combine(SiteData("mail"), mails.Length & ".eml"))
                   Assert.Contains("Subject: Bug report", mail)
                   Assert.Contains("Name: Tester" & vbLf & "It broke", mail.Replace(vbCrLf, vbLf))
                   ' Sixty Base64 characters encode exactly the first 45 bytes and fit within one
                   ' 76-character MIME line, so this prefix appears in the mail whatever follows
                   ' it.
                   Assert.Contains(Convert.ToBase64String(Records.Make(136)).Substring(0, 60), mail)
               End Sub)
    End Sub
End Class
