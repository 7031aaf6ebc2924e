Option Explicit On
Option Strict On

Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Module modEncryption

    Friend Function EncryptString128Bit(vstrTextToBeEncrypted As String, vstrEncryptionKey As String) As String

        'Purpose:   To Encrypt a string using 128 Bit encryption.
        'Accepts:   A string (vstrTextToBeEncrypted) , a key string (vstrEncryptionKey)
        'Returns:   The encrypted text string.

        Dim bytInput() As Byte
        Dim bytKey() As Byte
        Dim bytIV() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8, &H9, &HA, &HB, &HC, &HD, &HE, &HF, &H10} 'Must be 16 bytes
        Dim lngStrLen As Integer
        Dim lngPadLen As Integer
        Dim msOutput As MemoryStream = New MemoryStream()
        Dim bytEncryptedText() As Byte = Nothing

        'Make the text tidy.
        vstrTextToBeEncrypted = StripNullCharacters(vstrTextToBeEncrypted)

        'Change the string into a byte array.
        bytInput = Encoding.UTF8.GetBytes(vstrTextToBeEncrypted.ToCharArray)

        'Insist that the key is 32 characters long (256 Bit encryption).
        'Pad the key with X's if it is too short.
        lngStrLen = Len(vstrEncryptionKey)

        If lngStrLen >= 32 Then
            'Truncate the key to 32 characters.
            vstrEncryptionKey = Left(vstrEncryptionKey, 32)
        Else
            lngStrLen = Len(vstrEncryptionKey)
            lngPadLen = 32 - lngStrLen
            vstrEncryptionKey = vstrEncryptionKey & StrDup(lngPadLen, "X")
        End If

        'Change the key into a byte array.
        bytKey = Encoding.ASCII.GetBytes(vstrEncryptionKey.ToCharArray)

        ' Create the encoder to write to the stream.
        Dim vobjCryptoStream As CryptoStream
        Dim RijndaelCSP = New RijndaelManaged
        Try
            vobjCryptoStream = New CryptoStream(msOutput, RijndaelCSP.CreateEncryptor(bytKey, bytIV), CryptoStreamMode.Write)

            ' Use the encoder to write the byte array to the stream.
            vobjCryptoStream.Write(bytInput, 0, bytInput.Length)
            vobjCryptoStream.FlushFinalBlock()

            ' Convert the encoded stream to a byte array.
            bytEncryptedText = msOutput.ToArray

            ' Close the streams.
            msOutput.Close()
            vobjCryptoStream.Close()
        Catch
        End Try

        ' Return the Base64 string equivalent to this byte array.
        'When you decode a Base64 string, the output byte array is 3/4s
        'the length of the encoded string.
        Return Convert.ToBase64String(bytEncryptedText)

    End Function

    Friend Function DecryptString128Bit(vstrStringToBeDecrypted As String, vstrDecryptionKey As String) As String

        'Purpose:   To Decrypt any Base64 encrypted string using the same key.
        'Accepts:   A base64 encoded string
        'Returns:   The decrypted text string.

        Dim bytDeInput() As Byte
        Dim bytDecrypted() As Byte
        Dim bytIV() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8, &H9, &HA, &HB, &HC, &HD, &HE, &HF, &H10}
        Dim rm As RijndaelManaged = New RijndaelManaged()
        Dim bytKey() As Byte
        Dim lngStrLen As Integer = 0
        Dim lngPadLen As Integer = 0

        'Change the string back into a byte array.
        bytDeInput = Convert.FromBase64String(vstrStringToBeDecrypted)

        'Check that the key is 32 characters long (256 Bit encryption).
        'Pad the key with X's if it is too short.
        lngStrLen = Len(vstrDecryptionKey)
        If lngStrLen >= 32 Then
            'Truncate the key to 32 characters.
            vstrDecryptionKey = Left(vstrDecryptionKey, 32)
        Else
            lngStrLen = Len(vstrDecryptionKey)
            lngPadLen = 32 - lngStrLen
            vstrDecryptionKey = vstrDecryptionKey & StrDup(lngPadLen, "X")
        End If

        'Change the key into a byte array.
        bytKey = Encoding.ASCII.GetBytes(vstrDecryptionKey.ToCharArray)

        'Create a temporary byte array to store the decrypted string.
        ReDim bytDecrypted(bytDeInput.Length)

        ' Create a new MemoryStream using the passed array of encrypted data.
        Dim msDecrypt As MemoryStream = New MemoryStream(bytDeInput)

        ' Define the DecryptStream used to decode the encrypted data.
        Try

            Using objDecryptor As ICryptoTransform = rm.CreateDecryptor(bytKey, bytIV), vobjCryptoStream As CryptoStream = New CryptoStream(msDecrypt, objDecryptor, CryptoStreamMode.Read)

            ' Read the decoded data from the stream.
            vobjCryptoStream.Read(bytDecrypted, 0, bytDecrypted.Length)

            'Dispose of the streams.
            vobjCryptoStream.Flush()
            msDecrypt.Close()
            vobjCryptoStream.Close()
            End Using
        Catch ex As Exception
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ThisMethod, ex)
        Finally
            rm.Dispose()
        End Try

        'Change the byte array back into a string.
        Return StripNullCharacters(Encoding.UTF8.GetString(bytDecrypted))

    End Function

    Public Function StripNullCharacters(vstrStringWithNulls As String) As String

        'Purpose:   Strip null characters ("0") from string.

        'NOTE: You need to change character if you use non UK English.
        'You can wind up with problem conditions and get a run-time error if this
        'function doesn't work properly, such as infinite loop.
        Dim intZeroPosition As Integer = 1
        Dim strTemp As String = vstrStringWithNulls

        While intZeroPosition > 0
            intZeroPosition = InStr(intZeroPosition, strTemp, vbNullChar)
            If intZeroPosition > 0 Then
                strTemp = Left(strTemp, intZeroPosition - 1) & Right(strTemp, Len(strTemp) - intZeroPosition)
            End If

            If intZeroPosition > strTemp.Length Then Exit While
        End While

        Return strTemp

    End Function
End Module
