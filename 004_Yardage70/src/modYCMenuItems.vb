''' <summary>
''' Turns the main form's copy, flip and rotate buttons on or off together, depending on whether a
''' pattern or piece can be acted on.
''' </summary>
Module modYCMenuItems

#Region "Toolbar Toolbox"
    ''' <summary>
    ''' Every button gets the same value, so the four never differ in state after a call.
    ''' </summary>
    Friend Sub EnableToolbox(ByVal bEnabled As Boolean)

        'Functions related to the pattern or piece being displayed
        frmYardageMain.btnCopy.Enabled = bEnabled
        frmYardageMain.btnFlipH.Enabled = bEnabled
        frmYardageMain.btnFlipV.Enabled = bEnabled
        frmYardageMain.btnRotate.Enabled = bEnabled

        'Toolbar Toolbox
        frmYardageMain.btnCopy.Enabled = bEnabled
        frmYardageMain.btnFlipH.Enabled = bEnabled
        frmYardageMain.btnFlipV.Enabled = bEnabled
        frmYardageMain.btnRotate.Enabled = bEnabled

    End Sub
#End Region

End Module
