' Stores and reads layout rows in a SQL Server Compact database reached through the gsChartsData
' connection string. The methods take no parameters and return little: they read the style name,
' garment type and layout fields from the shared udtStyle, giGarmentType and udtLayout, and write
' their results back into udtLayout or the layouts combo. Each method opens its own connection and
' sends any exception to GeneralError, so a failed call leaves defaults or partly filled state
' rather than throwing. SaveLayoutRecord inserts a row and then relies on UpdateLayoutRecord to
' fill in its swatch and fabric.
Imports System.Data
Imports System.Data.SqlServerCe
Imports System.IO

Module modLayoutsDBRecords
    ' module to maintain Layout records in Charts database

    Friend Sub FillLayoutsCombo()
        ' Description: fills layouts combo box with layout names
        ' Parameters: none
        ' Returns   : none
        ' Created   : 1/28/09

        Dim DataConnection As New SqlCeConnection(gsChartsData)
        Dim SQLstr As String = ""
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0

        Try
            ' The garment type is joined into the SQL text, while a null style name is sent as an
            ' empty string, so it only matches rows whose StyleName is empty.
            SQLstr = "SELECT * FROM Layouts WHERE StyleName = @StyleName AND GarmentType = " & giGarmentType
            da = New SqlCeDataAdapter(SQLstr, DataConnection)
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            ' Fill opens and closes the closed connection itself, which is why no Open call is
            ' needed here.
            da.Fill(dt)
            ' The list is cleared only after the query succeeds, so a failed query leaves the
            ' previous names in place, but a failure while adding leaves a partial list.
            cmbLayouts.Properties.Items.Clear()

            For Each dr In dt.Rows
                ' i follows the loop's position, so this reassignment yields the same row that For
                ' Each already supplied.
                dr = dt.Rows(i)
                If Not DBNull.Value.Equals(dr.Item("LayoutName")) Then
                    cmbLayouts.Properties.Items.Add(CStr(dr.Item("LayoutName")))
                End If
                i += 1
            Next

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            dt.Dispose()
            DataConnection.Dispose()
        End Try

    End Sub

    Friend Sub GetLayoutNames()
        ' Description: gets layouts names for given style
        ' Parameters: none
        ' Returns   : none
        ' Created   : 1/29/09

        Dim DataConnection As New SqlCeConnection(gsChartsData)
        Dim SQLstr As String = ""
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0

        Try
            SQLstr = "SELECT * FROM Layouts WHERE StyleName = @StyleName AND GarmentType = " & giGarmentType
            da = New SqlCeDataAdapter(SQLstr, DataConnection)
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            da.Fill(dt)

            ' Names are stored by row position, so udtLayout.Layouts must have at least as many
            ' slots as there are rows; otherwise the out-of-range error goes to GeneralError with
            ' only the earlier slots written.
            For Each dr In dt.Rows
                dr = dt.Rows(i)
                ' A null name skips its slot but still advances i, so that slot keeps whatever
                ' value it held before.
                If Not DBNull.Value.Equals(dr.Item("LayoutName")) Then
                    udtLayout.Layouts(i) = CStr(dr.Item("LayoutName"))
                End If
                i += 1
            Next

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            dt.Dispose()
            DataConnection.Dispose()
        End Try

    End Sub

    Friend Sub GetLayoutRecordCount()
        ' Description: finds out how many layouts styles have
        ' Parameters: none
        ' Returns   : none
        ' Created   : 1/13/12

        Dim DataConnection As New SqlCeConnection(gsChartsData)
        Dim SQLstr As String = ""
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0

        ' The count is reset before the query, so a failed query reports zero layouts.
        udtLayout.LayoutCount = 0

        Try
            SQLstr = "SELECT * FROM Layouts WHERE StyleName = @StyleName AND GarmentType = " & giGarmentType
            da = New SqlCeDataAdapter(SQLstr, DataConnection)
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            da.Fill(dt)

            ' This counts the same style and garment filter used by GetLayoutNames, so the final
            ' value equals dt.Rows.Count.
            For Each dr In dt.Rows
                dr = dt.Rows(i)
                udtLayout.LayoutCount += 1
                i += 1
            Next

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            dt.Dispose()
            DataConnection.Dispose()
        End Try

    End Sub

    Friend Function CheckForLayoutRecord() As Boolean
        ' Description: checks to see if *new* layout is unique
        ' Parameters: none
        ' Returns   : true/false
        ' Created   : 1/29/09

        Dim DataConnection As New SqlCeConnection(gsChartsData)
        Dim SQLstr As String = ""
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        Dim i As Integer = 0
        Dim bResult As Boolean = False

        Try
            ' The name is matched across all styles and garment types, so a name used by any style
            ' counts as taken.
            SQLstr = "SELECT * FROM Layouts WHERE LayoutName = @LayoutName"
            da = New SqlCeDataAdapter(SQLstr, DataConnection)
            da.SelectCommand.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))
            da.Fill(dt)
            i = dt.Rows.Count

            ' True means the name already exists: one matching row gives i = 1 and a result of
            ' True. A query error also returns False.
            If i > 0 Then bResult = True

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            dt.Dispose()
            DataConnection.Dispose()
        End Try

        Return bResult

    End Function

    Friend Sub SaveLayoutRecord()
        ' Description: adds new layout record to Layouts DB
        ' Parameters: none
        ' Returns   : none
        ' Created   : 1/29/09

        Dim DataConnection As New SqlCeConnection(gsChartsData)
        Dim cmdDS As New SqlCeCommand
        Dim SQLstr As String = Nothing

        Try
            cmdDS.Connection = DataConnection
            DataConnection.Open()

            SQLstr = "INSERT INTO Layouts(StyleName, GarmentType, LayoutName) " &
                "VALUES (@StyleName, " & giGarmentType & ", @LayoutName)"
            cmdDS.CommandText = SQLstr
            cmdDS.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            cmdDS.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))
            cmdDS.ExecuteNonQuery()

            ' This has to come after the insert so the UPDATE finds the new row. It opens a second
            ' connection of its own.
            UpdateLayoutRecord()

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            DataConnection.Close()
        End Try

    End Sub

    Friend Sub UpdateLayoutRecord()
        ' Description: updates layout record in Layouts DB
        ' Parameters: none
        ' Returns   : none
        ' Created   : 1/29/09

        Dim DataConnection As New SqlCeConnection(gsChartsData)
        Dim cmdDS As New SqlCeCommand
        Dim SQLstr As String = Nothing
        Dim sImageName As String

        Try
            cmdDS.Connection = DataConnection
            DataConnection.Open()

            SQLstr = "UPDATE Layouts SET Swatch = @Swatch, Fabric = @Fabric " &
                "WHERE LayoutName = @LayoutName"
            cmdDS.CommandText = SQLstr
            cmdDS.Parameters.AddWithValue("@Swatch", If(udtLayout.Swatch, ""))
            cmdDS.Parameters.AddWithValue("@Fabric", If(udtLayout.FabricDesc, ""))
            cmdDS.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))
            cmdDS.ExecuteNonQuery()

            ' The stored image is touched only when this flag element is set. An empty or Nothing
            ' swatch skips it too, since VB treats Nothing as equal to "" in this comparison.
            If gbUpdateStylePhoto(4) = True Then
                If udtLayout.Swatch <> "" Then
                    ' For example, a swatch of "a.jpg" gives gsSystemPath &
                    ' "\Layouts\Images\a.jpg".
                    sImageName = gsSystemPath & "\Layouts\Images\" & udtLayout.Swatch
                    If File.Exists(sImageName) Then
                        SaveLayoutImageToDB("SwatchImage", sImageName)
                    Else
                        ' When the named file is missing, the stored image is removed rather than
                        ' left out of step with the swatch name.
                        DeleteSwatchImageFromDB("SwatchImage")
                    End If
                End If
            End If

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            DataConnection.Close()
        End Try

    End Sub

    Friend Sub LoadLayoutsRecord()
        ' Description: retrieves requested layout information
        ' Parameters: none
        ' Returns   : none
        ' Created   : 1/13/12

        Dim DataConnection As New SqlCeConnection(gsChartsData)
        Dim SQLstr As String = ""
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0

        Try
            SQLstr = "SELECT * FROM Layouts WHERE LayoutName = @LayoutName"
            da = New SqlCeDataAdapter(SQLstr, DataConnection)
            da.SelectCommand.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))
            da.Fill(dt)

            ' When no row matches, udtLayout is left unchanged. When several match, only the first
            ' is read.
            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)
                ' Each field is assigned only when its column is not null, so null columns keep
                ' the values already in udtLayout, possibly from a previously loaded layout.
                If Not DBNull.Value.Equals(dr.Item("Length")) Then udtLayout.FLength = CDbl(dr.Item("Length"))
                If Not DBNull.Value.Equals(dr.Item("Width")) Then udtLayout.FWidth = CDbl(dr.Item("Width"))
                If Not DBNull.Value.Equals(dr.Item("TopSelvage")) Then udtLayout.TopSelvage = CDbl(dr.Item("TopSelvage"))
                If Not DBNull.Value.Equals(dr.Item("BottomSelvage")) Then udtLayout.BottomSelvage = CDbl(dr.Item("BottomSelvage"))
                If Not DBNull.Value.Equals(dr.Item("iSpreadType")) Then udtLayout.SpreadType = CInt(dr.Item("iSpreadType"))
                If Not DBNull.Value.Equals(dr.Item("sSpreadType")) Then udtLayout.sSpread = CStr(dr.Item("sSpreadType"))
                If Not DBNull.Value.Equals(dr.Item("Swatch")) Then udtLayout.Swatch = CStr(dr.Item("Swatch"))
                If Not DBNull.Value.Equals(dr.Item("Fabric")) Then udtLayout.FabricDesc = CStr(dr.Item("Fabric"))
                ' The image itself is loaded by a separate call that is given the column name;
                ' this check only decides whether that call happens.
                If Not DBNull.Value.Equals(dr.Item("SwatchImage")) Then LoadSwatchImageFromDB("SwatchImage")
            End If

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            dt.Dispose()
            DataConnection.Dispose()
        End Try

    End Sub

End Module
