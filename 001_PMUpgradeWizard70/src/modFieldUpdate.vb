' Prepares an existing installation's chart databases for the current version. FieldUpdate first
' copies the Databases folder under gsPMPath into gsSystemPath\BackUp. It then upgrades the
' database in gsChartsFrom when the matching old file is found in that backup, and finally adds
' any missing columns to the StyleSettings and FitDefaults tables of gsChartsTo. The order matters
' because UpgradeDB looks for its old file in the folder the backup has just filled. Column
' additions read each table's schema through the shared Conn and run each ALTER through
' ExecuteSQLStmt, which reopens Conn on gsChartsTo for every statement.
Imports System.Data
Imports System.Data.SqlServerCe
Imports System.IO

Module modFieldUpdate
    ''' <summary>
    ''' Built when the module is first touched, so it takes whatever gsChartsTo holds at that
    ''' moment. ExecuteSQLStmt reassigns the string before each open, but the schema reads in the
    ''' AddNew routines use Conn as it stands.
    ''' </summary>
    Dim Conn As New SqlCeConnection(gsChartsTo)
    Dim cmd As New SqlCeCommand
    Dim sql As String = Nothing
    Dim bSettingsAdded As Boolean = False
    Dim bFitDefaultsAdded As Boolean = False
    Dim sSourceDB As String = ""
    Dim sPassword As String = ""

    Friend Sub FieldUpdate()
        BackupDatabases()
        UpgradeDB()
        AddNewStyleSettingsFields()
        AddNewFitDefaultsFields()
    End Sub

    Friend Sub BackupDatabases()
        Dim sDBName As String = ""
        Dim sMessage As String = ""

        Try
            'Backup the Databases to the System\BackUp folder
            Dim sLocalPath As String = gsPMPath & "\Databases\"
            Dim sBackupPath As String = gsSystemPath & "\BackUp\"

            ' Nothing is copied unless the BackUp folder already exists. The copy lands in
            ' BackUp\Databases, because DirectoryInfo.Name drops the trailing separator and yields
            ' the bare folder name. CreateDirectory leaves an existing folder in place.
            If Directory.Exists(sBackupPath) Then
                Dim DateFolder As DirectoryInfo = Directory.CreateDirectory(sBackupPath & "\" & New DirectoryInfo(sLocalPath).Name)
                If Directory.Exists(sLocalPath) Then
                    CopyFilesAndFolders(New DirectoryInfo(sLocalPath), DateFolder)
                End If
            End If
        Catch ex As Exception
            Dim NmSpName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(NmSpName, ex)
        End Try
    End Sub

    Private Sub UpgradeDB()
        Dim sDBName As String = ""

        Try
            'Convert Databases from 5.0 or 6.0 to current
            Select Case udtGlobal.iVersionFrom
                ' Example: iVersionFrom 6 with ProgramFlag 3 picks PMT6Charts.sdf, and version 5
                ' with the same flag picks PMTCharts.sdf. Any other version or flag leaves sDBName
                ' empty, so the existence check tests the folder path itself, finds no file and
                ' skips the upgrade.
                Case 6
                    Select Case udtGlobal.ProgramFlag
                        Case 1
                            sDBName = "PMB6Charts.sdf"
                        Case 2
                            sDBName = "PMC6Charts.sdf"
                        Case 5
                            sDBName = "JALTELIX6Charts.sdf"
                        Case 3
                            sDBName = "PMT6Charts.sdf"
                        Case 4
                            sDBName = "PMV6Charts.sdf"
                    End Select

                Case 5
                    Select Case udtGlobal.ProgramFlag
                        Case 1
                            sDBName = "PMBCharts.sdf"
                        Case 2
                            sDBName = "PMCCharts.sdf"
                        Case 5
                            sDBName = "JALTELIXCharts.sdf"
                        Case 3
                            sDBName = "PMTCharts.sdf"
                        Case 4
                            sDBName = "PMVCharts.sdf"
                    End Select

            End Select

            sSourceDB = gsSystemPath & "\BackUp\Databases\" & sDBName

            ' The backup copy only gates this step. The upgrade itself runs on the database named
            ' by gsChartsFrom, which is passed as both engine source and destination.
            If File.Exists(gsSystemPath & "\BackUp\Databases\" & sDBName) Then

                Using engine As New SqlCeEngine(gsChartsFrom)
                    engine.Upgrade(gsChartsFrom)
                End Using

            End If

        Catch ex As Exception
            ' Failures go to messages.txt without a dialog, with the probed backup path placed in
            ' front of the routine name.
            Dim NmSpName As String = sSourceDB & " " & System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(NmSpName, ex)
        End Try


    End Sub

    Private Sub AddNewStyleSettingsFields()
        Dim sQuery As String = ""
        Dim FieldExists As DataTable = New DataTable

        Try
            sQuery = "SELECT * FROM StyleSettings"

            Dim sdr As SqlCeDataAdapter = New SqlCeDataAdapter(sQuery, Conn)
            ' Filling from SELECT * exposes the table's current columns. The adapter opens and
            ' closes the closed Conn by itself. Each missing column is added as a nullable FLOAT
            ' and sets bSettingsAdded; for example, a table that already has PantHemMove but lacks
            ' the other two gets two ALTERs.
            sdr.Fill(FieldExists)

            If FieldExists.Columns("PantHemMove") Is Nothing Then
                sql = "ALTER TABLE StyleSettings ADD PantHemMove FLOAT NULL"
                ' SQL errors from an ALTER are handled inside ExecuteSQLStmt, so the next column
                ' check still runs. Any other exception jumps to the Catch and skips the remaining
                ' checks.
                Call ExecuteSQLStmt(sql)
                bSettingsAdded = True
            End If

            If FieldExists.Columns("ShortsInseamLength") Is Nothing Then
                sql = "ALTER TABLE StyleSettings ADD ShortsInseamLength FLOAT NULL"
                Call ExecuteSQLStmt(sql)
                bSettingsAdded = True
            End If

            If FieldExists.Columns("NeckSplit") Is Nothing Then
                sql = "ALTER TABLE StyleSettings ADD NeckSplit FLOAT NULL"
                Call ExecuteSQLStmt(sql)
                bSettingsAdded = True
            End If

        Catch ex As Exception
            Dim NmSpName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(NmSpName, ex)
        Finally
            FieldExists.Dispose()
        End Try

    End Sub

    Private Sub AddNewFitDefaultsFields()
        Dim sQuery As String = ""
        Dim FieldExists As DataTable = New DataTable

        Try
            sQuery = "SELECT * FROM FitDefaults"

            Dim sdr As SqlCeDataAdapter = New SqlCeDataAdapter(sQuery, Conn)
            ' FitDefaults gets the same treatment for two columns; ShortsInseamLength is not added
            ' to this table.
            sdr.Fill(FieldExists)

            If FieldExists.Columns("PantHemMove") Is Nothing Then
                sql = "ALTER TABLE FitDefaults ADD PantHemMove FLOAT NULL"
                Call ExecuteSQLStmt(sql)
                bFitDefaultsAdded = True
            End If

            If FieldExists.Columns("NeckSplit") Is Nothing Then
                sql = "ALTER TABLE FitDefaults ADD NeckSplit FLOAT NULL"
                Call ExecuteSQLStmt(sql)
                bFitDefaultsAdded = True
            End If

        Catch ex As Exception
            Dim NmSpName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(NmSpName, ex)
        Finally
            FieldExists.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Conn is closed first because its connection string cannot be replaced while it is open, and
    ''' it is closed again in Finally. A failure in Open happens before the Try and propagates to
    ''' the caller's handler.
    ''' </summary>
    Private Sub ExecuteSQLStmt(ByVal sql As String)
        'Add the new field
        If Conn.State = ConnectionState.Open Then
            Conn.Close()
        End If
        Conn.ConnectionString = gsChartsTo
        Conn.Open()
        cmd = New SqlCeCommand(sql, Conn)

        Try
            cmd.ExecuteNonQuery()
        Catch ex As SqlCeException
            Dim NmSpName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(NmSpName, ex)
        Finally
            Conn.Close()
        End Try
    End Sub

End Module
