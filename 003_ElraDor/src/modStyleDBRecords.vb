Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Reflection

''' <summary>
''' The saved styles of the charts database: one row per style name and garment type in each of
''' StyleOptions (udtStyle), StyleSettings and StyleSettings2 (udtSetting) and StyleText
''' (udtStyleText). A column is read into and written from the field of the same name; the columns
''' below go by another name in the structures, where the table's structure has that field.
''' </summary>
Module modStyleDBRecords

    Private ReadOnly sRenamedColumns() As String = {"Active=StyleActive", "BackDarts=BDarts", "FrontDarts=FDarts",
        "BWaistShape=BWaistStyle", "FWaistShape=FWaistStyle", "BeltBack=BeltedBack", "BeltFront=BeltedFront",
        "FrontHemShape=HemShape", "CollarNotchType=NotchShape", "LegCut=PantLegStyle", "PantLegCut=PantLegStyle",
        "PantLengthOption=PantLenOption", "PantLength=PantLenOption", "SleeveRaglanStyle=RaglanStyle",
        "CollarShawlType=ShawlType", "CollarShawl=ShawlType", "SheathLengthOption=SheathLenOption",
        "SheathLength=SheathLenOption", "SkirtLengthOption=SkirtLenOption", "SkirtLength=SkirtLenOption",
        "SleeveLengthOption=SleeveLenOption", "SleeveLength=SleeveLenOption", "SFBoxPleat=SsBoxPleat",
        "Collar=CollarStyle", "ArmDepth=ArmDropSetting", "PktBag=BagDepth", "DetachableSleeve=SleeveDetachable",
        "Waistband=WaistbandWidth"}

    Private ReadOnly sStyleTables() As String = {"StyleOptions", "StyleSettings", "StyleSettings2", "StyleText"}

    ''' <summary>
    ''' The structure that a style table is read into, boxed so that its fields can be set by name.
    ''' It is held As ValueType: Visual Basic copies a boxed structure held As Object whenever it is
    ''' passed on, and the fields would then be set in the copy.
    ''' </summary>
    Private Function GetStyleStructure(ByVal sTable As String) As ValueType
        Select Case sTable
            Case "StyleOptions" : Return udtStyle
            Case "StyleText" : Return udtStyleText
            Case Else : Return udtSetting
        End Select
    End Function

    Private Sub SetStyleStructure(ByVal sTable As String, ByVal oRecord As ValueType)
        Select Case sTable
            Case "StyleOptions" : udtStyle = oRecord
            Case "StyleText" : udtStyleText = oRecord
            Case Else : udtSetting = oRecord
        End Select
    End Sub

    Private Function GetStyleField(ByVal oRecord As ValueType, ByVal sColumn As String) As FieldInfo
        Dim sField As String = sColumn

        For Each sPair As String In sRenamedColumns
            If sPair.StartsWith(sColumn & "=", StringComparison.OrdinalIgnoreCase) Then sField = sPair.Substring(sColumn.Length + 1)
        Next
        Return If(oRecord.GetType().GetField(sField, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase),
                  oRecord.GetType().GetField(sColumn, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase))
    End Function

    ''' <summary>
    ''' The rows of one style table for the current style name and garment type.
    ''' </summary>
    Private Function SelectStyleRows(ByVal sTable As String) As DataTable
        Dim cn As New SqlCeConnection(gsChartsData)
        Dim dtStyle As New DataTable

        Dim da As New SqlCeDataAdapter("SELECT * FROM " & sTable & " WHERE StyleName = @StyleName AND GarmentType = @GarmentType", cn)
        da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
        da.SelectCommand.Parameters.AddWithValue("@GarmentType", giGarmentType)
        da.Fill(dtStyle)
        Return dtStyle
    End Function

    ''' <summary>
    ''' Runs one statement on the charts database with the style name and garment type as
    ''' parameters, and the given columns of the style structure as further parameters.
    ''' </summary>
    Private Sub ExecuteStyleCommand(ByVal sSQL As String, ByVal sTable As String, ByVal colColumns As List(Of String))
        Dim cn As New SqlCeConnection(gsChartsData)
        Dim cmd As New SqlCeCommand(sSQL, cn)
        Dim oRecord As ValueType = GetStyleStructure(sTable)

        Try
            cmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            cmd.Parameters.AddWithValue("@GarmentType", giGarmentType)
            For Each sColumn As String In colColumns
                Dim oValue As Object = GetStyleField(oRecord, sColumn).GetValue(oRecord)
                cmd.Parameters.AddWithValue("@" & sColumn, If(oValue, DBNull.Value))
            Next
            cn.Open()
            cmd.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the style udtStyle.StyleName of garment type giGarmentType. Null columns keep the
    ''' value the structure holds.
    ''' </summary>
    Friend Sub LoadStyleRecord()
        Try
            For Each sTable As String In sStyleTables
                Dim dtStyle As DataTable = SelectStyleRows(sTable)
                If dtStyle.Rows.Count <> 0 Then
                    Dim oRecord As ValueType = GetStyleStructure(sTable)
                    For Each dcColumn As DataColumn In dtStyle.Columns
                        Dim fiField As FieldInfo = GetStyleField(oRecord, dcColumn.ColumnName)
                        Dim oValue As Object = dtStyle.Rows(0)(dcColumn)
                        If fiField IsNot Nothing AndAlso Not DBNull.Value.Equals(oValue) Then
                            fiField.SetValue(oRecord, Convert.ChangeType(oValue, fiField.FieldType, Globalization.CultureInfo.InvariantCulture))
                        End If
                    Next
                    SetStyleStructure(sTable, oRecord)
                End If
                dtStyle.Dispose()
            Next

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' True when a style of this name and garment type is saved already.
    ''' </summary>
    Friend Function CheckForStyleRecord() As Boolean
        CheckForStyleRecord = False
        Try
            Dim dtStyle As DataTable = SelectStyleRows("StyleOptions")
            CheckForStyleRecord = (dtStyle.Rows.Count <> 0)
            dtStyle.Dispose()

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Function

    ''' <summary>
    ''' Adds the key row of the style to each table, then fills it through UpdateStyleRecord.
    ''' </summary>
    Friend Sub SaveStyleRecord()
        Try
            For Each sTable As String In sStyleTables
                ExecuteStyleCommand("INSERT INTO " & sTable & "(StyleName, GarmentType) VALUES (@StyleName, @GarmentType)", sTable, New List(Of String))
            Next

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, ex)
        End Try

        UpdateStyleRecord()
    End Sub

    ''' <summary>
    ''' Writes every column of the style tables that has a field in the style structures.
    ''' </summary>
    Friend Sub UpdateStyleRecord()
        Try
            For Each sTable As String In sStyleTables
                Dim dtStyle As DataTable = SelectStyleRows(sTable)
                Dim oRecord As ValueType = GetStyleStructure(sTable)
                Dim colColumns As New List(Of String)
                Dim sSet As String = ""

                For Each dcColumn As DataColumn In dtStyle.Columns
                    Select Case dcColumn.ColumnName.ToUpper
                        Case "STYLENAME", "GARMENTTYPE"
                        Case Else
                            If GetStyleField(oRecord, dcColumn.ColumnName) IsNot Nothing Then
                                colColumns.Add(dcColumn.ColumnName)
                                sSet = sSet & If(sSet = "", "", ", ") & dcColumn.ColumnName & " = @" & dcColumn.ColumnName
                            End If
                    End Select
                Next
                dtStyle.Dispose()

                If sSet <> "" Then ExecuteStyleCommand("UPDATE " & sTable & " SET " & sSet & " WHERE StyleName = @StyleName AND GarmentType = @GarmentType", sTable, colColumns)
            Next

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the style from every style table.
    ''' </summary>
    Friend Sub DeleteStyleRecord()
        Try
            For Each sTable As String In sStyleTables
                ExecuteStyleCommand("DELETE FROM " & sTable & " WHERE StyleName = @StyleName AND GarmentType = @GarmentType", sTable, New List(Of String))
            Next

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the saved styles of the current garment type in lstStyles, by name.
    ''' </summary>
    Friend Sub LoadStyleNameListBox()
        Dim cn As New SqlCeConnection(gsChartsData)
        Dim dtStyles As New DataTable

        Try
            lstStyles.Items.Clear()
            Dim da As New SqlCeDataAdapter("SELECT StyleName FROM StyleOptions WHERE GarmentType = @GarmentType ORDER BY StyleName", cn)
            da.SelectCommand.Parameters.AddWithValue("@GarmentType", giGarmentType)
            da.Fill(dtStyles)
            For Each drStyle As DataRow In dtStyles.Rows
                lstStyles.Items.Add(CStr(drStyle("StyleName")))
            Next
            lstStyles.SelectedIndex = -1

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, ex)
        Finally
            dtStyles.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Appends one cell per saved style of the current garment type (all types for 0), four to a
    ''' row, with its front view from the summaries' Images folder. Clicking a view hands the style
    ''' name and garment type to the hosting window.
    ''' </summary>
    Friend Sub LoadStyleCatalog(ByRef sBodyText As String)
        Dim cn As New SqlCeConnection(gsChartsData)
        Dim dtStyles As New DataTable
        Dim iX As Integer = 0

        Try
            Dim da As New SqlCeDataAdapter("SELECT StyleName, GarmentType FROM StyleOptions ORDER BY StyleName", cn)
            da.Fill(dtStyles)
            For Each drStyle As DataRow In dtStyles.Rows
                Dim iGarmentType As Integer = CInt(drStyle("GarmentType"))
                If iGarmentType = giGarmentType Or giGarmentType = 0 Then
                    Dim sStyleName As String = CStr(drStyle("StyleName"))
                    Dim sImageFile As String = GetGarmentTypeForSummaries(iGarmentType) & "\Images\" & sStyleName & "_Front.png"

                    If iX = 0 Then sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td colspan=""1"">" & vbCrLf
                    If File.Exists(sImageFile) Then
                        sBodyText = sBodyText & "<div align=""center""><a href=""#"" onClick=""window.external.getstylename('" & sStyleName.Replace("'", "\'") & "', '" & iGarmentType & "'); return false""><img src=""" & sImageFile & """ height=""285"" border=""0"" /></a></div>" & vbCrLf
                    End If
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""gray-blue-med-bold"">" & sStyleName & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    iX = iX + 1
                    If iX = 4 Then
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                        iX = 0
                    End If
                End If
            Next
            If iX <> 0 Then sBodyText = sBodyText & "</tr>" & vbCrLf

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, ex)
        Finally
            dtStyles.Dispose()
        End Try
    End Sub

End Module
