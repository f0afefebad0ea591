' Stand-in for the outside report engine (CrystalDecisions.CrystalReports.Engine). The report renderer is not
' rebuilt: a report here only keeps what the program hands it (table locations and logon, parameter values, the data
' set of a subreport), and CrystalReportViewer shows that plainly. Only the members the program calls.
Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Public ReadOnly Property Database As New Database
        Friend ReadOnly Property Parameters As New Dictionary(Of String, Object)
        Friend Property DataSource As Object
        Private ReadOnly Subreports As New Dictionary(Of String, ReportDocument)

        Public Function OpenSubreport(ByVal subreportName As String) As ReportDocument
            If Not Subreports.ContainsKey(subreportName) Then Subreports(subreportName) = New ReportDocument
            Return Subreports(subreportName)
        End Function

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            Parameters(name) = val
        End Sub

        Public Sub SetDataSource(ByVal dataSet As Object)
            DataSource = dataSet
        End Sub
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    ' A report reads at least one table; the program relocates each one to its database.
    Public Class Tables
        Inherits System.Collections.ObjectModel.Collection(Of Table)
        Public Sub New()
            Add(New Table)
        End Sub
    End Class

    Public Class Table
        Public Property Location As String
        Public ReadOnly Property LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo

        Public Sub ApplyLogOnInfo(ByVal logOnInfo As CrystalDecisions.Shared.TableLogOnInfo)
            _LogOnInfo = logOnInfo
        End Sub
    End Class

End Namespace
