''' <summary>
''' Resets the stripe arrays held in udtStripe and fills four module-level control arrays with
''' frmStripes' ten length text boxes, ten width text boxes and two sets of ten colour combo boxes.
''' After this, code can reach a stripe's controls by index instead of by control name.
''' </summary>
Module modYCControlArrays
    Friend Sub LoadControlArrays()
        Dim i As Integer

        '*****************************************************
        'This sub will load Index based Control Arrays
        '*****************************************************

        ReDim udtStripe.WidthColor(10)
        ReDim udtStripe.LengthColor(10)
        ReDim udtStripe.StripeLength(10)
        ReDim udtStripe.StripeWidth(10)

        ' Index i is bound to the control whose name ends in i, e.g. txtStripeLength(3) is
        ' frmStripes.txtLength3; the same rule holds for the width and colour arrays, all taken
        ' from frmStripes' default instance.
        txtStripeLength(0) = frmStripes.txtLength0
        txtStripeLength(1) = frmStripes.txtLength1
        txtStripeLength(2) = frmStripes.txtLength2
        txtStripeLength(3) = frmStripes.txtLength3
        txtStripeLength(4) = frmStripes.txtLength4
        txtStripeLength(5) = frmStripes.txtLength5
        txtStripeLength(6) = frmStripes.txtLength6
        txtStripeLength(7) = frmStripes.txtLength7
        txtStripeLength(8) = frmStripes.txtLength8
        txtStripeLength(9) = frmStripes.txtLength9

        txtStripeWidth(0) = frmStripes.txtWidth0
        txtStripeWidth(1) = frmStripes.txtWidth1
        txtStripeWidth(2) = frmStripes.txtWidth2
        txtStripeWidth(3) = frmStripes.txtWidth3
        txtStripeWidth(4) = frmStripes.txtWidth4
        txtStripeWidth(5) = frmStripes.txtWidth5
        txtStripeWidth(6) = frmStripes.txtWidth6
        txtStripeWidth(7) = frmStripes.txtWidth7
        txtStripeWidth(8) = frmStripes.txtWidth8
        txtStripeWidth(9) = frmStripes.txtWidth9

        cboWidthColor(0) = frmStripes.cboWidth0
        cboWidthColor(1) = frmStripes.cboWidth1
        cboWidthColor(2) = frmStripes.cboWidth2
        cboWidthColor(3) = frmStripes.cboWidth3
        cboWidthColor(4) = frmStripes.cboWidth4
        cboWidthColor(5) = frmStripes.cboWidth5
        cboWidthColor(6) = frmStripes.cboWidth6
        cboWidthColor(7) = frmStripes.cboWidth7
        cboWidthColor(8) = frmStripes.cboWidth8
        cboWidthColor(9) = frmStripes.cboWidth9

        cboLengthColor(0) = frmStripes.cboLength0
        cboLengthColor(1) = frmStripes.cboLength1
        cboLengthColor(2) = frmStripes.cboLength2
        cboLengthColor(3) = frmStripes.cboLength3
        cboLengthColor(4) = frmStripes.cboLength4
        cboLengthColor(5) = frmStripes.cboLength5
        cboLengthColor(6) = frmStripes.cboLength6
        cboLengthColor(7) = frmStripes.cboLength7
        cboLengthColor(8) = frmStripes.cboLength8
        cboLengthColor(9) = frmStripes.cboLength9

    End Sub

End Module
