' Brings the local SQL Server Compact databases up to the layout this build expects and removes
' leftover program files. FieldUpdate is the entry point and runs the steps in a fixed order. It
' first upgrades the database files when the engine reports an old file format, then adds any
' missing columns to the Config, StyleOptions, Settings, FitDefaults and StyleSettings tables, and
' finally deletes an obsolete drawings folder and old DLLs from gsSystemPath. Every schema check
' and ALTER goes through the module-level connection on gsChartsData. Each step catches and
' reports its own errors, so one failing step does not stop the ones after it.
Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Reflection

Module modJALTELIXFieldUpdate
    ''' <summary>
    ''' Shared connection for the schema reads, ExecuteSQLStmt and CreateLicenseTable. Each user
    ''' closes it when done, so it is normally closed between calls.
    ''' </summary>
    Private Conn As New SqlServerCe.SqlCeConnection(gsChartsData)
    ''' <summary>
    ''' Replaced with a new command on every ExecuteSQLStmt call. It only holds the last statement
    ''' run.
    ''' </summary>
    Private cmd As New SqlCeCommand
    ''' <summary>
    ''' Scratch field where the Add* routines build each ALTER TABLE text before passing it to
    ''' ExecuteSQLStmt.
    ''' </summary>
    Dim sql As String = Nothing

    ''' <summary>
    ''' The upgrade check must come first, because the SELECTs in the later steps fail on a database
    ''' file the engine still needs to upgrade. The column additions come before KillOldFiles, but
    ''' no step depends on the file cleanup.
    ''' </summary>
    Friend Sub FieldUpdate()
        Try
            Call CheckForDBUpgrade()
            Call AddNewConfigSettingsFields()
            Call AddNewStyleFields()
            Call AddNewSettingsFields()
            Call AddFitDefaultsSetting()
            Call AddNewStyleSettingsFields()
            Call KillOldFiles()
            '
        Catch ex As Exception
            ' Only errors the inner routines do not catch themselves reach this handler.
            GeneralErrorNoDialog(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the Settings schema to decide whether the PrintSquare column needs adding. An empty
    ''' table still returns its columns from Fill, so the check works with zero rows.
    ''' </summary>
    Private Sub AddNewSettingsFields()
        Dim sSQL As String = ""
        Dim dt As New DataTable

        Try
            sSQL = "SELECT * FROM Settings"
            ' DataAdapter.Fill opens a closed connection itself and closes it afterwards, so the
            ' shared Conn is left closed for ExecuteSQLStmt.
            Dim dCommand As New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
            dCommand.Fill(dt)
            ' DataTable.Columns returns Nothing for an unknown name, which is how a missing column
            ' is detected without querying the schema views.
            If (dt.Columns("PrintSquare") Is Nothing) Then
                sql = "ALTER TABLE Settings ADD PrintSquare BIT NULL"
                ' Existing rows get NULL in the new column, while the in-memory flag is set True
                ' here. The two differ until something writes the flag back.
                udtGlobal.PrintSquare = True
                Call ExecuteSQLStmt(sql)
            End If
            '
        Catch ex As Exception
            GeneralErrorNoDialog(MethodBase.GetCurrentMethod.Name, ex)
        Finally
            Call dt.Dispose()
        End Try

    End Sub

    Private Sub UpdateSettings()

        Dim Conn As New SqlServerCe.SqlCeConnection(gsChartsData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = Conn
            Conn.Open()
            sSQL = "UPDATE Settings SET PrintSquare = '" & udtGlobal.PrintSquare & "'" & _
                "WHERE ID = " & 0
            cmd.CommandText = sSQL
            cmd.ExecuteNonQuery()
            '
        Catch ex As Exception
            GeneralErrorNoDialog(MethodBase.GetCurrentMethod.Name, ex)
        Finally
            Conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Uses a plain read of Settings as a probe for whether the databases need an engine upgrade. A
    ''' successful Fill means nothing more is done here.
    ''' </summary>
    Private Sub CheckForDBUpgrade()
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim sFile As String = ""
        Dim sDatabase As String = ""
        Dim sKeyString As String = ""

        Try
            sSQL = "SELECT * FROM Settings"
            Dim dCommand As New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
            dCommand.Fill(dt)
            '
        Catch ex As Exception
            ' ex.ToString holds the exception type, message and stack trace. Only an exception
            ' whose text contains "SqlCeEngine.Upgrade" starts the upgrade pass. Any other failure
            ' is just reported.
            If InstrCount(ex.ToString, "SqlCeEngine.Upgrade") > 0 Then
                '
                sFile = GetINIFile()
                ' The argument 0 and the value GetCodes leaves in sKeyString are used exactly as
                ' given. The string becomes the password of the connection built on the next line.
                GetCodes(sKeyString, 0)
                ' This database is the file named by GetINIFile directly under gsSystemPath. It is
                ' opened through a connection string built here, not through one of the gs*Data
                ' globals.
                sDatabase = "Data Source=" & gsSystemPath & "\" & sFile & ";Password=" & sKeyString & ";"
                ' Each file is tested for existence before upgrading, so a missing optional
                ' database is skipped and does not raise an error.
                If System.IO.File.Exists(gsSystemPath & "\" & sFile) = True Then
                    UpgradeDB(sDatabase)
                End If
                '
                sFile = gsSystemPath & "\Databases\" & udtGlobal.Program & "Charts.sdf"
                ' The file path checked here is built from udtGlobal.Program, but the upgrade is
                ' handed the gsChartsData connection string. The two must point at the same file
                ' for the check to be meaningful.
                If System.IO.File.Exists(sFile) = True Then
                    UpgradeDB(gsChartsData)
                End If
                '
                sFile = gsSystemPath & "\Databases\" & udtGlobal.Program & "Styles.sdf"
                If System.IO.File.Exists(sFile) = True Then
                    UpgradeDB(gsStylesData)
                End If
                '
                sFile = gsSystemPath & "\Databases\PM7Photos.sdf"
                ' The Photos and Languages files have fixed names. The other databases take their
                ' names from udtGlobal.Program, for example a Program value of "X" gives
                ' "XStyles.sdf" under Databases.
                If System.IO.File.Exists(sFile) = True Then
                    UpgradeDB(gsPhotosData)
                End If
                '
                sFile = gsSystemPath & "\Databases\" & udtGlobal.Program & "Designer.sdf"
                If System.IO.File.Exists(sFile) = True Then
                    UpgradeDB(gsDesignerData)
                End If
                '
                sFile = gsSystemPath & "\Databases\PM7Languages.sdf"
                If System.IO.File.Exists(sFile) = True Then
                    UpgradeDB(gsLanguageData)
                End If
                '
                sFile = gsSystemPath & "\Databases\" & udtGlobal.Program & "Collections.sdf"
                If System.IO.File.Exists(sFile) = True Then
                    UpgradeDB(gsCollectionsData)
                End If

                '7.0 Changes
                'Delete Guide Sheet Drawings folder and all files in folder
                Call KillOldFiles()

            Else
                GeneralErrorNoDialog(MethodBase.GetCurrentMethod.Name, ex)
            End If
        Finally
            ' dt is disposed on both paths. The adapter created inside the Try is not referenced
            ' after the method ends.
            Call dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Takes a full connection string, not a file path, and passes the same string to SqlCeEngine
    ''' as both the source and the Upgrade destination.
    ''' </summary>
    Private Sub UpgradeDB(ByVal sFileName As String)
        Try
            Dim app As New SqlCeEngine(sFileName)
            app.Upgrade(sFileName)
            '
        Catch ex As Exception
            ' Errors are swallowed here so CheckForDBUpgrade can go on to the next database file
            ' when one upgrade fails.
            GeneralErrorNoDialog(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the two collection-related columns to StyleOptions when missing. The table is read
    ''' through Conn, so this looks in the database named by gsChartsData.
    ''' </summary>
    Private Sub AddNewStyleFields()
        Dim sSQL As String = ""
        Dim dt As New DataTable

        Try
            sSQL = "SELECT * FROM StyleOptions"
            Dim dCommand As New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
            dCommand.Fill(dt)
            ' Each column is tested on its own, so a database that already has CollectionName but
            ' lacks IsCollectionStyle gets only the missing one.
            If (dt.Columns("CollectionName") Is Nothing) Then
                sql = "ALTER TABLE StyleOptions ADD CollectionName NVARCHAR(100) NULL"
                Call ExecuteSQLStmt(sql)
            End If
            '
            If (dt.Columns("IsCollectionStyle") Is Nothing) Then
                ' This ALTER gives no NULL or NOT NULL option, unlike the other column additions
                ' in this module.
                sql = "ALTER TABLE StyleOptions ADD IsCollectionStyle BIT"
                Call ExecuteSQLStmt(sql)
            End If
        Catch ex As Exception
            ' Reported through GeneralError rather than the GeneralErrorNoDialog used by the
            ' Settings and StyleSettings steps.
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        Finally
            Call dt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Adds ZipperType to StyleSettings when it is missing. New columns start NULL on existing
    ''' rows, and no default is written.
    ''' </summary>
    Private Sub AddNewStyleSettingsFields()
        Dim sSQL As String = ""
        Dim dt As New DataTable

        Try
            sSQL = "SELECT * FROM StyleSettings"
            Dim dCommand As New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
            dCommand.Fill(dt)
            If (dt.Columns("ZipperType") Is Nothing) Then
                sql = "ALTER TABLE StyleSettings ADD ZipperType INT NULL"
                Call ExecuteSQLStmt(sql)
            End If
            '
        Catch ex As Exception
            GeneralErrorNoDialog(MethodBase.GetCurrentMethod.Name, ex)
        Finally
            Call dt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Adds FDarts to FitDefaults when it is missing. An exception from ExecuteSQLStmt's Open, or
    ''' any non-SqlCe error, lands in this Catch.
    ''' </summary>
    Private Sub AddFitDefaultsSetting()
        Dim sSQL As String = ""
        Dim dt As New DataTable

        Try
            sSQL = "SELECT * FROM FitDefaults"
            Dim dCommand As New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
            dCommand.Fill(dt)
            If (dt.Columns("FDarts") Is Nothing) Then
                sql = "ALTER TABLE FitDefaults ADD FDarts INT NULL"
                Call ExecuteSQLStmt(sql)
            End If
            '
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        Finally
            Call dt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Adds up to six window-position columns to Config. It then always rewrites all six stored
    ''' values from udtGlobal through UpdateConfigSettings.
    ''' </summary>
    Private Sub AddNewConfigSettingsFields()
        Dim sSQL As String = ""
        Dim dt As New DataTable

        Try
            sSQL = "SELECT * FROM Config"
            Dim dCommand As New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
            dCommand.Fill(dt)
            ' When a column is new, its matching in-memory coordinate is set to 200 just before
            ' the ALTER. The UPDATE that follows then stores 200 rather than leaving NULL.
            If (dt.Columns("formDockerX") Is Nothing) Then
                sql = "ALTER TABLE Config ADD formDockerX INT NULL"
                udtGlobal.formDockerPt.X = 200
                Call ExecuteSQLStmt(sql)
            End If
            ' X and Y are checked separately, so a table with only formDockerX gets formDockerY
            ' added and only the Y coordinate reset to 200.
            If (dt.Columns("formDockerY") Is Nothing) Then
                sql = "ALTER TABLE Config ADD formDockerY INT NULL"
                udtGlobal.formDockerPt.Y = 200
                Call ExecuteSQLStmt(sql)
            End If
            If (dt.Columns("formTextX") Is Nothing) Then
                sql = "ALTER TABLE Config ADD formTextX INT NULL"
                udtGlobal.formTextPt.X = 200
                Call ExecuteSQLStmt(sql)
            End If
            If (dt.Columns("formTextY") Is Nothing) Then
                sql = "ALTER TABLE Config ADD formTextY INT NULL"
                udtGlobal.formTextPt.Y = 200
                Call ExecuteSQLStmt(sql)
            End If

            If (dt.Columns("formTapeMeasX") Is Nothing) Then
                sql = "ALTER TABLE Config ADD formTapeMeasX INT NULL"
                udtGlobal.formTapeMeasPt.X = 200
                Call ExecuteSQLStmt(sql)
            End If

            If (dt.Columns("formTapeMeasY") Is Nothing) Then
                sql = "ALTER TABLE Config ADD formTapeMeasY INT NULL"
                udtGlobal.formTapeMeasPt.Y = 200
                Call ExecuteSQLStmt(sql)
            End If

            'Update Config Settings
            Call UpdateConfigSettings()
            '
        Catch ex As Exception
            ' If an ALTER fails outside ExecuteSQLStmt's own handler, control jumps here and
            ' UpdateConfigSettings is skipped for this run.
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        Finally
            Call dt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Uses its own local connection and command, which hide the module fields, so the shared
    ''' Conn's state is not touched.
    ''' </summary>
    Private Sub UpdateConfigSettings()

        Dim Conn As New SqlServerCe.SqlCeConnection(gsChartsData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = Conn
            Conn.Open()
            ' Writes all six coordinates to the row with ID 0. For example, right after formTextY
            ' is added, the statement carries formTextY = 200 while the other five keep their
            ' in-memory values. If no row has ID 0, nothing is changed and no error is raised.
            sSQL = "UPDATE Config SET formDockerX = '" & udtGlobal.formDockerPt.X & "', formDockerY = " & udtGlobal.formDockerPt.Y & _
                ", formTextX = " & udtGlobal.formTextPt.X & ", formTextY = " & udtGlobal.formTextPt.Y & _
                ", formTapeMeasX = " & udtGlobal.formTapeMeasPt.X & ", formTapeMeasY = " & udtGlobal.formTapeMeasPt.Y & _
                " WHERE ID = " & 0
            cmd.CommandText = sSQL
            cmd.ExecuteNonQuery()
            '
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        Finally
            ' Close runs even when Open failed. Closing a connection that never opened does not
            ' raise an error.
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs one non-query statement on the shared connection against gsChartsData and always leaves
    ''' that connection closed.
    ''' </summary>
    Private Sub ExecuteSQLStmt(ByVal sql As String)
        ' Conn is shared with other routines, so an open state left by another caller is closed
        ' first. Without this, Open would throw on an already open connection.
        If Conn.State = ConnectionState.Open Then Conn.Close()
        ' The connection string is reset before every statement so each one runs against the
        ' current value of gsChartsData.
        Conn.ConnectionString = gsChartsData
        ' Open sits outside the Try, so a failure to open goes to the caller's Catch instead of
        ' the handler below.
        Conn.Open()
        cmd = New SqlCeCommand(sql, Conn)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As SqlCeException
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        Finally
            Conn.Close()
        End Try
    End Sub

    Private Function CheckForLicenseTable() As Boolean
        Dim strTable As String = ""
        Dim strSQL As String = "SELECT * FROM INFORMATION_SCHEMA.tables"
        Dim da As New SqlCeDataAdapter(strSQL, Conn)
        Dim ds As New DataSet
        Dim bExists As Boolean = False

        Try
            da.Fill(ds)

            Dim dt As DataTable
            Dim dr As DataRow
            For Each dt In ds.Tables
                For Each dr In dt.Rows
                    strTable = dr(2).ToString
                    If strTable = "Licenses" Then
                        bExists = True
                        GoTo Done
                    End If
                Next
            Next
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        Finally
            ds.Dispose()
            da.Dispose()
        End Try
Done:
        CheckForLicenseTable = bExists
    End Function

    ''' <summary>
    ''' Creates the Licenses table in the gsChartsData database through the shared Conn. Running it
    ''' when the table already exists fails, and the error is reported through GeneralError.
    ''' </summary>
    Friend Sub CreateLicenseTable()
        Dim Command As New SqlServerCe.SqlCeCommand
        Dim strSQL As String = ""

        Try
            Command.Connection = Conn
            ' Open throws if Conn was left open. The error is caught below, and the Finally still
            ' closes the connection.
            Conn.Open()
            ' StyleName is the primary key with at most 10 characters, so each style can have only
            ' one license row. LicenseID and Password are required.
            Command.CommandText = "CREATE TABLE [Licenses]" & "([StyleName] [nvarchar](10) PRIMARY KEY, [LicenseID] [INT] NOT NULL, [Password] [nvarchar](25) NOT NULL)"
            Command.ExecuteNonQuery()


            '
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Removes an old drawings folder and a fixed list of outdated DLLs from gsSystemPath. A file
    ''' that cannot be deleted ends the whole routine, because the first exception jumps to the
    ''' single Catch and skips every later entry.
    ''' </summary>
    Private Sub KillOldFiles()
        Dim sFileName As String = ""
        Dim sFolder As String = ""

        Try

            'Delete Guide Sheet Drawings folder and all files in folder
            sFolder = gsSystemPath & "\Drawings\GuideSheets\"
            ' The folder is only deleted when it exists, because DirectoryInfo.Delete raises an
            ' error on a missing path.
            If modUtilties.FolderExists(sFolder) = True Then
                ' Deleting with the recursive flag set removes the files and subfolders together
                ' with the folder itself.
                Dim di As New DirectoryInfo(sFolder)

                'Kill all files
                'Finally delete folder
                di.Delete(True)
            End If


            ' Each file is checked with File.Exists before Kill, because Kill raises an error for
            ' a missing file. A missing entry is simply skipped.
            sFileName = gsSystemPath & "\DevExpress.BonusSkins.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Data.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Dialogs.v18.1.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Images.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Office.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Office.v18.1.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Printing.v18.1.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.RichEdit.v18.1.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Utils.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraBars.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraDialogs.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraEditors.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraNavBar.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraPrinting.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraRichEdit.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraTreeList.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Sparkline.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Sparkline.v18.1.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\DevExpress.XtraGrid.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\DevExpress.XtraLayout.v18.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Pdf.v18.1.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraRichEdit.v18.1.Extensions.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            'PM7 Files
            sFileName = gsSystemPath & "\DevExpress.BonusSkins.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Data.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Data.Desktop.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Dialogs.v20.1.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Images.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Office.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Office.v20.1.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.PDF.v20.1.Core.dll"
            ' File names are matched by the file system, which on Windows ignores case. The "PDF"
            ' and "Pdf" entries for the same release therefore name the same file, and the second
            ' check finds it already gone.
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.PDF.v20.1.Drawing.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Printing.v20.1.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.RichEdit.v20.1.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.RichEdit.v20.1.Export.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\DevExpress.Utils.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraBars.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraDialogs.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraEditors.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraNavBar.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraPrinting.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraRichEdit.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraTreeList.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '

            sFileName = gsSystemPath & "\DevExpress.Sparkline.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Sparkline.v20.1.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\DevExpress.XtraGrid.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\DevExpress.XtraLayout.v20.1.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Pdf.v20.1.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraRichEdit.v20.1.Extensions.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            ' Same list as the group above, for the next library release, in the same order.
            sFileName = gsSystemPath & "\DevExpress.BonusSkins.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Data.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Data.Desktop.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Dialogs.v20.2.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Images.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Office.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Office.v20.2.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.PDF.v20.2.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.PDF.v20.2.Drawing.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Printing.v20.2.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.RichEdit.v20.2.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.RichEdit.v20.2.Export.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\DevExpress.Utils.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraBars.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraDialogs.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraEditors.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraNavBar.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraPrinting.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraRichEdit.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraTreeList.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '

            sFileName = gsSystemPath & "\DevExpress.Sparkline.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Sparkline.v20.2.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\DevExpress.XtraGrid.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\DevExpress.XtraLayout.v20.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Pdf.v20.2.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraRichEdit.v20.2.Extensions.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            ' Same list again for a further release. Adding a new release means adding another
            ' full group in the same pattern.
            sFileName = gsSystemPath & "\DevExpress.BonusSkins.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Data.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Data.Desktop.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Dialogs.v21.2.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Images.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Office.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Office.v21.2.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.PDF.v21.2.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.PDF.v21.2.Drawing.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Printing.v21.2.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.RichEdit.v21.2.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.RichEdit.v21.2.Export.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\DevExpress.Utils.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraBars.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraDialogs.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraEditors.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraNavBar.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraPrinting.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraRichEdit.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraTreeList.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '

            sFileName = gsSystemPath & "\DevExpress.Sparkline.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Sparkline.v21.2.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\DevExpress.XtraGrid.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\DevExpress.XtraLayout.v21.2.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.Pdf.v21.2.Core.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If
            '
            sFileName = gsSystemPath & "\DevExpress.XtraRichEdit.v21.2.Extensions.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            ' The last group removes the SQL Server Compact native DLLs whose names end in 35.
            ' They sit directly in gsSystemPath, like the library files above.
            sFileName = gsSystemPath & "\sqlceca35.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\sqlcecompact35.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\sqlceer35EN.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\sqlceme35.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\sqlceoledb35.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\sqlceqp35.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

            sFileName = gsSystemPath & "\sqlcese35.dll"
            If System.IO.File.Exists(sFileName) Then : Kill(sFileName) : End If

        Catch ex As Exception
            ' A locked or read-only file ends up here. The files not yet reached stay on disk
            ' until the next call.
            GeneralErrorNoDialog(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Module
