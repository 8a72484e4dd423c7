''' <summary>
''' Reverses a string and writes each character's code as hex, then reverses that by reading two hex
''' digits at a time from the end. DecryptText expects every character to have been written as
''' exactly two uppercase hex digits.
''' </summary>
Module DataHex
    Public Function EncryptText(ByVal theStringToEncrypt As String) As String

        Dim index As Integer
        Dim returnString As String

        returnString = ""
        ' Walking from the last index down reverses the order, so "AB" becomes "4241".
        For index = theStringToEncrypt.Length - 1 To 0 Step -1
            returnString = returnString + Hex(Asc(theStringToEncrypt.Substring(index, 1)))
        Next index

        Return returnString

    End Function

    Public Function DecryptText(ByVal theStringToDecrypt As String) As String

        Dim index As Integer
        Dim returnString As String

        returnString = ""
        ' Reading pairs from the end restores the order: "4241" gives "41" (A), then "42" (B).
        ' With an odd length, the first digit is never read.
        For index = theStringToDecrypt.Length - 2 To 0 Step -2
            returnString = returnString + Chr(ConvertHexStringToInteger(theStringToDecrypt.Substring(index, 2))).ToString
        Next index

        Return returnString

    End Function

    Private Function HexStringDigitToInt(ByVal theChar As String) As Integer

        ' Only digits and uppercase A–F match. Any other character falls through and returns the
        ' Integer default, 0.
        Select Case theChar
            Case "0", "1" To "9"
                Return Int(theChar)
            Case "A"
                Return 10
            Case "B"
                Return 11
            Case "C"
                Return 12
            Case "D"
                Return 13
            Case "E"
                Return 14
            Case "F"
                Return 15
        End Select

    End Function

    Private Function ConvertHexStringToInteger(ByVal theTwoDigitHexString As String) As Integer

        Dim index As Integer

        ' The second character is the low digit and the first is weighted by 16, so "4B" gives 11
        ' + 4*16 = 75.
        index = HexStringDigitToInt(theTwoDigitHexString.Substring(1, 1))
        index = index + (HexStringDigitToInt(theTwoDigitHexString.Substring(0, 1)) * 16)

        Return index

    End Function

End Module
