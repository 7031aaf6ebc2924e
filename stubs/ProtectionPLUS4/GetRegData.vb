' Stands in for com.softwarekey.Client.Compatibility.ProtectionPLUS4.GetRegData, the licence
' library's call to the licence server's registration web form. The stand-in always refuses: it
' contacts no address, CallWebForm returns False and UserDefinedString5 stays empty.
Namespace com.softwarekey.Client.Compatibility.ProtectionPLUS4

    Public Class GetRegData

        ''' <summary>The address of the server's web form; it is never contacted.</summary>
        Public Sub New(ByVal sFormAddress As String)
        End Sub

        Public Property LicenseID As Integer
        Public Property Password As String = ""

        ''' <summary>The collections that the server lists for the licence: none.</summary>
        Public ReadOnly Property UserDefinedString5 As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>Asks the licence server; the stand-in's server refuses every request.</summary>
        Public Function CallWebForm() As Boolean
            Return False
        End Function

    End Class

End Namespace
