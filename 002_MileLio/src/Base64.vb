''' <summary>
''' Converts text to and from Base64 using the alphabet A–Z, a–z, 0–9, "+" and "/". Decoding strips
''' line breaks, tabs and spaces, turns each group of four characters into a 24-bit value and keeps
''' fewer than three output characters when "=" padding appears. Encoding packs three characters
''' into 24 bits, splits them into four 6-bit indices and adds "=" at the end. MyASC supplies zero
''' for the characters missing from a last, short group, and the Operacional flag set by the
''' constructor is not read by either conversion.
''' </summary>
Public Class Base64
    Dim Operacional As Boolean
    Public Sub New(ByVal CodigoInicial As String)
        ' Funcá7„o para inicializar a classe de execucá7„o,
        ' para que possa ser utilizada
        If CodigoInicial = "C0150a6cd9Zulu123Alfa987" Then Operacional = True Else Exit Sub

    End Sub

    Public Function BDecodificar(ByVal sVariavel) As Object
        Dim lngReadIndex As Long, lngReadMax As Long
        Dim intCounter, lngSegment As Object, strAns As String
        Dim intPadding, strSource, intOutChars As Object
        strAns = ""

        sVariavel = Replace(sVariavel, vbCrLf, "")
        sVariavel = Replace(sVariavel, vbTab, "")
        sVariavel = Replace(sVariavel, " ", "")

        lngReadMax = Len(sVariavel)
        ' After whitespace is removed, only lengths that are a multiple of 4 are accepted, because
        ' each group of four characters decodes to one 24-bit segment.
        If (lngReadMax Mod 4) <> 0 Then
            Err.Raise(1, "Decodificar Base64", "Base64 no formato invalido")
        End If

        For lngReadIndex = 1 To lngReadMax Step 4
            ' Each group yields up to three characters, and every "=" lowers the count by one, so
            ' "QQ==" keeps one character and "QUI=" keeps two.
            intPadding = 3
            lngSegment = 0

            For intCounter = 0 To 3
                strSource = Mid(sVariavel, lngReadIndex + intCounter, 1)
                If strSource = "=" Then
                    intPadding = intPadding - 1
                    intOutChars = 0
                Else
                    intOutChars = InStr( _
                        "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/", _
                        strSource) - 1
                End If
                If intOutChars = -1 Then
                    Err.Raise(2, "Base64Decode", _
                        "Bad character In Base64 string.")
                End If
                ' Each character adds 6 bits; for example "TWFu" gives indices 19, 22, 5, 46,
                ' which build 5071214, or hex 4D616E, and decode to "Man".
                lngSegment = 64 * lngSegment + intOutChars
            Next
            lngSegment = Hex(lngSegment)
            ' Pads the hex text to six digits so that each of the three bytes is read from a fixed
            ' pair of hex digits.
            lngSegment = New String("0"c, 6 - Len(lngSegment)) & lngSegment
            strSource = Chr(CByte("&H" & Mid(lngSegment, 1, 2))) & _
                        Chr(CByte("&H" & Mid(lngSegment, 3, 2))) & _
                        Chr(CByte("&H" & Mid(lngSegment, 5, 2)))
            strAns = strAns & Left(strSource, intPadding)
        Next
        Return strAns
    End Function

    Public Function BCodificar(ByVal inData) As Object
        Dim i, c, b64, pdg, temp As Object
        b64 = ""
        For i = 1 To Len(inData) Step 3
            temp = ""
            ' Builds a 24-bit value from three characters; "Man" gives 77*65536 + 97*256 + 110 =
            ' 5071214.
            c = 65536 * Asc(Mid(inData, i, 1)) + 256 * MyASC(Mid(inData, i + 1, 1)) + MyASC(Mid(inData, i + 2, 1))
            c = Oct(c)
            ' Pads the octal text to eight digits, so each pair of octal digits is one 6-bit index
            ' from 0 to 63.
            c = New String("0"c, 8 - Len(c)) & c
            temp = Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/", CLng("&o" & Mid(c, 1, 2)) + 1, 1) & Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/", CLng("&o" & Mid(c, 3, 2)) + 1, 1) & Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/", CLng("&o" & Mid(c, 5, 2)) + 1, 1) & Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/", CLng("&o" & Mid(c, 7, 2)) + 1, 1)
            b64 = b64 + temp
            ' Inserts a line break after every 19 groups (57 input characters, 76 output
            ' characters), since (i + 2) Mod 57 is 0 at i = 55, 112, and so on.
            If ((i + 2) Mod 57) = 0 Then b64 = b64 + vbCrLf
        Next i
        ' The last group was encoded with zeros in place of missing characters, so one or two
        ' trailing output characters are replaced by "=".
        Select Case (Len(inData) Mod 3)
            Case 1 ' double padd
                b64 = Left(b64, CInt(Len(b64) - 2)) & "=="
            Case 2 ' only one padd
                b64 = Left(b64, CInt(Len(b64) - 1)) & "="
        End Select
        Return b64
    End Function

    Private Function MyASC(ByVal OneChar)
        'converts a single character to its ASCII value
        Dim sAns1
        ' Mid past the end of the input returns an empty string, which counts as zero here.
        If OneChar = "" Then
            MyASC = 0
        Else
            sAns1 = Asc(OneChar)
            MyASC = sAns1
        End If
    End Function
End Class
