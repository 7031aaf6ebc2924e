''' <summary>
''' Maps the current program flag in udtGlobal to per-product license values and to resource
''' locations. GetCodes fills its two ByRef arguments only for flags 1 through 5; for any other flag
''' the caller's values stay unchanged. The path and link helpers build their results from
''' gsSystemPath or udtGlobal.Program, so those must be set before they are called.
''' </summary>
Friend Module modGetLicenseCodes

    'PMB, PMC, JALTELIX, PMT, PMV
    Friend Sub GetCodes(ByRef sPassword As String, ByRef lTriggerCode As Integer)

        ' Flags are matched by value, not by position, so flag 5 being listed before 3 and 4 has
        ' no effect.
        Select Case udtGlobal.ProgramFlag

            Case 1
                sPassword = "<LICENSE_PASSWORD_PMB>"
                lTriggerCode = 48751

            Case 2
                sPassword = "<LICENSE_PASSWORD_PMC>"
                lTriggerCode = 32821

            Case 5
                sPassword = "<LICENSE_PASSWORD_JALTELIX>"
                lTriggerCode = 33588

            Case 3
                sPassword = "<LICENSE_PASSWORD_PMT>"
                lTriggerCode = 27733

            Case 4
                sPassword = "<LICENSE_PASSWORD_PMV>"
                lTriggerCode = 34259

        End Select

    End Sub

    Friend Function GetDownloadLink() As String

        Select Case udtGlobal.ProgramFlag

            Case 1
                GetDownloadLink = "https://www.patternvendor.example/Updates/PMBoutique7.htm"

            Case 2
                GetDownloadLink = "https://www.patternvendor.example/Updates/PMChildsPlay7.htm"

            Case 5
                GetDownloadLink = "https://www.patternvendor.example/Updates/DorriNor7.htm"

            Case 3
                GetDownloadLink = "https://www.patternvendor.example/Updates/PMTailorMade7.htm"

            Case 4
                GetDownloadLink = "https://www.patternvendor.example/Updates/PMCurves7.htm"

            ' An unknown flag yields an empty string, so callers should check for it before
            ' opening the link.
            Case Else
                GetDownloadLink = ""

        End Select

    End Function

    Friend Function GetReadMeLink() As String

        ' The program name is joined straight to the file name with no separator, so a program "X"
        ' gives gsSystemPath & "/Xreadme.txt".
        GetReadMeLink = gsSystemPath & "/" & udtGlobal.Program & "readme.txt"

    End Function

    Friend Function GetINIFile() As String

        ' Returns a bare file name with no folder, so it resolves against whatever path the caller
        ' supplies.
        GetINIFile = udtGlobal.Program & ".ini"

    End Function

    Friend Function GetReleaseNotesLink() As String

        GetReleaseNotesLink = "https://www.patternvendor.example/Updates/PMReleaseNotes.htm"

    End Function

    Friend Function GetUpdateLink() As String

        GetUpdateLink = "https://www.patternvendor.example/Updates/PM7/" & udtGlobal.Program & "Update.html"

    End Function

    Friend Function GetEULALink() As String

        GetEULALink = gsSystemPath & "\Help\PMEula.pdf"

    End Function

End Module
