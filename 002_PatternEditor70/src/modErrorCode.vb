''' <summary>
''' Reports unhandled exceptions. GeneralError and GeneralErrorNoDialog each build a plain-text
''' report from program globals (title, update, Windows version, culture, units) and the exception.
''' Both pass it to ErrorLog, which appends it to error.txt in the system folder. GeneralError first
''' shows the report with a support notice through CustomBox. The no-dialog variant only logs, tags
''' its entry "ND" and leaves out the inner exception.
''' </summary>
Module modErrorCode

	Friend Sub GeneralError(ByVal routineName As String, ByVal theError As Exception)
		Dim errorText As String = ""		'full error message text
		Dim standardMessage As String = ""  'standard program warning text
		Dim dlgResult As Integer = 0		'dialog result of Yes/No option

		errorText = udtGlobal.ProgramTitle & " Pattern Editor" & vbCrLf
		errorText = errorText & "Update: " & udtGlobal.LastUpdate & vbCrLf
		errorText = errorText & gsWinVer & vbCrLf
		errorText = errorText & "Current Culture: " & gsCurrCulture & vbCrLf
		' The units and decimal line is added only when the units setting is 1 and a comma decimal
		' separator is in use; any other combination adds no line.
		If udtGlobal.iUnits = 1 And gbCommaSep = True Then
			errorText = errorText & "Units: " & udtGlobal.sUnits & " Decimal Setting: Comma" & vbCrLf
		End If
		errorText = errorText & "Date: " & DateString() & " Time: " & TimeString() & vbCrLf & vbCrLf
		errorText = errorText & "Error " & CStr(Err.Number) & ": " & routineName & vbCrLf
		errorText = errorText & "Error: " & theError.Message & vbCrLf
		If theError.InnerException IsNot Nothing Then
			errorText = errorText & "Error - Inner: " & theError.InnerException.Message & vbCrLf
		End If
		errorText = errorText & "Source: " & theError.Source & vbCrLf

		standardMessage = vbCrLf & "This program has generated an error message.  " &
			"To contact us, click on Support Ticket on the Program Help screen and " &
			"follow the instructions.  Please DO NOT uninstall your program " &
			"unless instructed by our support staff."

		' The support notice goes only into the dialog text. The log copy is extended separately
		' below and is written after CustomBox returns.
		dlgResult = CustomBox(errorText & standardMessage, 1)

		' The asterisk rule is added only to the logged text, so consecutive entries in error.txt
		' are visibly separated.
		errorText = errorText & vbCrLf & "*****************************************"
		Call modErrorCode.ErrorLog(errorText, False)

	End Sub

	Friend Sub GeneralErrorNoDialog(ByVal routineName As String, ByVal theError As Exception)
		Dim errorText As String = ""		'full error message text
		Dim standardMessage As String = ""  'standard program warning text
		Dim dlgResult As Integer = 0		'dialog result of Yes/No option

		errorText = udtGlobal.ProgramTitle & " Pattern Editor" & vbCrLf
		errorText = errorText & "Update: " & udtGlobal.LastUpdate & vbCrLf
		errorText = errorText & gsWinVer & vbCrLf
		errorText = errorText & "Current Culture: " & gsCurrCulture & vbCrLf
		If udtGlobal.iUnits = 1 And gbCommaSep = True Then
			errorText = errorText & "Decimal Setting: Comma" & vbCrLf
		End If
		errorText = errorText & "Date: " & DateString() & " Time: " & TimeString() & vbCrLf & vbCrLf
		errorText = errorText & "ND Error " & CStr(Err.Number) & ": " & routineName & vbCrLf
		errorText = errorText & "Error: " & theError.Message & vbCrLf
		errorText = errorText & "Source: " & theError.Source & vbCrLf

		errorText = errorText & vbCrLf & "*****************************************"
		Call modErrorCode.ErrorLog(errorText, False)

	End Sub

	Friend Sub ErrorLog(ByVal ErrorMsg As String, ByVal bShowFile As Boolean)
		'writes errors to a textfile
		Dim DataLogFile As String = ""
		Dim bDelete As Boolean = False

		'get text file ready
		DataLogFile = gsSystemPath & "\error.txt"
		If IO.File.Exists(DataLogFile) And bDelete = True Then
			'delete the file if it exists
			Kill(DataLogFile)
		End If

		'now write error messages
		FileOpen(1, DataLogFile, OpenMode.Append, OpenAccess.Default, OpenShare.Default, -1)
		' The Visual Basic WriteLine statement writes the string enclosed in quotation marks, and
		' Append mode keeps all earlier entries in the file.
		WriteLine(1, ErrorMsg)
		FileClose(1)

		' When requested, the log is opened with whatever program the shell associates with .txt
		' files.
		If bShowFile = True Then
			If System.IO.File.Exists(DataLogFile) Then
				Process.Start(DataLogFile)
			End If
		End If
	End Sub
End Module
