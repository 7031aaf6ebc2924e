''' <summary>
''' Fills in the hover hints of the main form's toolbar buttons by assigning each button's Hint
''' property a text. SetMenuState is the entry point and at present only calls SetToolTips, so
''' setting the menu state amounts to refreshing the hints. A handful of hints are fixed English
''' strings, while the rest are read from the project's string resources, so their wording comes
''' from the resource file rather than from this code.
''' </summary>
Module modPEMenuItems

    ''' <summary>
    ''' Has no effect besides SetToolTips, so calling either routine leaves the buttons in the same
    ''' state.
    ''' </summary>
    Friend Sub SetMenuState()
        SetToolTips()
    End Sub

#Region "TOOL TIPS"

    ''' <summary>
    ''' Only assigns properties on frmMain's buttons, so it can run again at any time; each run
    ''' overwrites every hint it sets with the current text.
    ''' </summary>
    Friend Sub SetToolTips()
        ' These first five hints are literal strings and stay the same whatever resource culture
        ' is loaded; every hint after them comes from My.Resources and follows the resource file.
        frmMain.btnEscape.Hint = "Escape Key"
        frmMain.btnSpace.Hint = "Repeat Previous Command"
        frmMain.btnPan.Hint = "Pan"
        frmMain.btnEnter.Hint = "Enter Key"
        frmMain.btnSelect.Hint = "Select Multiple Objects"
        ' Each strNNNNN property returns the resource string of that name, and the numbers do not
        ' follow the button order, so to change a hint find the id on that button's own line and
        ' edit that resource entry.
        frmMain.btnNew.Hint = My.Resources.str11000
        frmMain.btnOpen.Hint = My.Resources.str11001
        frmMain.btnMerge.Hint = My.Resources.str11002
        frmMain.btnSave.Hint = My.Resources.str11005
        frmMain.btnSaveAs.Hint = My.Resources.str11006
        frmMain.btnPrint.Hint = My.Resources.str11007
        frmMain.btnReprint.Hint = My.Resources.str11151
        frmMain.btnExit.Hint = My.Resources.str11008
        frmMain.btnUndo.Hint = My.Resources.str11070
        frmMain.btnSelectAll.Hint = My.Resources.str11072
        frmMain.btnColorSelect.Hint = My.Resources.str11120
        frmMain.btnSelectCrossing.Hint = My.Resources.str11138
        frmMain.btnUnits.Hint = My.Resources.str11141
        frmMain.btnLine.Hint = My.Resources.str11009
        frmMain.btnArc.Hint = My.Resources.str11010
        frmMain.btnCircle.Hint = My.Resources.str11011
        frmMain.btnRectangle.Hint = My.Resources.str11012
        frmMain.btnText.Hint = My.Resources.str11015
        frmMain.btnContinuousCurve.Hint = My.Resources.str11130
        frmMain.btnCurve.Hint = My.Resources.str11131
        frmMain.btnPoint.Hint = My.Resources.str11150
        frmMain.btnSpec.Hint = My.Resources.str11128
        frmMain.btnContLine.Hint = My.Resources.str11145
        frmMain.btnShowSloper.Hint = My.Resources.str11146
        frmMain.btnAlign.Hint = My.Resources.str11113
        frmMain.btnScissors.Hint = My.Resources.str11023
        frmMain.btnCopy.Hint = My.Resources.str11025
        frmMain.btnCopyRadial.Hint = My.Resources.str11125
        frmMain.btnFlipH.Hint = My.Resources.str11079
        frmMain.btnFlipV.Hint = My.Resources.str11080
        frmMain.btnLocatePt.Hint = My.Resources.str11026
        frmMain.btnLocateMid.Hint = My.Resources.str11114
        frmMain.btnIntersect.Hint = My.Resources.str11052
        frmMain.btnMirror.Hint = My.Resources.str11027
        frmMain.btnMovePoint.Hint = My.Resources.str11028
        frmMain.btnOffset.Hint = My.Resources.str11094
        frmMain.btnRotate.Hint = My.Resources.str11029
        frmMain.btnRotateAngle.Hint = My.Resources.str11105
        frmMain.btnRotateUnits.Hint = My.Resources.str11116
        frmMain.btnScale.Hint = My.Resources.str11030
        frmMain.btnSegment.Hint = My.Resources.str11112
        frmMain.btnSquareLine.Hint = My.Resources.str11115
        frmMain.btnTrueDart.Hint = My.Resources.str11118
        frmMain.btnTruePleat.Hint = My.Resources.str11119
        frmMain.btnMoveDart.Hint = My.Resources.str11051
        frmMain.btnDartTransfer.Hint = My.Resources.str11111
        frmMain.btnSlashSpread.Hint = My.Resources.str11109
        frmMain.btnSlashPivot.Hint = My.Resources.str11110
        frmMain.btnPlaceSymbol.Hint = My.Resources.str11126
        frmMain.btnZoomAll.Hint = My.Resources.str11037
        frmMain.btnZoomWindow.Hint = My.Resources.str11038
        frmMain.btnZoomIn.Hint = My.Resources.str11121
        frmMain.btnZoomOut.Hint = My.Resources.str11122
        frmMain.btnZoomSelected.Hint = My.Resources.str11123
        frmMain.btnZoomPrevious.Hint = My.Resources.str11124
        frmMain.btnMeasure.Hint = My.Resources.str11046
        frmMain.btnMeasureAngle.Hint = My.Resources.str11086
        frmMain.btnTapeMeasure.Hint = My.Resources.str11047
        frmMain.btnConstPt.Hint = My.Resources.str11055
        frmMain.btnObjectInfo.Hint = My.Resources.str11057
        frmMain.btnDecimalChart.Hint = My.Resources.str11060
        frmMain.btnCalculator.Hint = My.Resources.str11056
        frmMain.btnChange.Hint = My.Resources.str11058
        frmMain.btnGroup.Hint = My.Resources.str11117
        frmMain.btnUngroup.Hint = My.Resources.str11081
        frmMain.btnCalculator.Hint = My.Resources.str11143
        frmMain.btnHelp.Hint = My.Resources.str11064
    End Sub

#End Region


End Module
