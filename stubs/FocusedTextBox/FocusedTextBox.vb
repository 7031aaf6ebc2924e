' Stands in for FocusedTextBox.FocusedTextBox, the outside text box control that the input panels
' and measurement screens are built on: a TextBox that filters and replaces the characters typed
' into it, colours itself while it has the focus and moves on with the Enter key.
Namespace FocusedTextBox

    Public Class FocusedTextBox
        Inherits TextBox

        Private mcolBack As Color

        ''' <summary>Only letters and spaces can be typed.</summary>
        Public Property CharacterOnly As Boolean
        ''' <summary>Only a number can be typed: digits, a decimal point or comma, a minus sign.</summary>
        Public Property NumericOnly As Boolean
        ''' <summary>The Enter key moves the focus to the next control.</summary>
        Public Property EnterKey As Boolean
        ''' <summary>The back colour while the box has the focus.</summary>
        Public Property EnterFocusColor As Color = Color.Empty
        Public Property Mandatory As Boolean
        Public Property MandatoryColor As Color = Color.Empty
        Public Property ReplaceChar As Boolean
        ''' <summary>A typed apostrophe becomes a grave accent, so the text can go into SQL.</summary>
        Public Property ReplaceApostrophe As Boolean
        ''' <summary>The whole text is selected when the box gets the focus.</summary>
        Public Property SelectAllText As Boolean
        ''' <summary>A typed decimal point becomes a comma, for cultures with a decimal comma.</summary>
        Public Property ReplacePeriod As Boolean

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled Then Return
            Dim chKey As Char = e.KeyChar
            If chKey = ControlChars.Cr AndAlso EnterKey Then
                e.Handled = True
                Dim frm As Form = FindForm()
                If frm IsNot Nothing Then frm.SelectNextControl(Me, True, True, True, True)
            ElseIf Char.IsControl(chKey) Then
                Return
            ElseIf NumericOnly AndAlso Not (Char.IsDigit(chKey) OrElse ".,-".IndexOf(chKey) >= 0) Then
                e.Handled = True
            ElseIf CharacterOnly AndAlso Not (Char.IsLetter(chKey) OrElse chKey = " "c) Then
                e.Handled = True
            ElseIf ReplaceApostrophe AndAlso chKey = "'"c Then
                e.Handled = True
                SelectedText = "`"
            ElseIf ReplacePeriod AndAlso chKey = "."c Then
                e.Handled = True
                SelectedText = ","
            End If
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            mcolBack = BackColor
            If Not EnterFocusColor.IsEmpty Then BackColor = EnterFocusColor
            If SelectAllText Then SelectAll()
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            If Not EnterFocusColor.IsEmpty Then BackColor = mcolBack
            MyBase.OnLeave(e)
        End Sub

    End Class

End Namespace
