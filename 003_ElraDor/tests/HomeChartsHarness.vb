Imports System.Reflection

' Helpers of the home screen, chart, client, defaults and settings tests (HomeChartsTests.vb):
' each run starts the program in its own copy of the program folder's data, on a program thread
' of its own, and answers the program's messages.
Friend Module HomeChartsHarness
    ' The messages the program showed through frmDialog in the last run.
    Friend hcShown As New List(Of String)
    ' The button that answers the next messages (0 OK, 1 No, 2 Yes, 3 Cancel); when it is not
    ' shown, the first button shown.
    Friend hcAnswer As Integer

    ' Copies the program folder's data (the test's output folder, where the build copies it) into
    ' a fresh folder and returns its path.
    Friend Function hcNewProgramFolder() As String
        Dim sFrom As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        Dim sTo As String = IO.Path.Combine(IO.Path.GetTempPath(), "elrador_" & Guid.NewGuid().ToString("N"))
        For Each sDir As String In IO.Directory.GetDirectories(sFrom, "*", IO.SearchOption.AllDirectories)
            IO.Directory.CreateDirectory(sTo & sDir.Substring(sFrom.Length))
        Next
        For Each sFile As String In IO.Directory.GetFiles(sFrom, "*", IO.SearchOption.AllDirectories)
            Select Case IO.Path.GetExtension(sFile).ToLower()
                Case ".dll", ".exe", ".pdb", ".config", ".json", ".xml"
                    If IO.Path.GetDirectoryName(sFile) = sFrom Then Continue For
            End Select
            IO.File.Copy(sFile, sTo & sFile.Substring(sFrom.Length))
        Next
        ' The folders the program folder holds empty, which the copy leaves out.
        For Each sDir As String In {"Printouts", "BackUp", "Charts/Photos", "Contents/HTML", "Contents/Customers/ChartsPhotos"}
            IO.Directory.CreateDirectory(IO.Path.Combine(sTo, sDir))
        Next
        Return sTo
    End Function

    ' Starts the program in sDir as MyApplication_Startup does, then stands where a passed licence
    ' check leaves it (retail, offline: modLicense StatusChanged) with the home screen shown, and
    ' runs a on the program's thread.
    Friend Sub hcRun(sDir As String, a As Action)
        Dim exFail As Exception = Nothing
        hcShown.Clear()
        hcAnswer = 0
        Dim oUi As New Threading.Thread(
            Sub()
                Dim tDialogs As New Timer With {.Interval = 50}
                AddHandler tDialogs.Tick, AddressOf hcAnswerDialogs
                Try
                    ElraDor.modGlobals.gsSystemPath = sDir
                    ' The paths modGlobals builds from gsSystemPath when it first loads.
                    ElraDor.modGlobals.gsReprintsPath = sDir & "\Contents\Reprints\SE\"
                    ElraDor.modGlobals.gsCollectionsStyles = sDir & "\Drawings\Collections\"
                    ElraDor.modGlobals.gsHelpHTML = sDir & "\Contents\HTML\PMHelp.htm"
                    ElraDor.modGlobals.gsShowMeHTML = sDir & "\Contents\HTML\PMShowMe.htm"
                    ElraDor.modGlobals.gsPrintHelpHTML = sDir & "\Contents\HTML\PMPrintHelp.htm"
                    ElraDor.modGlobals.gsMeasHelpHTML = sDir & "\Contents\HTML\Measures.htm"
                    ElraDor.modGlobals.gsMeasChartHTML = sDir & "\Contents\HTML\Chart.htm"
                    ElraDor.modGlobals.gsCollectionsHTML = sDir & "\Contents\HTML\collections.htm"
                    tDialogs.Start()
                    Dim tApp As Type = GetType(ElraDor.frmDialog).Assembly.GetType("ElraDor.My.MyApplication")
                    Dim oApp As Object = Activator.CreateInstance(tApp, True)
                    tApp.GetMethod("MyApplication_Startup", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oApp, New Object() {Nothing, Nothing})
                    Application.DoEvents()
                    ' The shipped licence store is not activated: the start ends in evaluation mode.
                    If ElraDor.modGlobals.gbRetailMode Then Throw New InvalidOperationException("The start passed the licence check.")
                    ' The state a passed check leaves: a licence and retail mode, no connection.
                    ElraDor.My.MyProject.Forms.frmLicense1.Close()
                    ElraDor.modGlobals.gbRetailMode = True
                    ElraDor.modGlobals.gbInternetConnection = False
                    ElraDor.modStructures.udtGlobal.LicenseID = 1
                    ElraDor.modStructures.udtGlobal.LicensePW = "test"
                    ElraDor.modSettings.LoadConfigSettings()
                    ElraDor.modGlobals.gsFormFlag = "frmWelcome"
                    ElraDor.modStartUp.ShowForm("frmWelcome")
                    Application.DoEvents()
                    a()
                    Application.DoEvents()
                Catch ex As Exception
                    exFail = ex
                Finally
                    tDialogs.Dispose()
                    ElraDor.modGlobals.gbRetailMode = False
                    ElraDor.modGlobals.gbReleaseMode = True
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        Try
                            f.Dispose()
                        Catch
                        End Try
                    Next
                End Try
            End Sub)
        oUi.SetApartmentState(Threading.ApartmentState.STA)
        oUi.Start()
        If Not oUi.Join(TimeSpan.FromMinutes(1)) Then oUi.Abort() : Throw New TimeoutException("The program did not come back.")
        If exFail IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(exFail).Throw()
    End Sub

    ' The errors GeneralError logged in sDir, or "".
    Friend Function hcErrors(sDir As String) As String
        Dim sFile As String = IO.Path.Combine(sDir, "error.txt")
        Return If(IO.File.Exists(sFile), IO.File.ReadAllText(sFile), "")
    End Function

    Private Sub hcAnswerDialogs(sender As Object, e As EventArgs)
        For Each dlg As ElraDor.frmDialog In Application.OpenForms.OfType(Of ElraDor.frmDialog)().ToArray()
            If dlg.Visible Then
                hcShown.Add(dlg.lblInfo.Text)
                Dim b() As Control = {dlg.btn0, dlg.btn1, dlg.btn2, dlg.btn3}
                If b(hcAnswer).Visible Then CType(b(hcAnswer), Button).PerformClick() Else CType(b.First(Function(c) c.Visible), Button).PerformClick()
            End If
        Next
        ' A print preview is printed and closed, as a user does from its toolbar.
        For Each dlg As DevExpress.XtraPrinting.PrintPreviewFormEx In Application.OpenForms.OfType(Of DevExpress.XtraPrinting.PrintPreviewFormEx)().ToArray()
            If dlg.Visible Then
                Dim bar As ToolStrip = dlg.Controls.OfType(Of ToolStrip)().First()
                bar.Items(0).PerformClick()
                bar.Items(1).PerformClick()
            End If
        Next
        For Each dlg As ElraDor.frmReminder In Application.OpenForms.OfType(Of ElraDor.frmReminder)().ToArray()
            If dlg.Visible Then
                hcShown.Add(dlg.lblInfo.Text)
                Dim b() As Control = {dlg.btn0, dlg.btn1, dlg.btn2}
                If hcAnswer < 3 AndAlso b(hcAnswer).Visible Then CType(b(hcAnswer), Button).PerformClick() Else CType(b.First(Function(c) c.Visible), Button).PerformClick()
            End If
        Next
    End Sub

    ' Runs a on the next form of type T once it is shown (a modal dialog the program opens).
    Friend Sub hcWhenShown(Of T As Form)(a As Action(Of T))
        Dim tWait As New Timer With {.Interval = 100}
        AddHandler tWait.Tick, Sub()
                                   Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                   If f Is Nothing Then Exit Sub
                                   tWait.Dispose()
                                   a(f)
                               End Sub
        tWait.Start()
    End Sub

    ' The pages the printer stand-in wrote since tSince (Printouts\ beside the programs).
    Friend Function hcPrintouts(tSince As DateTime) As String()
        Dim sDir As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Printouts")
        If Not IO.Directory.Exists(sDir) Then Return New String() {}
        Return IO.Directory.GetFiles(sDir, "*.png").Where(Function(f) IO.File.GetLastWriteTime(f) >= tSince).ToArray()
    End Function

    ' Answers the next file dialog d as a user does: the file's name typed in and Open/Save pressed.
    Friend Sub hcAnswerFileDialog(d As FileDialog, sFile As String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
                               Dim oName As Control = TryCast(GetType(FileDialog).GetField("fileNameComboBox", f)?.GetValue(d), Control)
                               If oName Is Nothing OrElse Not oName.Visible Then Exit Sub
                               t.Dispose()
                               oName.Text = sFile
                               CType(GetType(FileDialog).GetField("openSaveButton", f).GetValue(d), Button).PerformClick()
                           End Sub
        t.Start()
    End Sub

    ' Rows of the SQL query in database sDb of sDir, each row's fields joined with "|".
    Friend Function hcRows(sDir As String, sDb As String, sSql As String) As List(Of String)
        Dim lst As New List(Of String)
        Using cn As New System.Data.SqlServerCe.SqlCeConnection("Data Source=" & IO.Path.Combine(sDir, "Databases", sDb))
            cn.Open()
            Using cmd As New System.Data.SqlServerCe.SqlCeCommand(sSql, cn), rdr = cmd.ExecuteReader()
                While rdr.Read()
                    Dim s(rdr.FieldCount - 1) As String
                    For i As Integer = 0 To rdr.FieldCount - 1
                        s(i) = Convert.ToString(rdr.GetValue(i))
                    Next
                    lst.Add(String.Join("|", s))
                End While
            End Using
        End Using
        Return lst
    End Function
End Module
