Imports System.IO
Imports System.Security.Cryptography

Module modEncryption

    Friend Function EncryptString128Bit(ByVal vstrTextToBeEncrypted As String,
                                                 ByVal vstrEncryptionKey As String) As String

        ''  For 128 bit encryption, the encryption key must be 32 characters in length

        Dim bytValue() As Byte     '--- Declare our variables...

        Dim bytKey() As Byte
        Dim bytEncrypted() As Byte = Nothing
        Dim bytIV() As Byte = {121, 241, 10, 1, 132, 74, 11, 39, 255, 91, 45, 78, 14, 211, 22, 62}
        Dim lngStrLen As Integer
        Dim lngLength As Integer
        Dim ms As MemoryStream = New MemoryStream 'Declare a new Encryption object

        '--- Call Functions to remove any Null values...

        vstrTextToBeEncrypted = StripNullCharacters(vstrTextToBeEncrypted)

        '--- Since we are returning a String, we must Convert our
        '    encrypted byte array into strings.  We will use Base64 encoding

        bytValue = System.Text.Encoding.UTF8.GetBytes(vstrTextToBeEncrypted.ToCharArray())

        lngStrLen = Len(vstrEncryptionKey)

        If lngStrLen >= 32 Then

            '---  If our encyption key is less than 32 characters, then we will pad X's
            '     to the end of the key until it is a full 32 characters long.
            '     If our key is larger than 32 characters, then it will simply be trunctated
            '     to 32 characters by our next lines of code...

            vstrEncryptionKey = Left(vstrEncryptionKey, 32)

        Else

            lngStrLen = Len(vstrEncryptionKey)
            lngLength = 32 - lngStrLen

            vstrEncryptionKey = vstrEncryptionKey + StrDup(lngLength, "X")

        End If

        bytKey = System.Text.Encoding.ASCII.GetBytes(vstrEncryptionKey.ToCharArray())

        Dim cs As CryptoStream
        Dim rm As RijndaelManaged = New RijndaelManaged

        Try

            cs = New CryptoStream(ms, rm.CreateEncryptor(bytKey, bytIV), CryptoStreamMode.Write)

            '---  We can finally write the encrypted value to our CryptoStream object...

            cs.Write(bytValue, 0, bytValue.Length)
            cs.FlushFinalBlock()

            '--- Save our Byte array to protect all of our data...

            bytEncrypted = ms.ToArray

            '--- Close our connections...

            ms.Close()
            cs.Close()

        Catch

        End Try

        '---  Now return our encrypted value to our calling program...

        Return Convert.ToBase64String(bytEncrypted)

    End Function

    Friend Function DecryptString128Bit(ByVal vstrStringToBeDecrypted As String,
                                               ByVal vstrDecryptionKey As String) As String

        ''  For 128 bit encryption, the decryption key must be 32 characters in length

        Dim bytDataToBeDecrypted() As Byte     '---  Declare our variables...

        Dim bytTemp() As Byte
        Dim bytIV() As Byte = {121, 241, 10, 1, 132, 74, 11, 39, 255, 91, 45, 78, 14, 211, 22, 62}
        Dim rm As RijndaelManaged = New RijndaelManaged
        Dim ms As MemoryStream 'Declare a new Decryption object
        Dim cs As CryptoStream
        Dim bytDecryptionKey() As Byte
        Dim lngStrLen As Integer
        Dim lngLength As Integer
        Dim strReturnString As String = String.Empty

        '--- Since we are passing a String, we must Convert our
        '    encrypted string into a byte array.  We will use Base64 encoding

        bytDataToBeDecrypted = Convert.FromBase64String(vstrStringToBeDecrypted)

        lngStrLen = Len(vstrDecryptionKey)

        If lngStrLen >= 32 Then

            '---  If our encyption key is less than 32 characters, then we will pad X's
            '     to the end of the key until it is a full 32 characters long.
            '     If our key is larger than 32 characters, then it will simply be trunctated
            '     to 32 characters by our next lines of code...

            vstrDecryptionKey = Left(vstrDecryptionKey, 32)

        Else

            lngStrLen = Len(vstrDecryptionKey)
            lngLength = 32 - lngStrLen

            vstrDecryptionKey = vstrDecryptionKey + StrDup(lngLength, "X")

        End If

        bytDecryptionKey = System.Text.Encoding.ASCII.GetBytes(vstrDecryptionKey.ToCharArray())

        ReDim bytTemp(bytDataToBeDecrypted.Length())

        ms = New MemoryStream(bytDataToBeDecrypted)

        Try

            cs = New CryptoStream(ms, rm.CreateDecryptor(bytDecryptionKey, bytIV), CryptoStreamMode.Read)

            cs.Read(bytTemp, 0, bytTemp.Length)

            '--- Close our connections...

            ms.Close()
            cs.Close()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

        '---  Now return our decrypted value to our calling program...

        Return StripNullCharacters(System.Text.Encoding.UTF8.GetString(bytTemp))

    End Function

    Function StripNullCharacters(ByVal vstrStringWithNulls As String) As String

        Dim intPosition As Integer

        intPosition = 1
        StripNullCharacters = vstrStringWithNulls

        Do While intPosition > 0

            intPosition = InStr(intPosition, StripNullCharacters, vbNullChar)

            If intPosition > 0 Then

                StripNullCharacters = Left$(StripNullCharacters, intPosition - 1) &
                                      Right$(StripNullCharacters, Len(StripNullCharacters) - intPosition)
            End If

            If intPosition > StripNullCharacters.Length Then
                Exit Do
            End If

        Loop

    End Function

End Module
