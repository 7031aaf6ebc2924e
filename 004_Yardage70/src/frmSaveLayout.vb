' Lets the user save the current layout under a name, choosing from or adding to the layout files
' found in the Layouts folder under gsSystemPath. Load fills the list, clears the selection, and
' only then clears bIsLoading, so the selection handler ignores changes made during setup. Save
' checks the name, asks before replacing an existing .lyt file, stores the name in udtLayout,
' disposes the form, writes through SaveCADFile and may open the style-name dialog.
Imports System.IO
Imports DevExpress.XtraEditors

Public Class frmSaveLayout
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim bIsLoading As Boolean = True

    Private Sub frmSaveLayout_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        LoadExistingLayouts()

        ' If this raises SelectedIndexChanged, the handler exits because bIsLoading is still True,
        ' so it never reads a SelectedItem of Nothing.
        Me.lstStyles.SelectedIndex = -1

        Me.txtLayoutName.Focus()

        bIsLoading = False
    End Sub

    Friend Sub LoadExistingLayouts()
        Dim sPath As String = gsSystemPath & "\Layouts"
        Dim sItem As String = ""
        Dim iPos As Integer = 0
        Dim iClip As Integer = 0

        Try
            ' If the folder is missing, GetFiles throws before Clear runs, so the list keeps its
            ' earlier items and the error goes to GeneralError.
            Dim filePaths As String() = Directory.GetFiles(sPath)

            Me.lstStyles.Items.Clear()

            For Each filePath As String In filePaths

                Dim fi As New FileInfo(filePath)
                Dim sItemName As String = fi.Name

                ' Files that fail IsFileExtensionValid are skipped and never listed.
                If IsFileExtensionValid(fi.Name) = True Then
                    sItem = sItemName

                    ' The name is cut at the last dot, so "Main.v2.lyt" is listed as "Main.v2".
                    iPos = InStrRev(sItem, ".")
                    ' For "Main.v2.lyt", InStrRev returns 8 and iClip is 7, so Mid keeps the first
                    ' 7 characters.
                    iClip = CInt(iPos - 1)

                    sItem = Mid(sItem, 1, CInt(iClip))

                    Me.lstStyles.Items.Add(sItem)
                    filePath = Nothing
                End If
            Next filePath
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.ItemClick
        Dim sPath As String = gsSystemPath & "\Layouts\"
        Dim sExt As String = "lyt"
        Dim sSaveFile As String = ""

        Try
            '*** check for empty layout name
            If Me.txtLayoutName.Text = "" Then
                sMsg = "Please enter a layout name or select an existing layout from the list."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            '*** check for same-name layout
            sSaveFile = sPath & Me.txtLayoutName.Text & "." & sExt

            If File.Exists(sSaveFile) = True Then
                sMsg = "A layout with this name already exists.  Replace existing layout?"
                iResponse = CustomBox(sMsg, 2)
                ' A response of 1 cancels the save, and any other response replaces the file.
                If iResponse = 1 Then Exit Sub
            End If

            ' LayoutName is set only after the overwrite prompt is accepted.
            udtLayout.LayoutName = Me.txtLayoutName.Text

            ' The form is disposed before saving, so the steps below use only udtLayout.LayoutName
            ' and sPath, not the form's controls.
            Me.Dispose()
            '*** save layout to file
            sExt = "lyt"
            SaveCADFile(udtLayout.LayoutName, sPath)

            '*** save new layout name to style record
            sMsg = "Save layout to a style record?"
            iResponse = CustomBox(sMsg, 2)
            ' Only a response of 2 opens frmStyleName.
            If iResponse = 2 Then My.Forms.frmStyleName.ShowDialog()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.ItemClick
        ' Cancel leaves udtLayout unchanged.
        Me.Dispose()
    End Sub

    Private Sub lstStyles_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstStyles.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        ' Copying the picked name into the text box makes Save target that existing file, which
        ' triggers the replace prompt.
        Me.txtLayoutName.Text = Me.lstStyles.SelectedItem.ToString
    End Sub

    Private Sub btnHelp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHelp.ItemClick
        My.Forms.frmHelp.Show()
        ' BringToFront raises the help form even if it was already open behind other windows.
        My.Forms.frmHelp.BringToFront()
    End Sub
End Class
