Imports System
Imports System.Text
Imports System.Security.Cryptography
Imports System.IO

Module modEncryption

    Friend Function EncryptString128Bit(ByVal vstrTextToBeEncrypted As String, ByVal vstrEncryptionKey As String) As String
        'Set up the encryption objects
        Dim bytValue() As Byte
        Dim bytKey() As Byte
        Dim InitVectorBytes() As Byte
        Dim bytEncoded() As Byte = Nothing
        InitVectorBytes = {&H79, &HF1, &HA, &H1, &H84, &H4A, &HB, &H27,
                               &HFF, &H5B, &H2D, &H4E, &HE, &HD3, &H16, &H3E}
        Dim intLength As Integer
        Dim intRemaining As Integer
        Dim objMemoryStream As New MemoryStream
        Dim objCryptoStream As Security.Cryptography.CryptoStream
        Dim objRijndael As Security.Cryptography.RijndaelManaged

        'Strip out any null characters in case we are encrypting a fixed
        'length string from a database
        vstrTextToBeEncrypted = StripNullCharacters(vstrTextToBeEncrypted)

        'Convert the plain text string into a byte array
        bytValue = Encoding.UTF8.GetBytes(vstrTextToBeEncrypted.ToCharArray)

        'Make sure the encryption key is the required length.  If it is longer
        'than 32 characters, truncate it.  If it is shorter then pad the
        'right side with Xs.
        intLength = Len(vstrEncryptionKey)
        If intLength >= 32 Then
            vstrEncryptionKey = Left(vstrEncryptionKey, 32)
        Else
            intLength = Len(vstrEncryptionKey)
            intRemaining = 32 - intLength
            vstrEncryptionKey = vstrEncryptionKey & StrDup(intRemaining, "X")
        End If
        'Convert the encryption key string into a byte array.
        bytKey = Encoding.ASCII.GetBytes(vstrEncryptionKey.ToCharArray)

        'Create the encryption objects and perform the encryption.
        objRijndael = New Security.Cryptography.RijndaelManaged
        Try
            objCryptoStream = New Security.Cryptography.CryptoStream(objMemoryStream,
                objRijndael.CreateEncryptor(bytKey, InitVectorBytes),
                Security.Cryptography.CryptoStreamMode.Write)
            objCryptoStream.Write(bytValue, 0, bytValue.Length)
            objCryptoStream.FlushFinalBlock()
            bytEncoded = objMemoryStream.ToArray
            objMemoryStream.Close()
            objCryptoStream.Close()
        Catch
        End Try
        'Convert the encrypted stream to a printable string.
        Return Convert.ToBase64String(bytEncoded)
    End Function

    Friend Function DecryptString128Bit(ByVal vstrStringToBeDecrypted As String, ByVal vstrDecryptionKey As String) As String
        'Set up the decryption objects
        Dim bytDataToBeDecrypted() As Byte
        Dim bytTemp() As Byte
        Dim bytDecryptionKey() As Byte
        Dim InitVectorBytes() As Byte
        InitVectorBytes = {&H79, &HF1, &HA, &H1, &H84, &H4A, &HB, &H27,
                               &HFF, &H5B, &H2D, &H4E, &HE, &HD3, &H16, &H3E}
        Dim objRijndael As New Security.Cryptography.RijndaelManaged
        Dim objMemoryStream As MemoryStream
        Dim objCryptoStream As CryptoStream
        Dim intLength As Integer
        Dim intRemaining As Integer
        Dim strReturnString As String = String.Empty

        'Convert the encrypted text string to a byte array.
        bytDataToBeDecrypted = Convert.FromBase64String(vstrStringToBeDecrypted)

        'Make sure the decryption key is the required length.  If it is longer
        'than 32 characters, truncate it.  If it is shorter then pad the
        'rightt side with Xs.
        intLength = Len(vstrDecryptionKey)
        If intLength >= 32 Then
            vstrDecryptionKey = Left(vstrDecryptionKey, 32)
        Else
            intLength = Len(vstrDecryptionKey)
            intRemaining = 32 - intLength
            vstrDecryptionKey = vstrDecryptionKey & StrDup(intRemaining, "X")
        End If

        'Convert the decryption key into a byte array
        bytDecryptionKey = Encoding.ASCII.GetBytes(vstrDecryptionKey.ToCharArray)

        'Create the decryption objects and perform the decryption.     
        ReDim bytTemp(bytDataToBeDecrypted.Length)
        objMemoryStream = New MemoryStream(bytDataToBeDecrypted)
        Try
            objCryptoStream = New Security.Cryptography.CryptoStream(objMemoryStream, objRijndael.CreateDecryptor(bytDecryptionKey, InitVectorBytes), Security.Cryptography.CryptoStreamMode.Read)
            objCryptoStream.Read(bytTemp, 0, bytTemp.Length)
            objCryptoStream.FlushFinalBlock()
            objMemoryStream.Close()
            objCryptoStream.Close()
        Catch
        End Try

        'Convert the decrypted byte array to string and return
        strReturnString = Encoding.UTF8.GetString(bytTemp)
        Return StripNullCharacters(strReturnString)
    End Function

    Public Function StripNullCharacters(ByVal vstrStringWithNulls As String) As String
        Dim intPosition As Integer
        Dim strReturnValue As String

        intPosition = 1
        strReturnValue = vstrStringWithNulls
        Do While intPosition > 0
            intPosition = InStr(intPosition, strReturnValue, vbNullChar)
            If intPosition > 0 Then
                strReturnValue = Left$(strReturnValue, intPosition - 1) _
                    & Right$(strReturnValue, Len(strReturnValue) - intPosition)
            End If
            If intPosition > strReturnValue.Length Then
                Exit Do
            End If
        Loop
        Return strReturnValue
    End Function

End Module
