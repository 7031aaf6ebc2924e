Imports System.Data.SqlServerCe

Module modLicenseNET
    ''' <summary>
    ''' Returns True only when LaunchInstance is set, LicenseID is nonzero and LicensePW is not
    ''' empty. Any exception returns False.
    ''' </summary>
    Friend Function LoadLicenseRecord() As Boolean

        '---------------------------------------------------------------------
        'Reads the license settings of the installed program and sets the
        'retail mode when the launch instance and the license are present
        '---------------------------------------------------------------------

        Dim lRecords As Integer
        Dim sLicense As String = ""
        Dim sPassword As String = ""
        Dim sConnect As String = "'"
        Dim lTriggerCode As Integer = 0
        Dim bCompMismatch As Boolean = False
        Dim sDate(3) As String, sEvaluation As String = Nothing
        Dim dEvaluation As Integer = 0, sExpireDate As String = Nothing
        Dim dExpireDate As Integer = 0
        Dim sQuery As String = ""
        Dim datLicense As New DataTable
        Dim drLicense As DataRow = Nothing

        LoadLicenseRecord = False

        ' This reads the charts database through gsChartsData, so StartProgram must build that
        ' string first.
        LoadLaunchInstance()

        'Connect to the database and check the LaunchInstance
        GetCodes(sLicense, sPassword, lTriggerCode)
        ' The licence store is the edition's ini file opened as a SQL CE database, for example
        ' gsSystemPath\jaltelix7.ini.
        sConnect = "Data Source=" + gsSystemPath + "\" & sLicense + ";Password=" + sPassword + ";"
        Dim conLicense As New SqlCeConnection(sConnect)
        Try

            'Get the license number and check
            sQuery = "SELECT * FROM Settings WHERE Program = @Program"
            Dim datAdapter As New SqlCeDataAdapter(sQuery, conLicense)
            ' An empty string replaces Nothing, so the parameter never carries a null value.
            datAdapter.SelectCommand.Parameters.AddWithValue("@Program", If(udtGlobal.Program, ""))
            datAdapter.Fill(datLicense)

            ' Only the first matching row is used. With no rows, LicenseID and LicensePW keep
            ' their earlier values.
            If datLicense.Rows.Count <> 0 Then
                drLicense = datLicense.Rows.Item(0)
                ' DBNull columns leave the global values untouched.
                If Not DBNull.Value.Equals(drLicense.Item("LicenseID")) Then
                    udtGlobal.LicenseID = CType(drLicense.Item("LicenseID"), Integer)
                End If
                If Not DBNull.Value.Equals(drLicense.Item("Password")) Then
                    udtGlobal.LicensePW = CType(drLicense.Item("Password"), String)
                End If
            End If

            'Set the operational mode of the system (retail or not)
            If udtGlobal.LaunchInstance = True And udtGlobal.LicenseID <> 0 And udtGlobal.LicensePW <> "" Then
                LoadLicenseRecord = True
            End If     'Launch instance is true

        Catch exError As Exception

            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, exError)

        Finally

            datLicense.Dispose()

        End Try

    End Function
    ''' <summary>
    ''' Reads the first Config row. On error or empty table, LaunchInstance keeps its earlier value.
    ''' </summary>
    Private Sub LoadLaunchInstance()
        Dim conLicense As New SqlCeConnection(gsChartsData)
        Dim sQuery As String = ""
        Dim datLicense As New DataTable
        Dim drLicense As DataRow = Nothing
        Dim rc As Integer = 0
        Try

            'Get the launch instance setting
            sQuery = "SELECT * FROM Config"
            Dim datAdapter As New SqlCeDataAdapter(sQuery, conLicense)
            datAdapter.Fill(datLicense)

            If datLicense.Rows.Count <> 0 Then
                drLicense = datLicense.Rows.Item(0)
                If Not DBNull.Value.Equals(drLicense.Item("LaunchInstance")) Then
                    udtGlobal.LaunchInstance = CType(drLicense.Item("LaunchInstance"), Boolean)
                End If
            End If
        Catch exError As Exception

            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, exError)

        Finally
            datLicense.Dispose()
            conLicense.Dispose()
        End Try
    End Sub
End Module
