''' <summary>
''' Codes of the collection styles that the cut lists compare with udtStyle. The values are the
''' ones stored in the style records: 0 stands for none.
''' </summary>
Friend Class clsMarker

    Friend Enum eClosure
        None = 0
        Button_and_Buttonhole = 1
        Zipper_Right = 2
        Button = 3
        No_Closure = 4
        Future_Opening = 5
    End Enum

    Friend Enum eTrainStyle
        None = 0
        Attached_Train = 1
        Detachable_Bustle = 2
    End Enum

    Friend Enum iInBoxNo
        None = 0
        Inset_Points_On_Crotch_Line = 1
        Inset_Points_Off_Crotch_Line = 2
    End Enum

End Class
