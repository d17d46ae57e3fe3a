''' <summary>
''' Builds a backslash-separated list of hexadecimal UTF-16 code units for a nickname from the
''' nickname in TextBox1, the length of TextBox2's text and the species name chosen on Form1. The
''' result is written to TextBox3. Button2 then copies TextBox3, as it stands, into Form1.TextBox2.
''' </summary>
Public Class Nicktrashbytes

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim nickname As String = TextBox1.Text & "\FFFF"
        Dim enteredunits() As String = TextBox3.Text.Split("\")
        Dim counter, nick_count, current_nick As Integer
        Dim specieslength As String = Form1.ComboBox12.Text.Length
        Dim speciesname As String = Form1.ComboBox12.Text
        '# Remove trash bytes in Nickname
        counter = TextBox1.Text.Length + 1
        nick_count = TextBox2.Text.Length + 1
        '# While counter is less than 11 add line
        If counter >= nick_count And (counter >= specieslength Or Form1.gen = 5) Then
            ' Worked example for generation 5, nickname "Pika" and species "Pikachu": slots 5 and
            ' 6 get "68" and "75" ("h", "u"; Hex does not zero-pad), slot 7 gets FFFF, slots 8 to
            ' 10 get 0000, and slot 11 gets FFFF.
            While counter < 11
                counter += 1
                If counter = 11 Then
                    nickname &= "\FFFF"
                Else
                    counter -= 1
                    If counter < specieslength And Form1.gen = 5 Then
                        nickname &= "\" & Hex(AscW(speciesname.Substring(counter, 1)))
                    ElseIf counter = specieslength And Form1.gen = 5 Then
                        nickname &= "\FFFF"
                    Else
                        nickname &= "\0000"
                    End If
                    counter += 1
                End If
            End While

            Dim new_nickname_array() As String = nickname.Split("\")
            ' The first entry of TextBox3 is compared with the raw nickname text, which is element
            ' 0 because the padding is appended after a backslash.
            If enteredunits(0).Length < new_nickname_array(0).Length Then

                Dim nick_counter, trash_counter, current As Integer
                current = new_nickname_array(0).Length + 1
                nick_counter = enteredunits.Length - 1
                ' trash_counter indexes into the entered units, so existing values from TextBox3
                ' are reused as filler before falling back to 0000.
                trash_counter = 10 - new_nickname_array.Length
                current_nick = enteredunits(0).Length + 1
                Dim nickname_generator As String = enteredunits(0) & "\FFFF"
                While current_nick < current
                    current_nick += 1
                    If current_nick = 11 Then
                        nickname_generator &= "\FFFF"
                    ElseIf current_nick = new_nickname_array(0).Length + 1 Then
                        nickname_generator &= "\FFFF"
                    Else
                        nickname_generator = nickname_generator & "\" & Hex(AscW(new_nickname_array(0).Substring(current_nick - 1, 1)))
                    End If
                End While
                While current_nick < 11
                    current_nick += 1
                    If current_nick <> 11 Then
                        If trash_counter < nick_counter Then
                            nickname_generator = nickname_generator & "\" & enteredunits(trash_counter)
                            trash_counter += 1
                        Else
                            nickname_generator &= "\0000"
                        End If

                    Else
                        ' The eleventh slot always closes the list with FFFF.
                        nickname_generator &= "\FFFF"
                    End If
                End While
                TextBox3.Text = nickname_generator
            End If
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form1.TextBox2.Text = TextBox3.Text

    End Sub
End Class
