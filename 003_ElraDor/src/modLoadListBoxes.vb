' Loads style names from the Styles table into the main styles list and looks up the tag stored
' for one style, each through its own SQL Server Compact connection. Both routines fill a
' DataTable from an adapter, read the column the caller names, and send any exception to
' GeneralError with their own method name.
Imports System.Data.SqlServerCe
Imports System.Reflection
Imports DevExpress.XtraEditors.Controls

Partial Module modLoadListBoxes

	Friend Sub LoadMainStylesListBox(ByVal sColumn As String)

		' ** Purpose   : Adds previously created Main Styles to the Main Styles listbox
		' ** Passed by: cmdLoad_Click, cmdView_Click and cmdAdd_Click

		' ** On Main Form

		Dim iIcon As Integer = 1
		Dim oConn As New SqlCeConnection(gsDesignerData)
		Dim strSQL As String = ""
		Dim dt As New DataTable
		Dim dr As DataRow = Nothing
		Dim iRow As Integer = 0
		Dim sTemp As String = ""

		Try

			lstMainStyles.Items.Clear()
			' Rows come back sorted by the listed column only when gbSortAlphabet is set.
			If gbSortAlphabet Then
				strSQL = "SELECT * FROM Styles ORDER BY " & sColumn
			Else
				strSQL = "SELECT * FROM Styles"
			End If
			Dim da As New SqlCeDataAdapter(strSQL, oConn)
			da.Fill(dt)
			Dim iCnt As Integer = dt.Rows.Count

			For Each dr In dt.Rows
				dr = dt.Rows(iRow)
				' Null entries are skipped, so the list can hold fewer items than iCnt.
				If Not DBNull.Value.Equals(dr(sColumn)) Then
					lstMainStyles.Items.Add(dr(sColumn).ToString, iIcon)
				End If

				iRow += 1
			Next

		Catch ex As Exception
			Dim sProcName As String = MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		Finally
			dt.Dispose()
			oConn.Dispose()
		End Try

	End Sub

	Friend Sub GetMainStyleTag(ByVal sGarmentType As String, ByVal sStyleName As String, ByRef iTag As Integer)

		' ** Passed by: btnSelect.Click
		' **   Purpose: Returns the active Style Name

		Dim oConn As New SqlCeConnection(gsDesignerData)
		Dim strSQL As String = ""
		Dim dt As New DataTable
		Dim dr As DataRow = Nothing
		Dim iRow As Integer = 0

		Try

			strSQL = "SELECT * FROM Styles WHERE " & sGarmentType & " = @StyleName"
			Dim da As New SqlCeDataAdapter(strSQL, oConn)
			' A Nothing style name is sent as an empty string.
			da.SelectCommand.Parameters.AddWithValue("@StyleName", If(sStyleName, ""))
			da.Fill(dt)

			' Only the first matching row counts; with no match or a null tag, iTag keeps the
			' caller's value.
			If dt.Rows.Count <> 0 Then
				dr = dt.Rows(0)
				If Not DBNull.Value.Equals(dr(sGarmentType & "Tags")) Then
					iTag = CType(dr(sGarmentType & "Tags"), Integer)
				End If
			End If

		Catch ex As Exception
			Dim sProcName As String = MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		Finally
			dt.Dispose()
			oConn.Dispose()
		End Try

	End Sub

End Module
