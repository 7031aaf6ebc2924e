' Stands in for System.Data.SqlServerCe.SqlCeDataAdapter of SQL Server Compact: fills a DataTable or
' DataSet from a SELECT run through SqlCeCommand. Fill, and the opening and closing of a closed
' connection around it, come from System.Data.Common.DbDataAdapter.
Imports System.Data.Common

Namespace System.Data.SqlServerCe

    Public Class SqlCeDataAdapter
        Inherits DbDataAdapter

        Public Sub New(ByVal sSelectCommandText As String, ByVal conn As SqlCeConnection)
            SelectCommand = New SqlCeCommand(sSelectCommandText, conn)
        End Sub

        Public Shadows Property SelectCommand As SqlCeCommand
            Get
                Return CType(MyBase.SelectCommand, SqlCeCommand)
            End Get
            Set(ByVal value As SqlCeCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

    End Class

End Namespace
