Imports System.IO
Imports System.Data.SqlServerCe
Imports com.softwarekey.Client.Compatibility.ProtectionPLUS4

Module modLicense
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private sFileName As String = ""

    Friend Sub StartProgram()

        Dim bResult As Boolean = False

        Try
            ' Setting release mode makes IsLicensed look up the Licenses table instead of
            ' returning True for every style.
            gbReleaseMode = True
            gbInternetConnection = IsConnectionAvailable()

            ' The presence of this ini file under the system path decides whether any license
            ' record is read at all.
            sFileName = gsSystemPath & "\JALTELIX7.ini"

            If File.Exists(sFileName) = True Then
                GetLicenseID()

                ' When there is no connection, the online status refresh is skipped and only the
                ' locally stored license record decides the result.
                If gbInternetConnection = True Then
                    GetCurrentLicenseStatus()
                End If

                bResult = LoadLicenseRecord()

            Else
                ' Without the ini file the program still starts, but StatusChanged receives False
                ' and opens in evaluation mode.
                bResult = False
            End If

            ' StatusChanged runs on both branches, so the main form is always shown unless an
            ' exception is raised first.
            StatusChanged(bResult)

        Catch ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Decides between retail and evaluation mode, sets the window title, shows frmMain and then
    ''' chooses the startup path: first-run setup, an update prompt, the welcome form or the license
    ''' form.
    ''' </summary>
    Sub StatusChanged(result As Boolean)
        Dim bReplace As Boolean = True
        Dim sLink As String = ""

        ' The download link is fetched up front so it is ready if the user accepts an update
        ' further down.
        sLink = GetDownloadLink()

        '---  Here we can place our program code to Unlock the program...
        If udtGlobal.LicenseID = 0 Or udtGlobal.LicensePW = "" Then result = False

        Try

            ' By this point result has already been forced to False when LicenseID is 0 or the
            ' password is empty, so a loaded record alone does not enable retail mode.
            gbRetailMode = result

            Select Case gbRetailMode
                Case False
                    udtGlobal.ProgramTitle = "PatternMaster " & udtGlobal.ProgramShortName & " Evaluation"

                ' bReplace is never changed from True, so this case is the retail branch.
                Case bReplace
                    udtGlobal.ProgramTitle = "PatternMaster " & udtGlobal.ProgramShortName & " - " & udtGlobal.LastUpdate

            End Select

            ' frmMain must be shown before the branches below, because frmLicense1 is attached to
            ' it as an MDI child.
            frmMain.Show()

            udtGlobal.ResetPEToolbar = False

            If gbRetailMode = True Then
                LoadConfigSettings()

                ' LaunchInstance False marks the first retail launch. It is set to True and saved
                ' at once, so this setup path runs only once.
                If udtGlobal.LaunchInstance = False Then
                    udtGlobal.LaunchInstance = True
                    UpdateConfigSettings()

                    SetHiddenFolders()

                    ' The upgrade notice appears only when either of these older data folders
                    ' exists.
                    If Directory.Exists("C:\DorriNor6") = True Or Directory.Exists("C:\DorriNor5") = True Then
                        sMsg = "If you are upgrading this program from PatternMaster v5 or v6, we strongly recommend that you review the article on Importing Data on the Articles tab on the Help Center screen." & vbNewLine & vbNewLine
                        iResponse = CustomBox(sMsg, 1)
                    End If

                    sMsg = "Would you like to view the Introduction to PatternMaster video?"
                    iResponse = CustomBox(sMsg, 2)
                    ' A CustomBox answer of 2 is treated as yes. The video opens only if the file
                    ' is present.
                    If iResponse = 2 And File.Exists(gsSystemPath & "\Movies\IntroToPM.mp4") = True Then Process.Start(gsSystemPath & "\Movies\IntroToPM.mp4")

                    gsFormFlag = "frmWelcome"
                    ShowForm(gsFormFlag)
                Else
                    LoadConfigSettings()

                    If gbInternetConnection = True Then
                        ' The update prompt needs both an available update and the CheckUpdate
                        ' reminder to be switched on.
                        If CheckForUpdate() = True And udtReminders.CheckUpdate = True Then
                            gbShowUpdate = True
                            sMsg = "There is an update for this program available.  Would you like to close this program and download this update?"
                            iResponse = CustomBox(sMsg, 2)
                            If iResponse = 2 Then
                                ' After the browser opens the link, the window state and settings
                                ' are saved and temp files are removed. The End in Finally then
                                ' terminates the program whether or not saving succeeded.
                                Process.Start(sLink)
                                Try
                                    udtGlobal.WindowState = frmMain.WindowState
                                    If gbShowHelp = True Then frmHelp.Close()
                                    UpdateSettings()
                                    UpdateConfigSettings()

                                    KillTempFiles()

                                Catch ex As Exception
                                    Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                                    ' The no-dialog variant is used because the process ends
                                    ' immediately afterward.
                                    GeneralErrorNoDialog(CurrentMethod, ex)
                                Finally
                                    End

                                End Try
                            Else
                                gsFormFlag = "frmWelcome"
                                ShowForm(gsFormFlag)

                            End If
                        Else
                            gsFormFlag = "frmWelcome"
                            ShowForm(gsFormFlag)
                        End If
                    Else
                        gsFormFlag = "frmWelcome"
                        ShowForm(gsFormFlag)
                    End If
                End If
            Else
                ' Evaluation mode loads config and opens the license form inside frmMain.
                LoadConfigSettings()
                frmLicense1.MdiParent = frmMain
                frmLicense1.Show()

            End If

            frmMain.Cursor = Cursors.Default

        Catch ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Asks the licensing web form for the collections tied to the current license ID and password.
    ''' The comma-separated reply is split into gsCollectionList, and any collection that IsLicensed
    ''' rejects is passed to UpdateLicenseDB.
    ''' </summary>
    Friend Sub GetCollections()

        Dim sCollections As String = ""
        Dim iNumCollections As Integer = 0
        Dim start As Integer = 0
        Dim length As Integer = 0
        Dim sCollectionID As String = ""
        Dim sCollection As String = ""

        Dim iCtr As Integer = 0

        Try
            ' NumCollections is reset to 0 first, so a failed call or an empty reply leaves no
            ' collections counted.
            udtGlobal.NumCollections = iNumCollections

            Dim strFormAddress As String = "https://licensing.example/SL/getregdata.asp"
            Dim form As GetRegData = New GetRegData(strFormAddress)

            form.LicenseID = udtGlobal.LicenseID
            form.Password = udtGlobal.LicensePW

            Dim result As Boolean = form.CallWebForm()

            If result = True Then
                sCollections = form.UserDefinedString5

                sCollections = RTrim(sCollections)

                sCollections = RTrim(sCollections)

                ' The count equals the number of commas, so every name must be followed by a
                ' comma. For example, "AB,CD," gives 2 names, and any text after the last comma is
                ' dropped.
                iNumCollections = InstrCount(sCollections, ",")

                ' ReDim with n gives n+1 slots, indices 0 to n; only 0 to n-1 are filled.
                ReDim gsCollectionList(iNumCollections)

                udtGlobal.NumCollections = iNumCollections

                If udtGlobal.NumCollections > 0 Then

                    For i As Integer = 0 To iNumCollections - 1

                        ' start = 0 serves as the first-pass flag. Later passes resume one
                        ' character after the previous comma.
                        If start = 0 Then
                            start = 1
                        Else ' InStr has been called before, let's start from the last hit
                            start = iCtr + 1
                        End If

                        ' Tracing "AB,CD,": the first pass has start=1 and iCtr=3, so Mid gives
                        ' "AB". The second pass has start=4 and iCtr=6, giving "CD".
                        iCtr = InStr(start, sCollections, ",")

                        If iCtr > 0 Then
                            sCollection = Mid(sCollections, start, iCtr - start)
                        End If

                        If sCollection <> "" Then
                            gsCollectionList(i) = sCollection.ToUpper
                        End If

                    Next

                    For i As Integer = 0 To iNumCollections - 1
                        ' IsLicensed also checks ID and password. If a row for this style exists
                        ' with other credentials, it fails here, but UpdateLicenseDB then finds
                        ' the row and inserts nothing.
                        If IsLicensed(gsCollectionList(i)) = False Then
                            UpdateLicenseDB(gsCollectionList(i))
                        End If

                    Next i

                End If

            End If

        Catch ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Inserts a Licenses row for the style with the current license ID and password. It only ever
    ''' adds rows and never updates an existing one.
    ''' </summary>
    Private Sub UpdateLicenseDB(ByVal sItemID As String)

        Dim cnLicensed As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim cmd As New SqlCeCommand

        Try
            If CheckForLicensedCollectionRecord(sItemID) = False Then
                cmd.Connection = cnLicensed

                ' The connection is opened only on the insert path. Closing it in Finally is
                ' harmless when it was never opened.
                cnLicensed.Open()

                cmd.CommandText = "INSERT INTO Licenses(StyleName, LicenseID, Password) VALUES (@StyleName, @LicenseID, @Password)"
                cmd.Parameters.AddWithValue("@StyleName", If(sItemID, ""))
                ' LicenseID is stored as text, and IsLicensed converts it back with CInt when
                ' comparing.
                cmd.Parameters.AddWithValue("@LicenseID", CStr(udtGlobal.LicenseID))
                cmd.Parameters.AddWithValue("@Password", If(udtGlobal.LicensePW, ""))

                cmd.ExecuteNonQuery()
            End If

        Catch ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)
        Finally
            cnLicensed.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when any row has this StyleName, whatever its LicenseID or password. On a query
    ''' error it reports the error and returns False.
    ''' </summary>
    Private Function CheckForLicensedCollectionRecord(ByVal sItemID As String) As Boolean
        Dim cnLicense As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim dtLicense As New DataTable

        CheckForLicensedCollectionRecord = False

        Try
            sSQL = "SELECT * FROM Licenses WHERE StyleName = @StyleName"

            Dim DaTags As New SqlCeDataAdapter(sSQL, cnLicense)
            DaTags.SelectCommand.Parameters.AddWithValue("@StyleName", If(sItemID, ""))

            ' Fill opens and closes the connection itself, so no explicit Open or Close is needed.
            DaTags.Fill(dtLicense)

            If dtLicense.Rows.Count <> 0 Then
                CheckForLicensedCollectionRecord = True

                ' The GoTo leaves the Try block, but Finally still runs and disposes the table.
                GoTo EndFunction
            End If

        Catch ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)
        Finally
            dtLicense.Dispose()
        End Try

EndFunction:

    End Function
    Friend Sub SetLicensedCollections()

        Try
            ' Caches this one style's license state in udtLicensed so callers need not query the
            ' database.
            udtLicensed.PMB010 = IsLicensed("PMB010-B")

        Catch ex As Exception
            GeneralError("Is Licensed", ex)

        End Try

    End Sub

    ''' <summary>
    ''' Outside release mode every style counts as licensed. Otherwise the style's row must match
    ''' the style name, license ID and password exactly.
    ''' </summary>
    Friend Function IsLicensed(ByVal sStyleName As String) As Boolean
        Dim cnLicense As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim dtLicense As New DataTable

        IsLicensed = False

        If gbReleaseMode = False Then
            IsLicensed = True

            Exit Function
        End If

        Try
            sSQL = "SELECT * FROM Licenses WHERE StyleName = @StyleName"

            Dim DaTags As New SqlCeDataAdapter(sSQL, cnLicense)
            DaTags.SelectCommand.Parameters.AddWithValue("@StyleName", If(sStyleName, ""))

            DaTags.Fill(dtLicense)

            Dim rowCount As Integer = dtLicense.Rows.Count
            Dim DR As DataRow
            If rowCount > 0 Then
                ' Only the first returned row is checked, so a duplicate row further down is
                ' ignored.
                DR = dtLicense.Rows(0)
                ' And evaluates all three comparisons. A DBNull in any column makes a cast throw,
                ' which is reported below and leaves the result False.
                If CStr(DR.Item("StyleName")) = sStyleName And
                        CInt(DR.Item("LicenseID")) = udtGlobal.LicenseID And
                        CStr(DR.Item("Password")) = udtGlobal.LicensePW Then
                    IsLicensed = True
                    GoTo EndFunction

                End If

            End If

        Catch ex As Exception
            GeneralError("Is Licensed", ex)

        Finally
            dtLicense.Dispose()

        End Try

EndFunction:

    End Function

End Module
