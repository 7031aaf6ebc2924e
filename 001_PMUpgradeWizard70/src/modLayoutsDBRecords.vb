' Copies Layouts records from the gsChartsFrom database into the gsChartsTo database, carrying
' each row through the shared udtLayout and udtStyle structures. LoadLayoutsRecord reads every
' source row into those structures. CheckForLayoutRecord then looks the layout name up in the
' target, and SaveLayoutRecord inserts the key columns when the name is absent and calls
' UpdateLayoutRecord to write the rest. A non-empty swatch name goes to SaveLayoutImageToDB.
' Errors are reported through GeneralError with the method name and not rethrown, so callers see
' only default results.
Imports System.Data
Imports System.Data.SqlServerCe

Module modLayoutsDBRecords

    ''' <summary>
    ''' Set when the module is first used, so gsPMPath must be assigned before then; it is the
    ''' folder passed to SaveLayoutImageToDB for swatch images.
    ''' </summary>
    Private sourceFolder As String = gsPMPath & "\Layouts\Images\"

#Region "Layout DB Records Procedures"

    Friend Sub GetLayoutRecordCount()

        Dim cn As New SqlCeConnection(gsChartsFrom)
        Dim s As String = ""
        Dim dtRecord As New DataTable
        Dim drThumb As DataRow
        Dim i As Integer = 0

        ' Reset before the query, so a failed query leaves a count of zero rather than a stale
        ' one.
        udtLayout.LayoutCount = 0

        Try
            ' Only layouts matching both the current style name and garment type are counted; a
            ' null StyleName is sent as an empty string.
            s = "SELECT * FROM Layouts WHERE StyleName = @StyleName AND GarmentType = " & udtStyle.GarmentType
            Dim da As New SqlCeDataAdapter(s, cn)
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            da.Fill(dtRecord)

            ' The count ends equal to the number of rows returned, e.g. three matching rows give
            ' LayoutCount 3.
            For Each drThumb In dtRecord.Rows
                drThumb = dtRecord.Rows(i)
                udtLayout.LayoutCount += 1
                i += 1
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            dtRecord.Dispose()
            cn.Dispose()
        End Try

    End Sub

    Friend Function CheckForLayoutRecord() As Boolean

        ' Looks in the target database and matches on LayoutName alone, regardless of style.
        Dim cn As New SqlCeConnection(gsChartsTo)
        Dim s As String = ""
        Dim dtRecord As New DataTable

        ' Stays False if the query fails, which leads LoadLayoutsRecord to attempt an insert.
        CheckForLayoutRecord = False

        Try
            s = "SELECT * FROM Layouts WHERE LayoutName = @LayoutName"
            Dim da As New SqlCeDataAdapter(s, cn)
            da.SelectCommand.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))
            da.Fill(dtRecord)

            If dtRecord.Rows.Count > 0 Then
                CheckForLayoutRecord = True
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            dtRecord.Dispose()
            cn.Dispose()
        End Try

    End Function

    Friend Sub SaveLayoutRecord()

        Dim cn As New SqlCeConnection(gsChartsTo)
        Dim cmd As New SqlCeCommand
        Dim sQuery As String = Nothing

        Try
            cmd.Connection = cn
            ' Opened explicitly because ExecuteNonQuery, unlike a data adapter's Fill, does not
            ' open the connection itself.
            cn.Open()

            sQuery = "INSERT INTO Layouts(StyleName, GarmentType, LayoutName) VALUES (@StyleName, " _
                        & udtStyle.GarmentType & ", @LayoutName)"

            cmd.CommandText = sQuery
            cmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            cmd.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))
            cmd.ExecuteNonQuery()
            ' The insert sets only three columns; the update, on its own connection, finds the new
            ' row by LayoutName and fills in the measurements, spread type, fabric and swatch. If
            ' the insert throws, the update is skipped.
            UpdateLayoutRecord()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    Friend Sub UpdateLayoutRecord()

        Dim cn As New SqlCeConnection(gsChartsTo)
        Dim cmd As New SqlCeCommand
        Dim sQuery As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            ' Invariant formatting keeps the decimal separator a period in any locale, so 12.5 is
            ' written as 12.5, not 12,5, which SQL would read as two values.
            sQuery = "UPDATE Layouts SET Length = " & udtLayout.FLength.ToString(System.Globalization.CultureInfo.InvariantCulture) _
                & ", Width = " & udtLayout.FWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) _
                & ", TopSelvage = " & udtLayout.TopSelvage.ToString(System.Globalization.CultureInfo.InvariantCulture) _
                & ", BottomSelvage = " & udtLayout.BottomSelvage.ToString(System.Globalization.CultureInfo.InvariantCulture) _
                & ", iSpreadType = " & udtLayout.SpreadType _
                & ", sSpreadType = @sSpreadType" _
                & ", Fabric = @Fabric" _
                & ", Swatch = @Swatch" _
                & " WHERE LayoutName = @LayoutName"

            ' Every row carrying this LayoutName receives the same values.
            cmd.CommandText = sQuery
            cmd.Parameters.AddWithValue("@sSpreadType", If(udtLayout.sSpread, ""))
            cmd.Parameters.AddWithValue("@Fabric", If(udtLayout.FabricDesc, ""))
            cmd.Parameters.AddWithValue("@Swatch", If(udtLayout.Swatch, ""))
            cmd.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    Friend Sub LoadLayoutsRecord()

        Dim cnFrom As New SqlCeConnection(gsChartsFrom)
        Dim s As String = ""
        Dim dtLayouts As New DataTable
        Dim drLayouts As DataRow
        Dim i As Integer = 0

        Try
            s = "SELECT * FROM Layouts"
            Dim daLayouts As New SqlCeDataAdapter(s, cnFrom)
            daLayouts.Fill(dtLayouts)

            If dtLayouts.Rows.Count = 0 Then
                Exit Sub
            Else
                ' The shared structures start afresh for each row, so a null column leaves its
                ' field empty.
                For Each drLayouts In dtLayouts.Rows
                    ' Reads through the row index i, which moves in step with the loop.
                    drLayouts = dtLayouts.Rows(i)
                    udtLayout = New newLayoutDetails
                    udtStyle = New NewStyle
                    If Not DBNull.Value.Equals(drLayouts("LayoutName")) Then udtLayout.LayoutName = drLayouts("LayoutName")
                    If Not DBNull.Value.Equals(drLayouts("StyleName")) Then udtStyle.StyleName = drLayouts("StyleName")
                    If Not DBNull.Value.Equals(drLayouts("GarmentType")) Then udtStyle.GarmentType = drLayouts("GarmentType")
                    If Not DBNull.Value.Equals(drLayouts("Length")) Then udtLayout.FLength = drLayouts("Length")
                    If Not DBNull.Value.Equals(drLayouts("Width")) Then udtLayout.FWidth = drLayouts("Width")
                    If Not DBNull.Value.Equals(drLayouts("TopSelvage")) Then udtLayout.TopSelvage = drLayouts("TopSelvage")
                    If Not DBNull.Value.Equals(drLayouts("BottomSelvage")) Then udtLayout.BottomSelvage = drLayouts("BottomSelvage")
                    If Not DBNull.Value.Equals(drLayouts("iSpreadType")) Then udtLayout.SpreadType = drLayouts("iSpreadType")
                    If Not DBNull.Value.Equals(drLayouts("sSpreadType")) Then udtLayout.sSpread = drLayouts("sSpreadType")
                    If Not DBNull.Value.Equals(drLayouts("Swatch")) Then udtLayout.Swatch = drLayouts("Swatch")
                    If Not DBNull.Value.Equals(drLayouts("Fabric")) Then udtLayout.FabricDesc = drLayouts("Fabric")
                    ' A layout already present in the target is left as it is; its source values
                    ' are not written over it.
                    If Not CheckForLayoutRecord() Then SaveLayoutRecord()
                    ' The swatch image is stored whether the record was just inserted or already
                    ' existed.
                    If udtLayout.Swatch <> "" Then SaveLayoutImageToDB(sourceFolder, "SwatchImage", udtLayout.Swatch)
                    i += 1
                Next
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            dtLayouts.Dispose()
            cnFrom.Dispose()
        End Try

    End Sub

#End Region

End Module
