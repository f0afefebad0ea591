Public Class frmApp

    ''' <summary>
    ''' Redraws the board; the board itself is not in this source yet.
    ''' </summary>
    Public Sub Lsub_Refresh()
    End Sub
End Class
