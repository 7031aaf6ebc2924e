''' <summary>
''' Edits ten labelled note rows and a general notes box for the current person, reading from and
''' writing back to the shared udtNotes structure. Load fills the rows either from saved custom
''' notes or, when udtGlobal.LabelDefaults is on, from the default labels DNote1–DNote10. Ticking a
''' row's check box enables its label and text box. Add copies the ticked rows into udtNotes, blanks
''' the unticked ones, then refreshes the measurement chart and notes RTF. Clear and the save-labels
''' box edit the same fields and persist through UpdateConfigSettings. bIsLoading keeps Load's own
''' control changes from triggering saves.
''' </summary>
Public Class frmNotes
    ''' <summary>
    ''' True only while Load runs, so chkSaveLabels_CheckedChanged, raised when Load sets
    ''' chkSaveLabels.Checked, does not rewrite LabelDefaults or call UpdateConfigSettings.
    ''' </summary>
    Private bIsLoading As Boolean = False
    Private sMsg As String = ""
    Private iResponse As Integer = 0

    Private chkOn(10) As DevExpress.XtraEditors.CheckEdit
    Private lblNotes(10) As FocusedTextBox.FocusedTextBox
    Private txtNote(10) As FocusedTextBox.FocusedTextBox

    ''' <summary>
    ''' Fills the controls from udtNotes, then sets the save-labels box last, while bIsLoading is
    ''' still True.
    ''' </summary>
    Private Sub frmNotes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        bIsLoading = True
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        gsHelpFlag = Me.Name
        grpNotes.Text = "Notes for " & gsFirstName & " " & gsLastName

        ' With saved notes, a row is ticked when its label or its text is non-empty.
        If udtNotes.CustomNotes = True Then
            lblNote1.Text = udtNotes.Note1
            lblNote2.Text = udtNotes.Note2
            lblNote3.Text = udtNotes.Note3
            lblNote4.Text = udtNotes.Note4
            lblNote5.Text = udtNotes.Note5
            lblNote6.Text = udtNotes.Note6
            lblNote7.Text = udtNotes.Note7
            lblNote8.Text = udtNotes.Note8
            lblNote9.Text = udtNotes.Note9
            lblNote10.Text = udtNotes.Note10
            txtNote1.Text = udtNotes.NoteText1
            txtNote2.Text = udtNotes.NoteText2
            txtNote3.Text = udtNotes.NoteText3
            txtNote4.Text = udtNotes.NoteText4
            txtNote5.Text = udtNotes.NoteText5
            txtNote6.Text = udtNotes.NoteText6
            txtNote7.Text = udtNotes.NoteText7
            txtNote8.Text = udtNotes.NoteText8
            txtNote9.Text = udtNotes.NoteText9
            txtNote10.Text = udtNotes.NoteText10
            txtNotes.Text = udtNotes.GeneralNotes
            ' Setting Checked here raises that row's CheckedChanged handler, which enables its
            ' label and text box. For example, Note3 = "Hem" with an empty NoteText3 still ticks
            ' row 3.
            If udtNotes.Note1 <> "" OrElse udtNotes.NoteText1 <> "" Then chkOn1.Checked = True
            If udtNotes.Note2 <> "" OrElse udtNotes.NoteText2 <> "" Then chkOn2.Checked = True
            If udtNotes.Note3 <> "" OrElse udtNotes.NoteText3 <> "" Then chkOn3.Checked = True
            If udtNotes.Note4 <> "" OrElse udtNotes.NoteText4 <> "" Then chkOn4.Checked = True
            If udtNotes.Note5 <> "" OrElse udtNotes.NoteText5 <> "" Then chkOn5.Checked = True
            If udtNotes.Note6 <> "" OrElse udtNotes.NoteText6 <> "" Then chkOn6.Checked = True
            If udtNotes.Note7 <> "" OrElse udtNotes.NoteText7 <> "" Then chkOn7.Checked = True
            If udtNotes.Note8 <> "" OrElse udtNotes.NoteText8 <> "" Then chkOn8.Checked = True
            If udtNotes.Note9 <> "" OrElse udtNotes.NoteText9 <> "" Then chkOn9.Checked = True
            If udtNotes.Note10 <> "" OrElse udtNotes.NoteText10 <> "" Then chkOn10.Checked = True
        Else
            ' No custom notes are saved, so the note texts are not filled and no row is ticked.
            ' Labels come from the DNote defaults only when LabelDefaults is on.
            If udtGlobal.LabelDefaults = True Then ' use as defaults
                lblNote1.Text = udtNotes.DNote1
                lblNote2.Text = udtNotes.DNote2
                lblNote3.Text = udtNotes.DNote3
                lblNote4.Text = udtNotes.DNote4
                lblNote5.Text = udtNotes.DNote5
                lblNote6.Text = udtNotes.DNote6
                lblNote7.Text = udtNotes.DNote7
                lblNote8.Text = udtNotes.DNote8
                lblNote9.Text = udtNotes.DNote9
                lblNote10.Text = udtNotes.DNote10
            End If
        End If
        ' bIsLoading is still True here, so the CheckedChanged handler this raises returns without
        ' saving anything.
        chkSaveLabels.Checked = udtGlobal.LabelDefaults
        bIsLoading = False
    End Sub

    ''' <summary>
    ''' Asks up to two questions: the first about note texts, and the second about labels, asked
    ''' only when LabelDefaults is on. Config is saved and the chart refreshed whatever the answers
    ''' were.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.ItemClick
        sMsg = "This command cannot be undone.  Clear the notes fields?"
        iResponse = CustomBox(sMsg, 2)
        ' A result of 2 clears every note text on the form and in udtNotes, plus the general notes
        ' in udtNotes, udtMeas and frmMeasure's RTF box, and sets CustomNotes to False. Labels
        ' (Note1–Note10) are left alone by this branch.
        If iResponse = 2 Then ' clear notes
            txtNote1.Text = ""
            txtNote2.Text = ""
            txtNote3.Text = ""
            txtNote4.Text = ""
            txtNote5.Text = ""
            txtNote6.Text = ""
            txtNote7.Text = ""
            txtNote8.Text = ""
            txtNote9.Text = ""
            txtNote10.Text = ""
            udtNotes.NoteText1 = ""
            udtNotes.NoteText2 = ""
            udtNotes.NoteText3 = ""
            udtNotes.NoteText4 = ""
            udtNotes.NoteText5 = ""
            udtNotes.NoteText6 = ""
            udtNotes.NoteText7 = ""
            udtNotes.NoteText8 = ""
            udtNotes.NoteText9 = ""
            udtNotes.NoteText10 = ""
            chkOn1.Checked = False
            chkOn2.Checked = False
            chkOn3.Checked = False
            chkOn4.Checked = False
            chkOn5.Checked = False
            chkOn6.Checked = False
            chkOn7.Checked = False
            chkOn8.Checked = False
            chkOn9.Checked = False
            chkOn10.Checked = False
            txtNotes.Text = ""
            udtNotes.GeneralNotes = ""
            udtNotes.CustomNotes = False
            udtMeas.Notes = ""
            frmMeasure.rtfNotes.Text = ""
        End If
        ' This prompt does not depend on the first answer, so the labels can be cleared even when
        ' the note texts were kept.
        If udtGlobal.LabelDefaults = True Then ' clear labels
            sMsg = "This command cannot be undone.  Clear as default labels?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 2 Then ' clear labels
                ' Clears the labels on screen, the stored labels and the DNote defaults, so the
                ' next Load without custom notes shows blank labels.
                lblNote1.Text = ""
                lblNote2.Text = ""
                lblNote3.Text = ""
                lblNote4.Text = ""
                lblNote5.Text = ""
                lblNote6.Text = ""
                lblNote7.Text = ""
                lblNote8.Text = ""
                lblNote9.Text = ""
                lblNote10.Text = ""
                udtNotes.Note1 = ""
                udtNotes.Note2 = ""
                udtNotes.Note3 = ""
                udtNotes.Note4 = ""
                udtNotes.Note5 = ""
                udtNotes.Note6 = ""
                udtNotes.Note7 = ""
                udtNotes.Note8 = ""
                udtNotes.Note9 = ""
                udtNotes.Note10 = ""
                udtNotes.DNote1 = ""
                udtNotes.DNote2 = ""
                udtNotes.DNote3 = ""
                udtNotes.DNote4 = ""
                udtNotes.DNote5 = ""
                udtNotes.DNote6 = ""
                udtNotes.DNote7 = ""
                udtNotes.DNote8 = ""
                udtNotes.DNote9 = ""
                udtNotes.DNote10 = ""
            Else ' use current settings
                udtNotes.DNote1 = udtNotes.Note1
                udtNotes.DNote2 = udtNotes.Note2
                udtNotes.DNote3 = udtNotes.Note3
                udtNotes.DNote4 = udtNotes.Note4
                udtNotes.DNote5 = udtNotes.Note5
                udtNotes.DNote6 = udtNotes.Note6
                udtNotes.DNote7 = udtNotes.Note7
                udtNotes.DNote8 = udtNotes.Note8
                udtNotes.DNote9 = udtNotes.Note9
                udtNotes.DNote10 = udtNotes.Note10
            End If
        End If
        ' This runs whatever was answered above.
        UpdateConfigSettings()
        UpdateMeasurementChart()
        ' CustomNotes is False when the first prompt was accepted or was already False. In either
        ' case the button on frmMeasure reverts to "Add Notes".
        If udtNotes.CustomNotes = False Then
            frmMeasure.btnNotes.Caption = "Add Notes"
        End If

    End Sub

    ''' <summary>
    ''' Nothing is stored unless at least one row is ticked or the general notes box has text.
    ''' Otherwise a message is shown and the form stays open.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.ItemClick
        Try
            If CheckForCustomNotes() = True Then
                ' The stored rows mirror the check boxes. A ticked row copies both label and text,
                ' and an unticked row is blanked. For example, row 2 unticked with "x" typed in
                ' txtNote2 leaves Note2 and NoteText2 empty.
                If chkOn1.Checked = True Then
                    udtNotes.Note1 = lblNote1.Text
                    udtNotes.NoteText1 = txtNote1.Text
                Else
                    udtNotes.Note1 = ""
                    udtNotes.NoteText1 = ""
                End If
                If chkOn2.Checked = True Then
                    udtNotes.Note2 = lblNote2.Text
                    udtNotes.NoteText2 = txtNote2.Text
                Else
                    udtNotes.Note2 = ""
                    udtNotes.NoteText2 = ""
                End If
                If chkOn3.Checked = True Then
                    udtNotes.Note3 = lblNote3.Text
                    udtNotes.NoteText3 = txtNote3.Text
                Else
                    udtNotes.Note3 = ""
                    udtNotes.NoteText3 = ""
                End If
                If chkOn4.Checked = True Then
                    udtNotes.Note4 = lblNote4.Text
                    udtNotes.NoteText4 = txtNote4.Text
                Else
                    udtNotes.Note4 = ""
                    udtNotes.NoteText4 = ""
                End If
                If chkOn5.Checked = True Then
                    udtNotes.Note5 = lblNote5.Text
                    udtNotes.NoteText5 = txtNote5.Text
                Else
                    udtNotes.Note5 = ""
                    udtNotes.NoteText5 = ""
                End If
                If chkOn6.Checked = True Then
                    udtNotes.Note6 = lblNote6.Text
                    udtNotes.NoteText6 = txtNote6.Text
                Else
                    udtNotes.Note6 = ""
                    udtNotes.NoteText6 = ""
                End If
                If chkOn7.Checked = True Then
                    udtNotes.Note7 = lblNote7.Text
                    udtNotes.NoteText7 = txtNote7.Text
                Else
                    udtNotes.Note7 = ""
                    udtNotes.NoteText7 = ""
                End If
                If chkOn8.Checked = True Then
                    udtNotes.Note8 = lblNote8.Text
                    udtNotes.NoteText8 = txtNote8.Text
                Else
                    udtNotes.Note8 = ""
                    udtNotes.NoteText8 = ""
                End If
                If chkOn9.Checked = True Then
                    udtNotes.Note9 = lblNote9.Text
                    udtNotes.NoteText9 = txtNote9.Text
                Else
                    udtNotes.Note9 = ""
                    udtNotes.NoteText9 = ""
                End If
                If chkOn10.Checked = True Then
                    udtNotes.Note10 = lblNote10.Text
                    udtNotes.NoteText10 = txtNote10.Text
                Else
                    udtNotes.Note10 = ""
                    udtNotes.NoteText10 = ""
                End If
                ' The general notes go both into udtNotes and into udtMeas.Notes.
                udtNotes.GeneralNotes = txtNotes.Text
                udtNotes.CustomNotes = True
                udtMeas.Notes = txtNotes.Text
                ' The chart and RTF updates run only after every udtNotes and udtMeas field above
                ' has been written.
                UpdateMeasurementChart()
                FormatNotesRTF()
                ' The form closes after a successful add. UpdateConfigSettings is not called on
                ' this path.
                Call Me.Dispose()
            Else
                sMsg = "Please enter notes to add or press Cancel to close the Notes screen."
                iResponse = CustomBox(sMsg, 1)
            End If
        Catch Ex As Exception
            ' Any exception is passed to GeneralError along with this method's name, and the form
            ' stays open.
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(currentMethodName, Ex)
        End Try
    End Sub
    Private Sub btnHelp_ItemClick(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show() : frmHelp.BringToFront()
    End Sub
    ''' <summary>
    ''' Closes without writing anything, so edits made since the last Add are discarded.
    ''' </summary>
    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        Call Me.Dispose()
    End Sub
    ''' <summary>
    ''' Runs on user clicks only; the bIsLoading check skips the change Load makes.
    ''' </summary>
    Private Sub chkSaveLabels_CheckedChanged(sender As Object, e As EventArgs) Handles chkSaveLabels.CheckedChanged
        If bIsLoading = False Then ' save in udtNotes structure, if should be saved
            udtGlobal.LabelDefaults = chkSaveLabels.Checked
            If udtGlobal.LabelDefaults = True Then
                ' Only ticked rows update their default, and unticked rows keep their earlier
                ' DNote value. The value copied is the stored udtNotes.NoteN, which Add sets, not
                ' the text currently shown in lblNoteN.
                If chkOn1.Checked = True Then udtNotes.DNote1 = udtNotes.Note1
                If chkOn2.Checked = True Then udtNotes.DNote2 = udtNotes.Note2
                If chkOn3.Checked = True Then udtNotes.DNote3 = udtNotes.Note3
                If chkOn4.Checked = True Then udtNotes.DNote4 = udtNotes.Note4
                If chkOn5.Checked = True Then udtNotes.DNote5 = udtNotes.Note5
                If chkOn6.Checked = True Then udtNotes.DNote6 = udtNotes.Note6
                If chkOn7.Checked = True Then udtNotes.DNote7 = udtNotes.Note7
                If chkOn8.Checked = True Then udtNotes.DNote8 = udtNotes.Note8
                If chkOn9.Checked = True Then udtNotes.DNote9 = udtNotes.Note9
                If chkOn10.Checked = True Then udtNotes.DNote10 = udtNotes.Note10
            End If
            ' Saves config whether the box was turned on or off, so turning it off also persists
            ' LabelDefaults = False.
            UpdateConfigSettings()
        End If
    End Sub
    ''' <summary>
    ''' Returns True when any row is ticked or the general notes are non-empty. Text in an unticked
    ''' row does not count: if only txtNote4 has text and chkOn4 is off, the result is False.
    ''' </summary>
    Private Function CheckForCustomNotes() As Boolean
        Dim bResult As Boolean = False
        If chkOn1.Checked = True Then
            bResult = True
        ElseIf chkOn2.Checked = True Then
            bResult = True
        ElseIf chkOn3.Checked = True Then
            bResult = True
        ElseIf chkOn4.Checked = True Then
            bResult = True
        ElseIf chkOn5.Checked = True Then
            bResult = True
        ElseIf chkOn6.Checked = True Then
            bResult = True
        ElseIf chkOn7.Checked = True Then
            bResult = True
        ElseIf chkOn8.Checked = True Then
            bResult = True
        ElseIf chkOn9.Checked = True Then
            bResult = True
        ElseIf chkOn10.Checked = True Then
            bResult = True
        ElseIf txtNotes.Text <> "" Then
            bResult = True
        End If
        Return bResult
    End Function
    ''' <summary>
    ''' A row's label and text box are enabled exactly while its box is ticked. Focus moves to the
    ''' label on both ticking and unticking. Rows 2–10 repeat this pattern with their own controls.
    ''' </summary>
    Private Sub chkOn1_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn1.CheckedChanged
        lblNote1.Enabled = chkOn1.Checked
        txtNote1.Enabled = chkOn1.Checked
        lblNote1.Focus()
    End Sub

    Private Sub chkOn2_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn2.CheckedChanged
        lblNote2.Enabled = chkOn2.Checked
        txtNote2.Enabled = chkOn2.Checked
        lblNote2.Focus()
    End Sub

    Private Sub chkOn3_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn3.CheckedChanged
        lblNote3.Enabled = chkOn3.Checked
        txtNote3.Enabled = chkOn3.Checked
        lblNote3.Focus()
    End Sub

    Private Sub chkOn4_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn4.CheckedChanged
        lblNote4.Enabled = chkOn4.Checked
        txtNote4.Enabled = chkOn4.Checked
        lblNote4.Focus()
    End Sub

    Private Sub chkOn5_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn5.CheckedChanged
        lblNote5.Enabled = chkOn5.Checked
        txtNote5.Enabled = chkOn5.Checked
        lblNote5.Focus()
    End Sub

    Private Sub chkOn6_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn6.CheckedChanged
        lblNote6.Enabled = chkOn6.Checked
        txtNote6.Enabled = chkOn6.Checked
        lblNote6.Focus()
    End Sub

    Private Sub chkOn7_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn7.CheckedChanged
        lblNote7.Enabled = chkOn7.Checked
        txtNote7.Enabled = chkOn7.Checked
        lblNote7.Focus()
    End Sub

    Private Sub chkOn8_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn8.CheckedChanged
        lblNote8.Enabled = chkOn8.Checked
        txtNote8.Enabled = chkOn8.Checked
        lblNote8.Focus()
    End Sub

    Private Sub chkOn9_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn9.CheckedChanged
        lblNote9.Enabled = chkOn9.Checked
        txtNote9.Enabled = chkOn9.Checked
        lblNote9.Focus()
    End Sub

    ''' <summary>
    ''' Row 10 is the last row; CheckForCustomNotes, btnAdd_Click and chkSaveLabels_CheckedChanged
    ''' all stop at it.
    ''' </summary>
    Private Sub chkOn10_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn10.CheckedChanged
        lblNote10.Enabled = chkOn10.Checked
        txtNote10.Enabled = chkOn10.Checked
        lblNote10.Focus()
    End Sub

End Class
