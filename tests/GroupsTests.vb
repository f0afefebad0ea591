Imports System.Reflection
Imports WelraNor

''' <summary>
''' Companies (frmGroups, table groubs), opened from Main's Masters > Companies handler as the
''' administrator (Access_Providers).
''' </summary>
Public Class GroupsTests
    ''' <summary>StartMain, one company type in group_Type, then the form from Main's menu handler.</summary>
    Private Shared Function OpenGroups() As frmGroups
        Dim main = StartMain()
        Query("insert into group_Type(cat_name) values('Insurers')")
        Dim item = main.InsurancesPriceToolStripMenuItem
        If item.Available Then
            item.PerformClick()
        Else
            GetType(ToolStripItem).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(item, New Object() {EventArgs.Empty})
        End If
        Pump(500)
        Return Forms.frmGroups
    End Function

    Private Shared Sub SaveCompany(f As frmGroups, name As String)
        f.cmbType.SelectedIndex = 1
        f.txtname.Text = name
        f.txtPhone.Text = "5551234"
        f.cmdSave.PerformClick()
        Pump()
    End Sub

    Private Shared Sub ClickLink(l As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(l, New Object() {New LinkLabelLinkClickedEventArgs(l.Links(0))})
        Pump()
    End Sub

    <Fact>
    Public Sub SaveCompanyAddsRow()
        Dim f = OpenGroups()
        SaveCompany(f, "Acme Health")
        Assert.Empty(Errors)
        Assert.Equal(1L, Scalar("select count(*) from groubs where groub_name='Acme Health' and groub_phone='5551234' and groub_categ=(select cat_id from group_Type where cat_name='Insurers')"))
        Assert.Contains(RMadule.msgSuccess, Messages)
        Assert.Equal(1, f.gridGroups.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
    End Sub

    <Fact>
    Public Sub SaveWithDepositAddsDeposit()
        Dim f = OpenGroups()
        f.TXTDeposit.Text = "250"
        f.cmbPayMode.SelectedIndex = 1
        f.dtpDate.Value = New Date(2024, 3, 15)
        SaveCompany(f, "Acme Health")
        Assert.Empty(Errors)
        Dim t = Query("select Company_Id, Deposit_Amount, Deposit_Date, Deposit_PayMod from Companies_Deposit")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal(CLng(Scalar("select groub_id from groubs")), CLng(t.Rows(0)(0)))
        Assert.Equal(250.0, CDbl(t.Rows(0)(1)))
        Assert.Equal(New Date(2024, 3, 15), CDate(t.Rows(0)(2)).Date)
        Assert.Equal(CLng(RMadule.GetItemData(f.cmbPayMode, 1)), CLng(t.Rows(0)(3)))
    End Sub

    <Fact>
    Public Sub SaveRefusesSameNameInSameType()
        Dim f = OpenGroups()
        SaveCompany(f, "Acme Health")
        SaveCompany(f, "acme  health")
        Assert.Empty(Errors)
        Assert.Equal(1L, Scalar("select count(*) from groubs"))
        Assert.Contains("This Company Exist in this Group ", Messages)
    End Sub

    <Fact>
    Public Sub EditCompany()
        Dim f = OpenGroups()
        SaveCompany(f, "Acme Health")
        ClickCell(f.gridGroups, 0, 2)
        Assert.Equal("Acme Health", f.txtname.Text)
        Assert.Equal("Insurers", f.cmbType.Text)
        Assert.True(f.cmdEdit.Enabled)
        f.txtname.Text = "Acme Care"
        f.cmdEdit.PerformClick()
        Pump()
        Assert.Empty(Errors)
        Assert.Contains(RMadule.msgEdited, Messages)
        Assert.Equal(1L, Scalar("select count(*) from groubs where groub_name='Acme Care' and groub_phone='5551234'"))
        Assert.Equal(0L, Scalar("select count(*) from groubs where groub_name='Acme Health'"))
    End Sub

    <Fact>
    Public Sub DeleteCompanyDetachesPatients()
        Dim f = OpenGroups()
        SaveCompany(f, "Acme Health")
        Dim id = Scalar("select groub_id from groubs")
        Query("insert into PATIENT_DETAILS(patient_group) values(" & id & ")")
        ClickCell(f.gridGroups, 0, 2)
        Answers.Enqueue("Yes")
        f.cmdDelete.PerformClick()
        Pump()
        Assert.Empty(Errors)
        Assert.Contains("Data was deleted successfuly", Messages)
        Assert.Equal(0L, Scalar("select count(*) from groubs"))
        Assert.Equal(0L, Scalar("select count(*) from PATIENT_DETAILS where patient_group=" & id))
    End Sub

    <Fact>
    Public Sub AddCompanyTypeThroughPanel()
        Dim f = OpenGroups()
        ClickLink(f.LinkLabel1)
        Assert.True(f.pAdd.Visible)
        f.nCurr.Text = "Brokers"
        f.cmdAdd.PerformClick()
        Pump()
        Assert.Empty(Errors)
        Assert.Equal(1L, Scalar("select count(*) from group_Type where cat_name='Brokers'"))
        Assert.Contains("Brokers", Texts(f.cmbType.Items))
        Assert.False(f.pAdd.Visible)
    End Sub

    <Fact>
    Public Sub AddCountryThroughPanel()
        Dim f = OpenGroups()
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.PictureBox4, New Object() {EventArgs.Empty})
        Assert.True(f.Panal1.Visible)
        f.TextBox1.Text = "Kenya"
        f.Button2.PerformClick()
        Pump()
        Assert.Empty(Errors)
        Assert.Equal(2L, Scalar("select locationId from PATIENT_NATIONALITY where location='Kenya'"))
        Assert.Contains("Kenya", Texts(f.cmbcountry.Items))
        Assert.False(f.Panal1.Visible)
    End Sub

    <Fact>
    Public Sub SearchAndEditCompanyDeposit()
        Dim f = OpenGroups()
        f.TXTDeposit.Text = "250"
        f.cmbPayMode.SelectedIndex = 1
        SaveCompany(f, "Acme Health")
        ClickCell(f.gridGroups, 0, 2)
        f.CmdSearch.PerformClick()
        Pump()
        Assert.Equal(1, f.GrdPay.Rows.Count)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.GrdPay, New Object() {New DataGridViewCellEventArgs(1, 0)})
        Assert.Equal("250", f.TxtSEDeposit.Text)
        f.TxtSEDeposit.Text = "300"
        f.DtpSeDate.Value = New Date(2024, 3, 20)
        f.CmdEditDeposit.PerformClick()
        Pump()
        Assert.Empty(Errors)
        Assert.Contains(RMadule.msgEdited, Messages)
        Dim t = Query("select Deposit_Amount, Deposit_Date from Companies_Deposit")
        Assert.Equal(300.0, CDbl(t.Rows(0)(0)))
        Assert.Equal(New Date(2024, 3, 20), CDate(t.Rows(0)(1)).Date)
        Assert.Equal("300", f.GrdPay.Rows(0).Cells(1).Value.ToString)
    End Sub
End Class
