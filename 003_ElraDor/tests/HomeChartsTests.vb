Imports Xunit
Imports ElraDor

' The home screen, measurement charts, clients, defaults and settings, each job run through the
' program's own forms behind a passed licence check, in a fresh copy of the databases
' (TestSetup.vb).
Public Class HomeChartsTests

    ''' <summary>
    ''' Joins the items' texts with commas in list order, so a comparison checks both which entries
    ''' are listed and their order. An empty list gives an empty string, which is what the "CM:"
    ''' check in the admin test relies on.
    ''' </summary>
    Private Shared Function ListText(lst As DevExpress.XtraEditors.ListBoxControl) As String
        Return String.Join(",", lst.Items.Cast(Of Object).Select(Function(o) o.ToString()))
    End Function

    Private Shared Sub SelectItem(lst As DevExpress.XtraEditors.ListBoxControl, sText As String)
        ' First throws if no item has exactly this text, so a missing entry fails the test here
        ' rather than at a later assertion. With two items of the same text, the first one is
        ' selected.
        lst.SelectedIndex = lst.Items.IndexOf(lst.Items.Cast(Of Object).First(Function(o) o.ToString() = sText))
    End Sub

    ' Presses b (a button or a bar item) with the program's messages answered Yes.
    Private Shared Sub ClickAnsweringYes(b As Object)
        ' Per the comment above, 2 answers the program's questions Yes. It is set to 0 again
        ' straight after the click, so questions raised by later steps are not answered Yes as
        ' well. Because b is declared As Object, PerformClick is bound at run time, which lets one
        ' helper press both a Button and a bar item.
        tsAnswer = 2
        b.PerformClick()
        tsAnswer = 0
    End Sub

    ' Fills the names, the ten required boxes and the bra size of frmMeasure.
    Private Shared Sub FillChart(f As frmMeasure, sFirst As String, sLast As String, sChest As String, sWaist As String)
        ' Only the names, chest and waist vary between callers. Leaving the chest empty lets a
        ' test trigger the required-box refusal, and centimetre figures can be passed in when the
        ' units are centimetres. The other eight boxes and the bra size are fixed values.
        f.txtFirstName.Text = sFirst : f.txtLastName.Text = sLast
        f.txtChest.Text = sChest : f.txtCb.Text = "15" : f.txtBWidth.Text = "14" : f.txtNeck.Text = "14.5" : f.txtWaist.Text = sWaist
        f.txtHip.Text = "38" : f.txtCrotchLength.Text = "27" : f.txtBicep.Text = "11" : f.txtHeight.Text = "65" : f.txtWeight.Text = "130"
        f.cmbBraSize.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' Runs one chart screen through insert, update, list, open, notes, print, e-mail, delete,
    ''' blank print and report. The strings and lists declared before tsRun are filled inside the
    ''' lambda and asserted only after tsRun returns.
    ''' </summary>
    <Fact>
    Public Sub MeasurementChartsSaveOpenDeleteNotesPrintAndMail()
        ' Each test gets its own folder, and every file and database check below reads from it.
        Dim sDir As String = tsNewFolder()
        ' The start time is moved back one second, so a printout stamped in the same second as the
        ' test began still counts when tsPrintouts(tStart) is read.
        Dim tStart As DateTime = DateTime.Now.AddSeconds(-1)
        ' These variables are declared outside the lambda so the closure can write to them, which
        ' lets the assertions run after the program has finished.
        Dim sList0 As String = "", sList1 As String = "", sList2 As String = "", sOpened As String = "", sNotes As String = ""
        Dim iPrintsFilled As Integer, iPrintsBlank As Integer, sReport As String = ""
        Dim lstInvalid As New List(Of String), lstDoe As New List(Of String)
        tsRun(sDir, Sub()
                        ' The home screen's button opens the chart screen, which is then reached
                        ' through its default instance.
                        ElraDor.My.MyProject.Forms.frmWelcome.btnMeasurements.PerformClick()
                        Dim f As frmMeasure = ElraDor.My.MyProject.Forms.frmMeasure
                        ' Before anything is saved, only the shipped sample chart is listed.
                        sList0 = ListText(f.lstCharts)
                        ' A new chart with the chest left empty is refused.
                        f.btnNew.PerformClick()
                        ' The chest is left empty, so this save must be refused. The refusal is
                        ' checked both through the messages shown and through the absence of a Doe
                        ' row.
                        FillChart(f, "Jane", "Doe", "", "28")
                        f.btnSave.PerformClick()
                        lstInvalid.AddRange(tsShown)
                        lstInvalid.AddRange(tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT LastName FROM Charts WHERE LastName = 'Doe'"))
                        ' Filled in, with two optional measurements, it is inserted; with the waist changed, updated.
                        f.txtChest.Text = "36"
                        f.txtShortLength.Text = "18" : f.txtUnderBust.Text = "30.5"
                        f.btnSave.PerformClick()
                        lstDoe.AddRange(tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT Chest, Waist FROM Charts WHERE LastName = 'Doe'"))
                        f.txtWaist.Text = "29"
                        f.btnSave.PerformClick()
                        ' New clears the form before the second chart, so Ann Lee is saved as a
                        ' separate row.
                        f.btnNew.PerformClick()
                        FillChart(f, "Ann", "Lee", "40", "32")
                        f.btnSave.PerformClick()
                        ' Items read "Last First". The expected "Doe Jane,Lee Ann,Measurements
                        ' Sample" puts the two new charts before the sample.
                        sList1 = ListText(f.lstCharts)
                        ' Doe Jane opened from the list, then notes added through frmNotes.
                        SelectItem(f.lstCharts, "Doe Jane")
                        f.btnOpen.PerformClick()
                        ' Concatenated so that a single assertion ("Jane Doe 36 29") covers the
                        ' names together with the updated waist.
                        sOpened = f.txtFirstName.Text & " " & f.txtLastName.Text & " " & f.txtChest.Text & " " & f.txtWaist.Text
                        ' The action is registered before btnNotes is pressed, because it must act
                        ' on the frmNotes window that this press shows.
                        tsWhenShown(Of frmNotes)(Sub(n)
                                                     n.txtNotes.Text = "Petite length"
                                                     n.btnAdd.PerformClick()
                                                 End Sub)
                        f.btnNotes.PerformClick()
                        ' The notes are read back from the chart screen's own box once frmNotes is
                        ' done.
                        sNotes = f.rtfNotes.Text
                        ' Printed filled in (the preview's Print button).
                        f.btnPrint.PerformClick()
                        iPrintsFilled = tsPrintouts(tStart).Length
                        ' E-mailed: no mail server here, so the form writes Charts\chart.txt.
                        tsWhenShown(Of frmEmail)(Sub(m)
                                                     m.txtEmail.Text = "jane@example.com" : m.txtTelephone.Text = "555 0100"
                                                     m.btnSend.PerformClick()
                                                     m.Close()
                                                 End Sub)
                        f.btnSend.PerformClick()
                        ' Lee Ann deleted (answered Yes).
                        tsAnswer = 2
                        SelectItem(f.lstCharts, "Lee Ann")
                        f.btnDelete.PerformClick()
                        tsAnswer = 0
                        ' Expected "Doe Jane,Measurements Sample": Lee Ann has left the list.
                        sList2 = ListText(f.lstCharts)
                        ' A new chart with no names prints the blank chart.
                        f.btnNew.PerformClick()
                        f.btnPrint.PerformClick()
                        iPrintsBlank = tsPrintouts(tStart).Length - iPrintsFilled
                        ' The chart, printed again, edited as a report.
                        SelectItem(f.lstCharts, "Doe Jane")
                        f.btnOpen.PerformClick()
                        f.btnPrint.PerformClick()
                        f.btnReport.PerformClick()
                        sReport = ElraDor.My.MyProject.Forms.frmReport.Visible & " " & ElraDor.My.MyProject.Forms.frmReport.rtfEdit.Text
                    End Sub)

        Assert.Equal("Measurements Sample", sList0)
        Assert.Contains("A measurement must be entered in every text box.", lstInvalid)
        Assert.DoesNotContain("Doe", lstInvalid)
        Assert.Equal({"36|28"}, lstDoe)
        Assert.Equal("Doe Jane,Lee Ann,Measurements Sample", sList1)
        Assert.Equal("Jane Doe 36 29", sOpened)
        Assert.Contains("Petite length", sNotes)
        ' Ordered by first name, "Jane" sorts before "Sample". Lee is gone after the delete. Only
        ' Jane, who was given notes, has CustomNotes True and the note text in GeneralNotes.
        Assert.Equal({"Jane|Doe|36|29|Petite length|True", "Sample|Measurements|36|28||False"},
                     tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT FirstName, LastName, Chest, Waist, GeneralNotes, CustomNotes FROM Charts ORDER BY FirstName"))
        Assert.Equal("Doe Jane,Measurements Sample", sList2)
        Assert.True(IO.File.Exists(IO.Path.Combine(sDir, "Charts", "Jane_Doe_Chart.pdf")))
        ' Ann Lee's PDF was written before her chart was deleted, and the delete leaves the file
        ' in place.
        Assert.StartsWith("%PDF", IO.File.ReadAllText(IO.Path.Combine(sDir, "Charts", "Ann_Lee_Chart.pdf")))
        Assert.Contains("Chart Name:  Jane Doe", IO.File.ReadAllText(IO.Path.Combine(sDir, "Charts", "chart.txt")))
        Assert.True(iPrintsFilled > 0, "The chart was not printed.")
        Assert.True(iPrintsBlank > 0, "The blank chart was not printed.")
        ' The blank chart's HTML page is checked for a measurement label.
        Assert.Contains("Chest", IO.File.ReadAllText(IO.Path.Combine(sDir, "Contents", "HTML", "Blank_Chart.htm")))
        Assert.Equal({"Doe|18|30.5"}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT LastName, ShortLength, UnderBust FROM OptionalData"))
        Assert.StartsWith("True", sReport)
        Assert.Contains("Jane", sReport)
    End Sub

    ' Notes added to a chart, then Clear pressed on the notes screen and its question answered No:
    ' the chart keeps its notes.
    <Fact>
    Public Sub MeasurementNotesStayWhenClearIsAnsweredNo()
        ' Opens the sample chart, adds a note, then reopens the notes screen to press Clear and
        ' Done with the question answered No.
        Dim sDir As String = tsNewFolder()
        Dim sNotes As String = ""
        tsRun(sDir, Sub()
                        ElraDor.My.MyProject.Forms.frmWelcome.btnMeasurements.PerformClick()
                        Dim f As frmMeasure = ElraDor.My.MyProject.Forms.frmMeasure
                        SelectItem(f.lstCharts, "Measurements Sample")
                        f.btnOpen.PerformClick()
                        tsWhenShown(Of frmNotes)(Sub(n)
                                                     n.txtNotes.Text = "Petite length"
                                                     n.btnAdd.PerformClick()
                                                 End Sub)
                        f.btnNotes.PerformClick()
                        ' Per the comment above, 1 answers No. It is set before btnNotes is
                        ' pressed so the Clear question raised inside frmNotes gets that answer.
                        tsAnswer = 1
                        tsWhenShown(Of frmNotes)(Sub(n)
                                                     n.btnClear.PerformClick()
                                                     n.btnDone.PerformClick()
                                                 End Sub)
                        f.btnNotes.PerformClick()
                        sNotes = f.rtfNotes.Text
                    End Sub)
        Assert.Contains("Petite length", sNotes)
        ' The stored Notes column must still hold the note, as well as the chart screen's box.
        Assert.Equal({"Petite length"}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT Notes FROM Charts WHERE LastName = 'Measurements'"))
    End Sub

    ' Centimetres chosen in Settings, then a new chart saved (New, the boxes filled in, Save): it is
    ' listed among the centimetre charts and opens again in centimetres.
    <Fact>
    Public Sub MeasurementChartSavedInCentimetres()
        ' Switches the units to centimetres in Settings, then saves and reopens a chart entered in
        ' centimetres.
        Dim sDir As String = tsNewFolder()
        Dim sList As String = "", sOpened As String = ""
        tsRun(sDir, Sub()
                        Dim F = ElraDor.My.MyProject.Forms
                        F.frmWelcome.btnSettings.PerformClick()
                        ' The option is chosen through tsClick, and Save must come before Done for
                        ' the choice to reach the settings.
                        tsClick(F.frmSettings.optUnits1)
                        F.frmSettings.btnSave.PerformClick()
                        F.frmSettings.btnDone.PerformClick()
                        F.frmWelcome.btnMeasurements.PerformClick()
                        F.frmMeasure.btnNew.PerformClick()
                        ' 91.44 and 71.12 are 36 × 2.54 and 28 × 2.54, the sample's chest and
                        ' waist entered in centimetres.
                        FillChart(F.frmMeasure, "Kim", "Roe", "91.44", "71.12")
                        F.frmMeasure.btnSave.PerformClick()
                        sList = ListText(F.frmMeasure.lstCharts)
                        ' New clears the form first, so the values read below can only come from
                        ' opening the saved row.
                        F.frmMeasure.btnNew.PerformClick()
                        SelectItem(F.frmMeasure.lstCharts, "Roe Kim")
                        F.frmMeasure.btnOpen.PerformClick()
                        sOpened = F.frmMeasure.txtChest.Text & " " & F.frmMeasure.txtWaist.Text
                    End Sub)
        Assert.Contains("Roe Kim", sList)
        ' The row keeps 36 and 28, that is 91.44 / 2.54 and 71.12 / 2.54, together with Units 1.
        ' The figures are stored in inches, with the unit marked on the row.
        Assert.Equal({"36|28|1"}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT Chest, Waist, Units FROM Charts WHERE LastName = 'Roe'"))
        ' Reopened, the inch values are shown in centimetres again to one decimal: 91.44 is shown
        ' as 91.4 and 71.12 as 71.1.
        Assert.Equal("91.4 71.1", sOpened)
    End Sub

    <Fact>
    Public Sub ClientsSaveOpenDeleteAndPrint()
        ' Client screen: refusal without a last name, insert, update, a second client, open, print
        ' and delete.
        Dim sDir As String = tsNewFolder()
        Dim tStart As DateTime = DateTime.Now.AddSeconds(-1)
        Dim sList As String = "", sOpened As String = "", sAfterDelete As String = "", iPrints As Integer
        Dim lstInvalid As New List(Of String)
        tsRun(sDir, Sub()
                        ElraDor.My.MyProject.Forms.frmWelcome.btnClients.PerformClick()
                        Dim f As frmClients = ElraDor.My.MyProject.Forms.frmClients
                        ' No last name: refused.
                        f.txtFirstName.Text = "Jane"
                        f.btnSave.PerformClick()
                        lstInvalid.AddRange(tsShown)
                        f.txtLastName.Text = "Doe" : f.txtCity.Text = "Springfield" : f.txtEmail.Text = "jane@example.com"
                        f.btnSave.PerformClick()
                        f.txtCity.Text = "Shelbyville"
                        f.btnSave.PerformClick()
                        ' New asks a question, which is answered Yes, before Ann Lee is entered.
                        ClickAnsweringYes(f.btnNew)
                        f.txtFirstName.Text = "Ann" : f.txtLastName.Text = "Lee" : f.txtCity.Text = "Ogdenville"
                        f.btnSave.PerformClick()
                        sList = ListText(f.lstClients)
                        SelectItem(f.lstClients, "Doe Jane")
                        f.btnOpen.PerformClick()
                        sOpened = f.txtFirstName.Text & " " & f.txtLastName.Text & " " & f.txtCity.Text
                        f.btnPrint.PerformClick()
                        iPrints = tsPrintouts(tStart).Length
                        SelectItem(f.lstClients, "Lee Ann")
                        f.btnOpen.PerformClick()
                        ' Lee Ann is opened first so the delete acts on her. Afterwards the list
                        ' holds only Doe Jane and the first-name box is empty, giving "Doe Jane|".
                        ClickAnsweringYes(f.btnDelete)
                        sAfterDelete = ListText(f.lstClients) & "|" & f.txtFirstName.Text
                    End Sub)

        Assert.Contains("Please enter the last name.", lstInvalid)
        Assert.Equal("Doe Jane,Lee Ann", sList)
        Assert.Equal("Jane Doe Shelbyville", sOpened)
        Assert.True(iPrints > 0, "The client was not printed.")
        Assert.Equal({"Jane|Doe|Shelbyville|jane@example.com"}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT FirstName, LastName, City, Email FROM Clients"))
        Assert.Equal("Doe Jane|", sAfterDelete)
        Assert.Contains("Shelbyville", IO.File.ReadAllText(IO.Path.Combine(sDir, "Contents", "HTML", "Client.htm")))
        Assert.True(IO.File.Exists(IO.Path.Combine(sDir, "Charts", "Jane_Doe_Client.pdf")))
    End Sub

    ' A client made inactive keeps that state, and an active one keeps its, when each is opened and
    ' saved again.
    <Fact>
    Public Sub ClientsKeepTheirActiveStateWhenOpenedAndSaved()
        ' Saves two clients, clears chkChartActive while Ann Lee is on the form, then opens and
        ' saves each client once more.
        Dim sDir As String = tsNewFolder()
        tsRun(sDir, Sub()
                        ElraDor.My.MyProject.Forms.frmWelcome.btnClients.PerformClick()
                        Dim f As frmClients = ElraDor.My.MyProject.Forms.frmClients
                        f.txtFirstName.Text = "Jane" : f.txtLastName.Text = "Doe"
                        f.btnSave.PerformClick()
                        ClickAnsweringYes(f.btnNew)
                        f.txtFirstName.Text = "Ann" : f.txtLastName.Text = "Lee"
                        f.btnSave.PerformClick()
                        ' The box is cleared without another save of Ann. The assertion below
                        ' still expects her row to be False and Jane's True once both have been
                        ' opened and saved.
                        f.chkChartActive.Checked = False
                        SelectItem(f.lstClients, "Doe Jane")
                        f.btnOpen.PerformClick()
                        f.btnSave.PerformClick()
                        SelectItem(f.lstClients, "Lee Ann")
                        f.btnOpen.PerformClick()
                        f.btnSave.PerformClick()
                    End Sub)
        ' Ordered by first name, Ann comes before Jane.
        Assert.Equal({"Ann|False", "Jane|True"}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT FirstName, ChartActive FROM Clients ORDER BY FirstName"))
    End Sub

    <Fact>
    Public Sub HomeScreenOpensScreensGarmentsSiblingsAndSavesInterface()
        ' Checks each home-screen button, the interface toggle with the garment screens it leads
        ' to, and the two sibling programs.
        Dim sDir As String = tsNewFolder()
        ' The sibling programs in the program folder, as small scripts that note their start.
        For Each sExe As String In {"PatternEditor70", "Yardage70"}
            ' Each "exe" is a shell script that writes a .started file next to itself. The file's
            ' existence after the run shows the program launched it.
            IO.File.WriteAllText(IO.Path.Combine(sDir, sExe & ".exe"), "#!/bin/sh" & vbLf & "echo started > """ & IO.Path.Combine(sDir, sExe & ".started") & """" & vbLf)
            ' chmod +x makes the script runnable. WaitForExit makes sure this is done before the
            ' program tries to start it.
            Process.Start("chmod", "+x """ & IO.Path.Combine(sDir, sExe & ".exe") & """").WaitForExit()
        Next
        Dim lstOpened As New List(Of String)
        Dim iBefore As Integer, sInterface As String = "", sClassic As String = "", sDesigner As String = ""
        tsRun(sDir, Sub()
                        Dim w As frmWelcome = ElraDor.My.MyProject.Forms.frmWelcome
                        For Each b As Button In {w.btnMeasurements, w.btnClients, w.btnSettings, w.btnReport, w.btnStyleCatalog, w.btnWildStyles}
                            ' The home screen is brought back before each press, because the
                            ' previous press opened another child form.
                            ShowForm("frmWelcome")
                            b.PerformClick()
                            ' DoEvents lets pending window messages run, so the newly opened child
                            ' is visible before the MDI children are read.
                            Application.DoEvents()
                            lstOpened.Add(ElraDor.My.MyProject.Forms.frmMain.MdiChildren.Last(Function(c) c.Visible AndAlso Not TypeOf c Is frmWelcome).Name)
                        Next
                        w.btnHelp.PerformClick()
                        ' Help is checked through its Visible flag rather than through the MDI
                        ' children.
                        lstOpened.Add(If(ElraDor.My.MyProject.Forms.frmHelp.Visible, "frmHelp", ""))
                        ' The interface switched, then Tops chosen: the garment form or the designer.
                        ShowForm("frmWelcome")
                        w = ElraDor.My.MyProject.Forms.frmWelcome
                        iBefore = udtDefault.InterfaceStyle
                        w.btnInterface.PerformClick()
                        sInterface = w.btnInterface.Text
                        ' A second press is made only if needed, so the interface is Classic when
                        ' Tops is chosen.
                        If sInterface <> "Classic" Then w.btnInterface.PerformClick()
                        w.btnBlouses.PerformClick()
                        Application.DoEvents()
                        sClassic = ElraDor.My.MyProject.Forms.frmMain.MdiChildren.Last(Function(c) c.Visible).Name
                        ShowForm("frmWelcome")
                        w = ElraDor.My.MyProject.Forms.frmWelcome
                        ' From Classic, one more press gives Designer, and in Designer the Dresses
                        ' button opens frmDesigner rather than a garment form.
                        w.btnInterface.PerformClick()
                        w.btnDresses.PerformClick()
                        Application.DoEvents()
                        sDesigner = ElraDor.My.MyProject.Forms.frmMain.MdiChildren.Last(Function(c) c.Visible).Name
                        ShowForm("frmWelcome")
                        w = ElraDor.My.MyProject.Forms.frmWelcome
                        ' The two sibling programs are started last. Their .started files are
                        ' checked after tsRun returns.
                        w.btnPE.PerformClick()
                        w.btnYC.PerformClick()
                    End Sub)
        Assert.Equal({"frmMeasure", "frmClients", "frmSettings", "frmReport", "frmCatalog", "frmWildStyles", "frmHelp"}, lstOpened)
        Assert.Equal(If(iBefore = 0, "Classic", "Designer"), sInterface)
        ' The final toggle left the Designer interface, so the saved value is 0.
        Assert.Equal({"0"}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT InterfaceStyle FROM Settings"))
        Assert.Equal("frmBlouses", sClassic)
        Assert.Equal("frmDesigner", sDesigner)
        ' The scripts run on their own, so the test polls for Yardage's file up to 50 times at 100
        ' ms, about five seconds. PatternEditor70 was started first and is checked without
        ' waiting.
        For i As Integer = 1 To 50
            If IO.File.Exists(IO.Path.Combine(sDir, "Yardage70.started")) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(IO.File.Exists(IO.Path.Combine(sDir, "PatternEditor70.started")), "The Pattern Editor was not started.")
        Assert.True(IO.File.Exists(IO.Path.Combine(sDir, "Yardage70.started")), "Yardage was not started.")
        ' After both programs have been started, the settings rows hold False for both.
        Assert.Equal({"False|False"}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT OpenPE, OpenYC FROM Settings"))
    End Sub

    <Fact>
    Public Sub SettingsSaveRemindersBackupKeyCollectionsAndDeactivate()
        Dim sDir As String = tsNewFolder()
        ' The backup target is a new folder outside sDir, under the system temp path. Guid format
        ' "N" gives 32 hex digits with no dashes, so each run gets its own folder.
        Dim sBackUp As String = IO.Path.Combine(IO.Path.GetTempPath(), "elrador_bk_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(sBackUp)
        Dim sFont As String = "", sLanguage As String = "", sAddedOn As String = ""
        Dim lstReminders As New List(Of String), lstDeleted As New List(Of String)
        tsRun(sDir, Sub()
                        ElraDor.My.MyProject.Forms.frmWelcome.btnSettings.PerformClick()
                        Dim f As frmSettings = ElraDor.My.MyProject.Forms.frmSettings
                        ' Settings: centimetres, the widest line, the second mark style, another font and language.
                        tsClick(f.optUnits1)
                        tsClick(f.optLineWidth3)
                        tsClick(f.optMarks1)
                        ' Picks whichever of the first two fonts is not selected now, so the saved
                        ' font always differs from the one shown when the form opened.
                        f.cboFont.SelectedIndex = If(f.cboFont.SelectedIndex = 0, 1, 0)
                        sFont = f.cboFont.Text
                        f.cmbLanguage.SelectedIndex = f.cmbLanguage.Properties.Items.Count - 1
                        sLanguage = f.cmbLanguage.Text
                        f.btnSave.PerformClick()
                        ' Reminders: a built-in one turned off, a user reminder refused without text, added, saved.
                        f.tabAll.SelectedTabPage = f.tabAll.TabPages(1)
                        f.chkAddNotes.Checked = False
                        f.btnSave.PerformClick()
                        f.tabAll.SelectedTabPage = f.tabAll.TabPages(3)
                        f.cmbReminder1.SelectedIndex = 0
                        tsClick(f.chkOn1)
                        ' Add is pressed before any text is typed, which raises "Please enter
                        ' reminder text." The second press, with "Order zips" typed, adds the
                        ' reminder.
                        f.btnAdd1.PerformClick()
                        f.txtReminder1.Text = "Order zips"
                        f.btnAdd1.PerformClick()
                        f.btnSave.PerformClick()
                        ' Read right after Save: AddNotes False, Reminder1 True and its text,
                        ' which gives "False|True|Order zips".
                        lstReminders.AddRange(tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT AddNotes, Reminder1, RemText1 FROM Config"))
                        ' After the delete (answered Yes) and Save, Reminder1 is False and its
                        ' text is empty, giving "False|".
                        ClickAnsweringYes(f.btnDelete1)
                        f.btnSave.PerformClick()
                        lstDeleted.AddRange(tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT Reminder1, RemText1 FROM Config"))
                        ' Updates: no connection here. The collection update (its button is hidden) is
                        ' refused by the licence server.
                        f.tabAll.SelectedTabPage = f.tabAll.TabPages(2)
                        GetCollections()
                        f.btnSavePK1.PerformClick()
                        tsClick(f.lnkUpdate)
                        ' Back up into a folder chosen in the folder tree.
                        f.tabAll.SelectedTabPage = f.tabAll.TabPages(4)
                        ' Walks the folder tree from "Computer" down to sBackUp one name at a
                        ' time, selecting each node on the way as a user would. The path is split
                        ' on "/", so it is read as a path that starts at the root.
                        Dim nd As TreeNode = f.tvFolders.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Computer")
                        For Each sPart As String In sBackUp.Split("/"c).Where(Function(x) x <> "")
                            ' In a single-line If, every colon-separated statement after Then
                            ' belongs to the If. So the step into the "/" node and its selection
                            ' both happen only on the first part of the path.
                            If nd.Text = "Computer" Then nd = nd.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "/") : f.tvFolders.SelectedNode = nd
                            nd = nd.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = sPart)
                            f.tvFolders.SelectedNode = nd
                        Next
                        f.btnBackUp.PerformClick()
                        ' Deactivation.
                        f.tabAll.SelectedTabPage = f.tabAll.TabPages(5)
                        tsClick(f.optLock1)
                        ClickAnsweringYes(f.btnLock)
                    End Sub)
        ' Expects the saved units, line width and mark style as 1, 2 and 1, together with the font
        ' and language captured while they were chosen.
        Assert.Equal({"1|2|1|" & sFont & "|" & sLanguage}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT Units, LineWidth, PrintMarkStyle, FontName, Language FROM Settings"))
        Assert.Contains("Settings have been saved.", tsShown)
        Assert.Contains("Please enter reminder text.", tsShown)
        Assert.Contains("Reminders have been saved.", tsShown)
        Assert.Equal({"False|True|Order zips"}, lstReminders)
        Assert.Equal({"False|"}, lstDeleted)
        Assert.Contains("An internet connection could not be found to check for updates.", tsShown)
        Assert.Contains("An internet connection is required to access release notes.  Please connect to the internt and try again.", tsShown)
        Assert.Empty(tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT * FROM Licenses"))
        Assert.True(IO.File.Exists(IO.Path.Combine(sBackUp, "Databases", "JALTELIX7Charts.sdf")), "The databases were not backed up.")
        Assert.Contains("Product Key: 1-test", IO.File.ReadAllText(IO.Path.Combine(sDir, "BackUp", "JALTELIX7.txt")))
        Assert.False(IO.File.Exists(IO.Path.Combine(sDir, "JALTELIX7.ini")), "The licence store was not deleted.")
        Assert.Contains("De-activation Code: 1-", IO.File.ReadAllText(IO.Path.Combine(sDir, "Deactivation.txt")))
    End Sub

    ' frmDefaults cannot be made while the DevExpress stand-in's CheckEdit raises CheckedChanged
    ' from its designer values (between BeginInit and EndInit): chkZeroEase's handler then asks for
    ' the form's default instance.
    <Fact>
    Public Sub DefaultsSaveReloadPrintAndFactoryReset()
        ' Opens the defaults from the Classic Tops toolbar, saves two changed values, prints,
        ' reopens with the saved values loaded, and resets to factory values.
        Dim sDir As String = tsNewFolder()
        Dim tStart As DateTime = DateTime.Now.AddSeconds(-1)
        Dim sFactory As String = "", sReloaded As String = "", sAfterReset As String = "", iPrints As Integer
        Dim lstSaved As New List(Of String), lstDesign As New List(Of String)
        tsRun(sDir, Sub()
                        ' From the Classic Tops screen's toolbar, as the user reaches it.
                        Dim w As frmWelcome = ElraDor.My.MyProject.Forms.frmWelcome
                        ' The toggle is pressed only when the caption is not already "Classic", so
                        ' Tops opens frmBlouses.
                        If w.btnInterface.Text <> "Classic" Then w.btnInterface.PerformClick()
                        w.btnBlouses.PerformClick()
                        ElraDor.My.MyProject.Forms.frmBlouses.tbDefaults.PerformClick()
                        Dim f As frmDefaults = ElraDor.My.MyProject.Forms.frmDefaults
                        sFactory = f.cmbChestEase.Text
                        f.cmbChestEase.Text = "3.5"
                        f.cmbSeams.Text = "0.375"
                        ClickAnsweringYes(f.btnSave)
                        ' One save writes two tables: chest ease to FitDefaults and seams to
                        ' Defaults. Both rows are keyed to the sample chart's names and
                        ' GarmentType 2.
                        lstSaved.AddRange(tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT FirstName, LastName, GarmentType, ChestEase FROM FitDefaults"))
                        lstDesign.AddRange(tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT FirstName, LastName, GarmentType, Seams FROM Defaults"))
                        f.btnPrint.PerformClick()
                        iPrints = tsPrintouts(tStart).Length
                        ' The form is closed so the next toolbar press opens it again.
                        f.Close()
                        ' Opened again (the save-style reminder turned off): the saved defaults come back
                        ' (asked, answered Yes).
                        udtReminders.SaveFiles = False
                        udtGlobal.OpenFitDefaultsFlag = True
                        tsAnswer = 2
                        ElraDor.My.MyProject.Forms.frmBlouses.tbDefaults.PerformClick()
                        f = ElraDor.My.MyProject.Forms.frmDefaults
                        sReloaded = f.cmbChestEase.Text & " " & f.cmbSeams.Text
                        f.btnReset.PerformClick()
                        tsAnswer = 0
                        sAfterReset = f.cmbChestEase.Text
                    End Sub)
        Assert.NotEqual("3.5", sFactory)
        Assert.Equal({"Sample|Measurements|2|3.5"}, lstSaved)
        Assert.Equal({"Sample|Measurements|2|0.375"}, lstDesign)
        Assert.True(iPrints > 0, "The defaults were not printed.")
        Assert.Equal("3.5 0.375", sReloaded)
        Assert.Equal(sFactory, sAfterReset)
        Assert.Empty(tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT * FROM FitDefaults"))
        Assert.Empty(tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT * FROM Defaults"))
    End Sub

    ' From the Classic Skirts screen the defaults open on Skirts (code 8) and save for it.
    <Fact>
    Public Sub DefaultsOpenAndSaveForTheSkirts()
        ' Skirts reached from the Classic screen: the garment box shows Skirts, the save writes
        ' GarmentType 8, and tsErrors must stay empty.
        Dim sDir As String = tsNewFolder()
        Dim sGarment As String = ""
        tsRun(sDir, Sub()
                        Dim w As frmWelcome = ElraDor.My.MyProject.Forms.frmWelcome
                        If w.btnInterface.Text <> "Classic" Then w.btnInterface.PerformClick()
                        w.btnSkirts.PerformClick()
                        ElraDor.My.MyProject.Forms.frmSkirts.tbDefaults.PerformClick()
                        Dim f As frmDefaults = ElraDor.My.MyProject.Forms.frmDefaults
                        sGarment = f.cmbGarmentType.Text
                        f.cmbSeams.Text = "0.375"
                        ClickAnsweringYes(f.btnSave)
                    End Sub)
        Assert.Equal("Skirts", sGarment)
        Assert.Equal({"8|0.375"}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT GarmentType, Seams FROM Defaults"))
        Assert.Equal("", tsErrors(sDir))
    End Sub

    <Fact>
    Public Sub AdminModeStaysBehindItsCode()
        Dim sDir As String = tsNewFolder()
        Dim sLocked As String = "", sOpen As String = "", sCm As String = "", sInCm As String = ""
        ' The queue hands out the two codes in order, the first to the "locked" pass and the
        ' second to the "open" pass.
        Dim lstCode As New Queue(Of String)(New String() {"1234", "1961"})
        tsRun(sDir, Sub()
                        Dim m As frmMain = ElraDor.My.MyProject.Forms.frmMain
                        ElraDor.My.MyProject.Forms.frmWelcome.btnMeasurements.PerformClick()
                        Dim f As frmMeasure = ElraDor.My.MyProject.Forms.frmMeasure
                        For Each sState As String In {"locked", "open"}
                            ' The admin code typed into the program's input box.
                            Dim tCode As New Timer With {.Interval = 100}
                            AddHandler tCode.Tick, Sub()
                                                       ' Looks for a visible window whose type is exactly
                                                       ' Form, not a subclass, and that has an
                                                       ' AcceptButton. If there is none yet, the tick
                                                       ' returns and the timer tries again.
                                                       Dim fIn As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso x.AcceptButton IsNot Nothing AndAlso x.GetType() Is GetType(Form))
                                                       If fIn Is Nothing Then Exit Sub
                                                       ' The timer is disposed before the box is filled, so
                                                       ' each pass enters exactly one code.
                                                       tCode.Dispose()
                                                       Dim oBox As Control = fIn
                                                       ' Steps down through the first child that is a
                                                       ' TextBox or holds other controls, until a TextBox
                                                       ' is reached.
                                                       Do Until TypeOf oBox Is TextBox
                                                           oBox = oBox.Controls.Cast(Of Control).FirstOrDefault(Function(c) TypeOf c Is TextBox OrElse c.Controls.Count > 0)
                                                       Loop
                                                       oBox.Text = lstCode.Dequeue()
                                                       ' Pressing the box's accept button closes it and
                                                       ' lets the Admin click continue.
                                                       fIn.AcceptButton.PerformClick()
                                                   End Sub
                            tCode.Start()
                            m.sbAdmin.PerformClick()
                            ' Records release mode, whether the units button shows, and whether
                            ' the defaults bar item is fully shown. The two passes must give
                            ' opposite states.
                            Dim sState2 As String = gbReleaseMode & " " & f.btnUnits.Visible & " " & (m.sbDefaults.Visibility = DevExpress.XtraBars.BarItemVisibility.Always)
                            If sState = "locked" Then sLocked = sState2 Else sOpen = sState2
                        Next
                        ' The admin tools of the chart screen: units and the in/cm conversion.
                        SelectItem(f.lstCharts, "Measurements Sample")
                        f.btnOpen.PerformClick()
                        ' The in/cm conversion turns the sample's 36 and 28 into 91.44 and 71.12.
                        f.btnInCM.PerformClick()
                        sInCm = f.txtChest.Text & " " & f.txtWaist.Text
                        ' The units button switches the list to centimetre charts, of which there
                        ' are none, so the list is empty ("CM:"). The second press switches back.
                        f.btnUnits.PerformClick()
                        sCm = f.btnUnits.Text & ":" & ListText(f.lstCharts)
                        f.btnUnits.PerformClick()
                    End Sub)
        Assert.Equal("True False False", sLocked)
        Assert.Equal("False True True", sOpen)
        Assert.Equal("91.44 71.12", sInCm)
        Assert.Equal("CM:", sCm)
    End Sub

    ' A chart's photo and a client's: each shown, kept in the row and written under Charts\Photos.
    <Fact>
    Public Sub PhotosOfChartAndClient()
        Dim sDir As String = tsNewFolder()
        ' A picture from the program's own Drawings\Images folder is used as the photo.
        Dim sPhoto As String = IO.Path.Combine(sDir, "Drawings", "Images", "Classic Shirt.png")
        Dim bShown As Boolean, bCleared As Boolean, bClientShown As Boolean, bWritten As Boolean
        Dim lstChart As New List(Of String)
        tsRun(sDir, Sub()
                        ElraDor.My.MyProject.Forms.frmWelcome.btnMeasurements.PerformClick()
                        Dim f As frmMeasure = ElraDor.My.MyProject.Forms.frmMeasure
                        f.btnNew.PerformClick()
                        FillChart(f, "Jane", "Doe", "36", "28")
                        f.btnSave.PerformClick()
                        SelectItem(f.lstCharts, "Doe Jane")
                        f.btnOpen.PerformClick()
                        ' The second photo slot, from a file chosen in the open dialog.
                        f.tabMeas.SelectedTabPage = f.tabMeas.TabPages(2)
                        tsAnswerFileDialog(f.CD1, sPhoto)
                        f.btnOpen1.PerformClick()
                        bShown = f.picPhoto2.Image IsNot Nothing
                        f.tabMeas.SelectedTabPage = f.tabMeas.TabPages(0)
                        ' Saved from tab 0. The row keeps Photo1 empty and Photo2 as a
                        ' Last_First_Photo2.png name, and the file is written under Charts\Photos.
                        f.btnSave.PerformClick()
                        lstChart.AddRange(tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT Photo1, Photo2 FROM Charts WHERE LastName = 'Doe'"))
                        bWritten = IO.File.Exists(IO.Path.Combine(sDir, "Charts", "Photos", "Doe_Jane_Photo2.png"))
                        f.tabMeas.SelectedTabPage = f.tabMeas.TabPages(2)
                        ' Clear, answered Yes, removes the photo from the screen.
                        ClickAnsweringYes(f.btnClear1)
                        bCleared = f.picPhoto2.Image Is Nothing
                        ' The client's photo.
                        ShowForm("frmClients")
                        Dim c As frmClients = ElraDor.My.MyProject.Forms.frmClients
                        c.txtFirstName.Text = "Jane" : c.txtLastName.Text = "Doe"
                        tsAnswerFileDialog(c.CD1, sPhoto)
                        c.btnOpenPic.PerformClick()
                        bClientShown = c.picPhoto.Image IsNot Nothing
                        c.btnSave.PerformClick()
                    End Sub)
        Assert.True(bShown, "The chart photo is not shown.")
        Assert.Equal({"|Doe_Jane_Photo2.png"}, lstChart)
        Assert.True(bWritten, "The chart photo is not written.")
        Assert.True(bCleared)
        Assert.True(bClientShown, "The client photo is not shown.")
        Assert.Equal({"Doe_Jane_Photo.png"}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT Photo FROM Clients"))
        Assert.True(IO.File.Exists(IO.Path.Combine(sDir, "Charts", "Photos", "Doe_Jane_Photo.png")), "The client photo is not written.")
    End Sub

    ' The fit defaults saved for the chart change the next draft: frmDefaults' Done opens the Tops
    ' again, drafted with the new chest ease.
    <Fact>
    Public Sub DefaultsChangeTheNextDraft()
        Dim sDir As String = tsNewFolder()
        Dim sDims As String = IO.Path.Combine(sDir, "Contents", "HTML", "Dimensions.htm")
        Dim lstWidth As New List(Of String)
        ' Strips tags, &nbsp; and all whitespace from Dimensions.htm, then reads the number after
        ' "TotalChestWidth:". For example, "<td>Total Chest Width:</td><td> 38</td>" becomes
        ' "TotalChestWidth:38", which gives "38". With no match the result is "".
        Dim fnWidth As Func(Of String) = Function() Text.RegularExpressions.Regex.Match(Text.RegularExpressions.Regex.Replace(IO.File.ReadAllText(sDims), "<[^>]*>|&nbsp;|\s", ""), "TotalChestWidth:([\d.]+)").Groups(1).Value
        tsRun(sDir, Sub()
                        Dim w As frmWelcome = ElraDor.My.MyProject.Forms.frmWelcome
                        If w.btnInterface.Text <> "Classic" Then w.btnInterface.PerformClick()
                        w.btnBlouses.PerformClick()
                        ' The first width is read from the draft made when Tops opened, with the
                        ' factory ease.
                        lstWidth.Add(fnWidth())
                        ElraDor.My.MyProject.Forms.frmBlouses.tbDefaults.PerformClick()
                        Dim f As frmDefaults = ElraDor.My.MyProject.Forms.frmDefaults
                        f.cmbChestEase.Text = "4"
                        ClickAnsweringYes(f.btnSave)
                        ' The dimensions file is deleted before Done, so the second reading can
                        ' only come from the new draft.
                        IO.File.Delete(sDims)
                        f.btnDone.PerformClick()
                        Application.DoEvents()
                        ' Visible is recorded to show that Done reopened Tops.
                        lstWidth.Add(ElraDor.My.MyProject.Forms.frmBlouses.Visible & " " & fnWidth())
                    End Sub)
        ' The sample chart's chest of 36, with the factory ease of 2, then with 4.
        Assert.Equal({"38", "True 40"}, lstWidth)
        Assert.Equal({"4"}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT ChestEase FROM FitDefaults"))
    End Sub

    ' The Dresses' fit defaults save a knee-level shell length, as the factory sets it for a dress:
    ' the saved FinLength is the saved KneeDepth, whole.
    <Fact>
    Public Sub DefaultsSaveADressesShellLengthAtTheKnee()
        Dim sDir As String = tsNewFolder()
        tsRun(sDir, Sub()
                        Dim w As frmWelcome = ElraDor.My.MyProject.Forms.frmWelcome
                        If w.btnInterface.Text <> "Classic" Then w.btnInterface.PerformClick()
                        ' Dresses reached from the Classic screen, whose defaults are saved
                        ' unchanged.
                        w.btnDresses.PerformClick()
                        ElraDor.My.MyProject.Forms.frmDresses.tbDefaults.PerformClick()
                        ClickAnsweringYes(ElraDor.My.MyProject.Forms.frmDefaults.btnSave)
                    End Sub)
        Dim lst As List(Of String) = tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT GarmentType, FinLength, KneeDepth FROM FitDefaults")
        Assert.Equal(1, lst.Count)
        Dim s() As String = lst(0).Split("|"c)
        ' The row's garment code for Dresses is 3.
        Assert.Equal("3", s(0))
        ' CInt rounds to the nearest whole number, with halves going to the even neighbour. So
        ' KneeDepth 23.6 must match a FinLength of 24, and 22.5 a FinLength of 22.
        Assert.Equal(CInt(CDbl(s(2))), CInt(s(1)))
    End Sub

    ' The interface chosen in frmSettings is saved, and the home screen's garments open in it.
    <Fact>
    Public Sub SettingsInterfaceIsSavedAndUsed()
        Dim sDir As String = tsNewFolder()
        Dim sOpened As String = ""
        tsRun(sDir, Sub()
                        ElraDor.My.MyProject.Forms.frmWelcome.btnSettings.PerformClick()
                        Dim f As frmSettings = ElraDor.My.MyProject.Forms.frmSettings
                        ' The interface option is saved from Settings, and then Tops is opened
                        ' from the home screen.
                        tsClick(f.optInterface1)
                        f.btnSave.PerformClick()
                        ShowForm("frmWelcome")
                        ElraDor.My.MyProject.Forms.frmWelcome.btnBlouses.PerformClick()
                        Application.DoEvents()
                        sOpened = ElraDor.My.MyProject.Forms.frmMain.MdiChildren.Last(Function(c) c.Visible).Name
                    End Sub)
        ' The shipped settings hold the Designer interface (0).
        Assert.Equal({"1"}, tsRows(sDir, "JALTELIX7Charts.sdf", "SELECT InterfaceStyle FROM Settings"))
        ' With the saved choice, Tops opens the Classic garment form rather than the designer.
        Assert.Equal("frmBlouses", sOpened)
    End Sub

End Class
