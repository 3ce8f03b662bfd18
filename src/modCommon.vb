Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

Module modCommon
    '--- Flag to indicate expiration of trial period
    Public g_blnTrialExpired As Boolean

    '--- Delegated main form
    Public g_frmMainForm As frmEditor

#Region "Registration & SecurityServerConnector"
    ''' <summary>
    ''' Returns True when Key equals the key derived for the given version or for the "permanent"
    ''' license, so a permanent key is accepted whatever version is passed. The comparison is exact
    ''' and case-sensitive on the Base64 text.
    ''' </summary>
    Friend Function Register_CheckInformation(ByVal eMail As String, ByVal strMAC As String, ByVal Version As String, ByVal Key As String) As Boolean
        Dim strTmp As String
        Dim LicenseVersions As New Collection
        Dim VersionID As Long
        Dim blnCheck As Boolean = False

        LicenseVersions.Add(Version)
        LicenseVersions.Add("permanent")

        ' A VB Collection is 1-based, so the indexes run from 1 to Count, and the loop stops at
        ' the first match.
        For VersionID = 1 To LicenseVersions.Count
            strTmp = Register_GetKey(eMail, strMAC, LicenseVersions(VersionID))
            If strTmp = Key Then
                blnCheck = True
                Exit For
            Else
                blnCheck = False
            End If
        Next

        Register_CheckInformation = blnCheck
    End Function
    ''' <summary>
    ''' Builds a "user:...;mac:...;license:..." string and encrypts it with a fixed key and IV, so
    ''' the same inputs always give the same Base64 key. The email is lowercased, so its casing
    ''' never changes the key. The MAC and license text are used as given.
    ''' </summary>
    Friend Function Register_GetKey(ByVal eMail As String, ByVal strMAC As String, ByVal License As String) As String
        Dim strMail As String
        Dim strTmp As String

        strMail = LCase(eMail)

        strTmp = Encrypt("user:" & strMail & ";" & _
                         "mac:" & strMAC & ";" & _
                         "license:" & License, _
                               "LvpjduWi", "rf4mJYGk")

        Register_GetKey = strTmp
    End Function
#End Region

#Region "Encryption/Decryption algorithm"
    ''' <summary>
    ''' Sets the DES key and IV from the ASCII bytes of the strings. DES needs exactly 8 bytes for
    ''' each, or setting Key or IV throws. The text is encoded as UTF-8, padded by the provider's
    ''' default mode, and the ciphertext is returned as Base64.
    ''' </summary>
    Friend Function Encrypt(ByVal Text As String, ByVal sKey As String, _
                          ByVal sIV As String) As String

        Dim des As New DESCryptoServiceProvider()
        Dim inputByteArray() As Byte
        inputByteArray = Encoding.UTF8.GetBytes(Text)
        des.Key = Encoding.ASCII.GetBytes(sKey)
        des.IV = Encoding.ASCII.GetBytes(sIV)
        Dim ms As New System.IO.MemoryStream()
        Dim cs As New CryptoStream(ms, des.CreateEncryptor(), CryptoStreamMode.Write)
        cs.Write(inputByteArray, 0, inputByteArray.Length)
        ' FlushFinalBlock writes the last padded block; without it the trailing bytes would be
        ' missing from ms.
        cs.FlushFinalBlock()
        Encrypt = Convert.ToBase64String(ms.ToArray())
    End Function

    ''' <summary>
    ''' Reverses Encrypt when given the same key and IV. Input that is not Base64 throws a
    ''' FormatException, and a wrong key or damaged data usually fails the padding check in
    ''' FlushFinalBlock.
    ''' </summary>
    Friend Function Decrypt(ByVal Text As String, ByVal sKey As String, _
         ByVal sIV As String) As String

        Dim des As New DESCryptoServiceProvider()
        Dim inputByteArray(Text.Length) As Byte
        inputByteArray = Convert.FromBase64String(Text)
        des.Key = Encoding.ASCII.GetBytes(sKey)
        des.IV = Encoding.ASCII.GetBytes(sIV)
        Dim ms As New System.IO.MemoryStream()
        Dim cs As New CryptoStream(ms, des.CreateDecryptor(), CryptoStreamMode.Write)
        cs.Write(inputByteArray, 0, inputByteArray.Length)
        cs.FlushFinalBlock()
        Decrypt = Encoding.UTF8.GetString(ms.ToArray())
    End Function
#End Region

#Region "Sound"
    ''' <summary>
    ''' Returns the last run of vowel symbols in a phonetic string, counting the length mark ː as
    ''' one of them. Final reports whether the string ended on that run, with no consonants after
    ''' it.
    ''' </summary>
    Friend Function Sound_GetLastVocalSound(ByVal Phonetics As String, _
                                    Optional ByRef Final As Boolean = True) As String
        Dim strEnd As String

        Final = True
        ' Strips trailing non-vowel symbols, and Final becomes False if any were removed. For
        ' example, "kæt" loses "t" and Final is False.
        Do Until Phonetics = "" Or _
                    Right(Phonetics, 1) = "a" Or _
                    Right(Phonetics, 1) = "e" Or _
                    Right(Phonetics, 1) = "i" Or _
                    Right(Phonetics, 1) = "o" Or _
                    Right(Phonetics, 1) = "u" Or _
                    Right(Phonetics, 1) = "æ" Or _
                    Right(Phonetics, 1) = "ɑ" Or _
                    Right(Phonetics, 1) = "ɒ" Or _
                    Right(Phonetics, 1) = "ɔ" Or _
                    Right(Phonetics, 1) = "ə" Or _
                    Right(Phonetics, 1) = "ɜ" Or _
                    Right(Phonetics, 1) = "ɪ" Or _
                    Right(Phonetics, 1) = "ʊ" Or _
                    Right(Phonetics, 1) = "ʌ" Or _
                    Right(Phonetics, 1) = "ː"
            Phonetics = Left(Phonetics, Len(Phonetics) - 1)
            Final = False
        Loop

        strEnd = ""
        ' Collects characters from the end, prepending each one, while the next character to the
        ' left is also a vowel symbol. "kæ" gives "æ", and "biː" gives "iː" with Final True. Empty
        ' input returns "" with Final True.
        Do Until Phonetics = ""
            If strEnd = "" Then
                strEnd = Right(Phonetics, 1)
            Else
                strEnd = Right(Phonetics, 1) & strEnd
            End If
            Phonetics = Left(Phonetics, Len(Phonetics) - 1)
            ' Right of an empty string is "", which matches no vowel, so the loop also ends when
            ' the string is used up.
            If Not (Right(Phonetics, 1) = "a" Or _
                        Right(Phonetics, 1) = "e" Or _
                        Right(Phonetics, 1) = "i" Or _
                        Right(Phonetics, 1) = "o" Or _
                        Right(Phonetics, 1) = "u" Or _
                        Right(Phonetics, 1) = "æ" Or _
                        Right(Phonetics, 1) = "ɑ" Or _
                        Right(Phonetics, 1) = "ɒ" Or _
                        Right(Phonetics, 1) = "ɔ" Or _
                        Right(Phonetics, 1) = "ə" Or _
                        Right(Phonetics, 1) = "ɜ" Or _
                        Right(Phonetics, 1) = "ɪ" Or _
                        Right(Phonetics, 1) = "ʊ" Or _
                        Right(Phonetics, 1) = "ʌ" Or _
                        Right(Phonetics, 1) = "ː") Then
                Exit Do
            End If
        Loop

        Sound_GetLastVocalSound = strEnd
    End Function
#End Region
End Module
