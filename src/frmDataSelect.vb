Public Class frmDataSelect

    Private Sub frmDataSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the local database is offered.
        appPath = System.AppDomain.CurrentDomain.BaseDirectory & "DataBase\HOSPITAL08.mdb"
        frmLogin.Show()
    End Sub

    ''' <summary>
    ''' Hidden, not closed: Main_Load closes it.
    ''' </summary>
    Private Sub frmDataSelect_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Hide()
    End Sub
End Class
