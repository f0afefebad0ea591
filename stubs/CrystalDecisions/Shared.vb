' Stand-in for the outside report engine's CrystalDecisions.Shared (connection and logon data of report tables).
' Only the members the program calls.
Namespace Global.CrystalDecisions.Shared

    Public Class ConnectionInfo
        Public Property DatabaseName As String
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    Public Class TableLogOnInfos
        Inherits System.Collections.ObjectModel.Collection(Of TableLogOnInfo)
    End Class

End Namespace
