Imports System.IO

''' <summary>
''' Runs against the site stand-in that stubs/start.sh starts, with its files in stubs/data.
''' </summary>
Public Class OnlineTests

    <Fact>
    Sub PublicListIsShownAndDownloads()
        Ui.Run(Sub()
                   ' Ticks make the title unique, so repeated runs against the same stub data
                   ' never find an older entry of that name.
                   Dim title = "Listed " & Date.Now.Ticks
                   ' The site file name puts the uploader's name before the title, while the list
                   ' entry and the download use the title alone.
                   File.WriteAllBytes(SiteData("public_html", "uploads", "lister " & title & ".pkm"), Records.Make(136))
                   ' A list line holds title, link, description, user name and password, separated
                   ' by tabs, and it ends with the literal text \\n, since Visual Basic strings
                   ' have no escapes.
                   File.AppendAllText(SiteData("public_html", "public.txt"), title & vbTab & "ftp://ftpuser@files.example/public_html/uploads/lister " & title & ".pkm" & vbTab & "Username: lister,A Pikachu" & vbTab & "lister" & vbTab & "pw \\n")
                   Form1.Show()
                   ' The step is queued before the menu click that opens the public list, and the
                   ' step closes that window itself; the checks after the click run once this has
                   ' happened.
                   Ui.Steps.Enqueue(Sub()
                                        Dim i = Publicpkm.CheckedListBox1.Items.IndexOf(title)
                                        Publicpkm.CheckedListBox1.SelectedIndex = i
                                        ' The comma in the stored description is shown as a line
                                        ' break.
                                        Assert.Equal("Username: lister" & Environment.NewLine & "A Pikachu", Publicpkm.TextBox1.Text)
                                        Publicpkm.CheckedListBox1.SetItemChecked(i, True)
                                        ' Button1 downloads each checked entry.
                                        Publicpkm.Button1.PerformClick()
                                        Publicpkm.Close()
                                    End Sub)
                   Form1.DownloadEventPkmToolStripMenuItem.PerformClick()
                   ' Exactly one message is expected, and it names the file by title, without the
                   ' uploader prefix.
                   Assert.Equal({"Download: Download completed " & title & ".pkm"}, Ui.Messages)
                   ' The download lands in a Public folder beside the application, byte for byte
                   ' as it was placed on the site.
                   Assert.Equal(Records.Make(136), File.ReadAllBytes(Path.Combine(Application.StartupPath, "Public", title & ".pkm")))
               End Sub)
    End Sub

    <Fact>
    Sub PublicUploadSendsTheFileAndItsRecord()
        Ui.Run(Sub()
                   Dim title = "Uploaded " & Date.Now.Ticks
                   ' A genderless record, posted first without its file.
                   Dim upload = Records.Save(Records.Make(220, &H4), title & ".pkm")
                   Form1.Show()
                   ' Button2 of the public list opens the upload window that the next steps fill
                   ' in.
                   Ui.Steps.Enqueue(Sub() Publicpkm.Button2.PerformClick())
                   Ui.Steps.Enqueue(Sub()
                                        Pkmupload.TextBox1.Text = "uploader"
                                        Pkmupload.TextBox4.Text = "pw"
                                        Pkmupload.TextBox5.Text = title
                                        Pkmupload.TextBox3.Text = "From a C# test"
                                        ' Clicking upload before a file is chosen gives the
                                        ' Missing info error, the first of the three messages.
                                        Pkmupload.Button2.PerformClick()
                                        ' The path is queued before Button1, which is expected to
                                        ' take it as the chosen file.
                                        Ui.Files.Enqueue(upload)
                                        Pkmupload.Button1.PerformClick()
                                    End Sub)
                   Ui.Steps.Enqueue(Sub()
                                        ' The step waits until Button2 is enabled again before
                                        ' clicking it.
                                        Ui.WaitFor(Function() Pkmupload.Button2.Enabled)
                                        Pkmupload.Button2.PerformClick()
                                        ' Then a file of no record size, under a title with a tab.
                                        Pkmupload.TextBox5.Text = "Short" & vbTab & title
                                        ' A 100-byte file is not a record size, yet it is still
                                        ' uploaded without a message of its own; its description
                                        ' then holds only the user name and the typed text.
                                        Ui.Files.Enqueue(Records.Save(New Byte(99) {}, "short.pkm"))
                                        Pkmupload.Button1.PerformClick()
                                    End Sub)
                   Ui.Steps.Enqueue(Sub()
                                        Ui.WaitFor(Function() Pkmupload.Button2.Enabled)
                                        Pkmupload.Button2.PerformClick()
                                        Pkmupload.Close()
                                    End Sub)
                   Ui.Steps.Enqueue(Sub()
                                        Assert.Contains(title, Publicpkm.CheckedListBox1.Items.Cast(Of String))
                                        Publicpkm.Close()
                                    End Sub)
                   Form1.DownloadEventPkmToolStripMenuItem.PerformClick()
                   ' Three messages in order: the error from the click without a file, then one
                   ' message per upload.
                   Assert.Equal({"Error: Missing info, add username, password, title, file and a description", "Upload: Upload complete, updating list", "Upload: Upload complete, updating list"}, Ui.Messages)
                   ' The short file is stored under its own file name, short.pkm, after the user
                   ' prefix, and not under the title.
                   Assert.Contains("Short " & title & vbTab & "ftp://ftpuser@files.example/public_html/uploads/uploader short.pkm" & vbTab & "Username: uploader,From a C# test," & vbTab & "uploader", File.ReadAllText(SiteData("public_html", "public.txt")))
                   Assert.Equal(Records.Make(220, &H4), File.ReadAllBytes(SiteData("public_html", "uploads", "uploader " & title & ".pkm")))
                   Dim list = File.ReadAllText(SiteData("public_html", "public.txt"))
                   ' For a real record the description also holds details read from it, such as
                   ' species and nickname, and the nickname's backslash appears doubled in the
                   ' stored text.
                   Assert.Contains(title & vbTab & "ftp://ftpuser@files.example/public_html/uploads/uploader " & title & ".pkm" & vbTab & "Username: uploader,From a C# test,Pikachu,Nickname: PIKA\\FFFF", list)
                   Assert.Contains(",Gender: Genderless,", list)
                   ' The password and the \\n ending close each line.
                   Assert.Contains(vbTab & "uploader" & vbTab & "pw \\n", list)
               End Sub)
    End Sub
    <Fact>
    Sub RegisterThenLogInListsTheUsersPkm()
        Ui.Run(Sub()
                   Dim name = "user" & Date.Now.Ticks
                   Form1.Show()
                   Ui.Steps.Enqueue(Sub()
                                        Login.TextBox1.Text = name
                                        Login.TextBox2.Text = "secret"
                                        ' Button2 registers the user; a wrong password must then
                                        ' be refused before the right one logs in and opens the
                                        ' private list.
                                        Login.Button2.PerformClick()
                                        Login.TextBox2.Text = "wrong"
                                        Login.Button1.PerformClick()
                                        Login.TextBox2.Text = "secret"
                                        Login.Button1.PerformClick()
                                    End Sub)
                   Ui.Steps.Enqueue(Sub()
                                        Assert.Equal("Username: " & name, Privatepkm.Label1.Text)
                                        Privatepkm.Close()
                                    End Sub)
                   Form1.PrivatePkmToolStripMenuItem.PerformClick()
                   ' Only two messages are expected, because a successful login shows none.
                   Assert.Equal({"Register complete: Username registered, you can now login", "Login: Wrong username/password, if you haven't registered, use the register button"}, Ui.Messages)
                   ' The new user is stored as name, tab, password and the \\n ending.
                   Assert.Contains(name & vbTab & "secret\\n", File.ReadAllText(SiteData("public_html", "users.txt")))
               End Sub)
    End Sub

    <Fact>
    Sub PrivateUploadDownloadAndDelete()
        Ui.Run(Sub()
                   Dim name = "owner" & Date.Now.Ticks
                   ' The user is written straight into users.txt, skipping registration.
                   File.AppendAllText(SiteData("public_html", "users.txt"), name & vbTab & "pw\\n")
                   Dim upload = Records.Save(Records.Make(220), name & ".pkm")
                   ' A record of a user whose name holds this one's, never shown to this one.
                   File.AppendAllText(SiteData("public_html", "private", "privatepkm.txt"), "Other Pika" & vbTab & "ftp://uploaduser@files.example/public_html/private/other.pkm" & vbTab & "Username: " & name & "ley,Theirs" & vbTab & name & "ley" & vbTab & "1234 \\n")
                   ' others is checked after login, after the upload and after the deletes, so the
                   ' owner match must stay exact on every refresh of the list.
                   Dim others = Function() Privatepkm.CheckedListBox1.Items.Contains("Other Pika")
                   ' Two of this user's own whose files are no longer on the site, the first with no
                   ' description; the second is deleted right after logging in.
                   File.AppendAllText(SiteData("public_html", "private", "privatepkm.txt"), "Gone Pika" & vbTab & "ftp://uploaduser@files.example/public_html/private/" & name & " gone.pkm" & vbTab & vbTab & name & vbTab & "4321 \\n")
                   File.AppendAllText(SiteData("public_html", "private", "privatepkm.txt"), "Old Pika" & vbTab & "ftp://uploaduser@files.example/public_html/private/" & name & " old.pkm" & vbTab & "Username: " & name & ",Old" & vbTab & name & vbTab & "5678 \\n")
                   Form1.Show()
                   Ui.Steps.Enqueue(Sub()
                                        Login.TextBox1.Text = name
                                        Login.TextBox2.Text = "pw"
                                        Login.Button1.PerformClick()
                                    End Sub)
                   Ui.Steps.Enqueue(Sub()
                                        Assert.False(others())
                                        ' Deleting an entry whose site file is missing is expected
                                        ' to show no message.
                                        Privatepkm.CheckedListBox1.SetItemChecked(Privatepkm.CheckedListBox1.Items.IndexOf("Old Pika"), True)
                                        Privatepkm.Button4.PerformClick()
                                        ' Button2 opens the private upload window.
                                        Privatepkm.Button2.PerformClick()
                                    End Sub)
                   Ui.Steps.Enqueue(Sub()
                                        Pkmprivateupload.TextBox5.Text = "Private Pika"
                                        Pkmprivateupload.TextBox3.Text = "Mine"
                                        ' Without a file, the upload must give the error and write
                                        ' no line for it to privatepkm.txt.
                                        Pkmprivateupload.Button2.PerformClick()
                                        Assert.DoesNotContain("Username: " & name & ",Mine", File.ReadAllText(SiteData("public_html", "private", "privatepkm.txt")))
                                        Ui.Files.Enqueue(upload)
                                        Pkmprivateupload.Button1.PerformClick()
                                    End Sub)
                   Ui.Steps.Enqueue(Sub()
                                        Ui.WaitFor(Function() Pkmprivateupload.Button2.Enabled)
                                        Pkmprivateupload.Button2.PerformClick()
                                        Pkmprivateupload.Close()
                                    End Sub)
                   Ui.Steps.Enqueue(Sub()
                                        Assert.False(others())
                                        Dim i = Privatepkm.CheckedListBox1.Items.IndexOf("Private Pika")
                                        Privatepkm.CheckedListBox1.SelectedIndex = i
                                        ' The shown details start with the owner, the description
                                        ' and the species read from the uploaded record.
                                        Assert.StartsWith("Username: " & name & Environment.NewLine & "Mine" & Environment.NewLine & "Pikachu", Privatepkm.TextBox1.Text)
                                        Privatepkm.CheckedListBox1.SetItemChecked(i, True)
                                        ' Button1 downloads the checked entry into a Private
                                        ' folder beside the application.
                                        Privatepkm.Button1.PerformClick()
                                        Privatepkm.CheckedListBox1.SetItemChecked(Privatepkm.CheckedListBox1.Items.IndexOf("Gone Pika"), True)
                                        ' Private Pika is still checked, so this delete removes it
                                        ' and Gone Pika together; only the Private Pika delete
                                        ' reports a message.
                                        Privatepkm.Button4.PerformClick()
                                        Assert.DoesNotContain("Private Pika", Privatepkm.CheckedListBox1.Items.Cast(Of String))
                                        Assert.False(others())
                                        Privatepkm.Close()
                                    End Sub)
                   Form1.PrivatePkmToolStripMenuItem.PerformClick()
                   Assert.Equal({"Error: Missing info, add username, password, title, file and a description", "Upload: Upload complete, updating list", "Download: Download completed Private Pika.pkm", "Delete Completed: Deleted Private Pika.pkm"}, Ui.Messages)
                   Assert.Equal(Records.Make(220), File.ReadAllBytes(Path.Combine(Application.StartupPath, "Private", "Private Pika.pkm")))
                   ' The site file name was the owner's name, a space and the uploaded file name,
                   ' which here is also the owner's name.
                   Assert.False(File.Exists(SiteData("public_html", "private", name & " " & name & ".pkm")))
                   ' No line with the owner's name followed by a space is left, so all three of
                   ' this user's lines are gone; the other user's line has ley after the name and
                   ' does not match.
                   Assert.DoesNotContain(name & " ", File.ReadAllText(SiteData("public_html", "private", "privatepkm.txt")))
               End Sub)
    End Sub
End Class
