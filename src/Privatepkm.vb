Imports System.IO
Imports System.Net
Public Class Privatepkm
    ''' <summary>
    ''' Credentials of the current user; user is compared with the fourth tab-separated field of
    ''' each list row in updatelist to decide which rows are shown.
    ''' </summary>
    Public user, pass As String
    ''' <summary>
    ''' link, titles, info and codes are parallel arrays: element n of each describes item n of
    ''' CheckedListBox1, so all four must be rebuilt together.
    ''' </summary>
    Public link(), titles() As String
    Dim WithEvents webclient1 As New WebClient
    Public index As Integer = -1
    Public file As String = ""
    Public info() As String
    Public extension As String
    Public codes() As String
    Dim WithEvents webclient2 As New WebClient
    Dim privatelist As String = ""
    ''' <summary>
    ''' Downloads each checked entry into the Private folder under the application's startup path,
    ''' naming it from its title plus an extension.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not My.Computer.FileSystem.DirectoryExists("Private") Then
            My.Computer.FileSystem.CreateDirectory("Private")
        End If
        If Me.CheckedListBox1.CheckedItems.Count > 0 Then
            Me.TextBox1.Clear()
            Dim k As Integer = 0
            ' After each match, i is set to -1 so that Next brings it back to 0 and the scan
            ' restarts from the top for CheckedItems(k); k advances on every outcome, so the loop
            ' ends once all checked items are handled.
            For i = 0 To Me.CheckedListBox1.Items.Count - 1
                If Me.CheckedListBox1.CheckedItems.Count = k Then
                    Exit For
                End If
                ' Items are matched by text, so if two items have the same title the first one's
                ' index is used.
                If Me.CheckedListBox1.Items(i) = Me.CheckedListBox1.CheckedItems(k) Then
                    index = i
                    If index <> -1 Then
                        Try
                            Dim download, name As String
                            download = link(index)
                            name = titles(index)
                            ' Titles tagged "[WC]" are saved as .pgf and all others as .pkm.
                            If name.Contains("[WC]") Then
                                extension = ".pgf"
                            Else
                                extension = ".pkm"
                            End If
                            webclient1.Credentials = New NetworkCredential("ftpuser", Form1.ftpass)
                            file = name + extension
                            ' GetFullPath resolves any ".." in the title, and the StartsWith and
                            ' length tests keep the target strictly inside the Private folder; for
                            ' example, a title of "..\x" resolves outside it and is skipped
                            ' without downloading.
                            Dim baseDir As String = Path.GetFullPath(Application.StartupPath & "\Private\")
                            Dim target As String = Path.GetFullPath(Path.Combine(baseDir, file))
                            If target.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase) AndAlso target.Length > baseDir.Length Then
                                webclient1.DownloadFile(download, target)
                                k += 1
                                MsgBox("Download completed " & file, , "Download")
                            Else
                                k += 1
                            End If
                        Catch ex As Exception
                            k += 1
                        End Try
                    End If
                    i = -1
                End If
            Next
        Else
            MsgBox("No private pkm checked", , "Error")
        End If

    End Sub

    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        ' Shows the info text at the same index as the selected item, which relies on info staying
        ' parallel to the list items.
        If Me.CheckedListBox1.SelectedIndex <> -1 Then Me.TextBox1.Text = Me.info(Me.CheckedListBox1.SelectedIndex)

    End Sub

    ''' <summary>
    ''' Clears three fields of the upload dialog before showing it modally, so no text from an
    ''' earlier upload remains.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Pkmprivateupload.TextBox3.Text = ""
        Pkmprivateupload.TextBox2.Text = ""
        Pkmprivateupload.TextBox5.Text = ""

        Pkmprivateupload.ShowDialog()

    End Sub

    ''' <summary>
    ''' For each checked item, removes its row from the remote list file, uploads the list back,
    ''' then sends an FTP DELE for the entry's own file at link(index).
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim j As Integer = 0
        Dim k As Integer = 0
        If Me.CheckedListBox1.CheckedItems.Count > 0 Then
            Me.TextBox1.Clear()
            While j < Me.CheckedListBox1.Items.Count
                If Me.CheckedListBox1.CheckedItems.Count = k Then
                    Exit While
                End If
                If Me.CheckedListBox1.Items(j) = Me.CheckedListBox1.CheckedItems(k) Then

                    index = j
                    If index <> -1 Then
                        Try
                            Dim download, name, filename, list, entry As String
                            Dim request As FtpWebRequest

                            download = link(index)
                            name = titles(index)
                            If name.Contains("[WC]") Then
                                extension = ".pgf"
                            Else
                                extension = ".pkm"
                            End If
                            filename = name & extension

                            ' Rebuilds the row exactly as it is stored remotely: title, link,
                            ' info, user and codes separated by tabs. VB does not treat "\n" as an
                            ' escape, so it is a literal backslash followed by n.
                            entry = titles(index) + vbTab + link(index) + vbTab + info(index) + vbTab + user + vbTab + codes(index) + "\n"
                            ' Reverses the updatelist conversion, turning info line breaks back
                            ' into commas; for example, "a" + NewLine + "b" becomes "a,b".
                            entry = entry.Replace(Environment.NewLine, ",")
                            ' Doubling backslashes also turns the trailing "\n" into "\\n", which
                            ' matches the stored form, so the Replace on the downloaded list
                            ' removes the row only if every field is identical.
                            entry = entry.Replace("\", "\\")
                            webclient2.Credentials = New NetworkCredential("ftpuser", Form1.ftpass)
                            list = webclient2.DownloadString("ftp://ftpuser@files.example/public_html/private/privatepkm.txt")
                            list = list.Replace(entry, "")
                            webclient2.Credentials = New NetworkCredential("ftpuser", Form1.ftpass)
                            webclient2.UploadString("ftp://ftpuser@files.example/public_html/private/privatepkm.txt", list)
                            request = DirectCast(WebRequest.Create(link(index)), FtpWebRequest)


                            request.Credentials = New NetworkCredential("ftpuser", Form1.ftpass)

                            request.Method = "DELE"


                            request.GetResponse().Close()
                            MsgBox("Deleted " & filename, , "Delete Completed")
                            k += 1
                        Catch ex As Exception
                            k += 1
                        End Try
                    End If
                    ' Setting j to -1, together with the j += 1 below, restarts the scan at item
                    ' 0, the same pattern as in Button1_Click.
                    j = -1
                End If
                j += 1
            End While
            ' Re-reads the list after all deletions and undoes the stored escaping ("\\n" to a
            ' line break, then "\\" to "\") so that updatelist can read one row per line.
            privatelist = webclient2.DownloadString("ftp://ftpuser@files.example/public_html/private/privatepkm.txt")
            privatelist = privatelist.Replace("\\n", Environment.NewLine)
            privatelist = privatelist.Replace("\\", "\")
            updatelist()
        Else
            MsgBox("No private pkm checked to delete", , "Error")
        End If

    End Sub
    ''' <summary>
    ''' Parses privatelist through a temporary file named ppkm.txt and rebuilds the parallel arrays
    ''' and the list box from the rows owned by user. Each row needs at least five tab-separated
    ''' fields, in the order title, link, info, user, codes.
    ''' </summary>
    Private Sub updatelist()
        Dim sw As New StreamWriter("ppkm.txt")
        sw.Write(privatelist)
        sw.Close()
        Dim sr As New StreamReader("ppkm.txt")
        Dim line() As String
        Dim j As Integer = 0
        Dim k As Integer = 0
        Dim new_titles, new_link, new_info As String
        Dim new_codes As String = Nothing
        Me.CheckedListBox1.Items.Clear()
        new_titles = ""
        new_link = ""
        new_info = Nothing
        While sr.Peek <> -1
            line = sr.ReadLine.Split(vbTab)

            If line(3) = user Then
                If new_titles = "" Then
                    new_titles = line(0)
                Else
                    new_titles = new_titles + vbTab + line(0)
                End If
                If new_codes Is Nothing Then
                    new_codes = line(4)
                Else
                    new_codes = new_codes + vbTab + line(4)
                End If
                If new_link = "" Then
                    new_link = line(1)
                Else
                    new_link = new_link + vbTab + line(1)
                End If
                ' An empty info still appends a tab so that later info values stay aligned with
                ' their titles; for rows with infos "", "x", new_info goes "" then vbTab + "x",
                ' which splits to {"", "x"}.
                If Not line(2) = "" Then
                    If new_info Is Nothing Then
                        new_info = line(2).Replace(",", Environment.NewLine)
                    Else
                        new_info = new_info + vbTab + line(2).Replace(",", Environment.NewLine)
                    End If
                Else
                    new_info = If(new_info Is Nothing, "", new_info + vbTab)
                End If
            End If
        End While
        sr.Close()
        My.Computer.FileSystem.DeleteFile("ppkm.txt")
        ' When no row matches, splitting an empty string gives one empty element, so the list then
        ' shows a single blank item.
        titles = new_titles.Split(vbTab)
        link = new_link.Split(vbTab)
        info = (new_info & "").Split(vbTab)
        codes = (new_codes & "").Split(vbTab)

        j = 0
        For Each number As String In titles
            Me.CheckedListBox1.Items.Add(titles(j))

            j += 1
        Next
    End Sub
End Class
