' Reads and writes layout and style records in the SQL Server Compact database named by
' gsChartsData, passing values in and out through the shared udtLayout and udtStyle structures,
' and fills the style trees and saved-layout list on several forms. The tree loaders walk
' StyleOptions and copy each matching row into udtStyle. They then add a root node whose children
' come from FillLayoutsTree through giNumLayouts and gsLayoutsSaved. Saving inserts a bare Layouts
' row, then relies on UpdateLayoutRecord to fill the measurements and images by LayoutName. A
' giGarmentType of 0 lists styles of every garment type.
Imports DevExpress.XtraEditors
Imports System.Data.SqlServerCe
Imports Yardage70.frmNewLayout.SpreadManagement
Imports Yardage70.modYCStructures
Imports Yardage70.modYCGlobals
Imports Yardage70.frmNewLayout
Imports System.Reflection
Imports SPR
Imports System.IO


Module modYCLayoutsRecordsDB

#Region "   Layouts"

    ''' <summary>
    ''' Shared by both tree builders, which reassign them to each node they add, so they only hold
    ''' the most recent root and child.
    ''' </summary>
    Private Nodx As TreeNode = Nothing
    Private RootNode As TreeNode = Nothing

    ''' <summary>
    ''' Adds one to udtLayout.LayoutCount for each Layouts row of the current style and garment
    ''' type, on top of whatever it already holds. Starting at 0 with three rows, it ends at 3.
    ''' </summary>
    Friend Sub GetLayoutRecordCount()

        Dim conData As New SqlCeConnection(gsChartsData)
        Dim sCmd As String = ""

        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRow As Integer = 0

        Try

            ' The style name goes in as a parameter, while the integer garment type is
            ' concatenated into the SQL text.
            sCmd = "SELECT * FROM Layouts WHERE StyleName = @StyleName AND " & _
                "GarmentType = " & giGarmentType

            Dim da As New SqlCeDataAdapter(sCmd, conData)
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))

            da.Fill(dt)

            For Each dr In dt.Rows

                dr = dt.Rows(iRow)

                udtLayout.LayoutCount = udtLayout.LayoutCount + 1

                iRow = iRow + 1

            Next

        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        Finally

            dt.Dispose()
            conData.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Fills frmSaveLayout.lstStyles with every layout name in the table, across all styles and
    ''' garment types, in StyleName order. Rows with a null LayoutName are left out. The list is
    ''' cleared first, so repeated calls don't duplicate entries.
    ''' </summary>
    Friend Sub LoadSaveLayoutsListBox()

        Dim conData As New SqlCeConnection(gsChartsData)
        Dim sCmd As String = ""

        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRow As Integer = 0

        Dim dLength As Double = 0
        Dim dWidth As Double = 0
        Dim dTopSelvage As Double = 0
        Dim dBottomSelvage As Double = 0
        Dim iSpreadType As Integer = 0

        Try

            sCmd = "SELECT * FROM Layouts ORDER BY StyleName"

            Dim da As New SqlCeDataAdapter(sCmd, conData)

            da.Fill(dt)

            frmSaveLayout.lstStyles.Items.Clear()

            For Each dr In dt.Rows

                dr = dt.Rows(iRow)

                If Not DBNull.Value.Equals(dr("LayoutName")) Then

                    frmSaveLayout.lstStyles.Items.Add(CStr(dr("LayoutName")))

                End If

                iRow = iRow + 1

            Next

        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        Finally

            dt.Dispose()
            conData.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds frmLayoutDetails.tvStyles with one root per matching style. udtStyle is overwritten
    ''' for each row, and after the loop it holds the last matching style.
    ''' </summary>
    Friend Sub LoadLayoutDetailsStylesListBox()

        Dim conData As New SqlCeConnection(gsChartsData)
        Dim sCmd As String = ""

        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRow As Integer = 0
        Dim iGarmentType As Integer = 0

        Try

            sCmd = "SELECT * FROM StyleOptions ORDER BY StyleName"

            Dim da As New SqlCeDataAdapter(sCmd, conData)

            da.Fill(dt)

            frmLayoutDetails.tvStyles.Nodes.Clear()

            For Each dr In dt.Rows

                dr = dt.Rows(iRow)


                '   Apply all garment for 00.

                If CInt(dr("GarmentType")) = giGarmentType Or giGarmentType = 0 Then


                    ' udtStyle must be filled before SetSaveStyleTree, because both the node text
                    ' and the FillLayoutsTree query read it.
                    udtStyle.StyleName = dr("StyleName")
                    iGarmentType = CInt(dr("GarmentType"))
                    udtStyle.LayoutSaved = dr("LayoutSaved")


                    '   Attention: Applied
                    Call SetSaveStyleTree(iGarmentType)
                End If
                iRow = iRow + 1

            Next

        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        Finally

            dt.Dispose()
            conData.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Adds the current udtStyle as an upper-cased root node. Tag, ImageIndex and
    ''' SelectedImageIndex all take the garment type, so the tree's image list is indexed by garment
    ''' type number. Saved layouts become children with images 10 and 11.
    ''' </summary>
    Private Sub SetSaveStyleTree(ByVal iGarmentType As Integer)


        RootNode = frmLayoutDetails.tvStyles.Nodes.Add(udtStyle.StyleName.ToUpper)
        RootNode.Tag = iGarmentType
        RootNode.ImageIndex = iGarmentType
        RootNode.SelectedImageIndex = iGarmentType

        If udtStyle.LayoutSaved Then
            ' FillLayoutsTree must run first, since it sets giNumLayouts and gsLayoutsSaved, which
            ' the loop reads. With zero layouts the loop runs from 0 to -1 and adds nothing.
            Call FillLayoutsTree(iGarmentType)
            For a As Integer = 0 To giNumLayouts - 1

                Nodx = RootNode.Nodes.Add(gsLayoutsSaved(a))
                Nodx.ImageIndex = 10
                Nodx.SelectedImageIndex = 11
            Next

        End If


        RootNode.ExpandAll()
        RootNode.EnsureVisible()


    End Sub


    ''' <summary>
    ''' Loads the layout names for udtStyle.StyleName and the given garment type into
    ''' gsLayoutsSaved, and sets giNumLayouts to the row count.
    ''' </summary>
    Friend Sub FillLayoutsTree(iGarmentType As Integer)

        Dim conData As New SqlCeConnection(gsChartsData)
        Dim sCmd As String = ""

        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRow As Integer = 0

        Try

            sCmd = "SELECT * FROM Layouts WHERE StyleName = @StyleName AND " &
                "GarmentType = " & iGarmentType

            Dim da As New SqlCeDataAdapter(sCmd, conData)
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))

            da.Fill(dt)

            giNumLayouts = dt.Rows.Count

            ' ReDim without Preserve drops the previous names and allocates giNumLayouts + 1
            ' slots. For example, 2 rows give indexes 0 to 2, with 0 and 1 filled and 2 left as
            ' Nothing. A row with a null name still counts but leaves its slot Nothing.
            ReDim gsLayoutsSaved(giNumLayouts)

            If giNumLayouts > 0 Then

                For Each dr In dt.Rows

                    dr = dt.Rows(iRow)


                    If Not DBNull.Value.Equals(dr("LayoutName")) Then

                        gsLayoutsSaved(iRow) = dr("LayoutName")

                    End If
                    iRow = iRow + 1

                Next

            End If


        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        Finally

            dt.Dispose()
            conData.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Same walk as LoadLayoutDetailsStylesListBox, but it fills frmStyleName.tvStyles through
    ''' SetStyleTree.
    ''' </summary>
    Friend Sub LoadStylesListBox()

        Dim conData As New SqlCeConnection(gsChartsData)
        Dim sCmd As String = ""

        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRow As Integer = 0
        Dim iGarmentType As Integer = 0

        Try

            sCmd = "SELECT * FROM StyleOptions ORDER BY StyleName"

            Dim da As New SqlCeDataAdapter(sCmd, conData)

            da.Fill(dt)

            frmStyleName.tvStyles.Nodes.Clear()

            For Each dr In dt.Rows

                dr = dt.Rows(iRow)

                '   Apply all garment for 00.

                If CInt(dr("GarmentType")) = giGarmentType Or giGarmentType = 0 Then


                    udtStyle.StyleName = dr("StyleName")
                    iGarmentType = CInt(dr("GarmentType"))
                    udtStyle.LayoutSaved = dr("LayoutSaved")


                    '   Attention: Applied
                    Call SetStyleTree(iGarmentType)
                End If

                iRow = iRow + 1

            Next

        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        Finally

            dt.Dispose()
            conData.Dispose()

        End Try

    End Sub

    Private Sub SetStyleTree(ByVal iGarmentType As Integer)


        ' Unlike SetSaveStyleTree, the root text keeps its original case, and saved-layout
        ' children use images 11 and 12.
        RootNode = frmStyleName.tvStyles.Nodes.Add(udtStyle.StyleName)
        RootNode.Tag = iGarmentType
        RootNode.ImageIndex = iGarmentType
        RootNode.SelectedImageIndex = iGarmentType

        If udtStyle.LayoutSaved Then
            Call FillLayoutsTree(iGarmentType)
            For a As Integer = 0 To giNumLayouts - 1

                Nodx = RootNode.Nodes.Add(gsLayoutsSaved(a))
                Nodx.ImageIndex = 11
                Nodx.SelectedImageIndex = 12

            Next

        End If


        RootNode.ExpandAll()
        RootNode.EnsureVisible()

    End Sub

    ''' <summary>
    ''' Reports whether any Layouts row carries udtLayout.LayoutName, whatever its style or garment
    ''' type. If the query fails, the error goes to GeneralError and False is returned, the same as
    ''' when no row matches.
    ''' </summary>
    Friend Function CheckForLayoutRecord() As Boolean

        Dim conData As New SqlCeConnection(gsChartsData)
        Dim sCmd As String = ""
        Dim bExists As Boolean = False
        Dim dt As New DataTable

        Try

            sCmd = "SELECT * FROM Layouts WHERE LayoutName = @LayoutName"

            Dim da As New SqlCeDataAdapter(sCmd, conData)
            da.SelectCommand.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))

            da.Fill(dt)

            If dt.Rows.Count > 0 Then

                bExists = True

            End If

        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        Finally

            dt.Dispose()
            conData.Dispose()

        End Try

        Return bExists

    End Function

    ''' <summary>
    ''' Inserts a row holding only the style, garment type and layout name, then calls
    ''' UpdateLayoutRecord. That routine opens its own connection and writes the remaining columns
    ''' by LayoutName, so the insert must come first or the update finds no row.
    ''' </summary>
    Friend Sub SaveLayoutRecord()

        Dim conData As New SqlCeConnection(gsChartsData)
        Dim cmdData As New SqlCeCommand

        Dim sCmd As String = Nothing

        Try

            cmdData.Connection = conData
            conData.Open()

            sCmd = "INSERT INTO Layouts(StyleName, GarmentType, LayoutName) VALUES (" &
                "@StyleName, " &
                giGarmentType & ", " &
                "@LayoutName)"

            cmdData.CommandText = sCmd
            cmdData.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            cmdData.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))
            cmdData.ExecuteNonQuery()

            Call UpdateLayoutRecord()

        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        Finally

            conData.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Writes udtLayout's measurements, spread type, fabric and swatch to every Layouts row with
    ''' its LayoutName, then stores the layout and swatch images when their files exist.
    ''' </summary>
    Friend Sub UpdateLayoutRecord()

        Dim conData As New SqlCeConnection(gsChartsData)
        Dim cmdData As New SqlCeCommand

        Dim sCmd As String = Nothing

        Try

            cmdData.Connection = conData
            conData.Open()

            ' The doubles are formatted with InvariantCulture, so the SQL text always uses a
            ' period as decimal separator. A width of 1.5 stays "1.5" even where the locale writes
            ' "1,5", which the SQL would read as two values.
            sCmd = "UPDATE Layouts SET " &
                "Length = " & udtLayout.FLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " &
                "Width = " & udtLayout.FWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " &
                "TopSelvage = " & udtLayout.TopSelvage.ToString(Globalization.CultureInfo.InvariantCulture) & ", " &
                "BottomSelvage = " & udtLayout.BottomSelvage.ToString(Globalization.CultureInfo.InvariantCulture) & ", " &
                "iSpreadType = " & udtLayout.SpreadType & ", " &
                "sSpreadType = @sSpreadType, " &
                "Fabric = @Fabric, " &
                "Swatch = @Swatch " &
                "WHERE LayoutName = @LayoutName"

            cmdData.CommandText = sCmd
            cmdData.Parameters.AddWithValue("@sSpreadType", If(udtLayout.sSpread, ""))
            cmdData.Parameters.AddWithValue("@Fabric", If(udtLayout.FabricDesc, ""))
            cmdData.Parameters.AddWithValue("@Swatch", If(udtLayout.Swatch, ""))
            cmdData.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))
            cmdData.ExecuteNonQuery()

            '   Attention: Needed for Saving Images.

            Dim sLayoutImage As String = gsSystemPath & "\Layouts\Images\" & udtLayout.LayoutName & ".png"

            ' The layout image is looked up as LayoutName plus ".png" under
            ' gsSystemPath\Layouts\Images. A missing file skips SaveImageToDB.
            If File.Exists(sLayoutImage) Then

                Call SaveImageToDB("LayoutImage", sLayoutImage)

            End If

            '   Attention: Needed for Saving Images.

            If Not udtLayout.Swatch = "" Then


                ' Swatch is used as a full file name, extension included, in the same folder as
                ' the layout image.
                Dim sSwatchImage As String = gsSystemPath & "\Layouts\Images\" & udtLayout.Swatch

                If File.Exists(sSwatchImage) Then

                    Call SaveImageToDB("SwatchImage", sSwatchImage)

                End If

            End If


        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        Finally

            conData.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Copies the first Layouts row with udtLayout.LayoutName into udtLayout. Each column is copied
    ''' only when it isn't null, so a null column leaves whatever value udtLayout held before,
    ''' possibly from another layout.
    ''' </summary>
    Friend Sub LoadLayoutRecord()

        Dim conData As New SqlCeConnection(gsChartsData)
        Dim sCmd As String = ""

        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRow As Integer = 0

        Try

            sCmd = "SELECT * FROM Layouts WHERE LayoutName = @LayoutName"

            Dim da As New SqlCeDataAdapter(sCmd, conData)
            da.SelectCommand.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))

            da.Fill(dt)

            If Not dt.Rows.Count = 0 Then

                dr = dt.Rows(0)

                If Not DBNull.Value.Equals(dr("Length")) Then

                    udtLayout.FLength = dr("Length")

                End If

                If Not DBNull.Value.Equals(dr("Width")) Then

                    udtLayout.FWidth = dr("Width")

                End If

                If Not DBNull.Value.Equals(dr("TopSelvage")) Then

                    udtLayout.TopSelvage = dr("TopSelvage")

                End If

                If Not DBNull.Value.Equals(dr("BottomSelvage")) Then

                    udtLayout.BottomSelvage = dr("BottomSelvage")

                End If

                If Not DBNull.Value.Equals(dr("iSpreadType")) Then

                    udtLayout.SpreadType = dr("iSpreadType")

                End If

                If Not DBNull.Value.Equals(dr("sSpreadType")) Then

                    udtLayout.sSpread = dr("sSpreadType")

                End If

                If Not DBNull.Value.Equals(dr("Swatch")) Then

                    udtLayout.Swatch = dr("Swatch")

                End If

                If Not DBNull.Value.Equals(dr("Fabric")) Then

                    udtLayout.FabricDesc = dr("Fabric")

                End If


                ' LoadImageFromDB takes no arguments and is called only when a SwatchImage value
                ' is stored.
                If Not DBNull.Value.Equals(dr("SwatchImage")) Then

                    Call LoadImageFromDB()

                End If

            End If

        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        Finally

            dt.Dispose()
            conData.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Reads only the LayoutSaved flag of the current style and garment type. A missing row or a
    ''' null value leaves udtStyle.LayoutSaved unchanged.
    ''' </summary>
    Friend Sub LoadStyleRecord()

        Dim conData As New SqlCeConnection(gsChartsData)
        Dim sCmd As String = ""

        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRow As Integer = 0

        Try

            sCmd = "SELECT * FROM StyleOptions WHERE StyleName = @StyleName AND GarmentType = " & giGarmentType

            Dim da As New SqlCeDataAdapter(sCmd, conData)
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))

            da.Fill(dt)

            If Not dt.Rows.Count = 0 Then

                dr = dt.Rows(0)

                If Not DBNull.Value.Equals(dr("LayoutSaved")) Then

                    udtStyle.LayoutSaved = dr("LayoutSaved")

                End If


            End If

        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        Finally

            dt.Dispose()
            conData.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Writes udtStyle.LayoutSaved to the StyleOptions row of the current style and garment type.
    ''' </summary>
    Friend Sub UpdateStyleRecord()

        Dim conData As New SqlCeConnection(gsChartsData)
        Dim cmdData As New SqlCeCommand

        Dim sCmd As String = Nothing

        Try

            cmdData.Connection = conData
            conData.Open()


            '   Attention: Added = Update.

            sCmd = "UPDATE StyleOptions SET " &
                "LayoutSaved = '" & udtStyle.LayoutSaved & "'" &
                "WHERE StyleName = @StyleName AND GarmentType = " & giGarmentType

            ' The SQL text carries the Boolean as the word True or False inside quotes, since VB
            ' converts it to text when concatenating.
            cmdData.CommandText = sCmd
            cmdData.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            cmdData.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        Finally

            conData.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Removes every Layouts row with udtLayout.LayoutName, regardless of style.
    ''' StyleOptions.LayoutSaved is not touched here; UpdateStyleRecord is the routine in this
    ''' module that writes it.
    ''' </summary>
    Friend Sub DeleteLayoutRecord()


        Dim conData As New SqlCeConnection(gsChartsData)
        Dim cmdData As New SqlCeCommand

        Dim sCmd As String = Nothing

        Try

            cmdData.Connection = conData
            conData.Open()

            sCmd = "DELETE FROM Layouts WHERE LayoutName = @LayoutName"

            cmdData.CommandText = sCmd
            cmdData.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))
            cmdData.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        Finally

            conData.Close()

        End Try

    End Sub

#End Region

End Module
