' Stands in for System.Data.SqlServerCe.SqlCeEngine of SQL Server Compact: the file-level jobs on a
' database (Upgrade, Shrink), done on the SQLite file that the connection string names.
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeEngine
        Implements IDisposable

        Private ReadOnly msConnectionString As String

        Public Sub New(ByVal sConnectionString As String)
            msConnectionString = sConnectionString
        End Sub

        ''' <summary>
        ''' Brings the file to the format that this engine reads. An SQLite file is in that format
        ''' already, so this only checks that the file opens and reads as a database.
        ''' </summary>
        Public Sub Upgrade(ByVal sDestConnectionString As String)
            Run(If(sDestConnectionString, msConnectionString), "SELECT COUNT(*) FROM sqlite_master")
        End Sub

        ''' <summary>Gives the empty pages of the file back, in place.</summary>
        Public Sub Shrink()
            Run(msConnectionString, "VACUUM")
        End Sub

        ''' <summary>Each job opens and closes its own connection, so nothing is held between calls.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Private Sub Run(ByVal sConnectionString As String, ByVal sSQL As String)
            Using conn As New SqlCeConnection(sConnectionString)
                conn.Open()
                Using cmd As New SqlCeCommand(sSQL, conn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace
