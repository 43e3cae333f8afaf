Imports System.IO

Namespace Global.EncyptionLibrary

    ''' <summary>
    ''' Writes each character of a text as the word on the dictionary line whose number (from 0) is
    ''' the character's code. The ciphertext's first line names the dictionary, so that decrypting
    ''' needs no other key.
    ''' </summary>
    Public Class DictionaryCipher

        ''' <summary>
        ''' Each character's code is used as a 0-based line index, so "A" (65) needs at least 66
        ''' dictionary lines; words are joined with single spaces.
        ''' </summary>
        Public Shared Function encryptString(ByVal text As String, ByVal dictionaryPath As String) As String
            Dim words As String() = File.ReadAllLines(dictionaryPath)
            ' Only the file name is written, and decryptString looks for that name in the
            ' Dictionarys folder under the program's startup path.
            Dim cipher As New System.Text.StringBuilder(Path.GetFileName(dictionaryPath))
            cipher.AppendLine()
            For Each character As Char In text
                If AscW(character) >= words.Length Then
                    Throw New ArgumentException("The character '" & character & "' (" & AscW(character) & ") is not in the dictionary " & Path.GetFileName(dictionaryPath) & ".")
                End If
                cipher.Append(words(AscW(character))).Append(" "c)
            Next
            ' TrimEnd drops the space after the last word; for empty text it also drops the line
            ' break, leaving just the name.
            Return cipher.ToString().TrimEnd()
        End Function

        Public Shared Function decryptString(ByVal text As String) As String
            ' The name ends at the first CR or LF; with neither, the whole text is the name.
            Dim lineBreak As Integer = text.IndexOfAny(New Char() {ControlChars.Cr, ControlChars.Lf})
            Dim dictionary As String = If(lineBreak < 0, text, text.Substring(0, lineBreak))
            Dim words As New List(Of String)(File.ReadAllLines(Application.StartupPath & "\Dictionarys\" & dictionary))
            Dim plain As New System.Text.StringBuilder
            ' Splitting on CR and LF as well as spaces, with empty entries removed, discards the
            ' line break after the name.
            For Each word As String In text.Substring(dictionary.Length).Split(New Char() {" "c, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                ' IndexOf finds the first matching line, so a word listed twice always decodes to
                ' its lower code.
                Dim code As Integer = words.IndexOf(word)
                If code < 0 Then Throw New ArgumentException("The word '" & word & "' is not in the dictionary " & dictionary & ".")
                plain.Append(ChrW(code))
            Next
            Return plain.ToString()
        End Function

        Public Shared Sub encryptFile(ByVal inputPath As String, ByVal outputPath As String, ByVal dictionaryPath As String)
            File.WriteAllText(outputPath, encryptString(File.ReadAllText(inputPath), dictionaryPath))
        End Sub

        Public Shared Sub decryptFile(ByVal inputPath As String, ByVal outputPath As String)
            File.WriteAllText(outputPath, decryptString(File.ReadAllText(inputPath)))
        End Sub

    End Class

End Namespace
