''' <summary>
''' Builds an error report from the caught exception and global program state (title, update, OS
''' text, culture, an optional decimal-comma note, date and time), then appends it to error.txt
''' under gsSystemPath. GeneralError also shows the report in a CustomBox with a support message
''' before logging it. GeneralErrorNoDialog only logs, tags its entry "ND" and leaves out the inner
''' exception. Both end each entry with a line of asterisks and pass it to ErrorLog, which writes
''' the file.
''' </summary>
Module modErrorCode
    Friend Sub GeneralError(ByVal routineName As String, ByVal theError As Exception)
        Dim iResponse As Integer
        Dim sErrorString, sMsg As String

        sErrorString = ""
        sMsg = ""
        iResponse = 0
        sErrorString = udtGlobal.ProgramTitle + " Yardage Calculator" + vbCrLf
        sErrorString += "Update: " + udtGlobal.LastUpdate + vbCrLf
        sErrorString += gsWinVer + vbCrLf
        sErrorString += "Current Culture: " + gsCurrCulture + vbCrLf
        ' The units and comma note is added only when iUnits is 1 and gbCommaSep is set; any other
        ' units value adds no line here.
        If udtGlobal.iUnits = 1 Then
            If gbCommaSep = True Then
                sErrorString += "Units: " + udtGlobal.sUnits + " Decimal Setting: Comma" + vbCrLf
            End If
        End If
        sErrorString += "Date: " + DateString + " Time: " + TimeString + vbCrLf & vbCrLf
        sErrorString += "Error " & Err.Number() & ": " + routineName + vbCrLf
        sErrorString += "Error: " + theError.Message + vbCrLf

        If theError.InnerException IsNot Nothing Then
            sErrorString += "Error - Inner: " + theError.InnerException.Message + vbCrLf
        End If

        sErrorString += "Source: " + theError.Source + vbCrLf

        sMsg = vbCrLf + "This program has generated an error message.  To contact us, click on Support Ticket on the Program Help screen and follow the instructions.  Please DO NOT uninstall your program unless instructed by our support staff."
        ' The support text is joined on only for the dialog, so the logged entry holds the report
        ' without it.
        iResponse = CustomBox(sErrorString + sMsg, 1)

        'write error message to log
        sErrorString += vbCrLf + "*****************************************"
        ErrorLog(sErrorString, False)

    End Sub

    Friend Sub GeneralErrorNoDialog(ByVal routineName As String, ByVal theError As Exception)
        Dim iResponse As Integer
        Dim sErrorString, sMsg As String

        sErrorString = ""
        sMsg = ""
        iResponse = 0

        sErrorString = udtGlobal.ProgramTitle + " Yardage Calculator" + vbCrLf
        sErrorString += "Update: " + udtGlobal.LastUpdate + vbCrLf
        sErrorString += gsWinVer + vbCrLf
        sErrorString += "Current Culture: " + gsCurrCulture + vbCrLf
        If udtGlobal.iUnits = 1 Then
            If gbCommaSep = True Then
                sErrorString += "Decimal Setting: Comma" + vbCrLf
            End If
        End If
        sErrorString += "Date: " + DateString + " Time: " + TimeString + vbCrLf & vbCrLf
        sErrorString += "ND Error " & Err.Number() & ": " + routineName + vbCrLf
        sErrorString += "Error: " + theError.Message + vbCrLf
        sErrorString += "Source: " + theError.Source + vbCrLf

        'write error message to log
        sErrorString += vbCrLf + "*****************************************"
        ErrorLog(sErrorString, False)

    End Sub

    Friend Sub ErrorLog(ByVal ErrorMsg As String, bShowFile As Boolean)

        Dim bDeleteFile As Boolean = False
        Dim LogFile As String = ""

        LogFile = gsSystemPath + "\error.txt"

        If System.IO.File.Exists(LogFile) = True And bDeleteFile = True Then
            Kill(LogFile)
        End If


        ' FileOpen in Append mode creates error.txt if it is not there, so entries build up across
        ' runs; file number 1 is opened and closed within this one call.
        FileOpen(1, LogFile, OpenMode.Append)
        ' WriteLine wraps the string in quotation marks, so each entry appears quoted in the log.
        WriteLine(1, ErrorMsg)
        FileClose(1)
        If bShowFile Then
            'show the log
            If System.IO.File.Exists(LogFile) = True Then
                ' With bShowFile True, Process.Start opens the log in whatever program is
                ' associated with .txt; both callers in this module pass False.
                Process.Start(LogFile)
            End If
        End If

    End Sub

End Module
