Namespace My

Partial Class MyApplication
    ''' <summary>
    ''' Raised before the main form is made, so the edition values are in udtGlobal when it loads;
    ''' they change only where JALTELIX7.ini sits in gsSystemPath, while the skin is set on every
    ''' start.
    ''' </summary>
    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        'Determine which program is installed
        If System.IO.File.Exists(gsSystemPath & "\JALTELIX7.ini") Then
            udtGlobal.ProgramTitle = "PatternMaster Knits v7"
            udtGlobal.Program = "JALTELIX7"
            udtGlobal.ProgramFlag = 5
        End If
        udtGlobal.SkinName = "Metropolis"

    End Sub

End Class

End Namespace
