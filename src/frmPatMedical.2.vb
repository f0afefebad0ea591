' Extends the form by calling Normalizeall from its FormClosed handler, after the form has closed.
Partial Public Class frmPatMedical
    Inherits System.Windows.Forms.Form

    Private Sub frmPatMedical_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Normalizeall()
    End Sub
End Class
