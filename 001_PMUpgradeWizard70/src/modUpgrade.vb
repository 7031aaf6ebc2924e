Module modUpgrade
	Private sMsg As String = "'"
    Private iResponse As Integer = 0
	
	Friend Sub BeginUpgrade()


        Try

            '  This routine updates all PM 7.0 new or changed fields used by the PM 7.0 engine.
            '  The update of these field values must take place before the import of the styles
            '  as some of the values are needed by the import routines.

            FieldUpdate()

            ' Set up ProgressBar to show percent complete.
            frmUpgrade.ProgressBar1.Properties.Step = 1
            frmUpgrade.ProgressBar1.Properties.PercentView = True
            ' Maximum must equal the number of PerformStep calls below (five stages). If a stage
            ' is added or removed without changing this, the bar will not reach 100% or will stop
            ' early.
            frmUpgrade.ProgressBar1.Properties.Maximum = 5
            frmUpgrade.ProgressBar1.Properties.Minimum = 0

            'Load the PM Measurements
            '------------------------
            LoadPMMeasurementRecords()
            frmUpgrade.ProgressBar1.PerformStep()
            frmUpgrade.ProgressBar1.Update()

            'Load the PM Client Info
            '-----------------------
            LoadClientRecords()
            frmUpgrade.ProgressBar1.PerformStep()
            frmUpgrade.ProgressBar1.Update()

            'Load Each Style Record
            '----------------------
            UpgradeStyles()
            frmUpgrade.ProgressBar1.PerformStep()
            frmUpgrade.ProgressBar1.Update()

            ' Runs after UpgradeStyles, in the same order as the progress steps.
            UpgradeDefaults()
            frmUpgrade.ProgressBar1.PerformStep()
            frmUpgrade.ProgressBar1.Update()

            CopyPatternFiles()
            frmUpgrade.ProgressBar1.PerformStep()
            frmUpgrade.ProgressBar1.Update()

            sMsg = "Upgrade from PatternMaster " & udtGlobal.iVersionFrom & " to PatternMaster v7 has been completed."
            iResponse = CustomBox(sMsg, 1)

            frmUpgrade.ProgressBar1.Visible = False
            ' Set only when every stage returns without throwing. CopyPatternFiles handles its own
            ' errors, so a failed folder copy still lets this become True.
            udtGlobal.Upgraded = True   'Indicate that the db is ready to use.

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Any exception from a stage skips the remaining stages and leaves Upgraded unset.
            Call GeneralError(sProcName, ex)

        End Try

    End Sub
	
	Friend Sub UpgradeDefaults()
		
		'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
		'  This routine upgrades the PM fit and block defaults.
		'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
		
		Select Case udtGlobal.ProgramFlag
				
			Case 1  'Block Defaults
				' From version 6, every product uses the same PMB6 design and fit loaders. Only
				' version 5 has a separate loader for each product. Any other version or flag
				' loads no defaults.
				Select Case giProgramVersion
					Case 6
						Call LoadPMB6DesignDefaultsRecord()
						Call LoadPMB6FitDefaultsRecord()
					Case 5
						Call LoadPMB5DefaultsRecord()
				End Select
				
			Case 2  'Coat Defaults
				Select Case giProgramVersion
					Case 6
						Call LoadPMB6DesignDefaultsRecord()
						Call LoadPMB6FitDefaultsRecord()
					Case 5
						Call LoadPMC5DefaultsRecord()
				End Select
				
			Case 5   'JALTELIX defaults
				Select Case giProgramVersion
					Case 6
						Call LoadPMB6DesignDefaultsRecord()
						Call LoadPMB6FitDefaultsRecord()
					Case 5
						Call LoadJALTELIX5DefaultsRecord()
				End Select
				
			Case 3  'PMT Defaults
				Select Case giProgramVersion
					Case 6
						Call LoadPMB6DesignDefaultsRecord()
						Call LoadPMB6FitDefaultsRecord()
					Case 5
						Call LoadPMT5DefaultsRecord()
				End Select
				
			Case 4  'PMV Defaults
				Select Case giProgramVersion
					Case 6
						Call LoadPMB6DesignDefaultsRecord()
						Call LoadPMB6FitDefaultsRecord()
					Case 5
						Call LoadPMV5DefaultsRecord()
				End Select
		End Select
		
	End Sub
	
	Friend Sub UpgradeStyles()
		
		'++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
		'  This routine updates all the old PatternMaster 6 style records
		'  to their PatternMaster 7 equivalent records.
		'++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
		
		Select Case giProgramVersion
			' Only the version 6 path loads layout records. The version 5 paths never call
			' LoadLayoutsRecord.
			Case 6
				Call LoadStyleRecord()
				Call LoadStyleSettings()
				Call LoadStyleSettings2()
				Call LoadStyleText()
				Call LoadLayoutsRecord()
				Exit Sub
				
			Case 5
                Select Case udtGlobal.ProgramFlag

                    Case 1
                        ' PMB has no Settings2 load for version 5, unlike the other products.
                        Call LoadPMB5StyleRecord()
                        Call LoadPMB5StyleSettings()
                        Call LoadPMB5StyleText()

                    Case 2
                        Call LoadPMC5StyleRecord()
                        Call LoadPMC5StyleSettings()
                        Call LoadPMC5StyleSettings2()
                        Call LoadPMC5StyleText()

                    Case 5
                        Call LoadJALTELIX5StyleRecord()
                        Call LoadJALTELIX5StyleSettings()
                        Call LoadJALTELIX5StyleSettings2()
                        Call LoadJALTELIX5StyleText()

                    Case 3
                        Call LoadPMT5StyleRecord()
                        Call LoadPMT5StyleSettings()
                        Call LoadPMT5StyleSettings2()
                        Call LoadPMT5StyleText()

                    Case 4
                        Call LoadPMV5StyleRecord()
                        Call LoadPMV5StyleSettings()
                        Call LoadPMV5StyleSettings2()
                        Call LoadPMV5StyleText()

                End Select

            ' Other versions fall through with no styles loaded and no error raised.
            Case Else
		End Select
		
	End Sub
	
	Friend Sub CopyPatternFiles()
		
		' One try block covers all three folders, so a failure copying Patterns skips the Charts
		' and Layouts copies.
		Try
						
			'Copy Pattern Files
			'------------------
			gsOldFilePath = gsPMPath & "\Patterns\"
			gsNewFilePath = gsSystemPath & "\Patterns\"
			
			If System.IO.Directory.Exists(gsOldFilePath) Then
				' Overwrite is True, so files with the same name already in the new folder are
				' replaced. A missing old folder is skipped without a message.
				My.Computer.FileSystem.CopyDirectory(gsOldFilePath, gsNewFilePath, True)
			End If
			
			'Copy Chart Files
			'------------------
			gsOldFilePath = gsPMPath & "\Charts\"
			gsNewFilePath = gsSystemPath & "\Charts\"
			
			If System.IO.Directory.Exists(gsOldFilePath) Then
				My.Computer.FileSystem.CopyDirectory(gsOldFilePath, gsNewFilePath, True)
			End If
			
			'Copy Layout Files
			'------------------
			gsOldFilePath = gsPMPath & "\Layouts\"
			gsNewFilePath = gsSystemPath & "\Layouts\"
			
			If System.IO.Directory.Exists(gsOldFilePath) Then
				My.Computer.FileSystem.CopyDirectory(gsOldFilePath, gsNewFilePath, True)
			End If
			
		Catch ex As Exception
			
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(sProcName, ex)
			
		End Try
		
	End Sub
	
	''' <summary>
	''' sPassword is set only for the five version 7 program codes. Any other value of
	''' udtGlobal.Program leaves it as the caller passed it.
	''' </summary>
	Friend Sub GetCodes(ByRef sPassword As String)
		
		'Store string containing program name and costing field values to help
		'ensure each PM style costing link worksheet is used on later versions of the same program.
		
		Select Case udtGlobal.Program
				
			Case "PMB7"
				
				sPassword = "<PMB7_WORKSHEET_PASSWORD>"
				Exit Sub
				
			Case "JALTELIX7"
				
				sPassword = "<JALTELIX7_WORKSHEET_PASSWORD>"
				Exit Sub
				
			Case "PMC7"
				
				sPassword = "<PMC7_WORKSHEET_PASSWORD>"
				Exit Sub
				
			Case "PMT7"
				
				sPassword = "<PMT7_WORKSHEET_PASSWORD>"
				Exit Sub
				
			Case "PMV7"
				
				sPassword = "<PMV7_WORKSHEET_PASSWORD>"
				Exit Sub
				
			Case Else
				
		End Select
	End Sub
End Module
