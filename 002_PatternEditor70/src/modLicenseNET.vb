' Decides whether the license is valid by reading two SQL Server Compact databases.
' LoadLaunchInstance first copies the LaunchInstance flag from the charts database named by
' gsChartsData. LoadLicenseRecord then reads the product's Settings row for the license ID and
' password into udtGlobal. gsChartsData is read here, so StartProgram must set it first.
Option Strict Off
Option Explicit On

Module modLicenseNET
    Dim sMsg As String = Nothing
    Dim iResponse As Integer = Nothing

    ' This function loads the initial license record from DB or Registry
    Friend Function LoadLicenseRecord() As Boolean
        Dim lTriggerCode As Integer
        Dim sFileName As String = ""
        Dim sPassword As String = ""
        Dim sChartData As String = "'"
        Dim iData As Integer = 0
        Dim bLaunchInstance As Boolean = False
        Dim sCodeWords(3) As String
        Dim sLisNumber As String = Nothing
        Dim iLisnum As Integer = 0
        Dim sPrintStyle As String = Nothing
        Dim iPrintStyle As Integer = 0

        Dim sSQL As String = ""
        Dim oDT As New DataTable
        Dim oRow As DataRow = Nothing

        ' The result starts False, so any error, which goes to GeneralError, reports an unlicensed
        ' program. It becomes True only when LaunchInstance is set, LicenseID is nonzero and
        ' LicensePW is non-empty.
        LoadLicenseRecord = False
        LoadLaunchInstance()

        ' Get codes for this program
        GetCodes(sFileName, sPassword, lTriggerCode)

        sChartData = "Data Source=" & gsSystemPath & "\" & sFileName & ";Password=" & sPassword & ";"
        Dim oCon As New SqlServerCe.SqlCeConnection(sChartData)

        Try
            sSQL = "SELECT * FROM Settings WHERE Program = @Program"
            Dim da As New SqlServerCe.SqlCeDataAdapter(sSQL, oCon)
            ' If() substitutes an empty string when Program is Nothing, so the parameter always
            ' has a value.
            da.SelectCommand.Parameters.AddWithValue("@Program", If(udtGlobal.Program, ""))

            da.Fill(oDT)
            ' Only the first matching row is used. With no row, or with a DBNull column, the
            ' udtGlobal fields keep whatever values they already held, and the test below still
            ' runs on them.
            If oDT.Rows.Count <> 0 Then
                oRow = oDT.Rows(0)

                ' Load the License Record into the udtGlobal structure
                If Not System.DBNull.Value.Equals(oRow("LicenseID")) Then udtGlobal.LicenseID = oRow("LicenseID")
                If Not System.DBNull.Value.Equals(oRow("Password")) Then udtGlobal.LicensePW = oRow("Password")
            End If

            ' Uses LaunchInstance to decide whether to open the program
            If udtGlobal.LaunchInstance = True And udtGlobal.LicenseID <> 0 And udtGlobal.LicensePW <> "" Then
                LoadLicenseRecord = True
                Exit Function
            End If

        Catch excep As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, excep)
        Finally
            oDT.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Reads only the first Config row, and a DBNull LaunchInstance leaves the previous flag
    ''' unchanged. Fill opens and closes the connection itself.
    ''' </summary>
    Private Sub LoadLaunchInstance()
        ' Load Launch Instance from the charts database
        Dim oCon As New SqlServerCe.SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim oDT As New DataTable
        Dim oRow As DataRow = Nothing
        Dim iData As Integer = 0

        Try
            sSQL = "SELECT * FROM Config"
            Dim da As New SqlServerCe.SqlCeDataAdapter(sSQL, oCon)
            da.Fill(oDT)

            If oDT.Rows.Count <> 0 Then
                oRow = oDT.Rows(0)
                If Not System.DBNull.Value.Equals(oRow("LaunchInstance")) Then udtGlobal.LaunchInstance = oRow("LaunchInstance")
            End If

        Catch excep As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, excep)
        Finally
            oDT.Dispose()
            oCon.Dispose()
        End Try
    End Sub
End Module
