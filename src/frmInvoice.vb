' Declares the controls and class-level state of a Windows Forms invoice screen marked as
' designer-generated. Controls are Friend WithEvents fields, so any method in the class with a
' Handles clause naming one is wired to its events, and assigning a new instance to the field
' moves those handlers to it. The plain fields hold integer identifiers, insurance and group
' prices and percentages, two tax values, running amount, discount and balance, and print options.
' Being class-level, they keep their values between event calls until reassigned. The SqlClient
' import lets the class name SQL Server ADO.NET types without qualification.
Imports System.Data.SqlClient


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Nothing until an instance is assigned to it, so reading a property or
    ''' calling a method on one before that throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents PnlPatPay As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lblainsprice As System.Windows.Forms.Label
    Friend WithEvents lblagrpprice As System.Windows.Forms.Label
    Friend WithEvents lblaserviceprice As System.Windows.Forms.Label
    Friend WithEvents lblatax2 As System.Windows.Forms.Label
    Friend WithEvents lblatax1 As System.Windows.Forms.Label
    Friend WithEvents lblabprice As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cmbSePatient2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSePatient As System.Windows.Forms.TextBox
    Friend WithEvents PriceInfo As System.Windows.Forms.Label
    Friend WithEvents PnlQty As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TxtQTY As System.Windows.Forms.TextBox
    Friend WithEvents LBLQTY As System.Windows.Forms.Label
    Friend WithEvents AddAll As System.Windows.Forms.Label
    Friend WithEvents LBLRemove As System.Windows.Forms.Label
    Friend WithEvents TxtSpeciality As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GRDT As System.Windows.Forms.DataGridView
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TxtPrice As System.Windows.Forms.TextBox
    Friend WithEvents TxtTotal As System.Windows.Forms.TextBox
    Friend WithEvents LBLAdd As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtAmount As System.Windows.Forms.TextBox
    Friend WithEvents CmbTreat As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPriBala As System.Windows.Forms.Button
    Friend WithEvents cmdPrintInvo As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtPaid As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtNetFees As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtFees As System.Windows.Forms.TextBox
    Friend WithEvents cmbScrType As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents cmbSerec As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSepn As System.Windows.Forms.ComboBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents cmbSeGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Labl_onHandTxt As System.Windows.Forms.Label
    Friend WithEvents Lbl_onHand As System.Windows.Forms.Label

    ' for pricing and insurance
    Public PatId As Integer
    ''' <summary>
    ''' PatId, DocId, inv_ID and PatientId are Public and start at 0 on every new instance, so a
    ''' caller must assign them on the instance before anything reads them; an unset one stays 0.
    ''' </summary>
    Public DocId As Integer
    ''' <summary>
    ''' Starts as Nothing, as InsNum and GRPNUM do, until the class assigns a string.
    ''' </summary>
    Dim chkTretment As String
    Dim InsNum As String
    Dim GRPNUM As String
    Public inv_ID As Integer
    Dim InsId As Integer
    Dim LoadOthers As Integer
    Dim RowID As Integer
    Dim Temp_ID As Integer
    Dim GroupId As Integer

    ''' <summary>
    ''' Prices, percentages and taxes are Double, so sums carry binary rounding error; for example
    ''' 0.1 + 0.2 yields 0.30000000000000004, which shows if a total is displayed without rounding.
    ''' </summary>
    Dim InsPrice As Double
    Dim InsPercent As Double
    Dim GroupPrice As Double
    Dim groupPercent As Double
    Dim Tax1 As Double
    ''' <summary>
    ''' Visual Basic identifiers ignore case, so the lower-case tax2 is an ordinary field beside
    ''' Tax1, while Tax1Val and Tax2Val further down are separate fields.
    ''' </summary>
    Dim tax2 As Double
    Dim Ins As Double
    Dim GRP As Double
    Dim ServicePrice As Double
    Dim Price As Double
    Dim PayEdit As Double

    ' for calculations in group 

    Dim Amount As Double
    ''' <summary>
    ''' These running totals start at 0 for each form instance and keep their last value across
    ''' calculations until the class sets them again.
    ''' </summary>
    Dim TotalAmount As Double
    Dim Discount As Double
    Dim Balance As Double
    Public PatientId As Integer

    '‘WÇ æ„Œ“Ê‰ «—ﬁ«„ «·›Ê« Ì—

    ' variables for invoice printing options
    Dim Inv As Byte
    ''' <summary>
    ''' Byte fields take 0 to 255; under the default checked arithmetic, assigning 256 or -1 raises
    ''' an OverflowException. Type needs brackets because it is a Visual Basic keyword.
    ''' </summary>
    Dim [Type] As Byte
    Dim Type2 As Byte
    ''' <summary>
    ''' A separate field from Discount, so the two can hold different amounts at the same time.
    ''' </summary>
    Dim MyDiscount As Double
    ' variables for invoice add service
    Public PaidApp As Integer
    ' variables for invoice add products with taxes
    Dim Tax1Val As Double
    ''' <summary>
    ''' Tax2Val is distinct from tax2 above; the two hold separate values.
    ''' </summary>
    Dim Tax2Val As Double
    ' variables to handle the search on categories
    Dim TempCharges As Integer

End Class
