''' <summary>
''' Adjusts the shared designer settings in udtSetting after a style option changes, reading the
''' current choices in udtStyle, udtStyleText and giGarmentType together with values from udtMeas,
''' udtDefault and the global neck lengths. Each routine writes one or two related fields. Some
''' overwrite them outright, some only pull values back into an allowed range, and some cases leave
''' the setting as it was. None of the routines calls another. Every routine except
''' ChangeDesignerCollarBand catches its exceptions and passes them to GeneralError with its own
''' name instead of raising them to the caller.
''' </summary>
Module modChangeDesignerSettings

    Friend Sub ChangeDesignerFrontNeckDepth()
        Try

            ' Codes 4 and 7 have no body, so they keep the current depth. Only codes not listed
            ' fall through to the style-name test.
            Select Case udtStyle.FNeckline
                'Short Bateau
                'Cowl
                Case 24, 25
                    'V-front
                    udtSetting.FNeckDepth = 1
                    'Round 
                    'Square
                    'Surplice
                Case 1, 30, 31, 37, 60
                    udtSetting.FNeckDepth = udtDefault.FNeckDepth
                    'Scooped
                Case 22
                    udtSetting.FNeckDepth = 0
                    'Narrow V
                    'Wide V
                    'Winged Collar
                Case 11, 12, 34
                    ' The depth follows the measurement, so a Cf of 14 gives a depth of 12.
                    udtSetting.FNeckDepth = udtMeas.Cf - 2
                    'One Shoulder
                    'Twisted Nk
                Case 4, 7
                    'Strapless Top
                    'Strapless Dress
                    'Bandeau
                Case Else
                    Select Case udtStyleText.UStyle
                        Case "Sundress"
                            udtSetting.FNeckDepth = 0
                        Case Else
                            udtSetting.FNeckDepth = 5.0#
                    End Select
            End Select

        Catch ex As Exception
            ' The routine's name is taken at run time, so this catch block reads the same in every
            ' routine.
            Dim ProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    Friend Sub ChangeDesignerBackNeckDepth()
        Try

            ' Code 4 keeps the current back depth. Every code not listed resets it to 5.
            Select Case udtStyle.BNeckline
                'Short Bateau
                'Squared Off
                'V back square 5-6 wide 3 deep
                'Widen Yoke 
                'Bustline
                Case 1, 10, 11, 17, 43
                    udtSetting.BNeckDepth = udtDefault.BNeckDepth
                Case 16
                    udtSetting.BNeckDepth = 3
                    'Round        
                Case 4
                    'Scooped      
                Case Else
                    udtSetting.BNeckDepth = 5
            End Select

        Catch ex As Exception
            Dim ProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    Friend Sub ChangeDesignerCollarBand()
        ' This routine has no Try block, so an error here, such as CInt overflowing, reaches the
        ' caller.
        Dim iResult As Integer = 0

        Select Case udtStyle.CollarStyle
            Case 10, 16, 17
                ' CInt rounds the sum. For example, neck lengths of 6.2 and 8.1 give 15.3 + 1,
                ' which rounds to 15. The neck lengths must already be current before this runs.
                iResult = CInt(gdBNeckLength + gdFNeckLength + 1)

                ' Width is kept only from that minimum up to 12; otherwise it resets to 10, or to
                ' the minimum when that is larger.
                If udtSetting.CollarBandWidth < iResult Or udtSetting.CollarBandWidth > 12 Then
                    ' When the minimum is above 12, no width can pass the check above, so the
                    ' width always becomes the minimum. With a minimum of 15, a width of 12 is
                    ' reset to 15.
                    udtSetting.CollarBandWidth = Math.Max(10, iResult)
                End If
                If udtSetting.CollarBandHeight < 10 Then udtSetting.CollarBandHeight = 14
            Case Else
                ' For other collar styles, the width and height are only capped. A width of 2 or
                ' less and a height of 1 or less stay as they are.
                If udtSetting.CollarBandWidth > 2 Then udtSetting.CollarBandWidth = 1
                If udtSetting.CollarBandHeight > 1 Then udtSetting.CollarBandHeight = 0.5
        End Select

    End Sub
    Friend Sub ChangeDesignerCollarWidth()
        Try
            ' This neckline code takes priority over the collar style: the width is forced and
            ' Exit Sub skips the second Select.
            Select Case udtStyle.FNeckline
                Case 31 '        Wide V
                    udtSetting.CollarWidth = 1
                    Exit Sub
            End Select
            Select Case udtStyle.CollarStyle
                Case 19, 20     'New
                    ' For these styles, widths from 4 to 12 are kept and anything else becomes 6.
                    If udtSetting.CollarWidth < 4 Or udtSetting.CollarWidth > 12 Then udtSetting.CollarWidth = 6
                Case Else
                    If udtSetting.CollarWidth > 5 Then udtSetting.CollarWidth = 2
            End Select

        Catch ex As Exception
            Dim ProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    Friend Sub ChangeDesignerFinishedLength(ByVal iLength As Integer)
        Try
            ' Any value other than 1 or 2 leaves FinLength unchanged. Case 1 only fills a zero
            ' length, using HipDepth rounded by CInt.
            Select Case iLength
                Case 1 'Shorter Lengths
                    'set to default if 0
                    If udtSetting.FinLength = 0 Then udtSetting.FinLength = CInt(udtSetting.HipDepth)
                Case 2 'Longer Lengths
                    'Not really used in any templates
                    'set to shortest length
                    udtSetting.FinLength = 0
            End Select

        Catch ex As Exception
            Dim ProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    Friend Sub ChangeDesignerBlouseLength()
        Try
            Select Case giGarmentType
                Case gtDress, gtSkirt      'Skirt
                    udtSetting.FinLength = udtDefault.SkirtKneeLen
                Case Else
                    udtSetting.FinLength = udtDefault.SheathShortLen
            End Select

        Catch ex As Exception
            Dim ProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    Friend Sub ChangeDesignerSleeveSettings()
        Try

            ' Hem and length are always set as a pair. Options outside 1 to 4 leave both
            ' unchanged.
            Select Case udtStyle.SleeveLenOption
                Case 1      'Short
                    udtSetting.SleeveHemCir = udtDefault.SleeveShortHem
                    udtSetting.SleeveLength = udtDefault.SleeveShortLen
                Case 2      'Elbow
                    udtSetting.SleeveHemCir = udtDefault.SleeveElbowHem
                    udtSetting.SleeveLength = udtDefault.SleeveElbowLen
                Case 3      '3/4
                    udtSetting.SleeveHemCir = udtDefault.SleeveThreeQtrHem
                    udtSetting.SleeveLength = udtDefault.SleeveThreeQtrLen
                Case 4      'Long
                    udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
            End Select

        Catch ex As Exception
            Dim ProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub

End Module
