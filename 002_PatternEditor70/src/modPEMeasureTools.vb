' Measures selected geometry or the gap between two reference points. When udtGlobal.iUnits is 1,
' results are multiplied by udtGlobal.dUnits; 0 leaves them unscaled.
Option Strict Off

Imports CADENGINE

Module modPEMeasureTools
    ' Measure x,y distance
    Friend Sub MeasureXYDistance()
        Dim dX, dY As Double

        ' The horizontal and vertical separations of gdpP0 and gdpP1 are absolute values; any
        ' other iUnits leaves both at zero.
        Select Case udtGlobal.iUnits
            Case 0
                dX = Math.Abs(gdpP0.X - gdpP1.X)
                dY = Math.Abs(gdpP0.Y - gdpP1.Y)
            Case 1
                dX = Math.Abs((gdpP0.X - gdpP1.X) * udtGlobal.dUnits)
                dY = Math.Abs((gdpP0.Y - gdpP1.Y) * udtGlobal.dUnits)
        End Select
    End Sub

    Dim dEntitiesLength As Double
    ''' <summary>
    ''' Sums EntityLength over every selected entity, resetting the module total first, then rounds
    ''' to 2 decimals. For example, lengths 3.5 and 2.25 with dUnits 2 return 11.5. Any other iUnits
    ''' value, or an exception, returns 0.
    ''' </summary>
    Friend Function GetEntityLength() As Double
        Dim bSuccess As Boolean
        Dim lEntityHandle As Long
        Dim dLength As Double

        Try
            dEntitiesLength = 0
            bSuccess = gActiveCAD.First(lEntityHandle)
            bSuccess = gActiveCAD.FirstSelected(lEntityHandle)
            While bSuccess
                'start adding up entity lengths here
                gActiveCAD.EntityLength(lEntityHandle, dLength)
                dEntitiesLength = dEntitiesLength + dLength
                bSuccess = gActiveCAD.NextSelected(lEntityHandle)
            End While
            Select Case udtGlobal.iUnits
                Case 0
                    GetEntityLength = Math.Round(dEntitiesLength, 2)
                Case 1
                    GetEntityLength = Math.Round(dEntitiesLength * udtGlobal.dUnits, 2)
            End Select
        Catch excep As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, excep)
        End Try
    End Function

End Module
