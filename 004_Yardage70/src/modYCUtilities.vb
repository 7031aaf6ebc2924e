' General helpers shared across the program: input checks for e-mail, folder names and file
' extensions, in-place character substitution and counting, culture switching, path splitting into
' FileNodes, a modal message dialog, undo-file cleanup and rounding to quarters.
' CheckIllegalChars, ReplaceApostrophe, ReplaceSpace and GetSubNodes all count characters through
' InstrCount, and CheckIllegalChars reports to the user through CustomBox. Routines that catch
' errors pass them to GeneralError with the method name and return a default result instead of
' rethrowing. GetCurrentCulture must run before SetCurrentCulture(False), because the restore uses
' the culture name it saved.
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Reflection
Imports System.Globalization
Imports System.Threading

Module modYCUtilities
    Friend Const REDRAWOFF As Integer = 0
    Friend Const REDRAWON As Integer = 1
    ''' <summary>
    ''' FileNodes starts with 21 slots, but each call to GetSubNodes resizes it to one more than the
    ''' backslash count and discards the previous contents.
    ''' </summary>
    Friend FileNodes(20) As String
    ''' <summary>
    ''' Only GetCurrentCulture sets this flag, and only ever to True; nothing here resets it to
    ''' False.
    ''' </summary>
    Friend gbCommaSep As Boolean = False
    Friend gsCurrCulture As String = ""

    'E-mail validation
    Friend Function IsValidEmailFormat(ByVal s As String) As Boolean
        ' The local part must begin and end with a letter or digit, with hyphens, dots and word
        ' characters allowed between. Each domain label before the final suffix of 2 to 9 letters
        ' needs at least two characters, so a one-letter label such as the b in a b.com domain
        ' fails.
        Return Regex.IsMatch(s, "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$")
    End Function

    Friend Function IsConnectionAvailable() As Boolean
        'Returns true if connection is available replasing NETWORK_ALIVE_AWARE
        Dim ret As Boolean
        Try
            ' Ping blocks the caller until a reply or a timeout arrives, and any exception it
            ' raises is turned into False.
            ret = My.Computer.Network.Ping("www.google.com")
        Catch
            ret = False
        End Try
        Return ret
    End Function

    Friend Function FileInUse(ByVal sFile As String) As Boolean
        Dim bAns As Boolean = False
        ' A file that does not exist is reported as not in use.
        If File.Exists(sFile) Then
            Dim ff As Short = FreeFile()
            Try
                ' Opening with LockReadWrite fails with IOException while another process holds
                ' the file, and that failure is the only signal used. Exceptions of other types
                ' are not caught and reach the caller.
                FileOpen(ff, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(ff)
            Catch ex As IOException
                bAns = True
            Finally
                FileClose(ff)
            End Try
        End If
        Return bAns
    End Function

    Friend Function CheckIllegalChars(ByVal sPathText As String) As Boolean
        Dim I As Integer = 0
        Dim sChar As String = ""
        Dim sInfo As String = ""
        Dim bAns As Boolean = False

        Try
            'check single quote
            sChar = "'"
            ' The checks run in order: apostrophe, question mark, then pound sign. The first match
            ' shows a one-button dialog and returns True, so the user learns of only one offending
            ' character per call.
            I = InstrCount(sPathText, sChar)
            If I > 0 Then
                sInfo = "The folder name contains an apostrophe which is an illegal character.  Please remove all apostrophes in the folder name before proceeding."
                CustomBox(sInfo, 1)
                bAns = True
                Return bAns
            End If

            'check question mark character
            sChar = "?"
            I = InstrCount(sPathText, sChar)
            If I > 0 Then
                sInfo = "The folder name contains ? character which is an illegal character.  Please remove the ? in the folder name before proceeding."
                CustomBox(sInfo, 1)
                bAns = True
                Return bAns
            End If

            'check pound sign character
            sChar = "#"
            I = InstrCount(sPathText, sChar)
            If I > 0 Then
                sInfo = "The folder name contains # character which is an illegal character.  Please remove the # in the folder name before proceeding."
                CustomBox(sInfo, 1)
                bAns = True
                Return bAns
            End If

        Catch ex As Exception
            ' When an unexpected error occurs, it is logged through GeneralError and the method
            ' returns False, because every matching check has already returned True before this
            ' point.
            Dim sMethod As String = MethodInfo.GetCurrentMethod().Name
            GeneralError(sMethod, ex)
        End Try
        Return bAns
    End Function

    Friend Function ReplaceApostrophe(ByVal sOldText As String, ByVal sNewChar As String) As String
        Dim iLetter As Integer
        Dim iCount As Integer
        Dim sLetter As String
        Dim sChar As String = "'"
        Dim sAns As String = ""

        Try

            ' The count serves only to skip the scan when the text contains no apostrophe.
            iCount = InstrCount(sOldText, sChar)
            If iCount > 0 Then
                For iLetter = 1 To Len(sOldText)
                    sLetter = Mid(sOldText, iLetter, 1)
                    If sLetter = sChar Then
                        ' InStr starting at iLetter lands on iLetter itself, since that character
                        ' was just found to be the apostrophe. The Mid statement then overwrites
                        ' one character in place, so the length never changes and only the first
                        ' character of sNewChar is used. For example, "O'Neil" with "_" gives
                        ' "O_Neil".
                        Dim iPosition As Integer = InStr(iLetter, sOldText, sChar, CompareMethod.Text)
                        Mid(sOldText, iPosition, 1) = sNewChar
                    End If
                Next
            End If
            sAns = sOldText
        Catch ex As Exception
            Dim sMethod As String = MethodInfo.GetCurrentMethod().Name
            GeneralError(sMethod, ex)
            ' On an error, the result is the empty sAns, not the original text.
            Return sAns
        End Try
        Return sAns
    End Function

    Friend Sub GetCurrentCulture()
        ' Only the decimal separator decides gbCommaSep, and the culture name is saved so that
        ' SetCurrentCulture can restore it later.
        If NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
            gbCommaSep = True
        End If
        gsCurrCulture = CultureInfo.CurrentCulture.Name
    End Sub
    ''' <summary>
    ''' True switches both the formatting culture and the UI culture to en-US, while False rebuilds
    ''' both from gsCurrCulture. Only the calling thread changes; other threads keep their own
    ''' culture.
    ''' </summary>
    Friend Sub SetCurrentCulture(ByVal bSetUS As Boolean)
        If bSetUS Then
            Dim auCultureInfo As New CultureInfo("en-US")
            Thread.CurrentThread.CurrentCulture = auCultureInfo
            Thread.CurrentThread.CurrentUICulture = auCultureInfo
        Else
            'Reset to the original culture
            Dim culture As New CultureInfo(gsCurrCulture)
            Thread.CurrentThread.CurrentCulture = culture
            Thread.CurrentThread.CurrentUICulture = culture
        End If
    End Sub

    Friend Function GetSubNodes() As Integer
        'Returns the number of subnodes
        Dim nEnd As Integer = 0
        Dim nNext As Integer = 0
        ' The backslash is appended to the shared setting itself, not to a copy, so the path stays
        ' altered after the call returns.
        If Not udtGlobal.LastOpenPath.ToLower.EndsWith("\") Then
            udtGlobal.LastOpenPath = udtGlobal.LastOpenPath & "\"
        End If
        Dim iNodes As Integer = InstrCount(udtGlobal.LastOpenPath, "\")
        Dim sTemp As String = udtGlobal.LastOpenPath
        Dim sNode As String = ""
        Dim I As Integer = 0
        ' The array gets one slot per backslash plus one, and the last slot (index iNodes) is left
        ' unfilled.
        ReDim FileNodes(iNodes)
        ' Each pass takes the text from just after the previous backslash up to the next one. For
        ' example, "C:\Data\Styles" becomes "C:\Data\Styles\", which has three backslashes, so
        ' FileNodes receives "C:", "Data" and "Styles" and the method returns 3.
        For I = 0 To iNodes - 1
            If nEnd = 0 Then
                nEnd = 1
            Else
                nEnd = nNext + 1
            End If
            nNext = InStr(nEnd, sTemp, "\")
            ' Two adjacent backslashes produce an empty node.
            If nNext > 0 Then sNode = Mid(sTemp, nEnd, nNext - nEnd)
            FileNodes(I) = sNode
        Next
        Return iNodes
    End Function

    Friend Function GetLineStyle() As Integer
        ' Translates the shared Obj.Style code into a compact index from 0 to 7; for example,
        ' Style 41 returns 3. A code of 0 and any unlisted code both give 0.
        Select Case Obj.Style
            Case 0
                Return 0
            Case 18
                Return 1
            Case 38
                Return 2
            Case 41
                Return 3
            Case 44
                Return 4
            Case 47
                Return 5
            Case 37
                Return 6
            Case 26
                Return 7
            Case Else
                Return 0
        End Select
    End Function

    Friend Function ReplaceSpace(ByVal sOldText As String, ByVal sNewChar As String) As String
        Dim iLetter As Integer
        Dim iCount As Integer
        Dim sLetter As String
        Dim sAns As String = ""
        Try
            iCount = InstrCount(sOldText, " ")
            If iCount > 0 Then
                For iLetter = 1 To Len(sOldText)
                    sLetter = Mid(sOldText, iLetter, 1)
                    If sLetter = (" ") Then
                        ' This uses the same in-place technique as ReplaceApostrophe, applied to
                        ' spaces: the length is preserved, only the first character of sNewChar is
                        ' used, and an error returns the empty string.
                        Dim iPosition As Integer = InStr(iLetter, sOldText, " ", CompareMethod.Text)
                        Mid(sOldText, iPosition, 1) = sNewChar
                    End If
                Next
            End If
            sAns = sOldText
        Catch ex As Exception
            Dim sMethod As String = MethodInfo.GetCurrentMethod().Name
            GeneralError(sMethod, ex)
        End Try
        Return sAns
    End Function

    Friend Function CustomBox(ByVal sInfo As String, ByVal bStyle As Integer) As Integer
        ' Style 1 shows only btn0, style 2 shows btn1 and btn2, and style 3 shows btn1 to btn3.
        ' Any other value leaves the buttons as the previous call set them.
        Select Case bStyle
            Case 1
                'One button & information button
                frmDialog.btn0.Visible = True
                frmDialog.btn1.Visible = False
                frmDialog.btn2.Visible = False
                frmDialog.btn3.Visible = False
            Case 2
                'Two buttons & information button
                frmDialog.btn0.Visible = False
                frmDialog.btn1.Visible = True
                frmDialog.btn2.Visible = True
                frmDialog.btn3.Visible = False
            Case 3
                'Three buttons & information button
                frmDialog.btn0.Visible = False
                frmDialog.btn1.Visible = True
                frmDialog.btn2.Visible = True
                frmDialog.btn3.Visible = True
        End Select

        'Set text
        frmDialog.lblInfo.Text = sInfo
        ' ShowDialog raises an exception on a form that is already visible, so a visible dialog is
        ' hidden first.
        If frmDialog.Visible = True Then frmDialog.Visible = False
        ' The dialog is always modal, so intMsgReturn holds the user's answer when it closes.
        frmDialog.ShowDialog()

        Return intMsgReturn
    End Function

    Friend Function IsFileExtensionValid(ByVal FileName As String) As Boolean
        ' The check looks only at the end of the name, ignores case and needs no dot. So
        ' "PHOTO.JPG" passes, a name ending in "xjpg" also passes, and "scan.tif" fails.
        If FileName.ToLower.EndsWith("bmp") Then Return True
        If FileName.ToLower.EndsWith("jpg") Then Return True
        If FileName.ToLower.EndsWith("jpeg") Then Return True
        If FileName.ToLower.EndsWith("png") Then Return True
        If FileName.ToLower.EndsWith("las") Then Return True
        If FileName.ToLower.EndsWith("lyt") Then Return True
        Return False
    End Function
    Friend Sub KillTempFiles()
        Dim sRelPath As String = ""
        Dim sFileSpec As String = "'"
        Try
            sRelPath = gsSystemPath & "\Contents\"
            Dim ii As Integer = 0
            ' The loop covers TempUndo0.las through TempUndo25.las, 26 names in the Contents\Undo
            ' folder under gsSystemPath. Missing files are skipped, and an error stops the loop,
            ' leaving the later files in place.
            Do Until ii > 25
                sFileSpec = sRelPath & "Undo\TempUndo" & ii & ".las"
                If File.Exists(sFileSpec) Then Kill(sFileSpec)
                ii += 1
            Loop
        Catch ex As Exception
            Dim sMethod As String = MethodInfo.GetCurrentMethod().Name
            GeneralError(sMethod, ex)
        End Try
    End Sub

    Friend Function GetFileNameWithoutExtension(ByVal FileSpec As String) As String
        Return Path.GetFileNameWithoutExtension(FileSpec)
    End Function

    Friend Function GetFileExtension(ByVal FileSpec As String) As String
        ' Path.GetExtension keeps the leading dot, so "plan.las" gives ".las".
        Return Path.GetExtension(FileSpec)
    End Function

    Friend Sub ConvertToEven(ByRef iInput As Integer, ByRef iConvert As Integer)
        ' Parity is decided by the last decimal digit, so the sign does not matter: 7 becomes 8,
        ' -3 becomes -2, and 10 stays 10. The result goes to iConvert, and iInput is left
        ' unchanged. An odd input at Integer.MaxValue, which ends in 7, overflows on the
        ' increment.
        Select Case CInt(Right(CStr(iInput), 1))
            Case 1, 3, 5, 7, 9
                iConvert = iInput + 1
            Case Else
                iConvert = iInput
        End Select
    End Sub
    Friend Function InstrCount(ByVal source As String, ByVal Search As String) As Integer
        Dim i As Integer = 0
        ' Replacing each match with the search string minus its first character removes exactly
        ' one character per match, so the drop in length equals the count. For example, "C:\Data\"
        ' searched for "\" drops from 8 to 6 characters, giving 2. Replace compares
        ' case-sensitively by default and counts non-overlapping matches.
        i = Len(source) - Len(Replace(source, Search, Mid(Search, 2)))
        Return i
    End Function

    Friend Function GetFirstLastName(ByVal sName As String, ByRef NewFirstName As String, ByRef NewLastName As String) As Boolean
        Dim bAns As Boolean = False
        If sName <> "" Then
            ' The name is split at the first space: the text before it goes to NewLastName and
            ' everything after it to NewFirstName, both trimmed. For example, "Doe Jane Ann" gives
            ' last name "Doe" and first name "Jane Ann". Empty input, no space, or a leading space
            ' returns False and leaves both outputs unchanged.
            Dim I As Integer = sName.IndexOf(" ")
            If I > 0 Then
                Dim ch As Char() = New Char(I - 1) {}
                Dim ch1 As Char() = New Char(sName.Length - (I + 2)) {}
                sName.CopyTo(0, ch, 0, I)
                sName.CopyTo(I + 1, ch1, 0, sName.Length - (I + 1))
                'first name contains rest of string
                NewFirstName = (New String(ch1)).Trim
                NewLastName = (New String(ch)).Trim
                bAns = True
            Else
                Exit Function
            End If
        Else
            Exit Function
        End If
        Return bAns
    End Function

    Friend Function RoundQtr(ByVal Number As Double) As Double
        Dim nQtrFloat As Double = 1.0
        Dim n2 As Double = 0.0
        Dim n3 As Double = 0.0
        Dim n4 As Double = 0.0
        ' Math.Round uses banker's rounding, so 2.5 rounds down to 2. It then takes the n2 <
        ' Number branch, where n3 equals 2.5 exactly and is returned.
        n2 = Math.Round(Number)
        ' When the rounded value is above the input, the candidates are n2, n2 − 0.25 and n2 −
        ' 0.5, and the nearest one wins. For example, 2.6 rounds to 3, giving n4 = 2.75 and n3 =
        ' 2.5; since 2.6 is 0.1 from 2.5 and 0.15 from 2.75, the result is 2.5. Ties go to n4 over
        ' n3 and to n2 over n4.
        If n2 > Number Then
            n3 = n2 - 0.5
            n4 = n2 - 0.25
            If Number < n4 Then
                'This number is less than n4
                If Math.Abs(n4 - Number) <= Math.Abs(n3 - Number) Then
                    'Input is closer to n4
                    nQtrFloat = n4
                Else
                    'Input is closer to n3
                    nQtrFloat = n3
                End If
            End If
            If Number > n4 Then
                'This number is greater than n4
                If Math.Abs(n2 - Number) <= Math.Abs(Number - n4) Then
                    'Input is closer to n2
                    nQtrFloat = n2
                Else
                    'Input is closer to n4
                    nQtrFloat = n4
                End If
            End If
            If Number = n4 Then nQtrFloat = n4
        ElseIf n2 < Number Then
            ' When the rounded value is below the input, the candidates are n2, n2 + 0.25 and n2 +
            ' 0.5. For example, 2.3 rounds to 2, giving n4 = 2.25; since 2.3 is only 0.05 from
            ' 2.25, the result is 2.25. Ties go to n3 over n4 and to n4 over n2.
            n3 = n2 + 0.5
            n4 = n2 + 0.25
            If Number > n4 Then
                'This number is greater than n4
                If Math.Abs(n3 - Number) <= Math.Abs(Number - n4) Then
                    'Input is closer to n3
                    nQtrFloat = n3
                Else
                    'Input is closer to n4
                    nQtrFloat = n4
                End If
            End If
            If Number < n4 Then
                'This number is less than n4
                If Math.Abs(n4 - Number) <= Math.Abs(Number - n2) Then
                    'Input is closer to n4
                    nQtrFloat = n4
                Else
                    'Input is closer to n2
                    nQtrFloat = n2
                End If
            End If
            If Number = n4 Then nQtrFloat = n4
        ElseIf n2 = Number Then
            ' Whole numbers come back unchanged.
            nQtrFloat = Math.Round(Number)
        End If
        Return nQtrFloat
    End Function
End Module
