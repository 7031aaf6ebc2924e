' Stores one optional measurement record per person in the OptionalData table of the gsChartsData
' database, keyed on the current gsFirstName and gsLastName. Each routine replaces a null name
' with an empty string, so a missing name matches rows whose name is stored as empty text. Loading
' copies a row into udtOptionalChart and udtMeas. Saving first inserts a row holding only the
' names and BodySide, then calls the update to fill every other column. Failures go to
' GeneralError with the routine's name and are not rethrown, so callers see no exception.
Imports System.Data.SqlServerCe

Module modMeasuresOptionalDB
    ''' <summary>
    ''' Returns True when at least one row matches both names, otherwise False.
    ''' </summary>
    Friend Function CheckForOptionalMeasurementRecord() As Boolean
        Dim Sqlconn As New SqlCeConnection(gsChartsData)
        Dim sql As String = ""
        Dim sqldb As New DataTable

        ' Setting the return value first means that after an exception is logged, the function
        ' falls through to End Function and returns False, the same as "not found".
        CheckForOptionalMeasurementRecord = False

        Try
            'see if a record for this first name and Last name already exists
            sql = "SELECT * FROM OptionalData WHERE FirstName = @FirstName AND LastName = @LastName"
            ' The data adapter opens and closes the connection itself during Fill, so this routine
            ' never opens it explicitly.
            Dim cmd As New SqlCeDataAdapter(sql, Sqlconn)
            cmd.SelectCommand.Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
            cmd.SelectCommand.Parameters.AddWithValue("@LastName", If(gsLastName, ""))
            cmd.Fill(sqldb)
            If sqldb.Rows.Count = 0 Then
                Return False
            Else
                'The record exists.
                Return True
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' The Finally block still runs after the Return statements in the Try block, so the
            ' table and connection are released on every path.
            sqldb.Dispose()
            Sqlconn.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Copies the person's stored optional measurements into udtOptionalChart and the body side
    ''' into udtMeas.
    ''' </summary>
    Friend Sub LoadOptionalMeasurementChart()
        Dim Sqlconn As New SqlCeConnection(gsChartsData)
        Dim sql As String = ""
        Dim sqldb As New DataTable
        Dim dr As DataRow
        Dim lWeight As Integer = 0

        Try
            sql = "SELECT * FROM OptionalData WHERE FirstName = @FirstName AND LastName = @LastName"
            Dim cmd As New SqlCeDataAdapter(sql, Sqlconn)
            cmd.SelectCommand.Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
            cmd.SelectCommand.Parameters.AddWithValue("@LastName", If(gsLastName, ""))
            cmd.Fill(sqldb)
            ' With no matching row the routine leaves early and gbChartLoadedFlag is not set. The
            ' Finally block still releases the table and connection.
            If sqldb.Rows.Count = 0 Then Exit Sub
            ' If duplicate name rows exist, only the first row returned is used.
            dr = sqldb.Rows(0)

            ' A null column is skipped rather than cleared. The field keeps whatever it held
            ' before, such as a value from a previously loaded person.
            If Not DBNull.Value.Equals(dr("ShortLength")) Then udtOptionalChart.ShortLength = dr("ShortLength")
            If Not DBNull.Value.Equals(dr("KneeLength")) Then udtOptionalChart.KneeLength = dr("KneeLength")
            If Not DBNull.Value.Equals(dr("FloorLength")) Then udtOptionalChart.FloorLength = dr("FloorLength")
            If Not DBNull.Value.Equals(dr("InseamLength")) Then udtOptionalChart.InseamLength = dr("InseamLength")
            If Not DBNull.Value.Equals(dr("KneeDepth")) Then udtOptionalChart.KneeDepth = dr("KneeDepth")
            If Not DBNull.Value.Equals(dr("SideseamFloor")) Then udtOptionalChart.SideseamFloor = dr("SideseamFloor")
            If Not DBNull.Value.Equals(dr("ElbowLength")) Then udtOptionalChart.ElbowLength = dr("ElbowLength")
            If Not DBNull.Value.Equals(dr("WristLength")) Then udtOptionalChart.WristLength = dr("WristLength")
            If Not DBNull.Value.Equals(dr("UnderBust")) Then udtOptionalChart.UnderBust = dr("UnderBust")
            If Not DBNull.Value.Equals(dr("DartPtVert")) Then udtOptionalChart.DartPtVert = dr("DartPtVert")
            If Not DBNull.Value.Equals(dr("DartPtHorz")) Then udtOptionalChart.DartPtHorz = dr("DartPtHorz")
            If Not DBNull.Value.Equals(dr("HighHipCir")) Then udtOptionalChart.HighHipCir = dr("HighHipCir")
            If Not DBNull.Value.Equals(dr("Meas1")) Then udtOptionalChart.Meas1 = dr("Meas1")
            If Not DBNull.Value.Equals(dr("Meas2")) Then udtOptionalChart.Meas2 = dr("Meas2")
            If Not DBNull.Value.Equals(dr("Meas3")) Then udtOptionalChart.Meas3 = dr("Meas3")
            If Not DBNull.Value.Equals(dr("Meas4")) Then udtOptionalChart.Meas4 = dr("Meas4")
            If Not DBNull.Value.Equals(dr("Meas5")) Then udtOptionalChart.Meas5 = dr("Meas5")
            If Not DBNull.Value.Equals(dr("Meas6")) Then udtOptionalChart.Meas6 = dr("Meas6")
            If Not DBNull.Value.Equals(dr("Meas7")) Then udtOptionalChart.Meas7 = dr("Meas7")
            If Not DBNull.Value.Equals(dr("Meas8")) Then udtOptionalChart.Meas8 = dr("Meas8")
            If Not DBNull.Value.Equals(dr("Meas9")) Then udtOptionalChart.Meas9 = dr("Meas9")
            If Not DBNull.Value.Equals(dr("Meas10")) Then udtOptionalChart.Meas10 = dr("Meas10")
            ' Text labels are converted with ToString, while the numeric columns rely on implicit
            ' conversion to the field's type.
            If Not DBNull.Value.Equals(dr("Meas1Text")) Then udtOptionalChart.MeasText1 = dr("Meas1Text").ToString
            If Not DBNull.Value.Equals(dr("Meas2Text")) Then udtOptionalChart.MeasText2 = dr("Meas2Text").ToString
            If Not DBNull.Value.Equals(dr("Meas3Text")) Then udtOptionalChart.MeasText3 = dr("Meas3Text").ToString
            If Not DBNull.Value.Equals(dr("Meas4Text")) Then udtOptionalChart.MeasText4 = dr("Meas4Text").ToString
            If Not DBNull.Value.Equals(dr("Meas5Text")) Then udtOptionalChart.MeasText5 = dr("Meas5Text").ToString
            If Not DBNull.Value.Equals(dr("Meas6Text")) Then udtOptionalChart.MeasText6 = dr("Meas6Text").ToString
            If Not DBNull.Value.Equals(dr("Meas7Text")) Then udtOptionalChart.MeasText7 = dr("Meas7Text").ToString
            If Not DBNull.Value.Equals(dr("Meas8Text")) Then udtOptionalChart.MeasText8 = dr("Meas8Text").ToString
            If Not DBNull.Value.Equals(dr("Meas9Text")) Then udtOptionalChart.MeasText9 = dr("Meas9Text").ToString
            If Not DBNull.Value.Equals(dr("Meas10Text")) Then udtOptionalChart.MeasText10 = dr("Meas10Text").ToString
            ' BodySide is written to udtMeas, not udtOptionalChart, and is the only column here
            ' that SaveOptionalMeasurementChart sets on insert.
            If Not DBNull.Value.Equals(dr("BodySide")) Then udtMeas.BodySide = dr("BodySide")

            ' Set only after every column has been copied. A conversion error in any assignment
            ' above jumps to Catch and leaves the flag unchanged.
            gbChartLoadedFlag = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            sqldb.Dispose()
            Sqlconn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Creates the row for a new person. Callers can use CheckForOptionalMeasurementRecord to
    ''' choose between this and UpdateOptionalMeasurementChart.
    ''' </summary>
    Friend Sub SaveOptionalMeasurementChart()
        Dim Sqlconn As New SqlCeConnection(gsChartsData)
        Dim Sqlcmd As New SqlCeCommand
        Dim Sqlstring As String = Nothing

        Try
            With Sqlcmd
                .Connection = Sqlconn
                Sqlconn.Open()

                ' BodySide is placed into the SQL text as a literal, while the names go in as
                ' parameters.
                Sqlstring = "INSERT INTO OptionalData(FirstName, LastName, BodySide) VALUES (@FirstName, " &
                    "@LastName, " & udtMeas.BodySide & ")"
                .CommandText = Sqlstring
                .Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
                .Parameters.AddWithValue("@LastName", If(gsLastName, ""))
                .ExecuteNonQuery()
            End With
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            Sqlconn.Close()
        End Try
        ' The update sits after the Try block, so it runs whether or not the insert succeeded. It
        ' locates the row by the same two names, so it fills the row just inserted.
        UpdateOptionalMeasurementChart()

    End Sub

    ''' <summary>
    ''' Writes every optional measurement column for all rows matching the current names. With no
    ''' matching row, nothing changes and no error is raised.
    ''' </summary>
    Friend Sub UpdateOptionalMeasurementChart()
        Dim Sqlconn As New SqlCeConnection(gsChartsData)
        Dim Sqlcmd As New SqlCeCommand
        Dim Sqlstring As String = Nothing

        Try
            With Sqlcmd
                .Connection = Sqlconn
                Sqlconn.Open()

                ' Numeric values are placed directly into the SQL text. Those formatted with
                ' InvariantCulture always use a period as the decimal mark, so 12.5 becomes
                ' "12.5". The others use the default conversion of the & operator. Meas1 to Meas10
                ' are wrapped in single quotes as string literals.
                Sqlstring = "UPDATE OptionalData SET ShortLength = " & udtOptionalChart.ShortLength & ", " &
                    "KneeLength = " & udtOptionalChart.KneeLength & ", " &
                    "FloorLength = " & udtOptionalChart.FloorLength & ", " &
                    "InseamLength = " & udtOptionalChart.InseamLength & ", " &
                    "ElbowLength = " & udtOptionalChart.ElbowLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " &
                    "WristLength = " & udtOptionalChart.WristLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " &
                    "UnderBust = " & udtOptionalChart.UnderBust.ToString(Globalization.CultureInfo.InvariantCulture) & ", " &
                    "DartPtVert = " & udtOptionalChart.DartPtVert.ToString(Globalization.CultureInfo.InvariantCulture) & ", " &
                    "DartPtHorz = " & udtOptionalChart.DartPtHorz.ToString(Globalization.CultureInfo.InvariantCulture) & ", " &
                    "HighHipCir = " & udtOptionalChart.HighHipCir.ToString(Globalization.CultureInfo.InvariantCulture) & ", " &
                    "KneeDepth = " & udtOptionalChart.KneeDepth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " &
                    "SideseamFloor = " & udtOptionalChart.SideseamFloor & ", " &
                    "Meas1 = '" & udtOptionalChart.Meas1 & "', " &
                    "Meas2 = '" & udtOptionalChart.Meas2 & "', " &
                    "Meas3 = '" & udtOptionalChart.Meas3 & "', " &
                    "Meas4 = '" & udtOptionalChart.Meas4 & "', " &
                    "Meas5 = '" & udtOptionalChart.Meas5 & "', " &
                    "Meas6 = '" & udtOptionalChart.Meas6 & "', " &
                    "Meas7 = '" & udtOptionalChart.Meas7 & "', " &
                    "Meas8 = '" & udtOptionalChart.Meas8 & "', " &
                    "Meas9 = '" & udtOptionalChart.Meas9 & "', " &
                    "Meas10 = '" & udtOptionalChart.Meas10 & "', " &
                    "Meas1Text = @Meas1Text, " &
                    "Meas2Text = @Meas2Text, " &
                    "Meas3Text = @Meas3Text, " &
                    "Meas4Text = @Meas4Text, " &
                    "Meas5Text = @Meas5Text, " &
                    "Meas6Text = @Meas6Text, " &
                    "Meas7Text = @Meas7Text, " &
                    "Meas8Text = @Meas8Text, " &
                    "Meas9Text = @Meas9Text, " &
                    "Meas10Text = @Meas10Text" &
                    " WHERE FirstName = @FirstName AND LastName = @LastName"

                .CommandText = Sqlstring
                ' The label texts are passed as parameters, and a null label is stored as an empty
                ' string rather than NULL.
                .Parameters.AddWithValue("@Meas1Text", If(udtOptionalChart.MeasText1, ""))
                .Parameters.AddWithValue("@Meas2Text", If(udtOptionalChart.MeasText2, ""))
                .Parameters.AddWithValue("@Meas3Text", If(udtOptionalChart.MeasText3, ""))
                .Parameters.AddWithValue("@Meas4Text", If(udtOptionalChart.MeasText4, ""))
                .Parameters.AddWithValue("@Meas5Text", If(udtOptionalChart.MeasText5, ""))
                .Parameters.AddWithValue("@Meas6Text", If(udtOptionalChart.MeasText6, ""))
                .Parameters.AddWithValue("@Meas7Text", If(udtOptionalChart.MeasText7, ""))
                .Parameters.AddWithValue("@Meas8Text", If(udtOptionalChart.MeasText8, ""))
                .Parameters.AddWithValue("@Meas9Text", If(udtOptionalChart.MeasText9, ""))
                .Parameters.AddWithValue("@Meas10Text", If(udtOptionalChart.MeasText10, ""))
                ' The name parameters give the WHERE clause the same keys used by the load, insert
                ' and delete routines.
                .Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
                .Parameters.AddWithValue("@LastName", If(gsLastName, ""))
                .ExecuteNonQuery()
            End With
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            Sqlconn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Removes every row for the current names, so duplicates are deleted together. Deleting when
    ''' no row exists simply affects nothing.
    ''' </summary>
    Friend Sub DeleteOptionalMeasurementRecord()
        Dim Sqlconn As New SqlCeConnection(gsChartsData)
        Dim Sqlcmd As New SqlCeCommand
        Dim Sqlstring As String = Nothing

        Try
            With Sqlcmd
                .Connection = Sqlconn
                Sqlconn.Open()

                Sqlstring = "DELETE FROM OptionalData WHERE FirstName = @FirstName AND LastName = @LastName"
                .CommandText = Sqlstring
                .Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
                .Parameters.AddWithValue("@LastName", If(gsLastName, ""))
                .ExecuteNonQuery()
            End With
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Close in Finally releases the connection even when the delete fails.
            Sqlconn.Close()
        End Try
    End Sub

End Module
