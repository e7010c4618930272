Module modTCB

    Public strDataPath As String = CurDir().TrimEnd("\"c) & "\"        'MUST end with a backslash
    Public strRegInfo As String = "NOT YET REGISTERED!!! Visit www.registration.example to complete the registration process."
    Public strAcctType As String = ""
    Public intRecords As Int32 = 0
    Public IsSaved As Boolean = False

    Public Function JustDate(ByVal dteDate As Date) As String
        'Returns Date without Time portion
        Return CStr(Year(dteDate)) & "/" & CStr(Month(dteDate)) & "/" & CStr(Microsoft.VisualBasic.Day(dteDate))
    End Function

    Public Function JetDate(ByVal dteDate As Date) As String
        'Returns Date and time as a #...# literal takes them: Jet reads it month first, whatever the regional settings
        Return dteDate.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Function HashPassword(ByVal strPassword As String, Optional ByVal strStored As String = "") As String
        'Returns the password as it is stored: "$salt$hash" in Base64, the hash PBKDF2 of the password and salt.
        'Given a stored value, uses its salt; one kept as typed (before hashing) comes back as typed, to compare alike
        Dim bytSalt(15) As Byte
        If System.Text.RegularExpressions.Regex.IsMatch(strStored, "^\$[A-Za-z0-9+/]{22}==\$[A-Za-z0-9+/]{27}=$") Then
            bytSalt = Convert.FromBase64String(Split(strStored, "$")(1))
        ElseIf strStored <> "" Then
            Return strPassword
        Else
            System.Security.Cryptography.RandomNumberGenerator.Create().GetBytes(bytSalt)
        End If
        Return "$" & Convert.ToBase64String(bytSalt) & "$" & Convert.ToBase64String(New System.Security.Cryptography.Rfc2898DeriveBytes(strPassword, bytSalt, 10000).GetBytes(20))
    End Function

    Public Function StripZeros(ByVal strText As String) As String
        'Removes any leading 0's
        StripZeros = Trim(strText)
        Do While StripZeros.StartsWith("0")
            StripZeros = Mid(StripZeros, 2)
        Loop
    End Function

    Public Function PadZeros(ByVal strText As String) As String
        'Pads account code with leading 0's to 10 characters
        PadZeros = Trim(strText)
        Do While Len(PadZeros) < 10
            PadZeros = "0" & PadZeros
        Loop
        PadZeros = Mid(PadZeros, 1, 10)
    End Function

    Public Function FixText(ByVal strText As String) As String
        'Doubles single quotes for entry into DB
        'If they don't exist, DB will make it appear like a numeric
        FixText = ""
        strText = Trim(strText)
        For i As Int32 = 1 To Len(strText)
            If i > 50 Then Exit For
            FixText = FixText & Mid(strText, i, 1)
            If Mid(strText, i, 1) = "'" Then FixText = FixText & "'"
        Next
    End Function

    Public Function StripCommas(ByVal strText As String) As String
        'Strips commas from entry
        Dim i As Int32
        StripCommas = ""
        For i = 1 To Len(strText)
            If Mid(strText, i, 1) <> "," Then
                StripCommas = StripCommas & Mid(strText, i, 1)
            End If
        Next
    End Function

    Public Function GetHash(ByVal strSource As String) As String
        Dim x As Int32
        Dim bytOutput() As Byte
        Dim chrIn As Char
        GetHash = ""
        Dim objHash As New XceedEncryptionLib.XceedHashing
        Dim objHashResult As Boolean
        objHashResult = objHash.License("XCEED-ENCRYPTION-LICENSE-PLACEHOLDER")

        objHash.HashingMethod = New XceedEncryptionLib.XceedHavalHashingMethod
        objHash.HashingMethod.HashSize = 128
        objHash.Hash("TCB3" & strSource, True)
        bytOutput = objHash.HashingMethod.HashValue
        For x = 0 To UBound(bytOutput)
            chrIn = Chr(bytOutput(x))
            Select Case chrIn
                Case "A" To "Z", "a" To "z"
                    GetHash = GetHash & CStr(Chr(bytOutput(x)))
                Case Else
                    GetHash = GetHash & CStr((bytOutput(x)))
            End Select
        Next
    End Function

End Module
