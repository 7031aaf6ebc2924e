' Stands in for System.Data.SqlServerCe.SqlCeConnection of SQL Server Compact: a connection to one
' database file (.sdf), here an SQLite file opened through Mono.Data.Sqlite. The connection string
' keeps its SQL CE form: "Data Source=<file>;Password=<pw>;". The password is accepted and not
' used, since SQLite files carry none.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Inherits DbConnection

        Private msConnectionString As String = ""
        Private mConn As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal sConnectionString As String)
            msConnectionString = If(sConnectionString, "")
        End Sub

        ''' <summary>The SQLite connection while this one is open, else Nothing.</summary>
        Friend ReadOnly Property Inner As SqliteConnection
            Get
                Return mConn
            End Get
        End Property

        Public Overrides Property ConnectionString As String
            Get
                Return msConnectionString
            End Get
            Set(ByVal value As String)
                If State <> ConnectionState.Closed Then
                    Throw New InvalidOperationException("The connection string cannot be changed while the connection is open.")
                End If
                msConnectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>The file named by Data Source, as written in the connection string.</summary>
        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim csb As New DbConnectionStringBuilder With {.ConnectionString = msConnectionString}
                Dim oValue As Object = Nothing
                If csb.TryGetValue("Data Source", oValue) Then Return CStr(oValue)
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return SqliteConnection.SQLiteVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                If mConn Is Nothing Then Return ConnectionState.Closed
                Return mConn.State
            End Get
        End Property

        ''' <summary>
        ''' Opens the file that Data Source names. A file that does not exist, or that SQLite cannot
        ''' read, fails with SqlCeException as SQL CE failed; no new file is made.
        ''' </summary>
        Public Overrides Sub Open()
            If State = ConnectionState.Open Then
                Throw New InvalidOperationException("The connection is already open.")
            End If
            Dim sFile As String = SqlCeDialect.FileOnDisk(DataSource)
            If sFile = "" OrElse Not File.Exists(sFile) Then
                Throw New SqlCeException("The database file cannot be found. Check the path to the database. [ Data Source = " & DataSource & " ]")
            End If
            Dim csb As New SqliteConnectionStringBuilder With {.DataSource = sFile, .FailIfMissing = True}
            mConn = New SqliteConnection(csb.ConnectionString)
            Try
                mConn.Open()
            Catch ex As SqliteException
                mConn.Dispose()
                mConn = Nothing
                Throw New SqlCeException(ex.Message & " [ Data Source = " & DataSource & " ]", ex)
            End Try
        End Sub

        Public Overrides Sub Close()
            If mConn IsNot Nothing Then
                mConn.Dispose()
                mConn = Nothing
            End If
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException("A database file holds one database.")
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException("Transactions are not supported by this stand-in.")
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New SqlCeCommand With {.Connection = Me}
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
