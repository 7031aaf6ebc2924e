' The forms are default instances and the program keeps its state in globals, so the tests run one
' at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

' The harness of every test: each test starts the program in its own copy of the program folder's
' data, on a program thread of its own, answers the program's messages, and puts back what the
' run changed for the tests that follow.
Friend Module TestSetup

    ' How far the start goes before the test's action runs.
    Friend Enum tsStart
        ' The start alone: frmMain with the evaluation screen.
        Started
        ' The evaluation screen's Evaluate pressed: the home screen in evaluation mode.
        Evaluation
        ' The state a passed licence check leaves, the home screen shown.
        Licensed
    End Enum

    ' The messages (their text), print previews ("Preview") and decimal and ease charts (their
    ' name) the program showed in the run; reminders are answered without a note.
    Friend tsShown As New List(Of String)
    ' The button that answers the program's messages and reminders (0 OK, 1 No, 2 Yes, 3 Cancel);
    ' when it is not shown, the first button shown.
    Friend tsAnswer As Integer
    ' What the program thread's timer does with the next modal dialog it finds open (frmOpen,
    ' frmTechSupport, a file dialog).
    Friend tsOnDialog As Action(Of Form)
    ' The program's application object, made once: making it hooks the program's error handler
    ' (Application.ThreadException, which Mono keeps for the whole process).
    Private tsApp As Object

    ' Copies the program folder's data (the test's output folder, where the build copies it) into
    ' a fresh folder and returns its path.
    Friend Function tsNewFolder() As String
        Dim sFrom As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        Dim sTo As String = IO.Path.Combine(IO.Path.GetTempPath(), "elrador_" & Guid.NewGuid().ToString("N"))
        For Each sDir As String In IO.Directory.GetDirectories(sFrom, "*", IO.SearchOption.AllDirectories)
            IO.Directory.CreateDirectory(sTo & sDir.Substring(sFrom.Length))
        Next
        For Each sFile As String In IO.Directory.GetFiles(sFrom, "*", IO.SearchOption.AllDirectories)
            If sFile.StartsWith(IO.Path.Combine(sFrom, "Printouts")) Then Continue For
            If IO.Path.GetDirectoryName(sFile) = sFrom AndAlso {".dll", ".exe", ".pdb", ".config", ".json", ".xml"}.Contains(IO.Path.GetExtension(sFile).ToLower()) Then Continue For
            ' The logs other runs left in the output folder are not the program's data.
            If IO.Path.GetDirectoryName(sFile) = sFrom AndAlso {"error.txt", "messages.txt", "TechSupport.txt"}.Contains(IO.Path.GetFileName(sFile)) Then Continue For
            IO.File.Copy(sFile, sTo & sFile.Substring(sFrom.Length))
        Next
        ' The folders the install makes, empty ones included (the build copies only files).
        For Each sSub As String In {"Printouts", "BackUp\Databases", "Charts\Photos", "GuideSheets", "Layouts\Images", "Symbols", "Movies\PE", "Contents\Undo", "Contents\Images",
                                    "Contents\HTML\Images", "Contents\Reprints\SE", "Contents\Reprints\PE", "Contents\Reprints\YC", "Contents\Customers\ChartsPhotos"}
            IO.Directory.CreateDirectory(IO.Path.Combine(sTo, sSub.Replace("\"c, IO.Path.DirectorySeparatorChar)))
        Next
        For Each sGarment As String In {"FitGarments", "Tops", "Dresses", "Jumpsuits", "Pants", "Skirts", "Accessories"}
            IO.Directory.CreateDirectory(IO.Path.Combine(sTo, "Patterns", sGarment))
            IO.Directory.CreateDirectory(IO.Path.Combine(sTo, "Summaries", sGarment, "Images"))
        Next
        Return sTo
    End Function

    ' Starts the program in sDir as MyApplication_Startup does, goes on as far as iStart says (with
    ' the Classic interface when bClassic, garment iGarment drafted when above 0) and runs a on the
    ' program's thread. Messages and reminders are answered with iAnswer, print previews with Print
    ' then Close, decimal and ease charts closed; all but the reminders go to lstShown (tsShown).
    ' Afterwards the forms are disposed and the modules' fields (flags, names, paths, structures,
    ' the controls they point to) put back.
    Friend Sub tsRun(sDir As String, a As Action, Optional iStart As tsStart = tsStart.Licensed, Optional bClassic As Boolean = False,
                     Optional iGarment As Integer = 0, Optional iAnswer As Integer = 0, Optional lstShown As List(Of String) = Nothing)
        Dim exFail As Exception = Nothing
        tsShown = If(lstShown, New List(Of String))
        tsAnswer = iAnswer
        tsOnDialog = Nothing
        Dim oUi As New Threading.Thread(
            Sub()
                Dim tDialogs As New Timer With {.Interval = 50}
                AddHandler tDialogs.Tick, AddressOf tsAnswerDialogs
                Dim sOld As String = ElraDor.modGlobals.gsSystemPath
                ' What modGlobals holds (gsSystemPath, the print/save flag, the help flag, the active
                ' drawing among them), put back after the run for the tests that follow.
                Dim lstGlobals As List(Of KeyValuePair(Of Reflection.FieldInfo, Object)) = tsModuleFields(True).Where(Function(x) Not x.IsInitOnly).Select(Function(x) New KeyValuePair(Of Reflection.FieldInfo, Object)(x, x.GetValue(Nothing))).ToList()
                Try
                    ElraDor.modGlobals.gsSystemPath = sDir
                    tsMovePaths(sDir, True)
                    tDialogs.Start()
                    If tsApp Is Nothing Then tsApp = Activator.CreateInstance(GetType(ElraDor.frmDialog).Assembly.GetType("ElraDor.My.MyApplication"), True)
                    tsApp.GetType().GetMethod("MyApplication_Startup", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(tsApp, New Object() {Nothing, Nothing})
                    Application.DoEvents()
                    If iStart = tsStart.Evaluation Then
                        ElraDor.My.MyProject.Forms.frmLicense1.btnEvaluate.PerformClick()
                        Application.DoEvents()
                    ElseIf iStart = tsStart.Licensed Then
                        ' The shipped licence store is not activated: the start ends in evaluation mode.
                        If ElraDor.modGlobals.gbRetailMode Then Throw New InvalidOperationException("The start passed the licence check.")
                        ' The state a passed check leaves: a licence and retail mode, no connection.
                        ElraDor.My.MyProject.Forms.frmLicense1.Close()
                        ElraDor.modGlobals.gbRetailMode = True
                        ElraDor.modGlobals.gbInternetConnection = False
                        ElraDor.modStructures.udtGlobal.LicenseID = 1
                        ElraDor.modStructures.udtGlobal.LicensePW = "test"
                        ElraDor.modSettings.LoadConfigSettings()
                    End If
                    If bClassic Then
                        ElraDor.modDefaultStructures.udtDefault.InterfaceStyle = ElraDor.modEnumerators.InterfaceType.Classic
                        ElraDor.modStructures.udtGlobal.InterfaceStyle = 1
                    End If
                    If iStart = tsStart.Licensed Then
                        ElraDor.modGlobals.gsFormFlag = "frmWelcome"
                        ElraDor.modStartUp.ShowForm("frmWelcome")
                        Application.DoEvents()
                    End If
                    tsMovePaths(sDir, False)
                    ' What the other modules hold once the start has run (the style's flags in
                    ' udtStyle, the ease boxes of the garment form shown among them), put back after
                    ' the run as well.
                    lstGlobals.AddRange(tsModuleFields(False).Where(Function(x) Not x.IsInitOnly).Select(Function(x) New KeyValuePair(Of Reflection.FieldInfo, Object)(x, x.GetValue(Nothing))))
                    If iGarment > 0 Then
                        ElraDor.modGlobals.giGarmentType = iGarment
                        ElraDor.modMenuItems.GarmentChanged()
                        Application.DoEvents()
                    End If
                    a()
                    Application.DoEvents()
                Catch ex As Exception
                    exFail = ex
                Finally
                    tDialogs.Dispose()
                    tsOnDialog = Nothing
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        Try
                            f.Dispose()
                        Catch
                        End Try
                    Next
                    ' The paths follow the folder of the test before again.
                    For Each kv As KeyValuePair(Of Reflection.FieldInfo, Object) In lstGlobals
                        kv.Key.SetValue(Nothing, kv.Value)
                    Next
                    tsMovePaths(sOld, False)
                End Try
            End Sub)
        oUi.SetApartmentState(Threading.ApartmentState.STA)
        oUi.Start()
        If Not oUi.Join(TimeSpan.FromMinutes(3)) Then oUi.Abort() : Throw New TimeoutException("The program did not come back.")
        If exFail IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(exFail).Throw()
    End Sub

    ' The fields of the program's modules: modGlobals' (bGlobals), else the other modules', which
    ' are read only once the start has run (reading a module's fields first runs its initialisers,
    ' which read the start's settings).
    Private Function tsModuleFields(bGlobals As Boolean) As IEnumerable(Of Reflection.FieldInfo)
        Return GetType(ElraDor.modGlobals).Assembly.GetTypes().Where(Function(x) x.IsDefined(GetType(Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute), False) AndAlso (x Is GetType(ElraDor.modGlobals)) = bGlobals).
            SelectMany(Function(x) x.GetFields(Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)).
            Where(Function(x) Not x.IsLiteral).ToList()
    End Function

    ' The paths the modules built from gsSystemPath when they were first used (by the test that
    ' used them first) are moved to sDir: modGlobals' (bGlobals), else the other modules'.
    Private Sub tsMovePaths(sDir As String, bGlobals As Boolean)
        For Each fi As Reflection.FieldInfo In tsModuleFields(bGlobals).Where(Function(x) x.FieldType Is GetType(String) AndAlso x.Name <> "gsSystemPath")
            Dim sVal As String = TryCast(fi.GetValue(Nothing), String)
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(If(sVal, ""), "^(/[^\\]*)\\(Contents|Drawings|Help)\\")
            If m.Success Then fi.SetValue(Nothing, sDir & sVal.Substring(m.Groups(1).Length))
        Next
    End Sub

    ' The program thread's timer: answers what the program shows, as a user does.
    Private Sub tsAnswerDialogs(sender As Object, e As EventArgs)
        ' A dialog waits while a message is up, as a user reads it first: until the message's
        ' ShowDialog has returned (Modal), for Mono ends that modal loop only at the loop's next
        ' window message, and the timers that run before it run inside that loop.
        Dim bMessage As Boolean = Application.OpenForms.OfType(Of ElraDor.frmDialog)().Any(Function(d) d.Visible OrElse d.Modal)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            ' Only this run's windows (a test before may have left its own).
            If Not f.Visible OrElse f.InvokeRequired Then Continue For
            If TypeOf f Is ElraDor.frmDialog Then
                Dim d As ElraDor.frmDialog = f
                tsShown.Add(d.lblInfo.Text)
                tsPress({d.btn0, d.btn1, d.btn2, d.btn3})
            ElseIf TypeOf f Is ElraDor.frmReminder Then
                Dim r As ElraDor.frmReminder = f
                tsPress({r.btn0, r.btn1, r.btn2})
            ElseIf TypeOf f Is DevExpress.XtraPrinting.PrintPreviewFormEx Then
                ' The print preview: Print, then Close, as a user does from its toolbar.
                Dim bar As ToolStrip = f.Controls.OfType(Of ToolStrip)().First()
                tsShown.Add("Preview")
                bar.Items(0).PerformClick() : bar.Items(1).PerformClick()
            ElseIf TypeOf f Is ElraDor.frmDecimal OrElse TypeOf f Is ElraDor.frmEase Then
                tsShown.Add(f.Name)
                f.Close()
            ElseIf tsOnDialog IsNot Nothing AndAlso f.Modal AndAlso Not bMessage Then
                Dim act As Action(Of Form) = tsOnDialog
                tsOnDialog = Nothing
                ' Run after this tick, so that the messages the dialog raises are answered.
                f.BeginInvoke(Sub()
                                  Try
                                      act(f)
                                  Catch ex As Exception
                                      tsShown.Add("Dialog action: " & ex.Message)
                                      f.Close()
                                  End Try
                              End Sub)
            End If
        Next
    End Sub

    ' Presses button tsAnswer of b, or the first one shown when it is not.
    Private Sub tsPress(b() As Control)
        CType(If(tsAnswer < b.Length AndAlso b(tsAnswer).Visible, b(tsAnswer), b.First(Function(c) c.Visible)), Button).PerformClick()
    End Sub

    ' The errors GeneralError logged in sDir, or "".
    Friend Function tsErrors(sDir As String) As String
        Dim sFile As String = IO.Path.Combine(sDir, "error.txt")
        Return If(IO.File.Exists(sFile), IO.File.ReadAllText(sFile), "")
    End Function

    ' Raises the control's Click as a mouse click does (check editors, list items and labels have
    ' no PerformClick).
    Friend Sub tsClick(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ' Runs a on the next form of type T once it is shown (a modal dialog the program opens), and
    ' once no message is up (a message its Load shows is answered first, and its ShowDialog has
    ' returned: the dialog timer can answer it in the same pass of the timers as this one's tick).
    Friend Sub tsWhenShown(Of T As Form)(a As Action(Of T))
        Dim tWait As New Timer With {.Interval = 100}
        AddHandler tWait.Tick, Sub()
                                   Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                   If f Is Nothing OrElse Application.OpenForms.OfType(Of ElraDor.frmDialog)().Any(Function(d) d.Visible OrElse d.Modal) Then Exit Sub
                                   tWait.Dispose()
                                   a(f)
                               End Sub
        tWait.Start()
    End Sub

    ' Answers the next file dialog d as a user does: the file's name typed in and Open/Save pressed.
    Friend Sub tsAnswerFileDialog(d As FileDialog, sFile As String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                               Dim oName As Control = TryCast(GetType(FileDialog).GetField("fileNameComboBox", f)?.GetValue(d), Control)
                               If oName Is Nothing OrElse Not oName.Visible Then Exit Sub
                               t.Dispose()
                               oName.Text = sFile
                               CType(GetType(FileDialog).GetField("openSaveButton", f).GetValue(d), Button).PerformClick()
                           End Sub
        t.Start()
    End Sub

    ' The pages the printer stand-in wrote since tSince (Printouts\ beside the programs).
    Friend Function tsPrintouts(tSince As DateTime) As String()
        Dim sDir As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Printouts")
        If Not IO.Directory.Exists(sDir) Then Return New String() {}
        Return IO.Directory.GetFiles(sDir, "*.png").Where(Function(f) IO.File.GetLastWriteTime(f) >= tSince).ToArray()
    End Function

    ' Rows of the SQL query in database sDb of sDir, each row's fields joined with "|".
    Friend Function tsRows(sDir As String, sDb As String, sSql As String) As List(Of String)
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
