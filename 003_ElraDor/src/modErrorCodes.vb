' Builds error and message reports and writes them to text files under gsSystemPath. GeneralError
' shows a report with program, environment, settings and exception details in CustomBox, then
' appends it to error.txt through ErrorLog. For the routine name "get_HardMarginX" it shows a
' printer margin message instead and skips both the report and the log. GeneralErrorNoDialog and
' GeneralMessageNoDialog only write to messages.txt through MessageLog, which deletes the file
' first, so it holds just the latest entry. sMode and sGarmentType are module state refreshed for
' each report.
Imports System.IO
Module modErrorCodes
    ''' <summary>
    ''' Keeps its last value between calls; if InterfaceStyle matches neither mode, the earlier
    ''' value (initially empty) is reported.
    ''' </summary>
    Private sMode As String = ""
    Private sGarmentType As String = ""


    Friend Sub GeneralError(routineName As String, theError As Exception)
        Dim strError As String = ""
        Dim sInstructions As String = ""
        Dim iRes As Integer = 0

        Select Case routineName
            Case "get_HardMarginX"
                ' A divide by zero is turned into the exact phrase that SpecificErrorMessages
                ' matches; any other error passes its own message, which shows nothing there.
                SpecificErrorMessages(If(TypeOf theError Is DivideByZeroException, "Attempted to divide by zero", theError.Message))
                Exit Sub
            Case Else
        End Select

        If udtGlobal.InterfaceStyle = MODE_DESIGNER Then sMode = "Designer"
        If udtGlobal.InterfaceStyle = MODE_CLASSIC Then sMode = "Classic"
        sGarmentType = GetGarmentType(giGarmentType)

        strError = udtGlobal.ProgramTitle & vbCrLf
        If udtGlobal.Name <> "" Then
            strError = strError & "Name: " & udtGlobal.Name & vbCrLf
        End If
        strError = strError & "Update: " & udtGlobal.LastUpdate & vbCrLf
        strError &= gsWinVer & vbCrLf
        strError &= "Current Culture: " & gsCurrCulture & vbCrLf
        ' The units line is added only when units are inches and the comma decimal separator is in
        ' use.
        If udtGlobal.iUnits = UNIT_INCHES And gbCommaSep = True Then
            strError &= "Units: " & udtGlobal.sUnits & " Decimal Setting: Comma" & vbCrLf
        End If
        strError &= "Location: " & gsSystemPath & vbCrLf
        strError = strError & "Interface Mode: " & sMode & vbCrLf
        strError &= "Garment Type: " & sGarmentType & vbCrLf
        strError = strError & "Date: " & DateString & " Time: " & TimeString & vbCrLf & vbCrLf
        strError = strError & "Error " & CStr(Err.Number) & ": " & routineName & vbCrLf
        strError = strError & "Error: " & theError.Message & vbCrLf

        ' The inner exception line is added only when one exists; the no-dialog variant never
        ' includes it.
        If Not theError.InnerException Is Nothing Then
            strError &= "Error - Inner: " & theError.InnerException.Message & vbCrLf
        End If

        strError &= "Source: " & theError.Source & vbCrLf
        sInstructions = vbCrLf & "This program has generated an error message.  To contact us, click on Support Ticket on the Program Help screen and follow the instructions.  Please DO NOT uninstall your program unless instructed by our support staff."

        ' The dialog is shown before the separator line is appended, so only the logged copy ends
        ' with the asterisks.
        iRes = CustomBox(strError & sInstructions, 1)

        strError &= vbCrLf & "*****************************************"
        ErrorLog(strError)
    End Sub
    Private Sub SpecificErrorMessages(sError As String)
        Dim sMsg As String = ""
        Dim iRes As Integer = 0

        ' Only the divide-by-zero phrase produces a dialog; any other text returns silently.
        Select Case sError
            Case "Attempted to divide by zero"
                sMsg = "The paper margins for your printer are set to 0.  Printer margins must be 0.25 (6mm) on all sides.  If you are unable to change your printer margins, try printing to PDF as described in our documentation."
                iRes = CustomBox(sMsg, 1)
            Case Else

        End Select

    End Sub
    Friend Sub GeneralErrorNoDialog(routineName As String, theError As Exception)
        Dim strError As String = ""
        Dim sInstructions As String = ""

        If udtGlobal.InterfaceStyle = MODE_DESIGNER Then sMode = "Designer"
        If udtGlobal.InterfaceStyle = MODE_CLASSIC Then sMode = "Classic"

        strError = udtGlobal.ProgramTitle & vbCrLf
        If udtGlobal.Name <> "" Then
            strError = strError & "Name: " & udtGlobal.Name & vbCrLf
        End If
        strError = strError & "Update: " & udtGlobal.LastUpdate & vbCrLf
        strError &= gsWinVer & vbCrLf
        strError &= "Location: " & gsSystemPath & vbCrLf
        strError = strError & "Interface Mode: " & sMode & vbCrLf

        strError &= "Current Culture: " & gsCurrCulture & vbCrLf
        If udtGlobal.iUnits = UNIT_INCHES And gbCommaSep = True Then
            strError &= "Decimal Setting: Comma" & vbCrLf
        End If

        strError = strError & "Date: " & DateString & " Time: " & TimeString & vbCrLf & vbCrLf
        strError = strError & "ND Error " & CStr(Err.Number) & ": " & routineName & vbCrLf
        strError = strError & "Error: " & theError.Message & vbCrLf
        strError = strError & "Source: " & theError.Source & vbCrLf

        strError &= vbCrLf & "*****************************************"
        MessageLog(strError)
    End Sub
    Friend Sub ErrorLog(ErrorMsg As String, Optional bShowFile As Boolean = False)
        Dim sErrFile As String = ""

        Dim bKill As Boolean = False

        sErrFile = gsSystemPath & "\error.txt"

        ' With bKill False the existing error.txt is kept, so each report is added to the end.
        If System.IO.File.Exists(sErrFile) And bKill Then
            Kill(sErrFile)
        End If
        FileOpen(1, sErrFile, OpenMode.Append)
        ' WriteLine writes the message as a quoted string followed by a line break, using fixed
        ' file number 1.
        WriteLine(1, ErrorMsg)
        FileClose(1)

        ' When requested, the log is opened with the program associated with .txt files.
        If bShowFile = True Then
            If System.IO.File.Exists(sErrFile) Then
                Process.Start(sErrFile)
            End If
        End If

    End Sub
    Friend Sub GeneralMessageNoDialog(routineName As String, sMsg As String)
        Dim strError As String = ""

        strError = udtGlobal.ProgramTitle & vbCrLf
        strError = strError & "Date: " & DateString & " Time: " & TimeString & vbCrLf & vbCrLf
        strError = strError & "Message: " & sMsg & vbCrLf

        strError &= vbCrLf & "*****************************************"
        MessageLog(strError)
    End Sub
    Friend Sub MessageLog(ErrorMsg As String, Optional bShowFile As Boolean = False)
        Dim sErrFile As String = ""

        Dim bKill As Boolean = True

        sErrFile = gsSystemPath & "\messages.txt"

        ' With bKill True, messages.txt is deleted before every write, so after this call it
        ' contains only this message.
        If System.IO.File.Exists(sErrFile) And bKill Then
            Kill(sErrFile)
        End If
        FileOpen(1, sErrFile, OpenMode.Append)
        WriteLine(1, ErrorMsg)
        FileClose(1)

        If bShowFile = True Then
            If System.IO.File.Exists(sErrFile) Then
                Process.Start(sErrFile)
            End If
        End If

    End Sub
End Module
