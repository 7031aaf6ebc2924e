' Stands in for System.Data.SqlServerCe.SqlCeDataReader of SQL Server Compact: the rows of a SELECT,
' read from an SQLite reader (Mono.Data.Sqlite) with the column types that the declared types give
' (bit -> Boolean, int -> Integer, float -> Double, nvarchar/ntext -> String, datetime -> Date,
' image -> Byte()), so that DataAdapter.Fill makes DataTable columns of those types.
Imports System.Collections
Imports System.Data.Common
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Friend Class SqlCeDataReader
        Inherits DbDataReader

        Private ReadOnly mRdr As SqliteDataReader

        Friend Sub New(ByVal rdr As SqliteDataReader)
            mRdr = rdr
        End Sub

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            ' SQL CE reads "integer" as a synonym of int.
            If String.Equals(mRdr.GetDataTypeName(ordinal), "integer", StringComparison.OrdinalIgnoreCase) Then Return GetType(Integer)
            Return mRdr.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Dim oValue As Object = mRdr.GetValue(ordinal)
            If TypeOf oValue Is Boolean AndAlso Not CBool(oValue) Then
                ' SQL CE stored 'True'/'False' written into a bit column as a bit; SQLite keeps
                ' them as text, which the SQLite reader reads as False.
                Try
                    oValue = Boolean.Parse(mRdr.GetString(ordinal))
                Catch ex As InvalidCastException
                    ' Stored as a number: False is right.
                Catch ex As FormatException
                End Try
            End If
            Dim tType As Type = GetFieldType(ordinal)
            If Not TypeOf oValue Is DBNull AndAlso tType IsNot GetType(Object) AndAlso oValue.GetType() IsNot tType Then
                oValue = Convert.ChangeType(oValue, tType, CultureInfo.InvariantCulture)
            End If
            Return oValue
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Dim iCount As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To iCount - 1
                values(i) = GetValue(i)
            Next
            Return iCount
        End Function

        Public Overrides Function Read() As Boolean
            Try
                Return mRdr.Read()
            Catch ex As SqliteException
                Throw New SqlCeException(ex.Message, ex)
            End Try
        End Function

        Public Overrides Function NextResult() As Boolean
            Try
                Return mRdr.NextResult()
            Catch ex As SqliteException
                Throw New SqlCeException(ex.Message, ex)
            End Try
        End Function

        Public Overrides Sub Close()
            mRdr.Close()
        End Sub

        ''' <summary>
        ''' The schema table comes straight from SQLite, so its column types do not pass through
        ''' this reader's GetFieldType. An "integer" column may therefore be listed with another
        ''' type than the Integer that GetFieldType reports.
        ''' </summary>
        Public Overrides Function GetSchemaTable() As DataTable
            Return mRdr.GetSchemaTable()
        End Function

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return mRdr.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return mRdr.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return mRdr.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return mRdr.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return mRdr.RecordsAffected
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return mRdr.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return mRdr.GetOrdinal(name)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return mRdr.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return mRdr.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return CBool(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return mRdr.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return CChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return mRdr.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return CDate(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return CType(GetValue(ordinal), Guid)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then mRdr.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
