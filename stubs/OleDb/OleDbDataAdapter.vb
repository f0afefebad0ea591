' Stands in for the Jet/ACE OLE DB provider's data adapter (System.Data.OleDb), which Mono on Linux does
' not have. Fill runs SelectCommand (opening and closing a closed connection, as Jet's adapter does)
' and lets System.Data.Common.DataAdapter put the rows into the DataSet, TableMappings included.

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Inherits Common.DataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Overrides Function Fill(ByVal dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        Public Overloads Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim closed As Boolean = SelectCommand.Connection.State = ConnectionState.Closed
            If closed Then SelectCommand.Connection.Open()
            Try
                Return Fill(dataSet, srcTable, SelectCommand.ExecuteReader().ToTable().CreateDataReader(), 0, 0)
            Finally
                If closed Then SelectCommand.Connection.Close()
            End Try
        End Function
    End Class

End Namespace
