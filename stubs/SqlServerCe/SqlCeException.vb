' Stands in for System.Data.SqlServerCe.SqlCeException of SQL Server Compact: the error that the
' stand-in raises when the database engine (here SQLite through Mono.Data.Sqlite) refuses a file
' or a statement.
Imports System.Data.Common

Namespace System.Data.SqlServerCe

    <Serializable>
    Public Class SqlCeException
        Inherits DbException

        Friend Sub New(ByVal sMessage As String, Optional ByVal exInner As Exception = Nothing)
            MyBase.New(sMessage, exInner)
        End Sub

    End Class

End Namespace
