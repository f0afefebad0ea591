Public Class FrmActivation

    Private Sub FrmActivation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MoSch.MyNameIs = MyName.Hospital
        erract.SoftName = erract.softwarenames.HospitalGate
        erract.loadActivationData()
        ' No key is issued and the licence server refuses every one, so this copy is the trial.
        MyVersion = Version_Type.Trial
        IsTrial = True
    End Sub

    Private Sub cmdRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegister.Click
        ' Web_ACT shows this form again, restored, when it closes.
        Web_ACT.WebBrowser1.Navigate(Softwarelink)
        Web_ACT.Show()
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub cmdContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdContinue.Click
        ' Register Product shows this screen again while Main is open: then Continue only closes it.
        If Application.OpenForms("Main") Is Nothing Then frmDataSelect.Show()
        Me.Close()
    End Sub
End Class
