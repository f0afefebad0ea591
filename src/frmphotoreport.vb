Public Class frmphotoreport

    Private Sub frmphotoreport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The callers set Gs_SelectionFormula and the report before they show this form.
        CrystalReportViewer1.SelectionFormula = Gs_SelectionFormula
    End Sub
End Class
