' Styles a topmost window of letter buttons with the skin named in udtGlobal, enlarges it for one
' skin, and disposes of it when Done is clicked.
Partial Public Class frmAlphabet
    Inherits DevExpress.XtraEditors.XtraForm

#Region " FormEvents"
    Private Sub frmAlphabet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        TopMost = True
        ' Only the Metropolis skin adds size, 40 pixels taller and 25 wider; every other skin
        ' keeps the designed dimensions.
        Select Case udtGlobal.SkinName
            Case "Metropolis"
                Height += 40
                Width += 25
        End Select
    End Sub

#End Region

#Region " Alphabet PT Form"
    Private Sub btnA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnA.Click, btnZ.Click, btnY.Click, btnX.Click, btnW.Click, btnV.Click, btnU.Click, btnT.Click, btnS.Click, btnR.Click, btnQ.Click, btnP.Click, btnO.Click, btnN.Click, btnM.Click, btnL.Click, btnK.Click, btnJ.Click, btnI.Click, btnH.Click, btnG.Click, btnF.Click, btnE.Click, btnD.Click, btnC.Click, btnB.Click

    End Sub


    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        ' Disposing removes the window and frees its controls, so this instance cannot be shown
        ' again.
        Me.Dispose()
    End Sub

#End Region

End Class
