' Stand-in for DevExpress: paper sizes (DevExpress.Drawing.Printing).
Namespace DevExpress.Drawing.Printing

    ''' <summary>Standard paper sizes, numbered as System.Drawing.Printing.PaperKind.</summary>
    Public Enum DXPaperKind
        Custom = 0
        Letter = 1
        Legal = 5
        Executive = 7
        A3 = 8
        A4 = 9
        A5 = 11
    End Enum

    Friend Module modPaper

        ''' <summary>Portrait width and height of a paper kind in points (1/72 inch).</summary>
        Friend Function PaperSizePoints(kind As DXPaperKind) As SizeF
            Select Case kind
                Case DXPaperKind.Legal : Return New SizeF(612, 1008)
                Case DXPaperKind.Executive : Return New SizeF(522, 756)
                Case DXPaperKind.A3 : Return New SizeF(841.89F, 1190.55F)
                Case DXPaperKind.A4 : Return New SizeF(595.28F, 841.89F)
                Case DXPaperKind.A5 : Return New SizeF(419.53F, 595.28F)
                Case Else : Return New SizeF(612, 792)
            End Select
        End Function

    End Module

End Namespace
