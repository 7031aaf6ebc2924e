' Stand-in for DevExpress: the measurement units of the office documents (DevExpress.Office).
Namespace DevExpress.Office

    ''' <summary>The unit in which a document's page sizes and margins are read and set.</summary>
    Public Enum DocumentUnit
        Document = 0
        Inch = 1
        Millimeter = 2
        Centimeter = 3
        Point = 4
    End Enum

End Namespace
