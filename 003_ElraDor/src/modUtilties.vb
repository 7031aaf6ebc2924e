' Shared helpers for the rest of the program: turning measurements and settings into display text,
' checking and copying files and folders, switching the thread culture, simple string and path
' work, rounding to quarters, and building a caller label for diagnostics. Some module-level state
' links the routines: GetCurrentCulture records the startup culture name for SetCurrentCulture and
' sets gbCommaSep, which SetUnitTextPositions reads. GetSubNodes refills FileNodes for tree
' building. Most routines that catch an exception pass the method name to GeneralError and return
' their default value (empty string or False).
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Diagnostics
Imports System.Globalization
Imports System.Threading

Module modUtilties

    Friend Const aSPC As Integer = 32

    ''' <summary>
    ''' Path segments from GetSubNodes; that routine ReDims the array to fit each path, so the
    ''' starting size of 21 entries only matters before its first call.
    ''' </summary>
    Friend FileNodes(20) As String
    ''' <summary>
    ''' Startup culture name saved by GetCurrentCulture; SetCurrentCulture(False) rebuilds the
    ''' culture from it, so GetCurrentCulture must run first.
    ''' </summary>
    Friend gsCurrCulture As String = ""

    ''' <summary>
    ''' Builds a label with both units, the preferred one first. For example, with "0.25" inches and
    ''' "0.46" cm, metric users get "5 mm (0.25 in)" and others get "0.25 in (5 mm)". Returns "" if
    ''' the cm text cannot be parsed.
    ''' </summary>
    Friend Function SetUnitTextPositions(sTextIN As String, sTextCM As String) As String
        'gets unit text indicating the opposite units eg 2 in (5 cm) or 3 cm(1 in)
        
        Dim iCm As Double
        Dim iMm As Double
        Dim iDec As Double
        Dim sTitle As String = ""
        Dim sSwitch As String
        Const sCHECK_TEXT As String = "Text in grading window"
        Const sCHECK_PRTPARAM As String = "Text in grid font base parameters"

        ' When the culture uses a decimal comma, the dot is swapped so that the culture-aware CDbl
        ' below reads "0.46" as 0.46.
        If gbCommaSep Then sTextCm = Replace$(sTextCm, ".", ",")

        Try
            iCm = CDbl(sTextCM)
            sTitle = "cm"

            'if less than 1 cm, change to mm
            If iCm < 1 Then
                ' Values under 1 cm are shown as whole millimetres; CInt uses banker's rounding,
                ' so 0.46 becomes 5 mm and 0.25 becomes 2 mm.
                iCm = CInt(iCm * 10)
                sTitle = "mm"
            End If
            sTextCm = iCm.ToString

            ' The unit order depends only on whether sUnits is exactly "Metric"; any other value
            ' gives inches first.
            Select Case udtGlobal.sUnits
                Case "Metric"
                    sTitle = sTextCm & " " & sTitle & " (" & sTextIN & " in)"
                Case Else
                    sTitle = sTextIN & " in (" & sTextCm & " " & sTitle & ")"
            End Select
            Return sTitle
        Catch ex As Exception
            Dim sErrStr As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sErrStr, ex)
        End Try
        Return ""
    End Function

    Friend Function IsValidEmailFormat(ByVal s As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(s, "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$")
    End Function
    Friend Function CheckIfRunning(sProcess As String) As Boolean
        ' GetProcessesByName matches the friendly process name, given without the ".exe"
        ' extension; any match counts as running.
        Dim procs() As Process = Process.GetProcessesByName(sProcess)
        If procs.Length > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns the seam allowance as centimetre text. Metric settings pass through unchanged, while
    ''' imperial values in eighths of an inch map to rounded cm strings such as 0.625 in to "1.6".
    ''' </summary>
    Friend Function GetSeamsByUnits() As String

        Select Case udtGlobal.iUnits
            Case General.Units.Metric
                Return udtSetting.SeamAll.ToString
            Case Else
                ' These are exact Double comparisons, so only exact eighth-inch values match;
                ' anything else falls to Case Else.
                Select Case udtSetting.SeamAll
                    Case 0
                        Return "0"
                    Case 0.125
                        Return "0.3"
                    Case 0.25
                        Return "0.6"
                    Case 0.375
                        Return "1"
                    Case 0.5
                        Return "1.3"
                    Case 0.625
                        Return "1.6"
                    Case 0.75
                        Return "2"
                    Case 0.875
                        Return "2.5"
                    Case 1
                        Return "3"
                    Case Else
                        ' Unlisted imperial values fall back to the same text as 5/8 in.
                        Return "1.6"
                End Select
        End Select

    End Function

    ''' <summary>
    ''' Recursively copies every file and subfolder from FolderFrom into FolderTo, overwriting files
    ''' that already exist.
    ''' </summary>
    Friend Sub CopyFiles(FolderFrom As DirectoryInfo, FolderTo As DirectoryInfo)
        Dim CurFolderTo As DirectoryInfo
        Dim i As Integer

        Try
            Dim sFiles() As String = Directory.GetFiles(FolderFrom.FullName)
            Dim sSubFolders() As String = Directory.GetDirectories(FolderFrom.FullName)
            For i = sFiles.GetLowerBound(0) To sFiles.GetUpperBound(0)
                ' The True argument overwrites files of the same name at the destination.
                System.IO.File.Copy(sFiles(i), FolderTo.FullName & "\" + New FileInfo(sFiles(i)).Name, True)
            Next
            For i = sSubFolders.GetLowerBound(0) To sSubFolders.GetUpperBound(0)
                Dim SubFolderName As String = New DirectoryInfo(sSubFolders(i)).Name
                CurFolderTo = New DirectoryInfo(FolderTo.FullName + "\" + SubFolderName)
                ' Create does nothing if the folder already exists, so copying into an existing
                ' tree works.
                CurFolderTo.Create()
                ' Each recursive call has its own Try block, so a failure inside one subfolder is
                ' reported there and the loop at this level continues with the next subfolder.
                CopyFiles(New DirectoryInfo(FolderFrom.FullName + "\" + SubFolderName), CurFolderTo)
            Next
        Catch ex As Exception
            Dim sErrStr = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sErrStr, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns today's date as day, month and four-digit year digits followed by "20". For example,
    ''' "3/5/2024" gives "0503202420". Returns "" after reporting an error.
    ''' </summary>
    Public Function EncryptDate() As String

        Dim sDate As String = ""
        Dim iCount0 As Integer = 0
        Dim iCount1 As Integer = 0
        Dim sTest As String = DateTime.Today.ToShortDateString
        EncryptDate = ""

        Try
            ' The padding assumes "/" separators and a month-first short date pattern. For
            ' "3/5/2024", a zero is inserted before the month and then before the day, giving the
            ' fixed "MM/dd/yyyy" layout the CopyTo offsets below rely on.
            If sTest.Length <> 10 Then
                iCount0 = sTest.IndexOf("/")
                iCount1 = sTest.LastIndexOf("/")
                If iCount0 = 1 Then sTest = sTest.Insert(0, "0")
                If iCount1 - iCount0 = 2 Then sTest = sTest.Insert(3, "0")
                If sTest.Length <> 10 Then sTest = sTest.Insert(sTest.Length - (iCount1 + 1), "20")
            End If

            Dim chMonth(1) As Char
            Dim chDay(1) As Char
            Dim chYear(3) As Char

            sTest.CopyTo(0, chMonth, 0, 2)
            sTest.CopyTo(3, chDay, 0, 2)
            sTest.CopyTo(6, chYear, 0, 4)

            ' The Integer 20 is concatenated as the text "20".
            sDate = New String(chDay) & New String(chMonth) & New String(chYear) & 20

            Return sDate

        Catch ex As Exception
            Dim sErrStr = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sErrStr, ex)
        End Try
    End Function

    ''' <summary>
    ''' Only sets gbCommaSep to True and never clears it, so the flag reflects the culture at the
    ''' first call.
    ''' </summary>
    Friend Sub GetCurrentCulture()
        'returns the current culture at start up
        'and sets the flag in gbCommaSep (true = comma, false = dec pt)

        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then gbCommaSep = True
        gsCurrCulture = CultureInfo.CurrentCulture.Name

    End Sub
    ''' <summary>
    ''' Passing True switches both the format and UI culture of the calling thread to en-US. Passing
    ''' False restores the culture saved by GetCurrentCulture. Only the current thread is affected.
    ''' </summary>
    Friend Sub SetCurrentCulture(bSetUS As Boolean)
        'set culture to english if coming into book properties form
        'then set back to default on exit
        If bSetUS Then
            Dim USCI As New CultureInfo("en-US")
            Thread.CurrentThread.CurrentCulture = USCI
            Thread.CurrentThread.CurrentUICulture = USCI

        Else
            Dim CI As New CultureInfo(gsCurrCulture)
            Thread.CurrentThread.CurrentCulture = CI
            Thread.CurrentThread.CurrentUICulture = CI
        End If

    End Sub

    ''' <summary>
    ''' A successful ping returns True at once. If the ping returns False, IsAvailable only reports
    ''' whether a network connection is present.
    ''' </summary>
    Friend Function IsConnectionAvailable() As Boolean

        Try
            If My.Computer.Network.Ping("www.google.com") Then
                Return True
            End If

            If My.Computer.Network.IsAvailable Then
                Return True

            Else
                Return False
            End If
        Catch ex As Exception
            ' If Ping throws, IsAvailable is never checked; the error is logged without a dialog
            ' and the function returns its default False.
            Dim sErrStr = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(sErrStr, ex)
        End Try
    End Function

    Friend Function GetYesNo(bStatus As Boolean) As String

        Select Case bStatus
            Case True
                Return "Yes"
            Case False
                Return "No"
        End Select
        Return "No"


    End Function
    ''' <summary>
    ''' Converts the stored zipper code to its display name; the codes are not in alphabetical
    ''' order. An unknown code gives "".
    ''' </summary>
    Friend Function GetZipperType() As String

        Select Case udtSetting.ZipperType
            Case 0
                Return "Centered"
            Case 4
                Return "Exposed"
            Case 2
                Return "Invisible"
            Case 1
                Return "Lapped"
            Case 3
                Return "Separating"
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' Shows the shared frmDialog with a button layout chosen by bStyle: 1 shows btn0 only, 2 shows
    ''' btn1 and btn2, and 3 shows btn1 to btn3. Any other value keeps the visibility from the
    ''' previous call.
    ''' </summary>
    Friend Function CustomBox(sInfo As String, bStyle As Integer) As Integer
        Select Case bStyle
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

        frmDialog.lblInfo.Text = sInfo
        ' ShowDialog throws on a form that is already visible, so the dialog is hidden before it
        ' is shown modally.
        If frmDialog.Visible Then frmDialog.Visible = False
        ' The dialog is always modal; the result is whatever intMsgReturn holds after the
        ' show call.
        frmDialog.ShowDialog()
        Return intMsgReturn
    End Function

    ''' <summary>
    ''' Replaces each apostrophe in place, for example "O'Neil" with "_" becomes "O_Neil". The
    ''' constant named sSPACE holds the apostrophe.
    ''' </summary>
    Friend Function ReplaceApostrophe(sOldText As String, sNewChar As String) As String


        Dim iCurChar As Integer
        Dim sTestChar As String
        Const sSPACE As String = "'"
        Dim iCount As Integer
        Dim iSpaceCount As Integer
        Dim iFindIndex As Integer
        ReplaceApostrophe = ""

        Try
            ' The count check skips the scan when there is nothing to replace.
            iSpaceCount = InstrCount(sOldText, sSPACE)
            If iSpaceCount > 0 Then
                'if only 1 space - loop ends on last char
                For iCurChar = 1 To Len(sOldText)
                    sTestChar = Mid$(sOldText, iCurChar, 1)
                    If sTestChar = sSPACE Then
                        iCount = InStr(iCurChar, sOldText, sSPACE, CompareMethod.Text)
                        ' The Mid statement overwrites exactly one character, so only the first
                        ' character of sNewChar is used and the string length never changes.
                        Mid$(sOldText, iCount, 1) = sNewChar
                    End If
                Next iCurChar
            End If
            Return sOldText
        Catch ex As Exception
            Dim sErrStr = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sErrStr, ex)
        End Try
    End Function
    ''' <summary>
    ''' Same in-place scan as ReplaceApostrophe, but for space characters; only the first character
    ''' of sNewChar is written.
    ''' </summary>
    Friend Function ReplaceSpace(sOldText As String, sNewChar As String) As String

        Dim i As Integer = 0
        Dim sTestChar As String = ""
        Dim iCount As Integer = 0
        Dim iFindIndex As Integer = 0
        Const sSPACE = " "
        Dim iSpaceCount As Integer
        ReplaceSpace = ""

        Try
            iSpaceCount = InstrCount(sOldText, sSPACE)
            If iSpaceCount > 0 Then
                'if only 1 space - loop ends on last char
                For i = 1 To Len(sOldText)
                    sTestChar = Mid$(sOldText, i, 1)
                    If sTestChar = sSPACE Then
                        iFindIndex = InStr(i, sOldText, sSPACE, CompareMethod.Text)
                        Mid$(sOldText, iFindIndex, 1) = sNewChar
                    End If
                Next i
            End If
            Return sOldText
        Catch ex As Exception
            Dim sErrStr = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sErrStr, ex)
        End Try

    End Function

    ''' <summary>
    ''' Decides parity from the last decimal digit of the text form, so the minus sign of a negative
    ''' number does not matter: -3 ends in "3" and is odd.
    ''' </summary>
    Friend Function IsEvenNum(ByRef iInput As Integer) As Boolean
        Dim sList As String
        sList = CStr(iInput)

        Select Case CInt(VB.Right(sList, 1))
            Case 1, 3, 5, 7, 9
                IsEvenNum = False
            Case Else
                IsEvenNum = True
        End Select
    End Function

    Friend Function RemoveSpaces(sString As String) As String
        ' In Visual Basic, Nothing compares equal to "", so a null input returns "" instead of
        ' throwing. Only ordinary spaces are removed.
        If IsNothing(sString) Or sString = "" Then Return ""

        Return sString.Replace(" ", "")
    End Function

    ''' <summary>
    ''' Returns False when the file does not exist. Otherwise it tries an exclusive read/write open
    ''' and treats any IOException from that attempt as meaning the file is in use.
    ''' </summary>
    Friend Function FileInUse(ByVal sFile As String) As Boolean
        ' Check if the file exists and if so open it for read write
        ' operations (probably should do this with a Mutex instead)
        ' Get next free file number to use

        FileInUse = False
        If System.IO.File.Exists(sFile) Then
            Dim sFileNumber As Short = FreeFile()
            Try
                ' Open file in RW mode, which should fail it the file
                ' is in use or you do not have appopriate permissions
                FileOpen(sFileNumber, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(sFileNumber)
            Catch ex As System.IO.IOException
                ' Trapping specific errors is possible, maybe warranted
                ' but for this demo, we consider all IO errors as indicating
                ' the file is in use
                FileInUse = True
            Finally
                FileClose(sFileNumber)
            End Try
        End If
    End Function

    ''' <summary>
    ''' Counts only files directly inside the folder, so a folder holding only subfolders is
    ''' reported as empty. A missing folder gives False.
    ''' </summary>
    Friend Function IsFolderEmpty(strPath As String) As Boolean
        Dim file() As String
        IsFolderEmpty = False

        'gets all the files in the selected folder path
        If Directory.Exists(strPath) Then
            file = Directory.GetFiles(strPath)
            'if no files, nothing to do so bail out
            If file.Length = 0 Then
                IsFolderEmpty = True
            Else

            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Splits LastOpenPath at each backslash into FileNodes and returns the number of segments. For
    ''' example, "C:\Data\Books" becomes "C:\Data\Books\", which has three backslashes and gives
    ''' "C:", "Data" and "Books" at indexes 0 to 2.
    ''' </summary>
    Friend Function GetSubNodes() As Integer

        Dim sngArrayTrack As Integer = 0
        Dim sngLastInstance As Integer = 0
        Dim iCount As Integer
        Dim intI As Integer
        Dim strPath As String
        Dim strLastLevel As String
        Dim Level As Integer

        ' The trailing backslash ensures the last folder name ends with a separator and is
        ' captured. This also changes the global LastOpenPath itself.
        If Not udtGlobal.LastOpenPath.ToLower.EndsWith("\") Then udtGlobal.LastOpenPath = udtGlobal.LastOpenPath & "\"

        iCount = InstrCount(udtGlobal.LastOpenPath, "\")
        strPath = udtGlobal.LastOpenPath
        strLastLevel = ""
        intI = 0
        ' The array has one more entry than the separator count; that final entry stays empty.
        ReDim FileNodes(iCount) 'use to build tree view

        'fileNodes is a global array
        For Level = 0 To iCount - 1
            ' The first segment starts at position 1, and each later one starts just after the
            ' previous backslash found by InStr.
            If sngArrayTrack = 0 Then
                sngArrayTrack = 1
            Else
                sngArrayTrack = sngLastInstance + 1
            End If
            sngLastInstance = InStr(sngArrayTrack, strPath, "\")
            If sngLastInstance > 0 Then
                strLastLevel = Mid$(strPath, sngArrayTrack, sngLastInstance - sngArrayTrack)
            End If
            FileNodes(Level) = strLastLevel
        Next Level

        Return iCount

    End Function

    ''' <summary>
    ''' Counts non-overlapping occurrences by replacing each match with itself minus its first
    ''' character. For example, "a\b\c" with "\" becomes "abc", so the length difference gives 2. An
    ''' empty source gives 0.
    ''' </summary>
    Friend Function InstrCount(source As String, Search As String) As Integer

        InstrCount = 0
        If source = "" Then Return 0
        InstrCount = Len(source) - Len(Replace(source, Search, Mid$(Search, 2)))
        Return InstrCount
    End Function

    Friend Function GetFileNameWithoutExtension(FileSpec As String) As String

        Return Path.GetFileNameWithoutExtension(FileSpec)

    End Function

    Friend Function GetFileExtension(FileSpec As String) As String
        Dim ext As String
        ' Path.GetExtension includes the leading dot, for example ".mdb", and returns an empty
        ' string when there is no extension.
        ext = Path.GetExtension(FileSpec)
        Return ext
    End Function

    ''' <summary>
    ''' FileInfo.Exists is False for a directory path, so this only detects files.
    ''' </summary>
    Friend Function FileExists(FileFullPath As String) As Boolean
        Dim fs As New FileInfo(FileFullPath)
        Return fs.Exists
    End Function

    Friend Function FolderExists(FolderPath As String) As Boolean
        Dim fs As New DirectoryInfo(FolderPath)
        Return fs.Exists
    End Function

    ''' <summary>
    ''' Tests only the final letters, case-insensitively. A null name throws inside the Try, is
    ''' reported, and gives False.
    ''' </summary>
    Friend Function IsFileExtensionValidMDB(FileName As String) As Boolean

        IsFileExtensionValidMDB = False
        Try
            If FileName.ToLower.EndsWith("mdb") Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Dim sErrStr = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sErrStr, ex)
        End Try
    End Function


    Friend Function IsFileExtensionValid(FileName As String) As Boolean

        ' Accepts bmp, jpg, jpeg, png and las endings in any case. There is no Try block here, so
        ' a null name throws to the caller.
        If FileName.ToLower.EndsWith("bmp") Then
            Return True
        ElseIf FileName.ToLower.EndsWith("jpg") Then
            Return True
        ElseIf FileName.ToLower.EndsWith("jpeg") Then
            Return True
        ElseIf FileName.ToLower.EndsWith("png") Then
            Return True
        ElseIf FileName.ToLower.EndsWith("las") Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Splits at the first space and returns True. With no space, or a space at position 0, it
    ''' returns False and leaves both ByRef outputs unchanged.
    ''' </summary>
    Friend Function GetFirstLastName(sName As String, ByRef NewFirstName As String, ByRef NewLastName As String) As Boolean

        Dim iTempSeamIndex As Integer
        Dim TempFirst() As Char
        Dim TempLast() As Char
        GetFirstLastName = False

        If sName <> "" Then
            'oldvalue = First name + " " + Last name
            iTempSeamIndex = sName.IndexOf(" ")

            If iTempSeamIndex > 0 Then
                ' TempFirst holds the characters before the space and TempLast holds those after
                ' it; a trailing space gives an empty TempLast.
                ReDim TempFirst(iTempSeamIndex - 1)
                ReDim TempLast(sName.Length - (iTempSeamIndex + 2))

                sName.CopyTo(0, TempFirst, 0, iTempSeamIndex)

                sName.CopyTo((iTempSeamIndex + 1), TempLast, 0, (sName.Length - (iTempSeamIndex + 1)))

                ' The text after the space goes to NewFirstName and the text before it to
                ' NewLastName, so "ab cd" gives NewFirstName "cd" and NewLastName "ab".
                NewFirstName = (New String(TempLast)).Trim
                NewLastName = (New String(TempFirst)).Trim

                GetFirstLastName = True
            End If

        End If

    End Function

    ''' <summary>
    ''' Builds an SQL literal. Blank or whitespace-only text becomes the unquoted keyword NULL;
    ''' other text is wrapped in single quotes with each apostrophe doubled, for example "O'Neil"
    ''' becomes "'O''Neil'".
    ''' </summary>
    Friend Function DBText(origText As String) As String

        If Trim(origText) = "" Then
            Return "NULL"
        Else
            Return "'" & Replace(origText, "'", "''") & "'"
        End If
    End Function


    ''' <summary>
    ''' Rounds to the nearest quarter, with ties going to the upper candidate. For example, 2.6
    ''' gives 2.5, 2.4 gives 2.5 and 2.375 gives 2.5.
    ''' </summary>
    Friend Function RoundQtr(Number As Double) As Double

        Dim Minor1 As Double = 0.0#
        Dim Minor2 As Double = 0.0#
        Dim Major As Double = 0.0#
        Dim QuarterWay As Double = 0.0#

        ' Round to the nearest whole number into Major
        RoundQtr = 1.0#
        ' Math.Round uses banker's rounding, but Number is always within 0.5 of Major, so the
        ' quarter candidates checked below still cover it.
        Major = System.Math.Round(Number)

        ' Number is below Major here, so it is compared with Major - 0.5, Major - 0.25 and Major.
        ' For 2.6, Major is 3 and the candidates are 2.5 and 2.75; 2.5 is closer (0.1 against
        ' 0.15).
        If Major > Number Then

            ' The rounded number is bigger than the original number
            Minor1 = Major - 0.5
            Minor2 = Major - 0.25

            ' Closer to minor1 or minor2?
            If Number < Minor2 Then
                If System.Math.Abs(Minor2 - Number) <= System.Math.Abs(Minor1 - Number) Then
                    RoundQtr = Minor2
                Else
                    RoundQtr = Minor1
                End If
            End If

            If Number > Minor2 Then
                If System.Math.Abs(Major - Number) <= System.Math.Abs(Number - Minor2) Then
                    RoundQtr = Major
                Else
                    RoundQtr = Minor2
                End If
            End If

            If Number = Minor2 Then
                RoundQtr = Minor2
            End If

        ElseIf Major < Number Then

            ' Number is above Major here, so the candidates are Major, Major + 0.25 and Major +
            ' 0.5. For 2.4, the distance to 2.5 is 0.1 and to 2.25 is 0.15, so 2.5 wins.
            Minor1 = Major + 0.5
            QuarterWay = Major + 0.25


            If Number > QuarterWay Then
                If System.Math.Abs(Minor1 - Number) <= System.Math.Abs(Number - QuarterWay) Then
                    RoundQtr = Minor1
                Else
                    RoundQtr = QuarterWay
                End If
            End If


            If Number < QuarterWay Then
                If System.Math.Abs(QuarterWay - Number) <= System.Math.Abs(Number - Major) Then
                    RoundQtr = QuarterWay
                Else
                    RoundQtr = Major
                End If
            End If

            If Number = QuarterWay Then
                RoundQtr = QuarterWay
            End If

        ElseIf Major = Number Then

            ' A whole number is already on a quarter and is returned as is.
            RoundQtr = System.Math.Round(Number)

        End If


    End Function

    ''' <summary>
    ''' Frame 0 of the stack trace is this method and frame 1 is the routine that called it, so the
    ''' label names that caller. The line number is read with file information requested and shows 0
    ''' when no debug symbols are available.
    ''' </summary>
    Friend Function MeAndMyCaller() As String
        Dim st As New StackTrace(True)
        Dim sf As StackFrame = st.GetFrame(0)
        Dim sCurrent As String = sf.GetMethod.Name
        Dim sCaller As String = st.GetFrame(1).GetMethod.Name
        Dim sLine As String = " Line: " & st.GetFrame(1).GetFileLineNumber.ToString

        Return "Method: " & sCaller & Environment.NewLine & sLine
    End Function

End Module
