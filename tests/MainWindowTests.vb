Public Class MainWindowTests

    <Fact>
    Sub MainWindowFillsItsListsFromTheLookups()
        Ui.Run(Sub()
                   Form1.Show()
                   Assert.Equal(649, Form1.ComboBox12.Items.Count)
                   Assert.Equal("Pikachu", Form1.ComboBox12.Items(24))
                   Assert.Equal(560, Form1.ComboBox5.Items.Count)
                   Assert.Equal(164, Form1.ComboBox4.Items.Count)
                   Assert.Equal(1, Form1.ComboBox3.Items.Cast(Of String).Count(Function(i) i = "Xtransceiver"))
                   Assert.Contains("Nimbasa City(2)", Form1.ComboBox1.Items.Cast(Of String))
               End Sub)
    End Sub

    <Fact>
    Sub LoadFillsTheWindow()
        Ui.Run(Sub()
                   Records.Load(Records.Save(Records.Make(220)))
                   Assert.Equal("Pikachu", Form1.ComboBox12.SelectedItem)
                   Assert.Equal(CStr(&HABCD1234UI), Form1.TextBox1.Text)
                   Assert.Equal("PIKA\FFFF\0000\0000\0000\0000\0000\0000", Form1.TextBox2.Text)
                   Assert.Equal("Static", Form1.ComboBox4.SelectedItem)
                   Assert.Equal("Valid", Form1.abilitychanged)
                   Assert.Equal(moveid.b(85), Form1.ComboBox5.SelectedItem)
                   Assert.Equal("31", Form1.TextBox44.Text)
                   Assert.Equal("26", Form1.TextBox40.Text)
                   Assert.True(Form1.RadioButton2.Checked)
                   Assert.True(Form1.RadioButton5.Checked)
                   Assert.Equal("Adamant", Form1.ComboBox10.SelectedItem)
                   Assert.Equal("Black", Form1.ComboBox9.Text)
                   Assert.Equal(5, Form1.gen)
                   Assert.Equal("Asleep 3 Turn(s)", Form1.ComboBox18.SelectedItem)
                   Assert.Equal("20", Form1.TextBox4.Text)
                   Assert.Equal("8000", Form1.TextBox16.Text)
                   Assert.False(Form1.loaded)
                   Records.Load(Records.Save(Records.Make(136)))
                   Assert.Equal("None", Form1.ComboBox18.SelectedItem)
               End Sub)
    End Sub
End Class
