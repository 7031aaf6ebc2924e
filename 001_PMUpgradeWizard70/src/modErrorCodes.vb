' Builds exception and message reports and appends them to text logs under gsSystemPath.
' GeneralError shows the report to the user through CustomBox and then writes it to error.txt.
' GeneralErrorNoDialog and GeneralMessageNoDialog build shorter reports and hand them to
' MessageLog, which writes messages.txt without any dialog. Both log writers use VB file number 1
' and close it before returning, so neither may be called while that number is open elsewhere.
Option Explicit On

Imports System.Diagnostics
Imports System.IO

Module modErrorCodes
    Private ErrorMsg As String = Nothing
    Private sMsg As String = Nothing
    Private iResponse As Integer = 0

    ''' <summary>
    ''' The dialog gets the report plus a support notice, while the log gets the report plus a star
    ''' separator. The separator is appended after CustomBox, so only the log carries it, and the
    ''' notice never reaches error.txt.
    ''' </summary>
    Friend Sub GeneralError(ByVal routineName As String, ByVal theError As Exception)
        Dim ErrorString As String = ""
        Dim ErrorMsg As String = ""
        Dim ErrorNumber As Integer = 0

        ErrorString = udtGlobal.ProgramTitle & vbCrLf
        ErrorString += gsWinVer & vbCrLf
        ErrorString += "Current Culture: " & gsCurrCulture & vbCrLf
        ErrorString += "Location: " & gsSystemPath & vbCrLf
        ErrorString += "Date: " & DateString & " Time: " & TimeString & vbCrLf & vbCrLf
        ErrorString += "Error " & Err.Number & ": " & routineName & vbCrLf
        ErrorString += "Error: " & theError.Message & vbCrLf
        ' Only GeneralError reports the inner exception; the no-dialog variant leaves it out.
        If theError.InnerException IsNot Nothing Then
            ErrorString += "Error - Inner: " & theError.InnerException.Message & vbCrLf
        End If
        ErrorString += "Source: " & theError.Source & vbCrLf

        ErrorMsg = vbCrLf _
        & "This program has generated an error message.  To contact us, please choose Create Support Ticket from the Help menu and follow the instructions.  Please DO NOT uninstall your program unless instructed by our support staff."
        ErrorNumber = CustomBox(ErrorString & ErrorMsg, 1)

        ErrorString += vbCrLf & "*****************************************"
        ErrorLog(ErrorString, False)

    End Sub

    Friend Sub GeneralErrorNoDialog(ByVal routineName As String, ByVal theError As Exception)
        Dim ErrorString As String = ""
        Dim ErrorMsg As String = ""

        ErrorString = udtGlobal.ProgramTitle & vbCrLf
        ErrorString += gsWinVer & vbCrLf
        ErrorString += "Location: " & gsSystemPath & vbCrLf
        ErrorString += "Current Culture: " & gsCurrCulture & vbCrLf
        ErrorString += "Date: " & DateString & " Time: " & TimeString & vbCrLf & vbCrLf
        ErrorString += "ND Error " & Err.Number & ": " & routineName & vbCrLf
        ErrorString += "Error: " & theError.Message & vbCrLf
        ErrorString += "Source: " & theError.Source & vbCrLf

        ErrorString += vbCrLf & "*****************************************"
        MessageLog(ErrorString, False)

    End Sub

    ''' <summary>
    ''' error.txt grows with each call, because bOverwrite is fixed at False and the Kill branch is
    ''' never taken. Passing bShowFile True opens the finished file with its associated program
    ''' through Process.Start.
    ''' </summary>
    Friend Sub ErrorLog(ByVal ErrorMsg As String, ByVal bShowFile As Boolean)
        Dim fName As String = ""
        Dim bOverwrite As Boolean = False

        fName = gsSystemPath & "\error.txt"
        If File.Exists(fName) And bOverwrite = True Then
            Kill(fName)
        End If
        FileOpen(1, fName, OpenMode.Append)
        WriteLine(1, ErrorMsg)
        FileClose(1)

        If bShowFile Then
            If File.Exists(fName) Then Process.Start(fName)
        End If


    End Sub

    ''' <summary>
    ''' Carries only title, time and message text, with no version, culture or path lines, unlike
    ''' the two error reports.
    ''' </summary>
    Friend Sub GeneralMessageNoDialog(ByVal routineName As String, ByVal sMsg As String)
        Dim sMessage As String = ""

        sMessage = udtGlobal.ProgramTitle & vbCrLf
        sMessage += "Date: " & DateString & " Time: " & TimeString & vbCrLf & vbCrLf
        sMessage += "Message: " & sMsg & vbCrLf
        sMessage += vbCrLf & "*****************************************"

        MessageLog(sMessage, False)

    End Sub

    ''' <summary>
    ''' bOverwrite is True, so an existing messages.txt is deleted before each append and the file
    ''' holds only the most recent entry.
    ''' </summary>
    Friend Sub MessageLog(ByVal ErrorMsg As String, ByVal bShowFile As Boolean)
        Dim fName As String = ""
        Dim bOverwrite As Boolean = True

        fName = gsSystemPath & "\messages.txt"
        If File.Exists(fName) And bOverwrite = True Then Kill(fName)

        FileOpen(1, fName, OpenMode.Append)
        WriteLine(1, ErrorMsg)
        FileClose(1)

        If bShowFile Then
            If File.Exists(fName) Then Process.Start(fName)
        End If
    End Sub

End Module
