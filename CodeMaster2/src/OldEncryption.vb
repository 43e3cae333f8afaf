Option Compare Text

Module OldEncryption
#Region "Classical Encryptions"

    Public UndoTemp As String

#Region "Ceasar"

    Public Function EncodeCeasar(ByVal PlainIn As String, ByVal key As String) As String
        'PlainIn is plain text in uppercase, withOUT NUMBERS,
        'key is a unique character, corresponding to the "first"
        'character of shifted row
        Dim I As Int32, PCode As Int16, Ckey As Int16
        Dim tShift As Int16

        key = TrimText(key, True, False, False, False)
        If Len(key) <> 1 Then
            MsgBox("The Shift Key must be one letter, representing the begin of the shifted row.", MsgBoxStyle.Critical)
            Exit Function
        End If

        PlainIn = TrimText(PlainIn, True, False, False, False)
        If PlainIn = "" Then Exit Function

        ' Key A means shift 0. Key D moves Y (25) to 28, which wraps to 2, giving B.
        Ckey = Asc(key) - 65

        For I = 1 To Len(PlainIn)
            PCode = Asc(Mid(PlainIn, I, 1)) - 64
            tShift = PCode + Ckey
            If tShift > 26 Then tShift = tShift - 26
            EncodeCeasar = EncodeCeasar & Chr(tShift + 64)
        Next
    End Function

    Public Function DecodeCeasar(ByVal CodeIn As String, ByVal key As String) As String
        Dim I As Int32, CCode As Int16, PKey As Int16
        Dim tShift As Int16

        key = TrimText(key, True, False, False, False)
        If Len(key) <> 1 Then
            MsgBox("The Shift Key must be one letter, representing the begin of the shifted row.", MsgBoxStyle.Critical)
            Exit Function
        End If

        CodeIn = TrimText(CodeIn, True, False, False, False)
        If CodeIn = "" Then Exit Function

        PKey = Asc(key) - 65

        For I = 1 To Len(CodeIn)
            CCode = Asc(Mid(CodeIn, I, 1)) - 64
            ' Inverse of EncodeCeasar: B (2) with key D gives -1, which wraps to 25, giving Y.
            tShift = CCode - PKey
            If tShift < 1 Then tShift = tShift + 26
            DecodeCeasar = DecodeCeasar & Chr(tShift + 64)
        Next

    End Function

#End Region

#Region "Columnar"

    'Method based in a key. The key values are used to build the
    'table/"grid" for the columnar.
    'For example a key= BACK, will transform in following grid:
    '2 1 3 4
    'B A C K
    'x x x x
    'x x x x

    'After that, the columns read the letters acording to key values:
    'A B C K
    'x  x x
    'x  x x

    'Row has the values for the columns, using this code (in row(1) is
    'stored the value for the column 1 and so on)
    ' Row(1)=2 Row(2)=1 Row(3)=3 Row(4)=4
    Private Row() As Int16


    Public Function EncodeColumnar(ByVal PlainIn As String, ByVal key As String) As String
        'The colunar cipher is a columnar transposition cipher.
        'The transposition is made in columns with rows fixed length, 
        'the keys values are used to build the rows.

        'select just letters
        PlainIn = TrimText(PlainIn, True, False, False, False)
        If PlainIn = "" Then Exit Function

        key = TrimText(key, True, False, False, False)
        'prepare the grid
        If InitColumnar(key) <> 0 Then Exit Function

        'Encode
        EncodeColumnar = EncColumn(PlainIn)

    End Function

    Public Function DecodeColumnar(ByVal CodeIn As String, ByVal key As String) As String

        'select just letters
        CodeIn = TrimText(CodeIn, True, False, False, False)
        If CodeIn = "" Then Exit Function

        key = TrimText(key, True, False, False, False)
        If InitColumnar(key) <> 0 Then Exit Function

        'decode
        DecodeColumnar = DecColumn(CodeIn)

    End Function

    Public Function EncodeDoubleColumnar(ByVal PlainIn As String, ByVal keyCol1 As String, ByVal keyCol2 As String) As String

        'select just letters in plain
        PlainIn = TrimText(PlainIn, True, False, False, False)
        If PlainIn = "" Then Exit Function

        'Init First Columnar
        keyCol1 = TrimText(keyCol1, True, False, False, False)
        ' Row is module state, so each pass must re-run InitColumnar with its own key before
        ' EncColumn.
        If InitColumnar(keyCol1) <> 0 Then Exit Function
        'First Columnar Encode into temporary variable
        EncodeDoubleColumnar = EncColumn(PlainIn)

        'Init Second Columnar
        keyCol2 = TrimText(keyCol2, True, False, False, False)
        If InitColumnar(keyCol2) <> 0 Then Exit Function
        'Encode
        EncodeDoubleColumnar = EncColumn(EncodeDoubleColumnar)
    End Function

    Public Function DecodeDoubleColumnar(ByVal CodeIn As String, ByVal keyCol1 As String, ByVal keyCol2 As String) As String

        'select just letters in CodeIn
        CodeIn = TrimText(CodeIn, True, False, False, False)
        If CodeIn = "" Then Exit Function

        'Init Second Columnar
        keyCol2 = TrimText(keyCol2, True, False, False, False)
        ' Keys are applied in reverse of EncodeDoubleColumnar: the second key's transposition is
        ' undone first.
        If InitColumnar(keyCol2) <> 0 Then Exit Function
        'Decode with temporary variable. The columnars are decoded
        'in the inverse order used in the double columnar Encode function
        DecodeDoubleColumnar = DecColumn(CodeIn)

        'Init First Columnar
        keyCol1 = TrimText(keyCol1, True, False, False, False)
        If InitColumnar(keyCol1) <> 0 Then Exit Function
        'First Columnar Decode from temporary variable
        DecodeDoubleColumnar = DecColumn(DecodeDoubleColumnar)
    End Function

    Public Function InitColumnar(ByVal key As String) As Int16
        'Builds the column order of the Key in Row
        'Returns 0 if OK, 1 if key is too short
        Dim ordered As Byte
        Dim tRow As Byte
        Dim tempRow As Int32, Col As Int32
        Dim Klen As Int16 = Len(key)

        ' The caller has already removed non-letters, so at least 5 letters are needed.
        If Klen < 5 Then
            MsgBox("The Columnar Key is too short.", MsgBoxStyle.Critical)
            InitColumnar = 1
            Exit Function
        End If
        'redim arrays
        ReDim Row(Klen)

        For tempRow = 1 To Klen
            'find the lowest value, so start with 255
            ordered = 255
            For Col = 1 To Klen
                tRow = Asc(UCase(Mid$(key, Col, 1)))
                ' Strict < puts the leftmost of equal key letters first. Taken columns hold
                ' Chr(255), which is never below the starting value, so each column is picked
                ' exactly once. For key BACKS, Row(1)=2, Row(2)=1, Row(3)=3, Row(4)=4, Row(5)=5.
                If tRow < ordered Then
                    ordered = tRow
                    Row(tempRow) = Col
                End If
            Next Col
            'mark the ordered column as completed (use 255, because that is why we used Byte)
            Mid$(key, Row(tempRow), 1) = Chr(255)
        Next tempRow
    End Function

    Public Function EncColumn(ByVal PlainIn As String) As String
        'PlainIn has to be already prepared (trimmed), run the InitColumnar(key) first
        Dim rows As Int32
        For rows = 1 To UBound(Row)
            Dim Lin As Int32 = Row(rows)
            ' Column Row(rows) holds every Klen-th character, starting at its own index. With a
            ' 5-letter key and 12 letters, column 2 reads positions 2, 7 and 12. No padding is
            ' added, so the output is as long as the input.
            For Lin = Lin To Len(PlainIn) Step UBound(Row)
                EncColumn = EncColumn & Mid(PlainIn, Lin, 1)
            Next Lin
        Next rows
    End Function

    Public Function DecColumn(ByVal CodeIn As String) As String
        Dim i As Int32 = 1, rows As Int32, Lin As Int32
        ' Filled with spaces first so that Mid can assign into every position.
        DecColumn = Space(Len(CodeIn))
        For rows = 1 To UBound(Row)
            Lin = Row(rows)
            ' Walks the same positions in the same order as EncColumn, putting ciphertext
            ' characters back one by one. It is the exact inverse only when Row was built from the
            ' same key.
            For Lin = Lin To Len(CodeIn) Step UBound(Row)
                Mid(DecColumn, Lin, 1) = Mid(CodeIn, i, 1)
                i += 1
            Next Lin
        Next rows
    End Function

#End Region

#Region "Checkerboard"

    'Method based in a key. The key values are used to convert the 
    'letters, spaces and points into a numeric code. Some letters get
    'a single digit, the others (and the space and point) get two digits.

    'Arrays
    Private Plain As Object
    Private Code(28) As String

    Private numConv(10) As Byte


    Private Function InitCheckerboard(ByVal key As String) As Int16
        Dim I As Int32, Glina As Int32, TempByte As Byte, FoundPos As Int16
        Dim Found As Byte
        Dim tCol As Byte, tRow As Byte

        ' At least 10 letters after cleaning; letters past the tenth do not affect the board.
        If Len(key) < 10 Then
            MsgBox("The Checkerboard Key must be at least 10 characters.", vbCritical)
            InitCheckerboard = 1
            Exit Function
        End If

        ' Index 1 to 26 is A to Z, 27 is the point and 28 the space. One-digit entries are top-row
        ' cells. Two-digit entries are the row digit, then the column digit. Their row digits 3
        ' and 7 never appear as one-digit entries, which is what lets DecChecker tell one-digit
        ' codes from two-digit codes.
        Plain = New Object() {"", "1", "31", "32", "33", "6", "34", "35", "36", "9", "37", "38", "39", "30", "5", "4", "71", "72", "0", "8", "2", "73", "74", "75", "76", "77", "78", "79", "70"}

        For Glina = 1 To 10
            Found = 255
            For I = 1 To 10
                TempByte = Asc(UCase$(Mid$(key, I, 1)))
                ' Strict < lets the leftmost of equal letters rank first. The Chr(255) mark keeps
                ' a ranked letter from being picked again.
                If TempByte < Found Then
                    Found = TempByte
                    FoundPos = I
                End If
            Next I
            ' The Glina-th lowest key letter, found at key position FoundPos, turns board digit
            ' FoundPos into cipher digit Glina. Mod 10 maps position 10 and rank 10 to digit 0, so
            ' only the first 10 key letters count. For example, if the lowest letter sits at
            ' position 3, numConv(3) = 1.
            numConv(FoundPos Mod 10) = Glina Mod 10
            'mark the used key character as completed
            Mid$(key, FoundPos, 1) = Chr(255)
        Next Glina

        'Goes from numeric key to an array where each single letter is represented
        'by one number, or by 2 numbers for the others
        For Glina = 1 To 28
            If Len(Plain(Glina)) = 1 Then
                tCol = Val(Plain(Glina))
                ' Str$ puts a leading space before a positive number, hence Trim$.
                Code(Glina) = Trim$(Str$(numConv(tCol)))
            Else
                tCol = Val(Right(Plain(Glina), 1))
                tRow = Val(Left(Plain(Glina), 1))
                Code(Glina) = Trim$(Str$(numConv(tRow))) & Trim$(Str$(numConv(tCol)))
            End If
        Next Glina


    End Function

    Public Function EncodeCheckerBoard(ByVal PlainIn As String, ByVal key As String) As String

        'letters, spaces and points are kept in plain, only letters in Key
        PlainIn = TrimText(PlainIn, True, False, True, True)
        If PlainIn = "" Then Exit Function

        key = TrimText(key, True, False, False, False)
        If InitCheckerboard(key) <> 0 Then Exit Function

        EncodeCheckerBoard = EncChecker(PlainIn)


    End Function

    Public Function DecodeCheckerBoard(ByVal CodeIn As String, ByVal key As String) As String

        'Anything except numbers is removed from CodeIn
        CodeIn = TrimText(CodeIn, False, True, False, False)
        If CodeIn = "" Then Exit Function

        'only letters are accepted into Key.
        key = TrimText(key, True, False, False, False)
        If InitCheckerboard(key) <> 0 Then Exit Function

        DecodeCheckerBoard = DecChecker(CodeIn)

    End Function

    Public Function EncChecker(ByVal PlainIn As String) As String
        Dim I As Int32
        For I = 1 To Len(PlainIn)
            EncChecker = EncChecker & GetCode(Mid(PlainIn, I, 1))
        Next I
    End Function

    Public Function DecChecker(ByVal CodeIn As String) As String
        Dim I As Int32, tmp As String
        For I = 1 To Len(CodeIn)
            tmp = GetPlain(Mid(CodeIn, I, 1))
            'the tmp value is null if the searched element is composed 
            'by two elements (e.g.:punctuation)
            If tmp = "" Then
                tmp = GetPlain(Mid(CodeIn, I, 2))
                I = I + 1
            End If
            DecChecker = DecChecker & tmp
        Next I
    End Function

    Private Function GetCode(ByRef PlainChar As String) As String
        'returns the code for one letter, point or space,
        'return blank for any other char.
        Dim Achar As Byte = Asc(UCase(PlainChar))
        If Achar = 46 Then Return Code(27) ' point
        If Achar = 32 Then Return Code(28) 'space
        If Achar > 64 And Achar < 91 Then Return Code(Achar - 64) 'letters
        Return ""
    End Function

    Private Function GetPlain(ByRef CodeChar As String) As String
        'returns the Plain letter for one incoming code
        Dim Glina As Int16
        For Glina = 1 To 28
            ' Codes are compared as whole strings, so "3" never matches "31".
            If CodeChar = Code(Glina) Then
                If Glina = 27 Then
                    Return "."
                ElseIf Glina = 28 Then
                    Return " "
                Else
                    Return Chr(Glina + 64)
                End If
            End If
        Next Glina
        Return ""
    End Function

    Public Function EncodeCheckAndColumnar(ByVal PlainIn As String, ByVal KeySCB As String, ByVal keyCol1 As String, ByVal keyCol2 As String) As String
        'one checkerboard followed by 2 Columnars

        'SCB encoding
        PlainIn = TrimText(PlainIn, True, False, True, True)
        If PlainIn = "" Then Exit Function
        'setkey, only letters
        KeySCB = TrimText(KeySCB, True, False, False, False)
        If InitCheckerboard(KeySCB) <> 0 Then Exit Function
        EncodeCheckAndColumnar = EncChecker(PlainIn)
        If EncodeCheckAndColumnar = "" Then Exit Function

        'First Columnar Encoding
        keyCol1 = TrimText(keyCol1, True, False, False, False)
        If InitColumnar(keyCol1) <> 0 Then Exit Function
        EncodeCheckAndColumnar = EncColumn(EncodeCheckAndColumnar)
        If EncodeCheckAndColumnar = "" Then Exit Function

        'Second Columnar Encoding
        keyCol2 = TrimText(keyCol2, True, False, False, False)
        If InitColumnar(keyCol2) <> 0 Then Exit Function
        EncodeCheckAndColumnar = EncColumn(EncodeCheckAndColumnar)

    End Function

    Public Function DecodeCheckAndColumnar(ByVal CodeIn As String, ByVal KeySCB As String, ByVal keyCol1 As String, ByVal keyCol2 As String) As String
        'one checkerboard and 2 Columnars, decoded in the inverse order
        CodeIn = TrimText(CodeIn, False, True, False, False)
        If CodeIn = "" Then Exit Function

        ' Decoding runs in reverse order: second columnar, then first columnar, then the
        ' checkerboard.
        keyCol2 = TrimText(keyCol2, True, False, False, False)
        If InitColumnar(keyCol2) <> 0 Then Exit Function
        DecodeCheckAndColumnar = DecColumn(CodeIn)
        If DecodeCheckAndColumnar = "" Then Exit Function

        keyCol1 = TrimText(keyCol1, True, False, False, False)
        If InitColumnar(keyCol1) <> 0 Then Exit Function
        DecodeCheckAndColumnar = DecColumn(DecodeCheckAndColumnar)

        'setkey, only letters
        KeySCB = TrimText(KeySCB, True, False, False, False)
        If InitCheckerboard(KeySCB) <> 0 Then Exit Function
        DecodeCheckAndColumnar = DecChecker(DecodeCheckAndColumnar)

    End Function
#End Region

#Region "ADFGVX"
    'The ADFGVX method uses a square 6x6 with the letters A-Z and the
    'numbers 1-0, each number placed after one of the letters A-J.
    'The square is indexed with the
    'Letters: A,D,F,G,V,X (hence the name ADFGVX), arranged in one table 6x6.

    Private SquareCode(5) As String
    Private Square(36) As String


    Public Function EncodeADFGVX(ByVal PlainIn As String, ByVal KeySquare As String, ByVal KeyCol As String) As String

        'Cleanings
        PlainIn = TrimText(PlainIn, True, True, False, False)
        If PlainIn = "" Then Exit Function

        'Square
        KeySquare = TrimText(KeySquare, True, False, False, False)
        If InitSquare(KeySquare) <> 0 Then Exit Function
        EncodeADFGVX = EncSquare(PlainIn)
        If EncodeADFGVX = "" Then Exit Function

        'Columnar
        KeyCol = TrimText(KeyCol, True, False, False, False)
        If InitColumnar(KeyCol) <> 0 Then Exit Function
        EncodeADFGVX = EncColumn(EncodeADFGVX)

    End Function

    Public Function DecodeADFGVX(ByVal CodeIn As String, ByVal KeySquare As String, ByVal KeyCol As String) As String

        'Cleanings
        CodeIn = TrimText(CodeIn, True, False, False, False)
        If CodeIn = "" Then Exit Function

        'Columnar
        KeyCol = TrimText(KeyCol, True, False, False, False)
        If InitColumnar(KeyCol) <> 0 Then Exit Function
        DecodeADFGVX = DecColumn(CodeIn)
        If DecodeADFGVX = "" Then Exit Function

        'Square
        KeySquare = TrimText(KeySquare, True, False, False, False)
        If InitSquare(KeySquare) <> 0 Then Exit Function
        DecodeADFGVX = DecSquare(DecodeADFGVX)

    End Function

    Private Function InitSquare(ByRef key As String) As Int16

        Dim I As Int16, tmp1, tmp2 As String, SQpos As Int16

        ' Counted before repeated letters are dropped while building the square.
        If Len(key) < 3 Then
            MsgBox("The Square Key is too small.", vbCritical)
            InitSquare = 1
            Exit Function
        End If

        'mount the key into the square
        tmp2 = Left(key, 1)
        For I = 2 To Len(key)
            tmp1 = Mid(key, I, 1)
            If InStr(1, tmp2, tmp1, CompareMethod.Text) = 0 Then tmp2 = tmp2 & tmp1
        Next

        For I = 1 To 26
            tmp1 = Chr(I + 64)
            If InStr(1, tmp2, tmp1, CompareMethod.Text) = 0 Then tmp2 = tmp2 & tmp1
        Next

        SQpos = 1
        For I = 1 To 26
            tmp1 = Mid(tmp2, I, 1)
            Square(SQpos) = tmp1
            If Asc(tmp1) > 64 And Asc(tmp1) < 75 Then
                SQpos = SQpos + 1
                If Asc(tmp1) = 74 Then
                    Square(SQpos) = Chr(Asc(tmp1) - 26)
                Else
                    Square(SQpos) = Chr(Asc(tmp1) - 16)
                End If
            Else
                Square(SQpos) = tmp1
            End If
            SQpos = SQpos + 1
        Next

        SquareCode(0) = "A"
        SquareCode(1) = "D"
        SquareCode(2) = "F"
        SquareCode(3) = "G"
        SquareCode(4) = "V"
        SquareCode(5) = "X"

    End Function

    Private Function EncSquare(ByRef PlainIn As String) As String

        Dim Glina As Int16, SquarePos As Int16, Col As Int16, Rw As Int16
        For Glina = 1 To Len(PlainIn)
            For SquarePos = 1 To 36
                If Mid(PlainIn, Glina, 1) = Square(SquarePos) Then
                    ' Square is 1-based and read row by row, six cells per row. Cell 8 gives Rw 1,
                    ' Col 1, which is "DD". A character found in no cell adds nothing, so the
                    ' output has two letters per found input character.
                    Rw = (SquarePos - 1) \ 6
                    Col = SquarePos - 1 - Rw * 6
                    EncSquare = EncSquare & SquareCode(Rw) & SquareCode(Col)
                End If
            Next
        Next

    End Function

    Private Function DecSquare(ByRef CodeIn As String) As String

        Dim Glina As Int16
        Dim Rw, Col As Int16, CharThis As String
        ' Reads row letter, then column letter. For an odd length the last column letter is empty.
        For Glina = 1 To Len(CodeIn) Step 2
            'First Rw
            CharThis = Mid(CodeIn, Glina, 1)
            Rw = GetADFGVXcode(CharThis)
            'Then Col
            CharThis = Mid(CodeIn, Glina + 1, 1)
            Col = GetADFGVXcode(CharThis)

            ' Inverse of EncSquare: Rw*6+Col+1 turns "DD" back into cell 8.
            DecSquare = DecSquare & Square(Rw * 6 + Col + 1)
        Next

    End Function

    Private Function GetADFGVXcode(ByRef CharIn As String) As Int16
        Dim Glina As Int16
        For Glina = 0 To 5
            ' A character that is none of the six headers, including an empty one, leaves the
            ' result at 0, the same as "A".
            If CharIn = SquareCode(Glina) Then GetADFGVXcode = Glina
        Next
    End Function
#End Region

#Region "Vigenere"

    Public Function EncodeVigenere(ByVal PlainIn As String, ByVal key As String) As String
        Dim Pchar As Int16, Kchar As Int16, EChar As Int16
        Dim I As Int32
        Dim KeyPos As Int16
        key = TrimText(key, True, False, False, False)

        If Len(key) < 2 Then
            MsgBox("Key size too small", MsgBoxStyle.Critical)
            Exit Function
        End If

        PlainIn = TrimText(PlainIn, True, False, False, False)
        If PlainIn = "" Then Exit Function

        KeyPos = 1
        For I = 1 To Len(PlainIn)
            Pchar = Asc(Mid(PlainIn, I, 1)) - 64
            Kchar = Asc(Mid(key, KeyPos, 1)) - 64
            ' The -1 makes key letter A a shift of 0. H (8) with key C (3) gives 10, which is J.
            EChar = Pchar + Kchar - 1
            If EChar > 26 Then EChar = EChar - 26
            EncodeVigenere = EncodeVigenere & Chr(EChar + 64)
            KeyPos = KeyPos + 1
            ' The key repeats from its first letter for as long as the text runs.
            If KeyPos > Len(key) Then KeyPos = 1
        Next
    End Function

    Public Function DecodeVigenere(ByVal PlainIn As String, ByVal key As String)
        Dim Pchar As Int16, Kchar As Int16, EChar As Int16
        Dim i As Int32
        Dim KeyPos As Int16
        key = TrimText(key, True, False, False, False)

        If Len(key) < 2 Then
            MsgBox("Key size too small", MsgBoxStyle.Critical)
            Exit Function
        End If

        PlainIn = TrimText(PlainIn, True, False, False, False)
        If PlainIn = "" Then Exit Function

        KeyPos = 1
        For i = 1 To Len(PlainIn)
            Pchar = Asc(Mid(PlainIn, i, 1)) - 64
            Kchar = Asc(Mid(key, KeyPos, 1)) - 64
            ' Inverse of EncodeVigenere: J (10) with key C gives 10 - 2 = 8, which is H.
            EChar = Pchar - (Kchar - 1)
            If EChar < 1 Then EChar = EChar + 26
            DecodeVigenere = DecodeVigenere & Chr(EChar + 64)
            KeyPos = KeyPos + 1
            If KeyPos > Len(key) Then KeyPos = 1
        Next
    End Function
#End Region

#Region "PlayFair"
    Private PlaySquare As String

    Public Function EncodePlayFair(ByVal PlainIn As String, ByVal key As String)
        Dim I As Int32
        Dim Char1 As String
        Dim Char2 As String

        PlainIn = TrimText(PlainIn, True, False, False, False)
        If PlainIn = "" Then Exit Function

        'The playfair cipher suposes J=I, some algorithms use C=K or W=VV
        'Here, the J is always replaced by I

        'builds the digram
        'The playfair cipher can't have digrams with equal letters,
        'so where the digram is one double, we insert an X
        'between the two letters
        I = 1
        Do
            If Mid(PlainIn, I, 1) = "J" Then Mid(PlainIn, I, 1) = "I"
            If Mid(PlainIn, I + 1, 1) = "J" Then Mid(PlainIn, I + 1, 1) = "I"
            If Mid(PlainIn, I, 1) <> Mid(PlainIn, I + 1, 1) Then
                I = I + 2
            Else
                ' For a doubled pair, X goes after the first letter, and the second letter starts
                ' the next pair. BALLOON becomes BALXLOON. Len is re-read each pass because the
                ' text grows.
                PlainIn = Left(PlainIn, I) & "X" & Mid(PlainIn, I + 1)
                I = I + 2
            End If
        Loop Until I > Len(PlainIn)

        'If the PlainIn text length is an odd number we cannot make
        'digrams with the plain text, so we add an X to the end of the plaintext

        If Len(PlainIn) Mod 2 <> 0 Then PlainIn = PlainIn & "X"

        key = TrimText(key, True, False, False, False)
        If Len(key) < 2 Then
            MsgBox("Key size too small", MsgBoxStyle.Critical)
            Exit Function
        End If
        If InitPlayFair(key) <> 0 Then Exit Function

        For I = 1 To Len(PlainIn) Step 2
            Char1 = Mid(PlainIn, I, 1)
            Char2 = Mid(PlainIn, I + 1, 1)
            EncodePlayFair = EncodePlayFair & EncodeDigram(Char1, Char2)
        Next

    End Function

    Public Function DecodePlayFair(ByVal CodeIn As String, ByVal key As String)
        Dim I As Int32
        Dim Char1 As String
        Dim Char2 As String

        CodeIn = TrimText(CodeIn, True, False, False, False)
        If CodeIn = "" Then Exit Function

        key = TrimText(key, True, False, False, False)

        If Len(key) < 2 Then
            MsgBox("Key size too small", MsgBoxStyle.Critical)
            Exit Function
        End If

        If InitPlayFair(key) <> 0 Then Exit Function

        'an odd length can't be split into digrams
        If Len(CodeIn) Mod 2 <> 0 Then
            MsgBox("Impossible to split text into Digrams", MsgBoxStyle.Critical)
            Exit Function
        End If

        For I = 1 To Len(CodeIn) Step 2
            Char1 = Mid(CodeIn, I, 1)
            Char2 = Mid(CodeIn, I + 1, 1)
            DecodePlayFair = DecodePlayFair & DecodeDigram(Char1, Char2)
        Next
    End Function

    Private Function EncodeDigram(ByVal P1 As String, ByVal P2 As String) As String
        Dim C1 As Int16, R1 As Int16, C2 As Int16, R2 As Int16, Temp As Int16
        GetXY(P1, C1, R1)
        GetXY(P2, C2, R2)

        If C1 = C2 Then
            'same column, the letters are chaned vertically
            R1 = R1 + 1
            If R1 > 4 Then R1 = R1 - 5
            R2 = R2 + 1
            If R2 > 4 Then R2 = R2 - 5
        ElseIf R1 = R2 Then
            'same row, the letters are chaned horizontally
            C1 = C1 + 1
            If C1 > 4 Then C1 = C1 - 5
            C2 = C2 + 1
            If C2 > 4 Then C2 = C2 - 5
        Else
            'a rectangle, the columns are swapped
            Temp = C1
            C1 = C2
            C2 = Temp
        End If

        P1 = GetXYchar((C1), (R1))
        P2 = GetXYchar((C2), (R2))
        Return P1 & P2
    End Function

    Private Function DecodeDigram(ByVal P1 As String, ByVal P2 As String) As String
        Dim C1 As Int16, R1 As Int16, C2 As Int16, R2 As Int16, Temp As Int16
        GetXY(P1, C1, R1)
        GetXY(P2, C2, R2)

        If C1 = C2 Then
            'same column, the letters are chaned vertically
            R1 = R1 - 1
            If R1 < 0 Then R1 = R1 + 5
            R2 = R2 - 1
            If R2 < 0 Then R2 = R2 + 5
        ElseIf R1 = R2 Then
            'same row, the letters are chaned horizontally
            C1 = C1 - 1
            If C1 < 0 Then C1 = C1 + 5
            C2 = C2 - 1
            If C2 < 0 Then C2 = C2 + 5
        Else
            'a rectangle, the columns are swapped
            Temp = C1
            C1 = C2
            C2 = Temp
        End If

        P1 = GetXYchar((C1), (R1))
        P2 = GetXYchar((C2), (R2))
        Return P1 & P2
    End Function

    Private Function GetXY(ByRef Pchar As String, ByRef X As Int16, ByRef Y As Int16)
        Dim Pos As Int16
        Pos = InStr(1, PlaySquare, Pchar, CompareMethod.Text) - 1
        ' Pos is 0-based in the 25-letter square, row by row: Pos 12 gives Y = 2, X = 2.
        Y = Int(Pos / 5)
        X = Pos - (Y * 5)
    End Function

    Private Function GetXYchar(ByRef X As Int16, ByRef Y As Int16)
        ' Converts back to a 1-based Mid index, the inverse of GetXY.
        Return Mid(PlaySquare, (Y * 5 + X + 1), 1)
    End Function

    Public Function InitPlayFair(ByVal key As String) As Int16
        Dim I As Int16
        Dim Actual As String

        ' PlaySquare is module state, and the digram functions read whichever square was built
        ' last.
        PlaySquare = ""
        'mount the key
        For I = 1 To Len(key)
            Actual = Mid(key, I, 1)
            ' J is left out of both key and alphabet, so the square holds exactly 25 letters, key
            ' letters first and each once.
            If InStr(1, PlaySquare, Actual, CompareMethod.Text) = 0 And Not Actual = "J" Then
                PlaySquare = PlaySquare & Actual
            End If
        Next

        'mount the alphabet
        For I = 1 To 26
            Actual = Chr(I + 64)
            If InStr(1, PlaySquare, Actual, CompareMethod.Text) = 0 And Not Actual = "J" Then
                PlaySquare = PlaySquare & Actual
            End If
        Next
    End Function
#End Region

#Region "MISC"
    Public Function TrimText(ByRef TextIn As String, ByRef Letters As Boolean, ByRef Numbers As Boolean, ByRef Spaces As Boolean, ByRef Points As Boolean)
        'returns the characters specified as boolean; letters are always in uppercase!
        Dim I As Int32, G As Byte
        ' When nothing is kept the result is Nothing. Callers' tests against "" still match, since
        ' VB compares Nothing equal to an empty string.
        For I = 1 To Len(TextIn)
            G = Asc(UCase(Mid(TextIn, I, 1)))
            If Letters = True And (G > 64 And G < 91) Then
                TrimText = TrimText & Chr(G)
            ElseIf Numbers = True And (G > 47 And G < 58) Then
                TrimText = TrimText & Chr(G)
            ElseIf Spaces = True And (G = 32) Then
                TrimText = TrimText & Chr(G)
            ElseIf Points = True And (G = 46) Then
                TrimText = TrimText & Chr(G)
            End If
        Next
    End Function

    Public Function MakeGroups(ByRef TextIn As String, ByRef Groups As Boolean, ByRef GroupsPerLine As Int16) As String
        Dim I As Int32
        ' Zero groups per line would make the Mod below divide by zero, so the text is returned
        ' unchanged instead.
        If Groups = False Or GroupsPerLine = 0 Then MakeGroups = TextIn : Exit Function
        For I = 1 To Len(TextIn)
            MakeGroups = MakeGroups + Mid(TextIn, I, 1)
            ' A space follows every fifth character, and a line break follows every
            ' GroupsPerLine*5 characters. With 2 groups per line, the break comes after 10
            ' characters and their trailing space.
            If I Mod 5 = 0 Then MakeGroups = MakeGroups & " "
            If I Mod (GroupsPerLine * 5) = 0 Then MakeGroups = MakeGroups & vbCrLf
        Next
    End Function

    Public Function TestKey(ByRef aKey As Int16, ByRef keyNumbers As Boolean, ByRef keySpace As Boolean, ByRef keyPoint As Boolean) As Int16
        'test uppercase
        If aKey > 64 And aKey < 91 Then
            Return aKey
        End If
        'test lowercase
        If aKey > 96 And aKey < 123 Then
            ' Lowercase letters come back as their uppercase code.
            Return aKey - 32
        End If
        'Accept Numbers
        If aKey > 47 And aKey < 58 And keyNumbers = True Then
            Return aKey
        End If
        'Accept Space
        If aKey = 32 And keySpace = True Then
            Return aKey
        End If
        'Accept Point
        If aKey = 46 And keyPoint = True Then
            Return aKey
        End If
        ' Codes below 32, such as backspace, pass unchanged.
        If aKey < 32 Then
            Return aKey
        End If
        ' In an Int16 function Nothing returns 0, so 0 marks a rejected key.
        Return Nothing
    End Function

    Public Sub loadPaperVersion(ByRef aTitle As String)
        On Error GoTo ErrHandler

        Dim FileNum As Int16
        FileNum = FreeFile()
        ' The file is looked up as the title plus .txt in the program's own folder.
        FileOpen(FileNum, My.Application.Info.DirectoryPath & "\" & aTitle & ".txt", OpenMode.Input)
        Dim PaperText As String = InputString(FileNum, LOF(FileNum))
        FileClose(FileNum)
        Exit Sub

ErrHandler:
        ' Any open or read error lands here and closes the file number before leaving.
        FileClose(FileNum)
    End Sub


#End Region

#End Region
End Module
