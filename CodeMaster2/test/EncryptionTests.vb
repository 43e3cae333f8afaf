Imports Code_Master_2
Imports Cryptography
Imports App = Code_Master_2.My.MyProject

''' <summary>Encrypt, then decrypt, in the main window, with each algorithm in Select Algorithm.</summary>
Public Class EncryptionTests

    ' Picks the algorithm, fills the keys it shows and presses Encrypt; returns the messages shown.
    Friend Shared Function Encrypt(main As frmMain, algorithm As String, plain As String, ParamArray keys As String()) As List(Of String)
        ' Setting SelectedItem raises the form's change handler, which relabels and shows the key
        ' boxes for the chosen algorithm.
        main.cboAlgorithm.SelectedItem = algorithm
        ' Keys map by position to key boxes 1–3, so more than three keys would index past the
        ' array.
        Dim boxes = {main.txtKey1, main.txtKey2, main.txtKey3}
        For i = 0 To keys.Length - 1
            ' A key of Nothing leaves that box's current text untouched rather than clearing it.
            If keys(i) IsNot Nothing Then boxes(i).Text = keys(i)
        Next
        main.txtPlainText.Text = plain
        ' Returns the text of every message box raised by the click; an empty list means the click
        ' showed none.
        Return UI.Answering(Sub() main.btnEncipher.PerformClick())
    End Function

    Friend Shared Function Decrypt(main As frmMain) As List(Of String)
        ' The plain box is cleared first, so whatever it holds afterwards was written by the
        ' decryption alone.
        main.txtPlainText.Text = ""
        Return UI.Answering(Sub() main.btnDecipher.PerformClick())
    End Function

    ''' <summary>
    ''' The expected text is what decryption returns, not always the input. Most classical ciphers
    ''' uppercase and drop spaces and punctuation ("Attack at dawn" gives "ATTACKATDAWN"), the
    ''' checkerboard ones keep spaces and the full stop, and the rest return the text unchanged. A
    ''' Nothing key leaves that box as it was.
    ''' </summary>
    <Theory>
    <InlineData("AES", "Hello, Wörld!", "password", Nothing, "salt", "Hello, Wörld!")>
    <InlineData("Blowfish", "Hello, Wörld!", "password", Nothing, "salt", "Hello, Wörld!")>
    <InlineData("DES", "Hello, Wörld!", "password", Nothing, "salt", "Hello, Wörld!")>
    <InlineData("Triple-DES", "Hello, Wörld!", "password", Nothing, "salt", "Hello, Wörld!")>
    <InlineData("Twofish", "Hello, Wörld!", "password", Nothing, "salt", "Hello, Wörld!")>
    <InlineData("Rijndael", "Hello, Wörld!", "password", Nothing, "salt", "Hello, Wörld!")>
    <InlineData("RC2", "Hello, Wörld!", "password", Nothing, "salt", "Hello, Wörld!")>
    <InlineData("RijndaelManaged", "Hello, Wörld!", "password", Nothing, Nothing, "Hello, Wörld!")>
    <InlineData("ADFGVX Cipher", "Attack at dawn", "SQUARE", "COLUMNS", Nothing, "ATTACKATDAWN")>
    <InlineData("Ceasar Shift", "Attack at dawn", "d", Nothing, Nothing, "ATTACKATDAWN")>
    <InlineData("Columnar Transposition", "Attack at dawn", "BACKSTAGE", Nothing, Nothing, "ATTACKATDAWN")>
    <InlineData("Double Columnar Transposition", "Attack at dawn", "BACKSTAGE", "ZEBRAS", Nothing, "ATTACKATDAWN")>
    <InlineData("Monoalphabetic", "attack at dawn", "abcdefghijklmnopqrstuvwxyz", "qwertyuiopasdfghjklzxcvbnm", Nothing, "attack at dawn")>
    <InlineData("Playfair", "Attack at dawn", "PLAYFAIR", Nothing, Nothing, "ATTACKATDAWN")>
    <InlineData("Railfence", "Attack at dawn!", Nothing, Nothing, Nothing, "Attack at dawn!")>
    <InlineData("Straddling Checkerboard", "Attack at dawn.", "CHECKERBOARD", Nothing, Nothing, "ATTACK AT DAWN.")>
    <InlineData("Straddling Checkerboard with Double Columnar", "Attack at dawn.", "CHECKERBOARD", "BACKSTAGE", "ZEBRAS", "ATTACK AT DAWN.")>
    <InlineData("Transposition", "Hello World!", "3", "4", Nothing, "Hello World!")>
    <InlineData("Vigenére", "Attack at dawn", "LEMON", Nothing, Nothing, "ATTACKATDAWN")>
    Sub EncryptThenDecryptGivesTheTextBack(algorithm As String, plain As String, key1 As String, key2 As String, key3 As String, expected As String)
        UI.Run(Sub()
                   Dim main = UI.Start()
                   ' A successful encryption shows no box.
                   Assert.Empty(Encrypt(main, algorithm, plain, key1, key2, key3))
                   Dim cipher = main.txtCipherText.Text
                   ' The cipher must be non-empty and differ from the expected text, so a click
                   ' that copies or does nothing can't pass.
                   Assert.NotEqual("", cipher)
                   Assert.NotEqual(expected, cipher)
                   ' Decryption must also run without any box and rebuild exactly the expected
                   ' text.
                   Assert.Empty(Decrypt(main))
                   Assert.Equal(expected, main.txtPlainText.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Block ciphers must refuse a wrong key or a damaged cipher text with exactly one message
    ''' instead of producing output.
    ''' </summary>
    <Theory>
    <InlineData("Blowfish")>
    <InlineData("Rijndael")>
    Sub WrongKeyOrDamagedTextIsRefusedWithAMessage(algorithm As String)
        UI.Run(Sub()
                   Dim main = UI.Start()
                   Encrypt(main, algorithm, "Hello there", "right key")
                   Dim cipher = main.txtCipherText.Text
                   ' Only the key changes; the cipher text is still the one the right key
                   ' produced.
                   main.txtKey1.Text = "wrong key"
                   Assert.Single(Decrypt(main))
                   ' A refused decryption leaves the plain box empty.
                   Assert.Equal("", main.txtPlainText.Text)
                   main.txtKey1.Text = "right key"
                   ' The right key is back, but the first character of the cipher text is replaced
                   ' with '*'.
                   main.txtCipherText.Text = "*" & cipher.Substring(1)
                   Assert.Single(Decrypt(main))
               End Sub)
    End Sub

    ''' <summary>
    ''' Each bad key is refused with exactly the listed message, and no cipher text is written. "DE"
    ''' is two letters and "5" is not a letter; "0" rows is below the minimum of 1.
    ''' </summary>
    <Theory>
    <InlineData("Ceasar Shift", "DE", Nothing, "The Shift Key must be one letter, representing the begin of the shifted row.")>
    <InlineData("Ceasar Shift", "5", Nothing, "The Shift Key must be one letter, representing the begin of the shifted row.")>
    <InlineData("Columnar Transposition", "KEY", Nothing, "The Columnar Key is too short.")>
    <InlineData("ADFGVX Cipher", "AB", "COLUMNS", "The Square Key is too small.")>
    <InlineData("Straddling Checkerboard", "SHORT", Nothing, "The Checkerboard Key must be at least 10 characters.")>
    <InlineData("Vigenére", "K", Nothing, "Key size too small")>
    <InlineData("Transposition", "0", "4", "Rows and Columns must each be at least 1.")>
    Sub ClassicalKeyThatIsTooShortIsRefused(algorithm As String, key1 As String, key2 As String, message As String)
        UI.Run(Sub()
                   Dim main = UI.Start()
                   Assert.Equal({message}, Encrypt(main, algorithm, "Attack at dawn", key1, key2))
                   Assert.Equal("", main.txtCipherText.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Key lengths of 3 and 2 differ. No box is asserted here: the error text is written into the
    ''' cipher box itself.
    ''' </summary>
    <Fact>
    Sub MonoalphabeticKeysOfDifferentLengthsAreReported()
        UI.Run(Sub()
                   Dim main = UI.Start()
                   Encrypt(main, "Monoalphabetic", "abc", "abc", "xy")
                   Assert.StartsWith("Error: Key lengths do not match", main.txtCipherText.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' The library's DES functions are called directly, with no form, so this test needs no UI.Run;
    ''' the non-ASCII 'ö' must survive the round trip.
    ''' </summary>
    <Fact>
    Sub LibraryDESGivesTheTextBack()
        Dim cipher = EncryptString.StringEncryptDES("passkey", "Hello Wörld")
        Assert.NotEqual("Hello Wörld", cipher)
        Assert.Equal("Hello Wörld", EncryptString.StringDecryptDES("passkey", cipher))
    End Sub

    ''' <summary>
    ''' "abcde" is 5 characters against a 2×2 grid of 4 cells. The result keeps length 5, so no
    ''' filler is added for the part-filled second grid.
    ''' </summary>
    <Fact>
    Sub LibraryTranspositionWithXorLeavesNoFillerOfAPartGrid()
        Dim cipher = EncryptString.Transposition("abcde", 2, 2, True, False)
        Assert.Equal(5, cipher.Length)
        ' With these flags the same call undoes itself: applied twice it returns the input.
        Assert.Equal("abcde", EncryptString.Transposition(cipher, 2, 2, True, False))
        ' The call with a last argument of False also undoes the call with a last argument of
        ' True.
        Assert.Equal("abcde", EncryptString.Transposition(EncryptString.Transposition("abcde", 2, 2, True, True), 2, 2, True, False))
    End Sub

    <Fact>
    Sub DictionaryEncryptionGivesTheTextBackAndDependsOnTheDictionary()
        UI.Run(Sub()
                   Dim main = UI.Start()
                   ' The text mixes a CRLF, a tab, tildes and punctuation, so each of them must be
                   ' in the dictionary and come back unchanged.
                   Dim plain = "Line one," & vbCrLf & vbTab & "line ~two~!"
                   Dim ciphers As New List(Of String)
                   For i = 0 To 1
                       ' Dictionaries 0 and 1 are each round-tripped, and their cipher texts must
                       ' differ.
                       main.cboDictionary.SelectedIndex = i
                       Assert.Empty(Encrypt(main, "Dictionary Encryption", plain))
                       ciphers.Add(main.txtCipherText.Text)
                       Assert.Empty(Decrypt(main))
                       Assert.Equal(plain, main.txtPlainText.Text)
                   Next
                   Assert.NotEqual(ciphers(0), ciphers(1))
               End Sub)
    End Sub

    <Fact>
    Sub DictionaryEncryptionRefusesACharacterTheDictionaryLacks()
        UI.Run(Sub()
                   Dim main = UI.Start()
                   ' 'é' is missing from the default dictionary, so encryption must refuse the
                   ' text.
                   Dim shown = Encrypt(main, "Dictionary Encryption", "café")
                   ' The single message names the offending character in quotes, and no cipher
                   ' text is written.
                   Assert.Contains("'é'", Assert.Single(shown))
                   Assert.Equal("", main.txtCipherText.Text)
               End Sub)
    End Sub

    <Fact>
    Sub NotifyOptionReportsCompletion()
        UI.Run(Sub()
                   Dim main = UI.Start()
                   ' frmOptions is the shared default instance, so checking its box here changes
                   ' the behaviour of the main window.
                   App.Forms.frmOptions.chkNotify.Checked = True
                   ' With the option on, each operation reports completion with the algorithm's
                   ' name and raises no other box.
                   Assert.Equal({"Encryption completed with Ceasar Shift"}, Encrypt(main, "Ceasar Shift", "abc", "B"))
                   Assert.Equal({"Decryption completed with Ceasar Shift"}, Decrypt(main))
               End Sub)
    End Sub

End Class
