Imports System.Data.SqlServerCe
Imports com.softwarekey.Client.Compatibility.ProtectionPLUS4

''' <summary>
''' Reads the edition's licence store (&lt;Program&gt;.ini, a database with the table Settings) and
''' asks the licence and update pages on the internet. StartProgram decides retail or evaluation
''' mode from what these leave in udtGlobal.
''' </summary>
Module modLicenseRecord

    ''' <summary>
    ''' Opens the licence store in the program folder with the charts password from GetCodes.
    ''' </summary>
    Private Function LicenseStoreData() As String
        Dim sCode As String = ""
        Dim iCode As Integer = 0

        GetCodes(sCode, iCode)
        Return "Data Source=" & gsSystemPath & "\" & GetINIFile() & ";Password=" & sCode & ";"
    End Function

    ''' <summary>
    ''' Reads the edition's Settings row of the licence store, or Nothing when there is none.
    ''' </summary>
    Private Function LoadLicenseRow() As DataRow
        Dim cn As New SqlCeConnection(LicenseStoreData())
        Dim dtLicense As New DataTable

        Dim da As New SqlCeDataAdapter("SELECT * FROM Settings WHERE Program = @Program", cn)
        da.SelectCommand.Parameters.AddWithValue("@Program", If(udtGlobal.Program, ""))
        da.Fill(dtLicense)
        If dtLicense.Rows.Count = 0 Then Return Nothing
        Return dtLicense.Rows(0)
    End Function

    ''' <summary>
    ''' Loads the licence ID of this installation into udtGlobal.LicenseID; 0 when not activated.
    ''' </summary>
    Friend Sub GetLicenseID()
        Try
            udtGlobal.LicenseID = 0
            Dim oRow As DataRow = LoadLicenseRow()
            If oRow IsNot Nothing AndAlso Not DBNull.Value.Equals(oRow("LicenseID")) Then udtGlobal.LicenseID = CInt(oRow("LicenseID"))

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the licence server whether it still holds the registration of this licence ID. When
    ''' the server does not confirm it, the licence is not trusted and evaluation mode follows.
    ''' </summary>
    Friend Sub GetCurrentLicenseStatus()
        Try
            If udtGlobal.LicenseID = 0 Then Exit Sub

            Dim oForm As New GetRegData("https://licensing.example/SL/getregdata.asp")
            oForm.LicenseID = udtGlobal.LicenseID
            If oForm.CallWebForm() = False Then udtGlobal.LicenseID = 0

        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the licence password for the licence ID found by GetLicenseID. True only when the
    ''' store holds both for this edition.
    ''' </summary>
    Friend Function LoadLicenseRecord() As Boolean
        LoadLicenseRecord = False
        Try
            udtGlobal.LicensePW = ""
            Dim oRow As DataRow = LoadLicenseRow()
            If oRow Is Nothing Then Exit Function
            If DBNull.Value.Equals(oRow("LicenseID")) OrElse CInt(oRow("LicenseID")) <> udtGlobal.LicenseID Then Exit Function
            If Not DBNull.Value.Equals(oRow("Password")) Then udtGlobal.LicensePW = CStr(oRow("Password"))

            LoadLicenseRecord = (udtGlobal.LicenseID <> 0 And udtGlobal.LicensePW <> "")

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Function

    ''' <summary>
    ''' Stores a licence that the licence server has confirmed in the edition's Settings row.
    ''' </summary>
    Friend Sub SaveLicenseRecord(ByVal iLicenseID As Integer, ByVal sPassword As String)
        Dim cn As New SqlCeConnection(LicenseStoreData())
        Dim cmd As New SqlCeCommand("UPDATE Settings SET LicenseID = @LicenseID, Password = @Password WHERE Program = @Program", cn)

        Try
            cmd.Parameters.AddWithValue("@LicenseID", iLicenseID)
            cmd.Parameters.AddWithValue("@Password", If(sPassword, ""))
            cmd.Parameters.AddWithValue("@Program", If(udtGlobal.Program, ""))
            cn.Open()
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The edition's update page names the date of the latest update. Any other date than this
    ''' program's LastUpdate means that an update is available.
    ''' </summary>
    Friend Function CheckForUpdate() As Boolean
        CheckForUpdate = False
        Try
            Using oWeb As New System.Net.WebClient
                Dim sPage As String = oWeb.DownloadString(GetUpdateLink())
                CheckForUpdate = (Trim(sPage) <> "" And InStr(sPage, udtGlobal.LastUpdate, CompareMethod.Text) = 0)
            End Using

        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Function

End Module
