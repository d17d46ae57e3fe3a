Imports System.IO
Imports System.Net
''' <summary>
''' Public counterpart of the private list, with the same parallel arrays link, titles and info
''' indexed by list position, but with no per-user filtering or deletion.
''' </summary>
Public Class Publicpkm
    Public link(), titles() As String
    Public WithEvents webclient1 As New WebClient
    Public index As Integer = -1
    Public file As String = ""
    Public info() As String
    Public extension As String
    ''' <summary>
    ''' Downloads every checked entry into the Public folder. Each match resets i to -1 so the scan
    ''' restarts from item 0 for the next checked item, and k advances on success, rejection or
    ''' error.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not My.Computer.FileSystem.DirectoryExists("Public") Then
            My.Computer.FileSystem.CreateDirectory("Public")
        End If
        If Me.CheckedListBox1.CheckedItems.Count > 0 Then
            Me.TextBox1.Clear()
            Dim k As Integer = 0
            For i = 0 To Me.CheckedListBox1.Items.Count - 1
                If Me.CheckedListBox1.CheckedItems.Count = k Then
                    Exit For
                End If
                If Me.CheckedListBox1.Items(i) = Me.CheckedListBox1.CheckedItems(k) Then
                    index = i
                    If index <> -1 Then
                        Try
                            Dim download, name As String
                            download = link(index)
                            name = titles(index)
                            If name.Contains("[WC]") Then
                                extension = ".pgf"
                            Else
                                extension = ".pkm"
                            End If
                            webclient1.Credentials = New NetworkCredential("ftpuser", Form1.ftpass)
                            file = name + extension
                            ' The resolved target must lie strictly inside the Public folder; a
                            ' title that resolves elsewhere, for example through "..", is skipped
                            ' but still counted.
                            Dim baseDir As String = Path.GetFullPath(Application.StartupPath & "\Public\")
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
            MsgBox("No public pkm checked", , "Error")
        End If

    End Sub

    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        ' Relies on info having one element per list item, at the same index.
        If Me.CheckedListBox1.SelectedIndex <> -1 Then Me.TextBox1.Text = Me.info(Me.CheckedListBox1.SelectedIndex)

    End Sub

    ''' <summary>
    ''' Clears five fields of the upload dialog so each public upload starts empty, then shows it
    ''' modally.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Pkmupload.TextBox1.Text = ""
        Pkmupload.TextBox3.Text = ""
        Pkmupload.TextBox2.Text = ""
        Pkmupload.TextBox4.Text = ""
        Pkmupload.TextBox5.Text = ""
        Pkmupload.ShowDialog()

    End Sub
End Class
