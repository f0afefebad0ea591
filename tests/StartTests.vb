Imports WelraNor

''' <summary>The first screen: DateSetting asks once for the date order and stores it.</summary>
Public Class StartTests
    <Fact>
    Public Sub DateSettingSavesDayMonthYearOnce()
        FreshDatabase()
        Dim f = Forms.DateSetting
        f.Show()
        Pump()
        f.RBDay.Checked = True
        f.cmdSave.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgSuccess, Messages)
        Assert.Equal(1L, Scalar("select setting_value from settings where settingId=5"))
        Assert.Equal(1L, Scalar("select setting_value from settings where settingId=8"))
        Assert.True(Forms.FrmActivation.Visible)
        ' The next start skips the choice and goes on to the licence screen.
        Forms.FrmActivation.Close()
        Dim again = New DateSetting()
        again.Show()
        Pump()
        Assert.False(again.Visible)
        Assert.True(Forms.FrmActivation.Visible)
        Forms.FrmActivation.Close()
    End Sub
End Class

Public Class LoginTests
    <Fact>
    Public Sub AdministratorReachesMainAsTrial()
        Dim m = StartMain()
        Assert.True(m.Visible)
        Assert.Equal(Version_Type.Trial, MoSch.MyVersion)
        Assert.True(MoSch.IsTrial)
        ' The trial edition checks for no update and offers registration.
        Assert.False(m.Timer2.Enabled)
        Assert.False(m.CheckForUpdateToolStripMenuItem.Available)
        Assert.True(m.ActivateProductToolStripMenuItem.Available)
        Assert.Equal("Administrator", m.tsslLoginName.Text.Trim())
        ' The hospital edition's menus: Hospital Data, and the Admissions board on the menu bar.
        Assert.Equal("&Hospital Data", m.ClinicDataToolStripMenuItem.Text)
        Assert.True(m.AdmissionToolStripMenuItem1.Available)
        Assert.Empty(Errors)
        Assert.Empty(Messages)
    End Sub
End Class
