Option Explicit On
Module modPEUtilities

    ' ----- DESCRIPTION OF FILE
    '   This file contains utility subs and functions used in Pattern Editor
    '   Subs, functions, enums

    ' ----- ARRAY OF FOLDERS IN LAST OPENED PATH
    Friend FileNodes(20) As String
    Friend gsCurrCulture As String = ""

    ' ----- VALIDATE EMAIL ADDRESS FORMAT WHEN ENTERED
    Friend Function IsValidEmailFormat(ByVal s As String) As Boolean
        ' The local part must start and end with a letter or digit, and the address must end in a
        ' dot followed by 2 to 9 letters. Passing Nothing throws ArgumentNullException.
        Return System.Text.RegularExpressions.Regex.IsMatch(s, "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$")
    End Function

    ' ----- CHECKS IF NUMBER IS EVEN (RETURNS TRUE) OR ODD (RETURNS FALSE)
    Friend Function IsEvenNum(ByRef iInput As Integer) As Boolean
        ' Only the last decimal digit is tested, so negative input works too: -3 gives "3" and
        ' returns False.
        Select Case CInt(Microsoft.VisualBasic.Right(CStr(iInput), 1))
            Case 1, 3, 5, 7, 9
                Return False
            Case Else
                Return True
        End Select
    End Function

    ' ----- CHECKS FOR CONNECTION TO INTERNET (2/1/2024)
    Friend Function IsConnectionAvailable() As Boolean
        Try
            ' Any exception, such as no network or a failed name lookup, is reported as no
            ' connection.
            Return My.Computer.Network.Ping("www.google.com")    ' Google continously runs!
        Catch
            Return False
        End Try
    End Function

    ' ----- CHECKS IF TOOLBAR IS IN DEFAULT LAYOUT OR NEEDS TO BE RESET
    Friend Sub ResetToolbar()

        Dim sPath As String

        sPath = gsSystemPath & "\Contents\Toolbars\" & "PEToolbarLayout.xml"

        ' The existence check keeps Kill from throwing when the layout file is already gone, so a
        ' repeated call does not fail.
        If System.IO.File.Exists(sPath) Then Kill(sPath)

        ' ----- SET VARIABLE TO FALSE
        udtGlobal.ResetPEToolbar = False

        ' ----- UPDATE SETTING
        Settings.UpdateSettings()

    End Sub

    ' ----- GETS CURRENT CULTURE SELECTED IN THE OS
    Friend Sub GetCurrentCulture()
        ' ----- IF SYSTEM SET TO USE COMMA AS DECIMAL SEPARATOR SET FLAG
        If Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
            ' This only sets the flag; it never clears it.
            gbCommaSep = True
        End If
        ' Must run before SetCurrentCulture. The False branch rebuilds the culture from this name,
        ' and after SetCurrentCulture(True) the current culture would read back as en-US.
        gsCurrCulture = System.Globalization.CultureInfo.CurrentCulture.Name
    End Sub

    ' ----- SETS CONTROL PANEL CULTURE TO EN-US IF TRUE AND CURR CULTURE IF FALSE (NOV 2020)
    ' ----- THIS IS DONE TO ENSURE COMMAS ARE NOT USED AS DECIMAL SEPARATORS -----
    Friend Sub SetCurrentCulture(ByVal bSetUS As Boolean)
        ' Only the calling thread's culture and UI culture change; other threads keep theirs.
        If bSetUS Then
            Dim cultureInfo As New Globalization.CultureInfo("en-US")
            Threading.Thread.CurrentThread.CurrentCulture = cultureInfo
            Threading.Thread.CurrentThread.CurrentUICulture = cultureInfo
        Else
            Dim cultureInfo As New Globalization.CultureInfo(gsCurrCulture)
            Threading.Thread.CurrentThread.CurrentCulture = cultureInfo
            Threading.Thread.CurrentThread.CurrentUICulture = cultureInfo
        End If
    End Sub

    ' ----- EXTRACTS SUBNODE FROM PATH IN ARRAY
    Friend Function GetSubNodes() As Integer

        Dim IStartPos As Integer = 0
        Dim IEndPos As Integer = 0
        Dim NL As Integer = 0
        Dim I As Integer = 0
        Dim sPath As String
        Dim sNode As String

        ' LastOpenPath must not be Nothing. The trailing backslash makes the backslash count equal
        ' the number of folder names, so the last folder is captured too.
        If Not udtGlobal.LastOpenPath.ToLower.EndsWith("\") Then
            udtGlobal.LastOpenPath &= "\"
        End If
        ' Example: "C:\Patterns\Shirts" becomes "C:\Patterns\Shirts\", NL is 3, and FileNodes
        ' holds "C:", "Patterns" and "Shirts".
        NL = InstrCount(udtGlobal.LastOpenPath, "\")
        sPath = udtGlobal.LastOpenPath
        sNode = ""
        ' ReDim gives indexes 0 to NL, one more than the loop fills, so the last slot stays
        ' Nothing.
        ReDim FileNodes(NL)
        For I = 0 To NL - 1
            If IStartPos = 0 Then
                IStartPos = 1
            Else
                IStartPos = IEndPos + 1
            End If
            ' Each search starts just past the previous backslash. Since NL backslashes exist,
            ' every pass finds one.
            IEndPos = InStr(IStartPos, sPath, "\")
            If IEndPos > 0 Then
                sNode = Mid(sPath, IStartPos, IEndPos - IStartPos)
            End If
            FileNodes(I) = sNode
        Next I

        ' The return value is the number of filled entries, not the array's upper bound.
        Return NL

    End Function

    ' ----- RETURNS LINE STYLE NUMBER
    Friend Function GetLineStyle() As Integer
        ' ----- DETERMINE LINE STYLE
        Select Case Obj.Style
            ' Stored style codes map to indexes 0 to 7. Any code not listed also returns 0, the
            ' solid style.
            Case 0
                ' ----- SOLID
                Return 0
            Case 18
                ' ----- DASHED
                Return 1
            Case 38
                ' ----- DOTTED
                Return 2
            Case 41
                ' ----- DASHDOT
                Return 3
            Case 44
                ' ----- DASHDOTDOT
                Return 4
            Case 47 'NEW RULER STYLE
                ' ----- RULER STYLE
                Return 5
            Case 37
                'PLOTTER STYLE
                Return 6
            Case 26
                'GRAYSCALE SYSTEM STYLE
                Return 7
        End Select
        Return 0
    End Function

    ' ----- RETURNS LINE LAYER NUMBER
    Friend Function GetLayerFromType() As Integer
        ' Types 0 to 6 map to fixed layer numbers. Type 0 and every unlisted type share layer 14.
        Select Case Obj.Type
            Case 0 'UDTCON.OPTTYPESLD
                ' SELVEDGE
                Return 14
            Case 1 'UDTCON.OPTTYPECT
                ' CUTTING
                Return 1
            Case 2 'UDTCON.OPTTYPESEW
                ' SEWING
                Return 8
            Case 3 'sewing or foldline or notch depending upon style color interpolated
                ' INTERNAL
                Return 11
            Case 4 'UDTCON.OPTTYPEDART
                ' DART
                Return 40
            Case 5 'UDTCON.OPTTYPEFOLD
                ' FOLD
                Return 7
            Case 6 'UDTCON.OPTTYPESCALEPOINTS

                Return 49
            Case Else   'UDTCON.OPTTYPEBOUND
                ' BOUNDARY
                Return 14
        End Select
    End Function

    ' ----- CHECK TEXT FOR ILLEGAL CHARACTERS
    Friend Function CheckIllegalChars(ByVal sPathText As String) As Boolean

        ' Returns True after showing a one-button message for the first illegal character found.
        ' Characters are checked in the order apostrophe, ?, #, and later ones are not reported in
        ' the same call.
        Dim ILoc As Integer
        Dim IStartPos As Integer
        Dim sInputChar As String

        CheckIllegalChars = False

        Try

            ' ----- SET DEFAULTS
            ILoc = 0
            sInputChar = ""
            IStartPos = 0

            ' ----- CHECK FOR APOSTROPHE
            sInputChar = "'"
            ' Any count above zero rejects the text.
            ILoc = InstrCount(sPathText, sInputChar)
            If ILoc > 0 Then
                Dim sMsg As String = "The folder name contains an apostrophe which is an illegal character.  " &
                                     "Please remove all apostrophes in the folder name before proceeding."
                Dim IResult As Integer = CustomBox(sMsg, 1)
                Return True
            End If

            ' ----- CHECK FOR ?
            sInputChar = "?"
            ILoc = InstrCount(sPathText, sInputChar)
            If ILoc > 0 Then
                Dim sMsg As String = "The folder name contains ? character which is an illegal character.  " &
                                      "Please remove the ? in the folder name before proceeding."
                Dim IResult As Integer = CustomBox(sMsg, 1)
                Return True
            End If

            ' ----- CHECK FOR #
            sInputChar = "#"
            ILoc = InstrCount(sPathText, sInputChar)
            If ILoc > 0 Then
                Dim sMsg As String = "The folder name contains # character which is an illegal character.  " &
                                      "Please remove the # in the folder name before proceeding."
                Dim IResult As Integer = CustomBox(sMsg, 1)
                Return True
            End If

        Catch ex As Exception
            ' On an exception the error is reported and the function returns False, the value set
            ' above.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Function

    ' ----- REPLACE APOSTROPHE WITH A DASH (ERROR). IF DASH, REPLACE WITH SPACE
    Friend Function ReplaceApostrophe(ByVal sOldText As String, ByVal sNewChar As String) As String

        ' Every apostrophe becomes the first character of sNewChar; the caller chooses that
        ' character.
        Dim ILoc As Integer
        Dim sInput As String
        Dim sInputChar As String
        Dim IStartPos As Integer

        ' ----- SET DEFAULTS
        ILoc = 0
        sInput = ""
        sInputChar = ""
        IStartPos = 0
        ' Returns an empty string if an exception occurs.
        ReplaceApostrophe = ""

        Try
            sInput = "'"
            IStartPos = 1

            ILoc = InstrCount(sOldText, sInput)
            If ILoc > 0 Then
                ' ----- REPLACE TEXT
                For ILoc = 1 To Microsoft.VisualBasic.Len(sOldText)
                    sInputChar = Microsoft.VisualBasic.Mid(sOldText, ILoc, 1)
                    If sInputChar = sInput Then
                        ' InStr from ILoc returns ILoc itself because the character there is the
                        ' match. Each apostrophe is therefore replaced in place, and the string
                        ' length never changes.
                        IStartPos = InStr(ILoc, sOldText, sInput, CompareMethod.Text)
                        ' REPLACE APOSTROPHE WITH - OR BLANK SPACE
                        Mid(sOldText, IStartPos, 1) = sNewChar
                    End If
                Next
            End If
            ReplaceApostrophe = sOldText
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
            Exit Function
        End Try

    End Function

    ' ----- REPLACE SPACES WITH A NEW CHARACTER
    Public Function ReplaceSpace(ByVal sOldText As String, ByVal sNewChar As String) As String

        ' Same scheme as ReplaceApostrophe, applied to spaces. For example, "Front Bodice" with
        ' "_" gives "Front_Bodice".
        Dim ILoc As Integer
        Dim sInput As String
        Dim sInputChar As String
        Dim IStartPos As Integer

        ' ----- SET DEFAULTS
        ILoc = 0
        sInput = ""
        sInputChar = ""
        IStartPos = 0
        ReplaceSpace = ""

        Try
            sInput = " "
            IStartPos = 1

            ILoc = InstrCount(sOldText, sInput)
            If ILoc > 0 Then
                ' ----- REPLACE TEXT
                For ILoc = 1 To Microsoft.VisualBasic.Len(sOldText)
                    sInputChar = Microsoft.VisualBasic.Mid(sOldText, ILoc, 1)
                    If sInputChar = sInput Then
                        IStartPos = InStr(ILoc, sOldText, sInput, CompareMethod.Text)
                        ' REPLACE SPACE WITH NEW CHARACTER
                        Mid(sOldText, IStartPos, 1) = sNewChar
                    End If
                Next
            End If
            ReplaceSpace = sOldText
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
            Exit Function
        End Try

    End Function

    ' ----- CUSTOMBOX IS USED TO DYNAMICALLY CHANGE THE NUMBER OF BUTTONS (SEE frmDialog.frm)
    Friend Function CustomBox(ByVal sInfo As String, ByVal bStyle As Integer) As Integer
        ' USAGE: IResult = CustomBox("HELLO", 1)
        ' RETURNS 0, 1, 2 OR 3 FOR BUTTON 0 (IMPLEMENTED AS OK BUTTON), 1, 2 OR 3
        Select Case bStyle
            ' Style 1 shows only btn0, style 2 shows btn1 and btn2, and style 3 also shows btn3.
            ' Any other value keeps the visibility left by the previous call.
            Case 1
                frmDialog.btn0.Visible = True
                frmDialog.btn1.Visible = False
                frmDialog.btn2.Visible = False
                frmDialog.btn3.Visible = False
            Case 2
                frmDialog.btn0.Visible = False
                frmDialog.btn1.Visible = True
                frmDialog.btn2.Visible = True
                frmDialog.btn3.Visible = False
            Case 3
                frmDialog.btn0.Visible = False
                frmDialog.btn1.Visible = True
                frmDialog.btn2.Visible = True
                frmDialog.btn3.Visible = True
        End Select
        '   PLACE THE TEXT IN THE LABEL, AND DISPLAY THE FINISHED MODAL DIALOG.
        frmDialog.lblInfo.Text = sInfo
        ' ShowDialog throws InvalidOperationException on a form that is already visible, so the
        ' dialog is hidden first.
        If frmDialog.Visible Then frmDialog.Visible = False
        ' The dialog is modal whether or not frmMain is showing, so the value returned is the
        ' user's answer.
        '   SHOW THE DIALOG AS MODAL.
        frmDialog.ShowDialog()
        '   RETURN THE VALUE THE USER PICKED.
        Return intMsgReturn
    End Function

    ' ----- PEVALIDFILEEXT CHECKS TO SEE IF A FILE IS A SUPPORTED FILE EXT BASED ON
    ' ----- SELECTED FILE FILTER (MODIFIED DEC 31, 2020)
    Friend Function IsFileExtensionValid(FileName As String) As Boolean
        ' Matching is on the trailing letters after lower-casing, not on a dot-delimited
        ' extension. "SHIRT.JPG" passes, and so does any name ending in those letters. FileName
        ' must not be Nothing.
        If gbShowAllFiles Then
            If FileName.ToLower.EndsWith("mst") Then : Return True
            ElseIf FileName.ToLower.EndsWith("gst") Then : Return True
            ElseIf FileName.ToLower.EndsWith("cst") Then : Return True
            ElseIf FileName.ToLower.EndsWith("rul") Then : Return True
            ElseIf FileName.ToLower.EndsWith("tag") Then : Return True
            ElseIf FileName.ToLower.EndsWith("las") Then : Return True
            ElseIf FileName.ToLower.EndsWith("lyt") Then : Return True
            ElseIf FileName.ToLower.EndsWith("bmp") Then : Return True
            ElseIf FileName.ToLower.EndsWith("jpg") Then : Return True
            ElseIf FileName.ToLower.EndsWith("jpeg") Then : Return True
            ElseIf FileName.ToLower.EndsWith("png") Then : Return True
            ElseIf FileName.ToLower.EndsWith("sym") Then : Return True
            ElseIf FileName.ToLower.EndsWith("pat") Then : Return True
            ElseIf FileName.ToLower.EndsWith("grd") Then : Return True
            ElseIf FileName.ToLower.EndsWith("dxf") Then : Return True
            ElseIf FileName.ToLower.EndsWith("mtf") Then : Return True
            ElseIf FileName.ToLower.EndsWith("tdr") Then : Return True
            Else
                Return False
            End If
        Else
            ' In this branch only bmp, jpg, png, las and lyt pass; "jpeg" does not.
            If FileName.ToLower.EndsWith("bmp") Then : Return True
            ElseIf FileName.ToLower.EndsWith("jpg") Then : Return True
            ElseIf FileName.ToLower.EndsWith("png") Then : Return True
            ElseIf FileName.ToLower.EndsWith("las") Then : Return True
            ElseIf FileName.ToLower.EndsWith("lyt") Then : Return True
            Else
                Return False
            End If
        End If
    End Function

    ' ----- KILL TEMPORARY PRINT FILES
    Friend Sub KillTempFiles()

        Dim sPath As String
        Dim sFileName As String
        Dim i As Integer

        Try

            sPath = gsSystemPath & "\Contents\"
            sFileName = sPath & "tempprint.las"
            If (IO.File.Exists(sFileName) = True) Then
                Kill(sFileName)
            End If
            ' Undo files are numbered 0 to 25, 26 in all.
            For i = 0 To 25     ' UNDOLEVEL
                sFileName = sPath & "Undo\TempUndo" & i & ".las"
                If (IO.File.Exists(sFileName) = True) Then
                    Kill(sFileName)
                End If
            Next i

        Catch ex As Exception
            ' The first failed delete ends the sweep and leaves later files in place. The error is
            ' logged without a dialog.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
            Exit Sub
        End Try

    End Sub

    ' ----- GETS FILE NAME WITHOUT EXTENSION
    Friend Function GetFileNameWithoutExtension(ByVal FileSpec As String) As String
        Return System.IO.Path.GetFileNameWithoutExtension(FileSpec)
    End Function

    ' ----- GETS FILE EXTENSION
    Friend Function GetFileExtension(ByVal FileSpec As String) As String
        ' The result keeps the leading dot, as in ".las", and is an empty string when the name has
        ' no extension.
        Return System.IO.Path.GetExtension(FileSpec)
    End Function

    ' ----- CONVERTS NUMBER TO NEXT EVEN NUMBER
    Friend Sub ConvertToEven(ByRef iInput As Integer, ByRef iConvert As Integer)

        Try
            ' Example: 7 gives 8, 8 stays 8, and -3 gives -2. For Integer.MaxValue the +1
            ' overflows, the exception is reported, and iConvert is left unchanged.
            Select Case CInt(Microsoft.VisualBasic.Right(CStr(iInput), 1))
                Case 1, 3, 5, 7, 9
                    iConvert = iInput + 1
                Case Else
                    iConvert = iInput
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ' ----- GETS NUMBER OF OCCURENCES OF A STRING
    Friend Function InstrCount(ByVal source As String, ByVal Search As String) As Integer

        ' Each occurrence is replaced by Search minus its first character, so the length shrinks
        ' by one per non-overlapping match. Example: "a\b\c" with "\" gives 5 minus 3, which is 2.
        InstrCount = Microsoft.VisualBasic.Len(source) - Microsoft.VisualBasic.Len(Replace(source, Search, Microsoft.VisualBasic.Mid(Search, 2)))

    End Function

    ' ----- FINDS OUT IF LAST NAME AND FIRST NAME ARE BOTH PROVIDED AND SEPARATED BY A SPACE
    Friend Function GetFirstLastName(ByVal sName As String, ByRef NewFirstName As String, ByRef NewLastName As String) As Boolean

        Dim IPos As Integer
        Dim IStart As Integer
        Dim ILen As Integer
        Dim sFName As Char()
        Dim sLName As Char()

        GetFirstLastName = False

        Try

            If sName <> "" Then
                ' Only the first space splits the name. IPos > 0 rejects a name that starts with a
                ' space.
                IPos = sName.IndexOf(" ")
                If IPos > 0 Then
                    ' The arrays hold the IPos characters before the space and the Length - IPos -
                    ' 1 characters after it. A trailing space gives an empty second part.
                    sFName = New [Char](IPos - 1) {}
                    sLName = New [Char](sName.Length - (IPos + 2)) {}
                    sName.CopyTo(0, sFName, 0, IPos)
                    sName.CopyTo(IPos + 1, sLName, 0, sName.Length - (IPos + 1))
                    ' The text after the space goes to NewFirstName and the text before it to
                    ' NewLastName. For example, "AAA BBB CCC" yields first name "BBB CCC" and last
                    ' name "AAA". When False is returned, both ByRef outputs are left unchanged.
                    NewFirstName = (New String(sLName)).Trim()
                    NewLastName = (New String(sFName)).Trim()
                    GetFirstLastName = True
                End If
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Function

    ' ----- ROUNDS NUMBER TO THE NEAREST QUARTER INCH
    Friend Function RoundQtr(ByRef Number As Double) As Double

        Dim FR0 As Double
        Dim FR1 As Double
        Dim FR2 As Double

        ' NaN fails every comparison below and so returns this 0.
        RoundQtr = 0#

        Try

            ' FR0 is the nearest whole number, within 0.5 of Number. The candidates FR0, FR0 ±
            ' 0.25 and FR0 ± 0.5 therefore always include the nearest quarter.
            FR0 = Math.Round(Number)
            ' Example: 2.6 rounds to 3, then 2.5 (0.1 away) beats 2.75 (0.15 away).
            If FR0 > Number Then
                FR1 = FR0 - 0.5
                FR2 = FR0 - 0.25
                If Number < FR2 Then
                    If Math.Abs(FR2 - Number) <= Math.Abs(FR1 - Number) Then
                        RoundQtr = FR2
                    Else
                        RoundQtr = FR1
                    End If
                End If
                If Number > FR2 Then
                    If Math.Abs(FR0 - Number) <= Math.Abs(Number - FR2) Then
                        RoundQtr = FR0
                    Else
                        RoundQtr = FR2
                    End If
                End If
                If Number = FR2 Then
                    RoundQtr = FR2
                End If
            ElseIf FR0 < Number Then
                ' Example: 2.1 gives 2 and 2.2 gives 2.25. A value exactly between two quarters,
                ' such as 2.125, goes to the higher one, 2.25; the same holds in the branch above.
                FR1 = FR0 + 0.5
                FR2 = FR0 + 0.25
                If Number > FR2 Then
                    If Math.Abs(FR1 - Number) <= Math.Abs(Number - FR2) Then
                        RoundQtr = FR1
                    Else
                        RoundQtr = FR2
                    End If
                End If
                If Number < FR2 Then
                    If Math.Abs(FR2 - Number) <= Math.Abs(Number - FR0) Then
                        RoundQtr = FR2
                    Else
                        RoundQtr = FR0
                    End If
                End If
                If Number = FR2 Then
                    RoundQtr = FR2
                End If
            ElseIf FR0 = Number Then
                RoundQtr = Math.Round(Number)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Function

End Module
