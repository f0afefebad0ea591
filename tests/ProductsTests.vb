Imports System.Reflection
Imports WelraNor

''' <summary>
''' Masters > Products: a product saved with its form, category, manufacturer and supplier, picked
''' from the list and edited, deleted; the category path shown for a product.
''' </summary>
Public Class ProductsTests

    ''' <summary>Main shown, a form, a manufacturer, a supplier and the categories Medicines/Pain; then the Products form from Main's menu.</summary>
    Private Shared Function OpenProducts(ByVal ParamArray seed() As String) As frmProducts
        StartMain()
        For Each s In {"INSERT INTO Form (Form_Id, Form_Name) VALUES (1, 'TABLET')",
                       "INSERT INTO Manufacturer (Manufacturer_Id, Manufacturer) VALUES (4, 'Acme')",
                       "INSERT INTO Suppliers (SupId, Sup_name) VALUES (7, 'Pharma Ltd')",
                       "INSERT INTO Pharmacy_CATEGORY (CatId, Exp_Name, ParentID) VALUES (1, 'Medicines', 0)",
                       "INSERT INTO Pharmacy_CATEGORY (CatId, Exp_Name, ParentID) VALUES (2, 'Pain', 1)"}.Concat(seed)
            Query(s)
        Next
        Forms.Main.ProductsToolStripMenuItem.PerformClick()
        Pump(500)
        Return Forms.frmProducts
    End Function

    Private Const Aspirin As String = "INSERT INTO Products (Product_Id, Item_Name, Generic, Form_Id, Cat_Id, Sup_Id, Manufacturer_Id, Retail_Price, [Limit]) VALUES (9, 'ASPIRIN', 'ASA', 1, 2, 7, 4, 3.5, 20)"

    <Fact>
    Public Sub SaveAddsTheProductWithItsIdsAndListsIt()
        Dim f = OpenProducts()
        f.cmdCat.PerformClick()
        f.tvExpenses.SelectedNode = f.tvExpenses.Nodes.Find("2", True)(0)
        Assert.Equal("Medicines/Pain", f.catName.Text)
        f.txtProduct.Text = "PARACETAMOL"
        f.CmbForm.SelectedIndex = 1
        f.CmbManufacturer.SelectedIndex = 2
        f.cmbSupplier.SelectedIndex = 2
        f.txtRetail.Text = "2.5"
        f.txtlimit.Text = "10"
        f.CheckBox1.Checked = True
        f.cmdSave.PerformClick()
        Pump()
        Assert.Equal({RMadule.msgSuccess}, Messages)
        Dim r = Query("SELECT Form_Id, Cat_Id, Sup_Id, Manufacturer_Id, Retail_Price, [Limit], Product_Id FROM Products WHERE Item_Name = 'PARACETAMOL'").Rows(0)
        Assert.Equal(New Object() {1L, 2L, 7L, 4L, 2.5, 10L}, New Object() {r(0), r(1), r(2), r(3), r(4), r(5)})
        Assert.Equal(2.5, Scalar("SELECT treat_price FROM Treatments WHERE Charge_Id = 3 AND Product_Id = " & r(6)))
        Assert.Equal("PARACETAMOL", f.ProductGridView.Rows(0).Cells(1).Value)
        Assert.Equal("Pain", f.ProductGridView.Rows(0).Cells(8).Value)
        Assert.Equal("", f.txtProduct.Text)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub SaveRefusesAProductWithoutCategory()
        Dim f = OpenProducts()
        f.txtProduct.Text = "PARACETAMOL"
        f.CmbForm.SelectedIndex = 1
        f.cmdSave.PerformClick()
        Pump()
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Products"))
        Assert.NotEqual("", f.errProviderCat.GetError(f.catName))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PickedProductIsEdited()
        Dim f = OpenProducts(Aspirin)
        ClickCell(f.ProductGridView, 0, 1)
        Assert.Equal("ASPIRIN", f.txtProduct.Text)
        Assert.Equal("Medicines/Pain", f.catName.Text)
        Assert.Equal("Pharma Ltd", f.cmbSupplier.Text)
        Assert.Equal("20", f.txtlimit.Text)
        Assert.True(f.cmdEdit.Enabled)
        Assert.False(f.cmdSave.Enabled)
        f.txtRetail.Text = "4"
        f.cmdEdit.PerformClick()
        Pump()
        Assert.Equal({RMadule.msgEdited}, Messages)
        Assert.Equal(4.0, Scalar("SELECT Retail_Price FROM Products WHERE Product_Id = 9"))
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Products"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PickedProductIsDeleted()
        Dim f = OpenProducts(Aspirin)
        ClickCell(f.ProductGridView, 0, 1)
        Answers.Enqueue("Yes")
        f.cmdDelete.PerformClick()
        Pump()
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Products"))
        Assert.Equal(0, f.ProductGridView.Rows.Count)
        Assert.Empty(Errors)
    End Sub

    ' The lookup under the search box: a pick writes the product's category path (getAllSubcat,
    ' root first) into the search fields and closes the lookup.
    <Fact>
    Public Sub LookupPickShowsTheCategoryPath()
        Dim f = OpenProducts(Aspirin, "UPDATE Products SET Item_Date = '2024-03-05 00:00:00'")
        f.txtseProduct.Text = "asp"
        Pump()
        Assert.True(f.gridResult.Visible)
        ClickCell(f.gridResult, 0, 2)
        Assert.Equal("ASPIRIN", f.txtseProduct.Text)
        Assert.Equal("Medicines/Pain", f.secatN.Text)
        Assert.Equal(New Date(2024, 3, 5), f.dtpFrom.Value.Date)
        Assert.False(f.gridResult.Visible)
        Assert.Empty(Errors)
    End Sub
End Class
