' Stands in for the Jet/ACE OLE DB provider's command and parameters (System.Data.OleDb), which Mono
' on Linux does not have. The SQL is rewritten from Jet's dialect (JetSql.vb) and run by SQLite.
' Parameters bind by position, as in Jet: "?" and "@name" markers take the values in the order they
' were added; the names are not looked at.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Function CreateParameter() As OleDbParameter
            Return New OleDbParameter
        End Function

        Private Function Sqlite() As SqliteCommand
            Dim c As SqliteCommand = Connection.Db.CreateCommand()
            c.CommandText = JetSql.Rewrite(CommandText)
            For Each p In Parameters
                c.Parameters.Add(New SqliteParameter With {.Value = JetSql.JetValue(p.Value)})
            Next
            Return c
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using c = Sqlite()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using c = Sqlite()
                Return JetSql.JetRead(c.ExecuteScalar())
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Using c = Sqlite(), r = c.ExecuteReader()
                Return New OleDbDataReader(r)
            End Using
        End Function
    End Class

    Public Class OleDbParameter
        Implements IDbDataParameter
        Public Property DbType As DbType Implements IDataParameter.DbType
        Public Property Direction As ParameterDirection Implements IDataParameter.Direction
        Public ReadOnly Property IsNullable As Boolean Implements IDataParameter.IsNullable
        Public Property ParameterName As String Implements IDataParameter.ParameterName
        Public Property SourceColumn As String Implements IDataParameter.SourceColumn
        Public Property SourceVersion As DataRowVersion Implements IDataParameter.SourceVersion
        Public Property Value As Object Implements IDataParameter.Value
        Public Property Precision As Byte Implements IDbDataParameter.Precision
        Public Property Scale As Byte Implements IDbDataParameter.Scale
        Public Property Size As Integer Implements IDbDataParameter.Size
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            Add(p)
            Return p
        End Function
    End Class

End Namespace
