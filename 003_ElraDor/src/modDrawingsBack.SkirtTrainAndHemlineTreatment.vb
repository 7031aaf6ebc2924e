Partial Module modDrawingsBack

    ''' <summary>
    ''' Places the back-view symbols in a fixed order: waist finish, train, swimsuit lower side,
    ''' waistline, then train pleats or gathers. Each group is its own Select, so one style can
    ''' receive several symbols. A value that no Case names places nothing for that group, and the
    ''' other groups still run.
    ''' </summary>
    Friend Sub GetSkirtTrainBackDrawing(ByRef iLength As Integer)

        ' Skirts take their waist finish and train here. Every other garment type, swimsuits
        ' included, goes to the dress branch.
        If giGarmentType = GarmentType.Skirt Then 'if in skirts
            ' Every call in this method passes the same point dpP0, so the groups differ only in
            ' the symbol name they hand over. LWaist is read for skirts alone, so a dress with a
            ' zipper waist gets no waist symbol from this method.
            Select Case udtStyle.LWaist
                ' The four zipper kinds share one symbol, so the back view shows a decorative
                ' zipper and a plain one alike. To give one kind its own drawing, move it into a
                ' Case of its own.
                Case LWaistType.Zipper, LWaistType.ZipperDown, LWaistType.ZipperDecorative, LWaistType.ZipperOpening
                    SymbolName = "ZipperWaist"
                    ' SymbolName is not declared in this method and is overwritten before every
                    ' call. Each assignment has to stay directly above the call that uses it, or
                    ' the call would receive the name set for the previous symbol.
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case LWaistType.Facing
                    SymbolName = "FacingWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' ElasticBoth and ElasticGathered give the same pair of symbols. No other waist
                ' case places more than one symbol.
                Case LWaistType.ElasticBoth, LWaistType.ElasticGathered
                    SymbolName = "ElasticWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Elastic waists get two symbols, the elastic waist and then its gathers.
                    SymbolName = "ElasticGathers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case LWaistType.WaistbandCurved
                    SymbolName = "CurvedWaistband"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Other waist types get no waist symbol on the back view.
                Case Else
            End Select
            ' The train text comes from udtStyleText.TrainStyle. That is a different field from
            ' the numeric udtStyle.TrainStyle tested in the waistline group below, so the two can
            ' disagree, and each group follows only its own field.
            Select Case udtStyleText.TrainStyle
                ' TrainHemline is not read in this case, so a hemline setting has no effect on
                ' godet trains.
                Case "Godet" 'if godets, draw only the godets
                    ' For example, a skirt with TrainStyle "Godet" and TrainHemline "Oval" places
                    ' only TrainGodetLong. The same symbol is the fallback for dress godet trains,
                    ' so changing it changes both garment kinds.
                    SymbolName = "TrainGodetLong"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Any TrainStyle text other than "Godet" falls through to the hemline check, so
                ' TrainHemline alone decides the train symbol, whatever else TrainStyle says.
                Case Else
                    ' For skirts the hemline alone picks the symbol. WaistFit and ULength are not
                    ' consulted, and only the fitted train set is used.
                    Select Case udtStyleText.TrainHemline
                        ' The hemline is matched by its stored text, so these literals must stay
                        ' in step with whatever writes TrainHemline. A spelling that matches none
                        ' of them falls to the empty Case Else.
                        Case "Straight"
                            ' For example, a skirt with TrainHemline "Straight" places
                            ' FittedStraightTrain. A fitted dress whose ULength is neither
                            ' dropped-shoulder nor empire gets the same symbol, so an edit to that
                            ' symbol shows in both.
                            SymbolName = "FittedStraightTrain"  'train for fittedstyle skirts
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Oval"
                            SymbolName = "FittedOvalTrain"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Pointed"
                            SymbolName = "FittedPointedTrain"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' A skirt hemline other than these three places no train, because
                        ' TrainStyle is not "Godet" on this path and nothing else here places one.
                        Case Else
                    End Select
            End Select
        Else ' dresses
            ' Dresses vary the train by bodice. Dropped-shoulder and empire bodices have their own
            ' symbols, and every other ULength uses the general one.
            Select Case udtStyleText.TrainStyle
                ' Dress godet trains are picked by bodice alone. Every ULength ends in one of
                ' three symbols, so a dress godet train always places exactly one symbol.
                Case "Godet"
                    ' Godet trains on dresses ignore WaistFit and TrainHemline.
                    Select Case udtStyle.ULength
                        ' For example, a dropped-shoulder dress with TrainStyle "Godet" places
                        ' DropTrainGodet, even when TrainHemline names a hemline.
                        Case UpperWaistType.ShirtDroppedShoulder
                            SymbolName = "DropTrainGodet" 'train for SHIRTDROPPEDSHOULDERS
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case UpperWaistType.EmpireWaistEmpire
                            SymbolName = "EmpireTrainGodet" 'train for EMPIRE shirts
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Every ULength other than the two above lands here and shares the skirt's
                        ' TrainGodetLong symbol.
                        Case Else
                            SymbolName = "TrainGodetLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Non-godet dress trains are chosen in three levels: hemline text, then WaistFit,
                ' then ULength. For example, hemline "Oval", WaistFit SemiFitted and ULength
                ' EmpireWaistEmpire give SemiFittedEmpireOvalTrain.
                Case Else
                    Select Case udtStyleText.TrainHemline
                        Case "Straight"
                            ' Dropped-shoulder symbols are the same for all three fits. Only
                            ' empire and other bodices vary with WaistFit, and a WaistFit outside
                            ' the three named fits places no train.
                            Select Case udtStyle.WaistFit
                                ' Within each fit, ULength picks the dropped-shoulder, empire or
                                ' general symbol. The Case Else means that once the fit matches,
                                ' exactly one of them is placed.
                                Case FitType.Fitted
                                    Select Case udtStyle.ULength
                                        Case UpperWaistType.ShirtDroppedShoulder
                                            ' This name appears in all three fit branches, so
                                            ' renaming the dropped-shoulder straight train means
                                            ' changing it in each of them.
                                            SymbolName = "DropStraightTrain" 'train for SHIRTDROPPEDSHOULDERS
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case UpperWaistType.EmpireWaistEmpire
                                            SymbolName = "FittedEmpireStraightTrain" 'train for EMPIRE Fitted
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            ' This is the same symbol as the skirt straight train
                                            ' above, so skirts and fitted dresses with a general
                                            ' bodice share one drawing.
                                            SymbolName = "FittedStraightTrain" 'train for fittedstyle dresses
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' For example, a semi-fitted dress with a general bodice and
                                ' hemline "Straight" ends here and places SemiFittedStraightTrain.
                                Case FitType.SemiFitted
                                    Select Case udtStyle.ULength
                                        Case UpperWaistType.ShirtDroppedShoulder
                                            SymbolName = "DropStraightTrain" 'train for SHIRTDROPPEDSHOULDERS
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case UpperWaistType.EmpireWaistEmpire
                                            SymbolName = "SemiFittedEmpireStraightTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SemiFittedStraightTrain" 'train for semifittedstyle dresses
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case FitType.Unfitted
                                    Select Case udtStyle.ULength
                                        Case UpperWaistType.ShirtDroppedShoulder
                                            SymbolName = "DropStraightTrain" 'train for SHIRTDROPPEDSHOULDERS
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case UpperWaistType.EmpireWaistEmpire
                                            ' For example, an unfitted empire dress with a
                                            ' straight hemline places UnfittedEmpireStraightTrain.
                                            SymbolName = "UnfittedEmpireStraightTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "UnfittedStraightTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Same fit and bodice rules as the straight train above.
                        Case "Oval"
                            ' Only the hemline word changes from the straight block, and the fit
                            ' and bodice selection is copied unchanged. A change to those rules
                            ' has to be made in all three hemline blocks.
                            Select Case udtStyle.WaistFit
                                Case FitType.Fitted
                                    Select Case udtStyle.ULength
                                        Case UpperWaistType.ShirtDroppedShoulder
                                            ' For example, a fitted dropped-shoulder dress with
                                            ' hemline "Oval" places DropOvalTrain, and it would
                                            ' place the same symbol under either of the other two
                                            ' fits.
                                            SymbolName = "DropOvalTrain" 'train for SHIRTDROPPEDSHOULDERS
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case UpperWaistType.EmpireWaistEmpire
                                            SymbolName = "FittedEmpireOvalTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FittedOvalTrain" 'train for fittedstyle dresses
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case FitType.SemiFitted
                                    Select Case udtStyle.ULength
                                        Case UpperWaistType.ShirtDroppedShoulder
                                            SymbolName = "DropOvalTrain" 'train for SHIRTDROPPEDSHOULDERS
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case UpperWaistType.EmpireWaistEmpire
                                            SymbolName = "SemiFittedEmpireOvalTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SemiFittedOvalTrail" 'train for semifittedstyle dresses
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case FitType.Unfitted
                                    Select Case udtStyle.ULength
                                        Case UpperWaistType.ShirtDroppedShoulder
                                            SymbolName = "DropOvalTrain" 'train for SHIRTDROPPEDSHOULDERS
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case UpperWaistType.EmpireWaistEmpire
                                            ' For example, an unfitted empire dress with hemline
                                            ' "Oval" places UnfittedEmpireOvalTrain.
                                            SymbolName = "UnfittedEmpireOvalTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "UnfittedOvalTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Same fit and bodice rules as the straight train above.
                        Case "Pointed"
                            Select Case udtStyle.WaistFit
                                Case FitType.Fitted
                                    Select Case udtStyle.ULength
                                        Case UpperWaistType.ShirtDroppedShoulder
                                            SymbolName = "DropPointedTrain" 'train for SHIRTDROPPEDSHOULDERS
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case UpperWaistType.EmpireWaistEmpire
                                            SymbolName = "FittedEmpirePointedTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FittedPointedTrain" 'train for fittedstyle dresses
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case FitType.SemiFitted
                                    Select Case udtStyle.ULength
                                        Case UpperWaistType.ShirtDroppedShoulder
                                            SymbolName = "DropPointedTrain" 'train for SHIRTDROPPEDSHOULDERS
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case UpperWaistType.EmpireWaistEmpire
                                            SymbolName = "SemiFittedEmpirePointedTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            ' For example, a semi-fitted dress with a general
                                            ' bodice and hemline "Pointed" reaches this Case Else
                                            ' under SemiFitted and places SemiFittedPointedTrain.
                                            SymbolName = "SemiFittedPointedTrain" 'train for semifittedstyle dresses
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case FitType.Unfitted
                                    Select Case udtStyle.ULength
                                        Case UpperWaistType.ShirtDroppedShoulder
                                            SymbolName = "DropPointedTrain" 'train for SHIRTDROPPEDSHOULDERS
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case UpperWaistType.EmpireWaistEmpire
                                            SymbolName = "UnfittedEmpirePointedTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "UnfittedPointedTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Any other hemline text places no train.
                        Case Else
                    End Select
            End Select
        End If

        ' Lower sides are drawn only for swimsuits with a dropped-shoulder bodice. Every other
        ' combination places nothing here.
        Select Case giGarmentType
            ' A swimsuit is not a skirt, so it has already gone through the dress branch above. It
            ' may therefore carry a train symbol as well as the lower side placed here.
            Case GarmentType.Swimsuit
                Select Case udtStyle.ULength
                    Case UpperWaistType.ShirtDroppedShoulder
                        ' This fit Select has no Case Else, so a dropped-shoulder swimsuit whose
                        ' WaistFit is none of the three named fits places no lower side.
                        Select Case udtStyle.WaistFit
                            Case FitType.Fitted
                                ' For example, a swimsuit with ULength ShirtDroppedShoulder and
                                ' WaistFit Unfitted places UnfittedLowerSide. Only the fit word
                                ' changes across the three names.
                                SymbolName = "FittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case FitType.SemiFitted
                                SymbolName = "SemiFittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case FitType.Unfitted
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                End Select
            Case Else
        End Select
        ' TrainStyle, giGarmentType and ULength are compared by numeric code here, not by enum
        ' member, so these numbers have to stay in step with the underlying values. And evaluates
        ' both sides; neither side has side effects.
        If udtStyle.TrainStyle = 2 And giGarmentType = gtTop Then
            ' Both conditions must hold. Any other TrainStyle code or garment type skips the whole
            ' waistline group and goes on to the pleats and gathers below.
            Select Case udtStyle.ULength
                ' ULength codes 0, 1 and 2 share the plain waistline symbols and 3 picks the
                ' Empire ones. Any other code places no waistline.
                Case 0, 1, 2
                    ' This fit Select has no Case Else, so for these ULength codes a WaistFit
                    ' outside the three named fits places no waistline.
                    Select Case udtStyle.WaistFit
                        Case FitType.Fitted
                            SymbolName = "FittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case FitType.SemiFitted
                            SymbolName = "SemiFittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case FitType.Unfitted
                            SymbolName = "UnfittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' For example, ULength code 3 with WaistFit SemiFitted places
                ' EmpireSemiFittedWaistline, while code 1 with the same fit places
                ' SemiFittedWaistline.
                Case 3
                    Select Case udtStyle.WaistFit
                        Case FitType.Fitted
                            SymbolName = "EmpireFittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case FitType.SemiFitted
                            SymbolName = "EmpireSemiFittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case FitType.Unfitted
                            SymbolName = "EmpireUnfittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        End If
        ' Runs for skirts and dresses alike, after the train, so pleats or gathers are placed in
        ' addition to the train symbol chosen above.
        Select Case udtStyleText.TrainWaist
            Case "Pleated"
                ' ULength is read here even for skirts, whose train branch ignores it. A skirt
                ' with ULength ShirtDroppedShoulder therefore gets DropTrainPleats beside its
                ' fitted train symbol.
                Select Case udtStyle.ULength
                    Case UpperWaistType.ShirtDroppedShoulder
                        SymbolName = "DropTrainPleats" 'train for SHIRTDROPPEDSHOULDERS
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case UpperWaistType.EmpireWaistEmpire
                        SymbolName = "EmpireTrainPleats"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        ' Every bodice other than dropped-shoulder and empire shares this symbol.
                        ' This is the same three-way split used for dress godet trains.
                        SymbolName = "TrainPleats"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' For example, an empire dress with TrainWaist "Gathered" places EmpireTrainGathers
            ' after its train. Gathers use the same bodice split as pleats.
            Case "Gathered"
                Select Case udtStyle.ULength
                    Case UpperWaistType.ShirtDroppedShoulder
                        SymbolName = "DropTrainGathers" 'train for SHIRTDROPPEDSHOULDERS
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case UpperWaistType.EmpireWaistEmpire
                        SymbolName = "EmpireTrainGathers"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        ' The general gathers symbol is TrainWaistGathers, not TrainGathers, so
                        ' its name does not follow the pattern of the pleats names.
                        SymbolName = "TrainWaistGathers"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case Else
        End Select
    End Sub
    
    ''' <summary>
    ''' Places the back-view hemline treatment named in HemlineTreatment, varied by hemline sweep
    ''' and length class. Only Straight, Flared and Tapered sweeps are handled, and any other sweep
    ''' places nothing.
    ''' </summary>
    Friend Sub GetHemlineTreatmentBackDrawing()

        ' Must run before the selects below. It fills the module-level iLength, which picks the
        ' Long (3), Knee (2) or Short (any other value) symbol for every treatment. The other four
        ' fields are filled here too, but only iLength is read in this method.
        Call GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)


        ' The treatment is matched by its stored text. Most branches then choose by HemlineSweep
        ' and after that by iLength, but flared godets choose by WaistFit before length. Every
        ' symbol again goes to dpP0.
        Select Case udtStyleText.HemlineTreatment
            Case "Ruffle"
                ' Gathered styling on either the lower part or the peplum switches to the gathered
                ' ruffle set. Only Straight and Flared sweeps have gathered symbols, so a Tapered
                ' sweep here places no ruffle.
                If udtStyleText.LStyle = "Gathered" Or udtStyleText.PeplumStyle = "Gathered" Then
                    ' The Or evaluates both sides, and either "Gathered" value is enough. For
                    ' example, LStyle "Gathered" with HemlineSweep Flared and iLength 2 places
                    ' FlaredGatheredRuffleKnee, and PeplumStyle "Gathered" alone gives the same
                    ' result.
                    Select Case udtStyle.HemlineSweep
                        Case SkirtType.Straight
                            ' 3 gives Long and 2 gives Knee. Everything else, including 0 and
                            ' values above 3, gives Short.
                            Select Case iLength
                                ' Only a length of 3 reaches the Long symbol. The same 3, 2 and
                                ' other split decides the length in every treatment below.
                                Case 3
                                    SymbolName = "StraightGatheredRuffleLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightGatheredRuffleKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightGatheredRuffleShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Flared gathered ruffles use the same length split. For example, iLength
                        ' 3 places FlaredGatheredRuffleLong and iLength 1 places
                        ' FlaredGatheredRuffleShort.
                        Case SkirtType.Flared
                            Select Case iLength
                                Case 3
                                    SymbolName = "FlaredGatheredRuffleLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredGatheredRuffleKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "FlaredGatheredRuffleShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Else
                    ' Non-gathered ruffles do have a tapered set, so a tapered sweep draws a
                    ' ruffle only when neither LStyle nor PeplumStyle is "Gathered". For example,
                    ' Tapered with iLength 3 places TaperedRuffleLong.
                    Select Case udtStyle.HemlineSweep
                        Case SkirtType.Straight
                            Select Case iLength
                                Case 3
                                    SymbolName = "StraightRuffleLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightRuffleKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' Any length value besides 2 and 3 reaches this Short symbol,
                                ' including negative values and values above 3.
                                Case Else
                                    SymbolName = "StraightRuffleShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case SkirtType.Flared
                            Select Case iLength
                                Case 3
                                    SymbolName = "FlaredRuffleLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredRuffleKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "FlaredRuffleShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case SkirtType.Tapered
                            Select Case iLength
                                Case 3
                                    SymbolName = "TaperedRuffleLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "TaperedRuffleKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "TaperedRuffleShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' Flounces have no gathered variant. LStyle and PeplumStyle are not read here.
            Case "Flounce"
                ' For example, a Flounce with HemlineSweep Straight and iLength 1 places
                ' StraightFlounceShort, since 1 matches neither 3 nor 2.
                Select Case udtStyle.HemlineSweep
                    Case SkirtType.Straight
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightFlounceLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightFlounceKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightFlounceShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case SkirtType.Flared
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredFlounceLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredFlounceKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredFlounceShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' A tapered flounce is drawn whatever LStyle or PeplumStyle holds, because
                    ' this treatment has no gathered path to send it down.
                    Case SkirtType.Tapered
                        Select Case iLength
                            Case 3
                                SymbolName = "TaperedFlounceLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TaperedFlounceKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TaperedFlounceShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Each godet case places two symbols, the godet and then the hem body. Long and knee
            ' lengths ignore WaistFit, and only the short length picks a fit-specific godet.
            Case "Godets"
                Select Case udtStyle.HemlineSweep
                    Case SkirtType.Straight
                        ' For example, HemlineSweep Straight with iLength 3 places
                        ' GodetStraightLong and then StraightLongHem. The godet is always placed
                        ' before its hem body.
                        Select Case iLength
                            Case 3
                                SymbolName = "GodetStraightLong" 'godet for hemlength
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' The hem body name depends only on sweep and length, so it is the
                                ' same for every fit. Only the godet before it can vary.
                                SymbolName = "StraightLongHem" 'body
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "GodetStraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKneeHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' A WaistFit with no case here places no godet, but the short hem
                                ' body after this Select is still placed.
                                Select Case udtStyle.WaistFit
                                    Case FitType.Fitted
                                        ' For example, Fitted with a short length places
                                        ' GodetStraightFittedShort here and StraightShortHem after
                                        ' the Select.
                                        SymbolName = "GodetStraightFittedShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case FitType.SemiFitted
                                        SymbolName = "GodetStraightSemiFittedShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case FitType.Unfitted
                                        SymbolName = "GodetStraightUnFittedShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' This assignment sits after the fit Select, not inside it. That
                                ' is why the short hem body is placed even when no fit case
                                ' matched.
                                SymbolName = "StraightShortHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Here the fit Select wraps the length Select. A WaistFit outside the three
                    ' named fits therefore places nothing at all for a flared sweep, not even the
                    ' hem body that the straight and tapered sweeps still place.
                    Case SkirtType.Flared
                        ' Fit is selected before length here. The long and knee symbols are the
                        ' same for all three fits, and only the short godet differs.
                        Select Case udtStyle.WaistFit
                            ' For example, Fitted with iLength 1 places GodetFlaredFittedShort and
                            ' FlaredShortHem. With iLength 3 it places GodetFlaredLong and
                            ' FlaredLongHem, the same pair the other two fits give.
                            Case FitType.Fitted
                                Select Case iLength
                                    Case 3
                                        SymbolName = "GodetFlaredLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "GodetFlaredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "GodetFlaredFittedShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case FitType.SemiFitted
                                Select Case iLength
                                    Case 3
                                        SymbolName = "GodetFlaredLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "GodetFlaredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "GodetFlaredSemiFittedShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case FitType.Unfitted
                                Select Case iLength
                                    Case 3
                                        SymbolName = "GodetFlaredLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "GodetFlaredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "GodetFlaredUnFittedShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Same layout as the straight sweep: fit matters only for the short godet, and
                    ' the short hem body is placed whatever the fit.
                    Case SkirtType.Tapered
                        ' Tapered godets follow the straight layout: length is chosen first, and
                        ' fit is consulted only on the short path.
                        Select Case iLength
                            Case 3
                                SymbolName = "GodetTaperedLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLongHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "GodetTaperedKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedKneeHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' WaistFit is matched on codes 1, 2 and 3 here. Any other code
                                ' places no godet, but the short hem body below is still placed.
                                Select Case udtStyle.WaistFit
                                    ' For example, WaistFit code 2 with a short length places
                                    ' GodetTaperedSemiFittedShort and then TaperedShortHem.
                                    Case 1
                                        SymbolName = "GodetTaperedFittedShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "GodetTaperedSemiFittedShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "GodetTaperedUnFittedShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' This is placed after the code Select, so it appears even when
                                ' the WaistFit code matched no case.
                                SymbolName = "TaperedShortHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Handkerchief hems place one symbol per sweep and length, with no separate hem body.
            Case "Handkerchief"
                ' For example, HemlineSweep Flared with iLength 2 places FlaredHandKnee alone.
                ' LStyle and WaistFit are not read for this treatment.
                Select Case udtStyle.HemlineSweep
                    Case SkirtType.Straight
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightHandLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightHandKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightHandShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case SkirtType.Flared
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredHandLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredHandKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredHandShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case SkirtType.Tapered
                        Select Case iLength
                            Case 3
                                SymbolName = "TaperedHandLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TaperedHandKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TaperedHandShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Ribbing reads only HemlineSweep and iLength. For example, Tapered with iLength 2
            ' places TaperedRibbingKnee.
            Case "Ribbing"
                Select Case udtStyle.HemlineSweep
                    Case SkirtType.Straight
                        ' Same length rule as the other treatments, written as If/ElseIf: 3 Long,
                        ' 2 Knee, anything else Short.
                        If iLength = 3 Then
                            SymbolName = "StraightRibbingLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf iLength = 2 Then
                            SymbolName = "StraightRibbingKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "StraightRibbingShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case SkirtType.Flared
                        If iLength = 3 Then
                            SymbolName = "FlaredRibbingLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf iLength = 2 Then
                            SymbolName = "FlaredRibbingKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FlaredRibbingShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case SkirtType.Tapered
                        If iLength = 3 Then
                            SymbolName = "TaperedRibbingLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf iLength = 2 Then
                            SymbolName = "TaperedRibbingKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "TaperedRibbingShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            ' Band reads only HemlineSweep and iLength, as ribbing and handkerchief do. For
            ' example, Flared with iLength 3 places SkirtBandFlaredLong.
            Case "Band"
                Select Case udtStyle.HemlineSweep
                    ' Straight bands use the SkirtBand names with no sweep word, unlike the Flared
                    ' and Tapered sets.
                    Case SkirtType.Straight
                        Select Case iLength
                            Case 3
                                SymbolName = "SkirtBandLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SkirtBandKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' For example, a straight sweep with iLength 0 falls to this Case Else
                            ' and places SkirtBandShort.
                            Case Else
                                SymbolName = "SkirtBandShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case SkirtType.Flared
                        Select Case iLength
                            Case 3
                                SymbolName = "SkirtBandFlaredLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SkirtBandFlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SkirtBandFlaredShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case SkirtType.Tapered
                        Select Case iLength
                            Case 3
                                SymbolName = "SkirtBandTaperedLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SkirtBandTaperedKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SkirtBandTaperedShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Any other treatment text places no hemline symbol.
            Case Else
        End Select
    End Sub
End Module
