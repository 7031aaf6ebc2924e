' Stands in for System.Data.SqlServerCe.SqlCeCommand, SqlCeParameterCollection and SqlCeParameter
' of SQL Server Compact: a statement run on an SqlCeConnection, handed on to an SQLite command
' (Mono.Data.Sqlite) after SqlCeDialect has made the SQL CE text readable to SQLite.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeCommand
        Inherits DbCommand

        Private ReadOnly mCmd As New SqliteCommand
        Private mConnection As SqlCeConnection
        Private msCommandText As String = ""
        Private ReadOnly mParameters As SqlCeParameterCollection

        Public Sub New()
            mParameters = New SqlCeParameterCollection(mCmd.Parameters)
        End Sub

        Public Sub New(ByVal sCommandText As String)
            Me.New()
            CommandText = sCommandText
        End Sub

        Public Sub New(ByVal sCommandText As String, ByVal conn As SqlCeConnection)
            Me.New(sCommandText)
            Connection = conn
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return msCommandText
            End Get
            Set(ByVal value As String)
                msCommandText = If(value, "")
            End Set
        End Property

        Public Shadows Property Connection As SqlCeConnection
            Get
                Return mConnection
            End Get
            Set(ByVal value As SqlCeConnection)
                mConnection = value
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As SqlCeParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Public Overrides Property CommandTimeout As Integer
        ''' <summary>
        ''' CommandType is stored but never read, so the text always runs as SQL; in SQL CE,
        ''' TableDirect instead opens the table that the text names.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return mConnection
            End Get
            Set(ByVal value As DbConnection)
                mConnection = CType(value, SqlCeConnection)
            End Set
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return mCmd.Parameters
            End Get
        End Property

        ''' <summary>
        ''' Transactions are refused in this stub, unlike SQL CE, which supports them. Reading gives
        ''' Nothing, and setting any transaction throws NotSupportedException.
        ''' </summary>
        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return Nothing
            End Get
            Set(ByVal value As DbTransaction)
                If value IsNot Nothing Then Throw New NotSupportedException("Transactions are not supported by this stand-in.")
            End Set
        End Property

        ''' <summary>Readies the SQLite command: open connection, SQL in SQLite's reading.</summary>
        Private Function Prepared() As SqliteCommand
            If mConnection Is Nothing OrElse mConnection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The command needs an open connection.")
            End If
            mCmd.Connection = mConnection.Inner
            mCmd.CommandText = SqlCeDialect.ToSqlite(msCommandText)
            Return mCmd
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Try
                Return Prepared().ExecuteNonQuery()
            Catch ex As SqliteException
                Throw New SqlCeException(ex.Message, ex)
            End Try
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using rdr As DbDataReader = ExecuteDbDataReader(CommandBehavior.Default)
                If rdr.Read() AndAlso rdr.FieldCount > 0 Then Return rdr.GetValue(0)
                Return Nothing
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Try
                Return New SqlCeDataReader(Prepared().ExecuteReader(behavior))
            Catch ex As SqliteException
                Throw New SqlCeException(ex.Message, ex)
            End Try
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return mCmd.CreateParameter()
        End Function

        Public Overrides Sub Cancel()
            mCmd.Cancel()
        End Sub

        ''' <summary>
        ''' The empty body prepares nothing, unlike SQL CE. The text is rewritten and bound afresh
        ''' on each execute instead.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then mCmd.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ''' <summary>The parameters of an SqlCeCommand, kept in its SQLite command.</summary>
    Public Class SqlCeParameterCollection

        Private ReadOnly mList As SqliteParameterCollection

        Friend Sub New(ByVal list As SqliteParameterCollection)
            mList = list
        End Sub

        ''' <summary>
        ''' Only AddWithValue and Clear are offered here. SQL CE's collection also adds parameter
        ''' objects, removes them and finds them by name or index.
        ''' </summary>
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqlCeParameter
            Dim prm As New SqliteParameter(parameterName)
            mList.Add(prm)
            Return New SqlCeParameter(prm) With {.Value = value}
        End Function

        Public Sub Clear()
            mList.Clear()
        End Sub

    End Class

    ''' <summary>One named value of an SqlCeCommand.</summary>
    Public Class SqlCeParameter

        Private ReadOnly mParameter As SqliteParameter

        Friend Sub New(ByVal prm As SqliteParameter)
            mParameter = prm
        End Sub

        Public Property Value As Object
            Get
                Return mParameter.Value
            End Get
            Set(ByVal value As Object)
                ' As in SQL CE, the type follows the value last given, so that
                ' AddWithValue("@Image1Data", DbType.Binary).Value = bytes binds the bytes.
                mParameter.ResetDbType()
                mParameter.Value = If(value, DBNull.Value)
            End Set
        End Property

    End Class

End Namespace
