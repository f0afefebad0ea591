Imports WelraNor

''' <summary>The login's refusal, the trial state Main starts in, and Main's menu and toolbar events.</summary>
Public Class MainTests

    ''' <summary>Main's open MDI child of the given form class, if any.</summary>
    Private Shared Function Child(Of T As Form)(m As WelraNor.Main) As T
        Return Application.OpenForms.OfType(Of T)().SingleOrDefault(Function(f) f.MdiParent Is m AndAlso f.Visible)
    End Function

    Private Shared Function Backups() As String()
        Dim dir = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "Backup")
        Return If(IO.Directory.Exists(dir), IO.Directory.GetFiles(dir), New String() {})
    End Function

    <Fact>
    Public Sub WrongPasswordIsRefused()
        FreshDatabase()
        Forms.FrmActivation.Show()
        Pump()
        Forms.FrmActivation.cmdContinue.PerformClick()
        Pump()
        Forms.frmLogin.cmbUser.SelectedIndex = 1
        Forms.frmLogin.txtPassword.Text = "wrong"
        Forms.frmLogin.cmdOK.PerformClick()
        Pump(500)
        Assert.Equal({"Wrong user name or password !"}, Messages)
        Assert.True(Forms.frmLogin.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of WelraNor.Main)())
    End Sub

    <Fact>
    Public Sub ClaimMenusOpenTheClaimForm()
        Dim m = StartMain()
        m.ClaimToolStripMenuItem.PerformClick()
        Pump()
        Assert.NotNull(Child(Of frmInsuraceClaim)(m))
        m.CMS1500ToolStripMenuItem.PerformClick()
        Pump()
        Assert.NotNull(Child(Of frmInsuraceClaim)(m))
        Assert.Empty(Errors)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ImportOpensChargeTransfer()
        Dim m = StartMain()
        m.ImportToolStripMenuItem.PerformClick()
        Pump()
        Assert.NotNull(Child(Of ChargeTransfer)(m))
        ' Closing it leaves the program running.
        Child(Of ChargeTransfer)(m).Close()
        Pump()
        Assert.True(m.Visible)
        Assert.Empty(Errors)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub PatientImportMenusOpenExcelData()
        Dim m = StartMain()
        m.TransferDataFromExcelSheetToolStripMenuItem.PerformClick()
        Pump()
        Assert.NotNull(Child(Of ExcelData)(m))
        m.ImportPatientsFileToolStripMenuItem.PerformClick()
        Pump()
        Assert.NotNull(Child(Of ExcelData)(m))
        Assert.Empty(Errors)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub RefreshClearsPanelsAndRenewsStatus()
        Dim m = StartMain()
        For Each item In {m.RefreshToolStripMenuItem, m.RefreshToolStripMenuItem1}
            m.PnlPat.Visible = True
            m.PicPat.BorderStyle = BorderStyle.FixedSingle
            m.ToolStripStatusLabel1.Text = ""
            m.DatabaseLocation.Text = ""
            m.PN.TitleText = ""
            item.PerformClick()
            Pump()
            Assert.False(m.PnlPat.Visible)
            Assert.Equal(BorderStyle.None, m.PicPat.BorderStyle)
            Assert.NotEqual("", m.ToolStripStatusLabel1.Text)
            Assert.EndsWith("DataBase Location:Local", m.DatabaseLocation.Text)
            Assert.StartsWith("Waiting Reminders :", m.PN.TitleText)
        Next
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub RegisterProductShowsTheActivationForm()
        Dim m = StartMain()
        Forms.FrmActivation.Hide()
        Forms.FrmActivation.WindowState = FormWindowState.Minimized
        m.ActivateProductToolStripMenuItem.PerformClick()
        Pump()
        Assert.True(Forms.FrmActivation.Visible)
        Assert.Equal(FormWindowState.Normal, Forms.FrmActivation.WindowState)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub RegisterProductContinueThenLogOffLeadsToTheLogin()
        Dim m = StartMain()
        m.ActivateProductToolStripMenuItem.PerformClick()
        Pump()
        Forms.FrmActivation.cmdContinue.PerformClick()
        Pump()
        Assert.False(Forms.frmLogin.Visible)
        Answers.Enqueue("Yes")
        m.LogOffToolStripMenuItem.PerformClick()
        Pump()
        Assert.True(Forms.frmLogin.Visible)
        Assert.False(m.Visible)
        ' A second login and Log Off lead to the login again.
        Forms.frmLogin.txtPassword.Text = "admin"
        Forms.frmLogin.cmdOK.PerformClick()
        Pump()
        Answers.Enqueue("Yes")
        m.LogOffToolStripMenuItem.PerformClick()
        Pump()
        Assert.True(Forms.frmLogin.Visible)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub DayMonthYearChosenAtTheFirstStartStandsInMain()
        ' Settings 5 and 8 as DateSetting stores the Day-Month-Year choice.
        Dim m = StartMainWith("update settings set setting_value=1 where settingId in (5, 8)")
        Assert.StartsWith(Now.ToString("dd MMMMM-yyyy"), m.ToolStripStatusLabel2.Text)
        Assert.Equal("dd MMM, yyyy", DateFormate)
        Assert.Equal(1L, Scalar("select setting_value from settings where settingId=5"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub AboutNamesTheProductAndVersion()
        Dim m = StartMain()
        m.AboutToolStripMenuItem.PerformClick()
        Pump()
        Assert.Equal("Clinic  Version 1.0.0.0", Forms.frmAbout.Label1.Text)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub MySerialShowsProductCodeAndMacAddress()
        Dim m = StartMain()
        m.MySerialToolStripMenuItem.PerformClick()
        Pump()
        Assert.Equal({"My Serial: 30102-" & erract.MacAddress}, Messages)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PatientFileButtonOpensPatientFile()
        Dim m = StartMain()
        m.ToolStripButton1.PerformClick()
        Pump()
        Assert.NotNull(Child(Of frmPatFile)(m))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub AppointmentsButtonOpensDailyAppointments()
        Dim m = StartMain()
        m.ToolStripButton2.PerformClick()
        Pump()
        Assert.NotNull(Child(Of frmApp)(m))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub InvoicesButtonOpensInvoices()
        Dim m = StartMain()
        m.ToolStripButton3.PerformClick()
        Pump()
        Assert.NotNull(Child(Of frmInvoice)(m))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub ExpensesButtonOpensExpenses()
        Dim m = StartMain()
        m.ToolStripButton4.PerformClick()
        Pump()
        Assert.NotNull(Child(Of frmExpenses)(m))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub HelpWithoutHelpFileSaysSo()
        Dim m = StartMain()
        m.HelpToolStripButton.PerformClick()
        Pump()
        Assert.Equal({"Help File Was Not Found!"}, Messages)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub BackupButtonCopiesTheDatabase()
        Dim m = StartMain()
        Dim before = Backups()
        m.SaveToolStripButton.PerformClick()
        Pump()
        Dim f = Child(Of frmBackup)(m)
        Assert.NotNull(f)
        f.cmdBackup.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgSuccess, Messages)
        Dim made = Backups().Except(before).Single()
        Assert.Equal(IO.File.ReadAllBytes(MainModule.appPath.Replace("\", "/")), IO.File.ReadAllBytes(made))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub RestoreCopiesTheChosenBackupOverTheDatabase()
        Dim m = StartMain()
        MainModule.BackUP()
        Dim backup = Backups().Max()
        Query("insert into Form (Form_Name) values ('Tablet')")
        m.RestoreDataBaseToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Child(Of frmRestore)(m)
        ' Mono's dialog otherwise opens in the last folder it remembers for this user, which may be gone.
        f.OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(backup)
        ChooseFile(f.OpenFileDialog1, backup)
        f.cmdRestore.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgSuccess, Messages)
        Assert.Equal(0L, Scalar("select count(*) from Form"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub ExitBacksUpAndCloses()
        Dim m = StartMain()
        Dim before = Backups()
        Answers.Enqueue("Yes")
        m.ExitToolStripMenuItem.PerformClick()
        Pump()
        Assert.Contains("Would you like to Exit now!!?", Messages)
        Assert.NotEmpty(Backups().Except(before))
        Assert.Empty(Application.OpenForms.OfType(Of WelraNor.Main)())
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub ImportProductDataFillsProducts()
        Dim m = StartMain()
        Query("insert into Form (Form_Name) values ('Tablet')")
        m.ImportProductDataToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Child(Of ProductData)(m)
        Assert.NotNull(f)
        f.cmdTransfer.PerformClick()
        Pump()
        Assert.Equal({"Transfer Complete"}, Messages)
        Assert.False(f.Visible)
        Dim rows = Query("select Item_Name, Generic, Form_Id, Item_stregnth, Item_size, Quantity, [Limit] from Products order by Product_Id")
        Assert.Equal(3, rows.Rows.Count)
        Assert.Equal({"Panadol", "Paracetamol", "1", "500 mg", "24", "100", "20"}, rows.Rows(0).ItemArray.Select(Function(v) v.ToString()))
        Assert.Equal({"Amoxil", "Ventolin"}, {rows.Rows(1)(0), rows.Rows(2)(0)})
        Assert.Equal(0L, rows.Rows(1)("Form_Id"))
        Assert.Empty(Errors)
    End Sub
End Class
