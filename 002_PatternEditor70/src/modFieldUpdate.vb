Option Explicit On
Option Strict On

Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Data.SqlServerCe

Module modFieldUpdate

    ''' <summary>
    ''' Shared command object; ExecuteSQLStylesDB replaces it with a new command on each call.
    ''' </summary>
    Dim cmd As New SqlCeCommand
    Dim sql As String = Nothing

    ''' <summary>
    ''' Schema upgrade entry point; it calls AddPDSConfigFields and nothing else.
    ''' </summary>
    Friend Sub FieldUpdate()

        Call AddPDSConfigFields()

    End Sub

    ''' <summary>
    ''' Reads Settings into a DataTable only to inspect its columns. It then adds each missing
    ''' window-position column as INT and seeds the matching udtGlobal field with a default. Columns
    ''' that already exist are left alone, and their udtGlobal values are not touched.
    ''' </summary>
    Private Sub AddPDSConfigFields()

        Dim cnMain As New SqlCeConnection(gsChartsData)

        Dim strSQL As String = ""
        Dim dt As New DataTable

        Try

            strSQL = "SELECT * FROM Settings"

            Dim da As New SqlCeDataAdapter(strSQL, cnMain)
            ' Fill opens and closes cnMain itself when it is closed, so no explicit Open is
            ' needed; the columns are created from the result schema even when Settings has no
            ' rows.
            da.Fill(dt)

            If dt.Columns("formMainX") Is Nothing Then
                sql = "ALTER TABLE Settings ADD formMainX INT"
                ExecuteSQLStylesDB(sql)
                ' Example: if only formMainWidth and formMainHeight are missing, two ALTER
                ' statements run and udtGlobal.formMainWidth becomes 1300 and formMainHeight 900,
                ' while the other eight fields keep their values.
                udtGlobal.formMainX = 100
            End If

            If dt.Columns("formMainY") Is Nothing Then
                sql = "ALTER TABLE Settings ADD formMainY INT"
                ExecuteSQLStylesDB(sql)
                udtGlobal.formMainY = 50
            End If

            If dt.Columns("formMainWidth") Is Nothing Then
                sql = "ALTER TABLE Settings ADD formMainWidth INT"
                ExecuteSQLStylesDB(sql)
                udtGlobal.formMainWidth = 1300
            End If

            If dt.Columns("formMainHeight") Is Nothing Then
                sql = "ALTER TABLE Settings ADD formMainHeight INT"
                ExecuteSQLStylesDB(sql)
                udtGlobal.formMainHeight = 900
            End If

            If dt.Columns("formDockerX") Is Nothing Then
                sql = "ALTER TABLE Settings ADD formDockerX INT"
                ExecuteSQLStylesDB(sql)
                udtGlobal.formDockerX = 900
            End If

            If dt.Columns("formDockerY") Is Nothing Then
                sql = "ALTER TABLE Settings ADD formDockerY INT"
                ExecuteSQLStylesDB(sql)
                udtGlobal.formDockerY = 200
            End If

            If dt.Columns("formTextX") Is Nothing Then
                sql = "ALTER TABLE Settings ADD formTextX INT"
                ExecuteSQLStylesDB(sql)
                udtGlobal.formTextX = 900
            End If

            If dt.Columns("formTextY") Is Nothing Then
                sql = "ALTER TABLE Settings ADD formTextY INT"
                ExecuteSQLStylesDB(sql)
                udtGlobal.formTextY = 200
            End If

            If dt.Columns("formTapeMeasX") Is Nothing Then
                sql = "ALTER TABLE Settings ADD formTapeMeasX INT"
                ExecuteSQLStylesDB(sql)
                udtGlobal.formTapeMeasX = 900
            End If

            If dt.Columns("formTapeMeasY") Is Nothing Then
                sql = "ALTER TABLE Settings ADD formTapeMeasY INT"
                ExecuteSQLStylesDB(sql)
                udtGlobal.formTapeMeasY = 200
            End If

        Catch ex As Exception
            ' Any failure, including a SqlCeException rethrown by ExecuteSQLStylesDB, skips every
            ' remaining check, so columns after the failing one are not added on this run.
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ThisMethod, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    Private Sub ChangeFields()
        sql = "ALTER TABLE Layouts ALTER COLUMN BodyType BIT NULL"
        ExecuteSQLStylesDB(sql)
    End Sub

    ''' <summary>
    ''' Runs each statement on its own freshly opened connection; the parameter sql shadows the
    ''' module field of the same name.
    ''' </summary>
    Private Sub ExecuteSQLStylesDB(sql As String)

        Dim cnMain As New SqlCeConnection(gsChartsData)
        If cnMain.State = ConnectionState.Open Then cnMain.Close()
        cnMain.ConnectionString = gsChartsData
        cnMain.Open()

        cmd = New SqlCeCommand(sql, cnMain)

        Try
            cmd.ExecuteNonQuery()

        Catch ex As SqlCeException

            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            ' Rethrows with the original stack so the caller's Catch reports it; the Finally still
            ' closes the connection first.
            Throw
        Finally
            cnMain.Close()
        End Try

    End Sub

End Module
