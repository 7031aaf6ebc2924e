' Part of the stand-in for SQL Server Compact (System.Data.SqlServerCe): the one place where the SQL
' CE dialect that the programs send, and the Windows file names they give, are made readable to
' SQLite. The statements themselves stay as the programs wrote them.
Imports System.IO
Imports System.Text.RegularExpressions

Namespace System.Data.SqlServerCe

    Friend Module SqlCeDialect

        ' A quoted text literal, with '' inside it.
        Private ReadOnly rxLiteral As New Regex("'(?:[^']|'')*'")
        ' A number written against the next word, as in "= 2WHERE ID = 0": SQL CE read it as
        ' "2 WHERE", SQLite refuses it. An exponent (1E-05) is a number and stays.
        Private ReadOnly rxNumberWord As New Regex("(?<![\w.@$])(\d+(?:\.\d*)?)(?![eE][+-]?\d)(?=[A-Za-z_])")
        ' SQL CE's view of the tables; SQLite lists them in sqlite_master.
        Private ReadOnly rxSchemaTables As New Regex("\bINFORMATION_SCHEMA\.TABLES\b", RegexOptions.IgnoreCase)
        Private Const SCHEMA_TABLES As String =
            "(SELECT NULL AS TABLE_CATALOG, NULL AS TABLE_SCHEMA, name AS TABLE_NAME, 'TABLE' AS TABLE_TYPE FROM sqlite_master WHERE type = 'table')"

        ''' <summary>The statement as SQLite reads it. Text inside quotes is left as it is.</summary>
        Friend Function ToSqlite(ByVal sSQL As String) As String
            Dim sb As New Text.StringBuilder
            Dim iPos As Integer = 0
            For Each m As Match In rxLiteral.Matches(sSQL)
                sb.Append(OutsideQuotes(sSQL.Substring(iPos, m.Index - iPos))).Append(m.Value)
                iPos = m.Index + m.Length
            Next
            sb.Append(OutsideQuotes(sSQL.Substring(iPos)))
            Return sb.ToString()
        End Function

        Private Function OutsideQuotes(ByVal sPart As String) As String
            sPart = rxNumberWord.Replace(sPart, "$1 ")
            Return rxSchemaTables.Replace(sPart, SCHEMA_TABLES)
        End Function

        ''' <summary>
        ''' The file on disk that a Windows path names ("\" separators, any case), as Windows found
        ''' it; the path as given where no such file is.
        ''' </summary>
        Friend Function FileOnDisk(ByVal sPath As String) As String
            If String.IsNullOrEmpty(sPath) OrElse Path.DirectorySeparatorChar = "\"c Then Return If(sPath, "")
            Return OnDisk(sPath.Replace("\"c, Path.DirectorySeparatorChar))
        End Function

        Private Function OnDisk(ByVal sPath As String) As String
            Dim sParent As String = Path.GetDirectoryName(sPath)
            If String.IsNullOrEmpty(sParent) Then Return sPath
            sParent = OnDisk(sParent)
            Dim sName As String = Path.GetFileName(sPath)
            Dim sFound As String = Path.Combine(sParent, sName)
            If sName = "" OrElse File.Exists(sFound) OrElse Directory.Exists(sFound) OrElse Not Directory.Exists(sParent) Then Return sFound
            For Each sEntry As String In Directory.GetFileSystemEntries(sParent)
                If String.Equals(Path.GetFileName(sEntry), sName, StringComparison.OrdinalIgnoreCase) Then Return sEntry
            Next
            Return sFound
        End Function

    End Module

End Namespace
