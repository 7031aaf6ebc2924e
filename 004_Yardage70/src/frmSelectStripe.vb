' Lets the user pick a stored stripe by name and previews it on this form's CAD control. Each
' selection stores the name in udtStripe, loads that record and draws it; both closing buttons
' return gActiveCAD to the main form's CAD1 before disposing.
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports System.Reflection

Public Class frmSelectStripe
#Region "Variables"
    ''' <summary>
    ''' Suppresses selection handling while the list fills; the Finally block clears it even if
    ''' loading fails.
    ''' </summary>
    Dim bIsLoading As Boolean = True
#End Region

#Region "Form methods"

    Private Sub frmSelectStripe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            LoadSelectStripesListBox()


            ' ReDim without Preserve discards old values, leaving 11 slots (indexes 0 to 10) in
            ' each of these arrays.
            ReDim udtStripe.WidthColor(10)
            ReDim udtStripe.LengthColor(10)
            ReDim udtStripe.StripeLength(10)
            ReDim udtStripe.StripeWidth(10)

            lstStripes.SelectedIndex = -1
            ' Previews draw on this form's CAD control until a closing button restores the main
            ' form's.
            gActiveCAD = CAD1


        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.ItemClick
        gActiveCAD = frmYardageMain.CAD1
        Dispose()
    End Sub

    Private Sub lstStripes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstStripes.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If

        udtStripe.StripePlaidName = CStr(lstStripes.SelectedItem)

        LoadStripesRecord()
        ShowStripePlaid()
        btnSelect.Enabled = True
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.ItemClick
        gActiveCAD = frmYardageMain.CAD1
        frmYardageMain.btnShowStripes.Enabled = True
        frmYardageMain.btnShowStripes.Enabled = True
        Dispose()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
        Exit Sub
    End Sub
#End Region
End Class
