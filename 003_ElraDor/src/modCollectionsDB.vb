' Reads style records from the collections database into the shared style state. GetCollectionName
' fills udtStyle.CollectionName from the first row that matches the current style name.
' LoadCollectionsRecord then uses that collection name, together with the style name, to pick a
' row. It copies that row's garment type and image name into giGarmentType and udtStyle.FrontView.
' Each routine opens its own connection from gsCollectionsData, lets the data adapter open and
' close it during Fill, and disposes it in Finally.
Imports System.Data.SqlServerCe
Module modCollectionsDB

    Friend Sub LoadCollectionsRecord()

        Dim oConn As New SqlCeConnection(gsCollectionsData)
        Dim sCommand As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow

        Try
            sCommand = "SELECT * FROM Styles WHERE StyleName = @StyleName AND Collection = @Collection"

            Dim da As New SqlCeDataAdapter(sCommand, oConn)
            ' A Nothing name is sent as an empty string, so it matches only rows whose StyleName
            ' is empty.
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyleText.UStyle, ""))
            da.SelectCommand.Parameters.AddWithValue("@Collection", If(udtStyle.CollectionName, ""))
            da.Fill(dt)

            ' Only the first matching row is read; with no match or with null columns,
            ' giGarmentType and FrontView keep their previous values.
            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)

                If Not IsDBNull(dr.Item("GarmentType")) Then giGarmentType = dr.Item("GarmentType")
                If Not IsDBNull(dr.Item("ImageName")) Then udtStyle.FrontView = dr.Item("ImageName")
            End If
            ' This is set whether or not a row matched, but it is skipped when the query throws.
            udtStyle.IsCollectionStyle = True

        Catch ex As Exception
            Dim StrProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(StrProcName, ex)
        Finally
            dt.Dispose()
            oConn.Dispose()
        End Try
    End Sub

    Friend Sub GetCollectionName()

        Dim oConn As New SqlCeConnection(gsCollectionsData)
        Dim sCommand As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow

        Try
            sCommand = "SELECT * FROM Styles WHERE StyleName = @StyleName"

            Dim da As New SqlCeDataAdapter(sCommand, oConn)
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyleText.UStyle, ""))
            da.Fill(dt)

            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)

                ' If several rows share one style name, the collection of the first row returned
                ' is used, since the query has no ORDER BY.
                If Not IsDBNull(dr.Item("Collection")) Then udtStyle.CollectionName = dr.Item("Collection")

            End If

        Catch ex As Exception
            Dim StrProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(StrProcName, ex)
        Finally
            dt.Dispose()
            oConn.Dispose()
        End Try
    End Sub

    Friend Sub LoadCollectionsListBox(sCollection As String)

        Dim oConn As New SqlCeConnection(gsCollectionsData)
        Dim sCommand As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRowIndex As Integer = 0
        Dim sImageName As String = ""
        Dim iTempIndex As Integer = 1

        Try
            sCommand = "SELECT * FROM Styles ORDER BY ID"

            Dim da As New SqlCeDataAdapter(sCommand, oConn)
            da.Fill(dt)
            da.Dispose()

            For Each dr In dt.Rows
                dr = dt.Rows(iRowIndex)
                iRowIndex += 1

            Next
        Catch ex As Exception
            Dim StrProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(StrProcName, ex)
        Finally
            dt.Dispose()
            oConn.Dispose()
        End Try
    End Sub

    Friend Sub LoadCollectionsListView(sCollection As String)

    End Sub

End Module
