' Stands in for the Jet/ACE OLE DB provider (System.Data.OleDb), which Mono on Linux does not have.
' The database file named by "Data Source=" is an SQLite file (Mono.Data.Sqlite). An Excel workbook
' ("Extended Properties=Excel ...") is read with ExcelDataReader into an in-memory SQLite database:
' one table per sheet, named like Jet's "[Sheet$]", with columns F1...Fn. Every sheet row is a data
' row, title row included, as the callers expect (they drop or skip the title row themselves).
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Db As SqliteConnection

        Shared Sub New()
            JetSql.RegisterFunctions()
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Db Is Nothing, ConnectionState.Closed, Db.State)
            End Get
        End Property

        Public Sub Open()
            If Db IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed.")
            Dim path As String = Regex.Match(ConnectionString, "data source\s*=\s*([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim().Trim("'"c, """"c).Trim().Replace("\", "/")
            If Not Regex.IsMatch(ConnectionString, "Extended Properties\s*=\s*['""]?\s*Excel", RegexOptions.IgnoreCase) Then
                Db = New SqliteConnection("Data Source=" & path & ";FailIfMissing=True")
                Db.Open()
                Return
            End If
            Db = New SqliteConnection("Data Source=:memory:")
            Db.Open()
            Using file = IO.File.OpenRead(path), book = ExcelDataReader.ExcelReaderFactory.CreateReader(file)
                Do
                    Dim n As Integer = Math.Max(1, book.FieldCount)
                    Using c = Db.CreateCommand()
                        c.CommandText = "CREATE TABLE [" & book.Name & "$] (" & String.Join(",", Enumerable.Range(1, n).Select(Function(i) "F" & i)) & ")"
                        c.ExecuteNonQuery()
                        c.CommandText = "INSERT INTO [" & book.Name & "$] VALUES (" & String.Join(",", Enumerable.Repeat("?", n)) & ")"
                        While book.Read()
                            c.Parameters.Clear()
                            For i = 0 To n - 1
                                c.Parameters.Add(New SqliteParameter With {.Value = JetSql.JetValue(If(i < book.FieldCount, book.GetValue(i), Nothing))})
                            Next
                            c.ExecuteNonQuery()
                        End While
                    End Using
                Loop While book.NextResult()
            End Using
        End Sub

        Public Sub Close()
            If Db IsNot Nothing Then Db.Close()
            Db = Nothing
        End Sub
    End Class

End Namespace
