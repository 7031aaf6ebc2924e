' Scales the current CAD selection by the ratio between two lengths the user types in. On load,
' the form takes the global skin and shows inch or centimetre labels based on the global unit
' setting. The Apply handler turns the typed lengths into a uniform factor and scales about the
' centre of the first selected entity through ScaleSelectedBP. It then clears the selection and
' redraws.
Imports DevExpress.XtraEditors
Public Class frmCalcScale
    Dim TMObjectIndex As Integer
    Dim bIsloading As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim srcBtn As SimpleButton
    Dim bReturnVal As Boolean
    Dim dCalcScale As Double

    Private Sub frmCalcScale_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Select Case udtGlobal.SkinName
            Case "Metropolis"
                Me.Height += 40
                Me.Width += 25
        End Select

        Me.TopMost = True

        ' Any iUnits value other than 0 or 1 leaves both unit labels as designed.
        Select Case udtGlobal.iUnits

            '   imperial
            Case 0
                lblCalcScaleUnits0.Text = "ins"
                lblCalcScaleUnits1.Text = "ins"

                '   metric
            Case 1
                lblCalcScaleUnits0.Text = "cms"
                lblCalcScaleUnits1.Text = "cms"

        End Select

    End Sub

    '   Apply Calculated Scale
    Private Sub cmdCalcScaleApply_Click(sender As Object, e As EventArgs) Handles cmdCalcScaleApply.Click
        Dim dOldDimension As Double = 0#
        Dim dNewDimension As Double = 0#
        Dim ptScaleAtPoint As Point2d
        Dim dwEntity As Long
        Dim bRet As Boolean
        Dim lType As Long
        Dim nDirection As Integer = 1

        Try

            '   Calculate old dimension in measurement selected by user in options
            dOldDimension = (CDbl(txtScaleTo.Text) / udtGlobal.dUnits)
            ' Both lengths are divided by the same dUnits, so the final factor depends only on
            ' their ratio. A non-numeric entry makes CDbl throw into the Catch.
            dNewDimension = (CDbl(txtScaleFrom.Text) / udtGlobal.dUnits)
            ' A zero From length would divide by zero below, so nothing is scaled.
            If dNewDimension = 0 Then
                Exit Sub
            End If

            If dNewDimension < dOldDimension Then
                nDirection = 2
            End If

            ' Both branches give To divided by From: From 10 and To 8 give 20 and a factor of 0.8,
            ' while From 8 and To 10 give 25 and a factor of 1.25.
            dCalcScale = Math.Abs((dOldDimension * 100) / dNewDimension - 100)

            Select Case nDirection
                Case 1
                    ptScaleAtPoint.X = (100 - dCalcScale) / 100
                    ptScaleAtPoint.Y = (100 - dCalcScale) / 100

                Case 2
                    ptScaleAtPoint.X = (100 + dCalcScale) / 100
                    ptScaleAtPoint.Y = (100 + dCalcScale) / 100

            End Select

            '   if there is something selected...
            If gActiveCAD.IsAnythingSelected = True Then

                '   Get first selected entity in array (Handle if there is more than one selection)
                bRet = gActiveCAD.FirstSelected(dwEntity)
                lType = gActiveCAD.GetKind(dwEntity)

                '   Assign the center of the first selected item to the center point.
                bRet = gActiveCAD.ComputeCenter(dwEntity, gdpP0.X, gdpP0.Y)

                Call ScaleSelectedBP(gdpP0, ptScaleAtPoint)

                '   deselect all
                bRet = gActiveCAD.DeSelectAll()

                gActiveCAD.RedrawTool()

            End If

            frmMain.lblCmd.Text = ""

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    Private Sub CalcScaleEvent()
    End Sub

End Class
