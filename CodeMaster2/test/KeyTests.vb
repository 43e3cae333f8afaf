Imports Code_Master_2
Imports App = Code_Master_2.My.MyProject

''' <summary>Keys > Generate Password and Generate Random Keys, with each generator kind of the Options.</summary>
Public Class KeyTests

    ''' <summary>
    ''' The generator kind is picked by the text of its radio button on the Options third tab, and
    ''' the password length is set to 12.
    ''' </summary>
    <Theory>
    <InlineData("Pseudo-random generator")>
    <InlineData("Random Key Generator")>
    <InlineData("Random-Number Generator")>
    Sub KeysComeFromTheGeneratorChosenInOptions(kind As String)
        UI.Run(Sub()
                   Dim main = UI.Start()
                   Dim options = App.Forms.frmOptions
                   options.TabPage3.Controls.OfType(Of RadioButton)().Single(Function(r) r.Text = kind).Checked = True
                   options.passwordLength.Value = 12
                   main.txtKey2.Text = "kept"
                   main.txtKey3.Text = "kept"
                   ' Generate Password writes only the first key box; keys 2 and 3 keep their
                   ' text.
                   main.GeneratePasswordToolStripMenuItem.PerformClick()
                   Dim password = main.txtKey1.Text
                   Assert.Equal({"kept", "kept"}, {main.txtKey2.Text, main.txtKey3.Text})

                   ' Generate Random Keys replaces all three boxes. The four keys (the password
                   ' plus three) are then checked by the rules of the chosen kind.
                   main.GenerateRandomKeysToolStripMenuItem.PerformClick()
                   Dim keys = {password, main.txtKey1.Text, main.txtKey2.Text, main.txtKey3.Text}
                   For Each key In keys
                       Select Case kind
                           Case "Pseudo-random generator"
                               ' This kind gives Base64 that decodes to 24 bytes (32 characters),
                               ' whatever the length of 12 in Options.
                               Assert.Equal(24, Convert.FromBase64String(key).Length)
                           Case "Random Key Generator"
                               ' This kind honours the length of 12 and takes every character from
                               ' the set in options.TextBox1.
                               Assert.Equal(12, key.Length)
                               Assert.All(key, Sub(c) Assert.Contains(CStr(c), options.TextBox1.Text))
                           Case Else
                               ' The random-number kind gives a whole number from 1 to 999999998.
                               Assert.InRange(Integer.Parse(key), 1, 999999998)
                       End Select
                   Next
                   ' All four keys must differ from each other.
                   Assert.Equal(4, keys.Distinct().Count())
               End Sub)
    End Sub

End Class
