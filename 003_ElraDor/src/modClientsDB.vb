' Keeps the Clients table of a SQL Server Compact database in step with the shared udtClient
' record and the client list on frmClients. Each routine opens its own connection from
' gsChartsData, fills its query parameters from udtClient, and hands any exception to GeneralError
' instead of rethrowing it. Rows are matched on FirstName and LastName together, so udtClient must
' hold both names before a check, load, update or delete. Saving first inserts a row with only the
' names, then calls UpdateClientRecord to write the other fields, then reloads the list; deleting
' also reloads the list.
Option Explicit On
Imports System.Data.SqlServerCe

Module modClientsDB
    ''' <summary>
    ''' Rebuilds lstClients from every row of Clients, showing each as "LastName FirstName", and
    ''' uses gbShowAllClients to decide whether inactive charts are listed.
    ''' </summary>
    Friend Sub LoadClientsListBox()
        'all clients
        Dim cnn As SqlCeConnection = New SqlCeConnection(gsChartsData)

        Dim sSQL As String = ""
        Dim datTable As New DataTable
        Dim rowDetails As DataRow
        Dim i As Integer = 0
        Dim daDetails As SqlCeDataAdapter

        Try
            sSQL = "SELECT * FROM Clients"

            daDetails = New SqlCeDataAdapter(sSQL, cnn)
            ' Fill opens and closes the connection by itself, which is why there is no explicit
            ' Open call here.
            daDetails.Fill(datTable)

            'clear list
            frmClients.lstClients.Items.Clear()

            For Each rowDetails In datTable.Rows
                ' The counter i moves in step with the For Each, so Rows(i) is the same row the
                ' loop has just given; it must be incremented once per row or the two would point
                ' at different rows.
                rowDetails = datTable.Rows(i)
                ' With gbShowAllClients True, every row is added, with a second argument of 1 for
                ' active charts and 0 for the rest; otherwise only active rows are added, all with
                ' 1. For example, three clients with one inactive give three items in the first
                ' case and two in the second.
                If gbShowAllClients = True Then
                    ' A DBNull ChartActive makes CBool throw, which moves control to the Catch and
                    ' leaves the list filled only up to that row.
                    If CBool(rowDetails.Item("ChartActive")) Then
                        frmClients.lstClients.Items.Add(CStr(rowDetails.Item("LastName")) & " " & CStr(rowDetails.Item("FirstName")), 1)
                    Else
                        frmClients.lstClients.Items.Add(CStr(rowDetails.Item("LastName")) & " " & CStr(rowDetails.Item("FirstName")), 0)
                    End If
                Else
                    If CBool(rowDetails.Item("ChartActive")) Then
                        frmClients.lstClients.Items.Add(CStr(rowDetails.Item("LastName")) & " " & CStr(rowDetails.Item("FirstName")), 1)
                    End If
                End If
                i += 1
            Next

            ' Clears the selection, so no client is selected after a reload.
            frmClients.lstClients.SelectedIndex = -1

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Runs whether the query worked or not, so the table and connection are released on
            ' both paths.
            datTable.Dispose()
            cnn.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when at least one row matches both names in udtClient. It returns False when
    ''' none match, and also when the query fails, because the value set below is never changed on
    ''' the error path.
    ''' </summary>
    Friend Function CheckForClientRecord() As Boolean
        Dim cnn As SqlCeConnection = New SqlCeConnection(gsChartsData)

        Dim sSQL As String = ""
        Dim datTable As New DataTable
        Dim daDetails As SqlCeDataAdapter

        CheckForClientRecord = False

        Try
            sSQL = "SELECT * FROM Clients WHERE FirstName = @FirstName AND LastName = @LastName"

            daDetails = New SqlCeDataAdapter(sSQL, cnn)
            ' A name that is Nothing is sent as an empty string, so it matches rows whose stored
            ' name is empty rather than being sent as a null.
            daDetails.SelectCommand.Parameters.AddWithValue("@FirstName", If(udtClient.FirstName, ""))
            daDetails.SelectCommand.Parameters.AddWithValue("@LastName", If(udtClient.LastName, ""))
            daDetails.Fill(datTable)

            If datTable.Rows.Count = 0 Then
                CheckForClientRecord = False
            Else
                CheckForClientRecord = True
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            datTable.Dispose()
            cnn.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Adds a new client row from the names alone. The insert has to run before UpdateClientRecord,
    ''' because that update finds its row by the same two names.
    ''' </summary>
    Friend Sub SaveClientRecord()
        Dim cnn As SqlCeConnection = New SqlCeConnection(gsChartsData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try

            cmd.Connection = cnn
            cnn.Open()

            sSQL = "INSERT INTO Clients" &
                "(FirstName, LastName) " &
                "VALUES (@FirstName, @LastName)"

            cmd.CommandText = sSQL
            cmd.Parameters.AddWithValue("@FirstName", If(udtClient.FirstName, ""))
            cmd.Parameters.AddWithValue("@LastName", If(udtClient.LastName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' The update and the list reload come after the Try block, so they still run when the
            ' insert has failed.
            cnn.Close()
        End Try

        'refresh lstClients list
        Call UpdateClientRecord()
        LoadClientsListBox()

    End Sub
    ''' <summary>
    ''' Writes every other field of udtClient into the rows that match its names. String fields that
    ''' are Nothing are stored as empty strings. The names appear only in the WHERE clause, so this
    ''' statement cannot rename a client.
    ''' </summary>
    Friend Sub UpdateClientRecord()
        Dim cnn As SqlCeConnection = New SqlCeConnection(gsChartsData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try

            cmd.Connection = cnn
            cnn.Open()

            sSQL = "UPDATE Clients SET" &
                " DateEntered = @DateEntered" &
                " ,Address1 = @Address1" &
                " ,Address2 = @Address2" &
                " ,City = @City" &
                " ,State = @State" &
                " ,Zip = @Zip" &
                " ,Country = @Country" &
                " ,Title = @Title" &
                " ,Company = @Company" &
                " ,Email = @Email" &
                " ,URL = @URL" &
                " ,Phone = @Phone" &
                " ,Fax = @Fax" &
                " ,ChartActive = @ChartActive" &
                " ,Photo = @Photo" &
                " ,Notes = @Notes" &
                " WHERE FirstName = @FirstName AND LastName = @LastName"

            cmd.CommandText = sSQL
            cmd.Parameters.AddWithValue("@DateEntered", If(udtClient.DateEntered, ""))
            cmd.Parameters.AddWithValue("@Address1", If(udtClient.Address1, ""))
            cmd.Parameters.AddWithValue("@Address2", If(udtClient.Address2, ""))
            cmd.Parameters.AddWithValue("@City", If(udtClient.City, ""))
            cmd.Parameters.AddWithValue("@State", If(udtClient.State, ""))
            cmd.Parameters.AddWithValue("@Zip", If(udtClient.Zip, ""))
            cmd.Parameters.AddWithValue("@Country", If(udtClient.Country, ""))
            cmd.Parameters.AddWithValue("@Title", If(udtClient.Title, ""))
            cmd.Parameters.AddWithValue("@Company", If(udtClient.CompanyName, ""))
            cmd.Parameters.AddWithValue("@Email", If(udtClient.Email, ""))
            cmd.Parameters.AddWithValue("@URL", If(udtClient.URL, ""))
            cmd.Parameters.AddWithValue("@Phone", If(udtClient.Telephone, ""))
            cmd.Parameters.AddWithValue("@Fax", If(udtClient.Fax, ""))
            ' ChartActive is the only field passed without an empty-string fallback, so its own
            ' value is sent as it is.
            cmd.Parameters.AddWithValue("@ChartActive", udtClient.ChartActive)
            cmd.Parameters.AddWithValue("@Photo", If(udtClient.Photo, ""))
            cmd.Parameters.AddWithValue("@Notes", If(udtClient.Notes, ""))
            cmd.Parameters.AddWithValue("@FirstName", If(udtClient.FirstName, ""))
            cmd.Parameters.AddWithValue("@LastName", If(udtClient.LastName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            cnn.Close()
        End Try


    End Sub
    ''' <summary>
    ''' Copies the first row that matches udtClient's names back into udtClient, field by field.
    ''' </summary>
    Friend Sub LoadClientRecord()
        Dim cnn As SqlCeConnection = New SqlCeConnection(gsChartsData)

        Dim sSQL As String = ""
        Dim datTable As New DataTable
        Dim rowDetails As DataRow
        Dim i As Integer = 0
        Dim daDetails As SqlCeDataAdapter

        Try
            sSQL = "SELECT * FROM Clients WHERE FirstName = @FirstName AND LastName = @LastName"

            daDetails = New SqlCeDataAdapter(sSQL, cnn)
            daDetails.SelectCommand.Parameters.AddWithValue("@FirstName", If(udtClient.FirstName, ""))
            daDetails.SelectCommand.Parameters.AddWithValue("@LastName", If(udtClient.LastName, ""))
            daDetails.Fill(datTable)

            ' When nothing matches, udtClient is left exactly as it was.
            If datTable.Rows.Count = 0 Then
            Else
                'ok, should only be one record

                rowDetails = datTable.Rows(0)

                ' A column holding DBNull is skipped, which leaves that udtClient field with
                ' whatever value it had before, possibly from a client loaded earlier.
                If Not System.DBNull.Value.Equals(rowDetails.Item("LastName")) Then udtClient.LastName = rowDetails.Item("LastName")
                If Not System.DBNull.Value.Equals(rowDetails.Item("FirstName")) Then udtClient.FirstName = rowDetails.Item("FirstName")
                If Not System.DBNull.Value.Equals(rowDetails.Item("Company")) Then udtClient.CompanyName = rowDetails.Item("Company")
                If Not System.DBNull.Value.Equals(rowDetails.Item("Address1")) Then udtClient.Address1 = rowDetails.Item("Address1")
                If Not System.DBNull.Value.Equals(rowDetails.Item("Address2")) Then udtClient.Address2 = rowDetails.Item("Address2")
                If Not System.DBNull.Value.Equals(rowDetails.Item("City")) Then udtClient.City = rowDetails.Item("City")
                If Not System.DBNull.Value.Equals(rowDetails.Item("State")) Then udtClient.State = rowDetails.Item("State")
                If Not System.DBNull.Value.Equals(rowDetails.Item("Zip")) Then udtClient.Zip = rowDetails.Item("Zip")
                If Not System.DBNull.Value.Equals(rowDetails.Item("Country")) Then udtClient.Country = rowDetails.Item("Country")
                If Not System.DBNull.Value.Equals(rowDetails.Item("Email")) Then udtClient.Email = rowDetails.Item("Email")
                If Not System.DBNull.Value.Equals(rowDetails.Item("Title")) Then udtClient.Title = rowDetails.Item("Title")
                If Not System.DBNull.Value.Equals(rowDetails.Item("Phone")) Then udtClient.Telephone = rowDetails.Item("Phone")
                If Not System.DBNull.Value.Equals(rowDetails.Item("Fax")) Then udtClient.Fax = rowDetails.Item("Fax")
                If Not System.DBNull.Value.Equals(rowDetails.Item("URL")) Then udtClient.URL = rowDetails.Item("URL")
                ' DateEntered is trimmed on the way in, so a stored value with leading or trailing
                ' spaces arrives without them.
                If Not System.DBNull.Value.Equals(rowDetails.Item("DateEntered")) Then udtClient.DateEntered = Trim(rowDetails.Item("DateEntered"))
                If Not System.DBNull.Value.Equals(rowDetails.Item("ChartActive")) Then udtClient.ChartActive = rowDetails.Item("ChartActive")
                If Not System.DBNull.Value.Equals(rowDetails.Item("Notes")) Then udtClient.Notes = rowDetails.Item("Notes")
                If Not System.DBNull.Value.Equals(rowDetails.Item("Photo")) Then udtClient.Photo = rowDetails.Item("Photo")
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            datTable.Dispose()
            cnn.Dispose()
        End Try


    End Sub
    ''' <summary>
    ''' Removes every row whose names match udtClient. The affected-row count is not checked, so a
    ''' delete that matches nothing passes without notice.
    ''' </summary>
    Friend Sub DeleteClientRecord()
        Dim cnn As SqlCeConnection = New SqlCeConnection(gsChartsData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try

            cmd.Connection = cnn
            cnn.Open()

            sSQL = "DELETE FROM Clients WHERE FirstName = @FirstName AND LastName = @LastName"

            cmd.CommandText = sSQL
            cmd.Parameters.AddWithValue("@FirstName", If(udtClient.FirstName, ""))
            cmd.Parameters.AddWithValue("@LastName", If(udtClient.LastName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            cnn.Close()
        End Try

        ' Runs after the Try block whether or not the delete succeeded, so the list always shows
        ' the table's current contents.
        LoadClientsListBox()

    End Sub
End Module
