Namespace My
    ' The application framework: DateSetting runs first; the program ends when its last form closes.
    Partial Friend Class MyApplication
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        ' Mono's runtime ends the run when the first form closes, whatever ShutdownStyle says
        ' (DateSetting closes itself before FrmActivation shows): run without a main form and end
        ' when no open form is left on screen.
        Protected Overrides Sub OnRun()
            OnCreateMainForm()
            AddHandler System.Windows.Forms.Application.Idle, Sub()
                                                                  If Not System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).Any(Function(f) f.Visible) Then System.Windows.Forms.Application.ExitThread()
                                                              End Sub
            Me.MainForm.Show()
            System.Windows.Forms.Application.Run()
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WelraNor.DateSetting
        End Sub
    End Class
End Namespace
