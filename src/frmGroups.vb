' Declares the controls of a Windows Forms window and the form's setup and teardown. The controls
' cover a group record with contact fields, a deposit panel with its own grid, search filters by
' date, pay mode and amount, and labels for amount, paid and balance. Three class-level integers
' hold a group id, a group category and a deposit id, shared by whatever code in the class reads
' and sets them. The constructor must run InitializeComponent before any control is used, and
' Dispose frees the component container before the base form cleans up.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGroups
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents so that Handles clauses elsewhere in the class can wire
    ''' its events. Friend lets other code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    ''' <summary>
    ''' Grid that lists groups, separate from GrdPay, which shows deposits.
    ''' </summary>
    Friend WithEvents gridGroups As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' ErrorProvider, which can show an error icon and message beside a control that fails
    ''' validation.
    ''' </summary>
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtOccupation As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtEmployerNa As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtfax As System.Windows.Forms.TextBox
    Friend WithEvents txtmail As System.Windows.Forms.TextBox
    Friend WithEvents txtstate As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txtnotes As System.Windows.Forms.TextBox
    Friend WithEvents Txtcontactmobil As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbcountry As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtcontactmail As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PicDelete As System.Windows.Forms.PictureBox
    Friend WithEvents PicAddNew As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Deposit entry inputs: amount, date and pay mode.
    ''' </summary>
    Friend WithEvents TXTDeposit As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbPayMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LBLDeposit As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PnlDeposit As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GrdPay As System.Windows.Forms.DataGridView
    Friend WithEvents CmdDetails As System.Windows.Forms.Button
    ''' <summary>
    ''' CmdSearch and the Se-prefixed controls form a second set of deposit filters, kept apart from
    ''' the entry fields above them.
    ''' </summary>
    Friend WithEvents CmdSearch As System.Windows.Forms.Button
    Friend WithEvents CmdEditDeposit As System.Windows.Forms.Button
    Friend WithEvents cmbSePayMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DtpSeDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtSEDeposit As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Check boxes that can switch the deposit-amount and date filters on or off.
    ''' </summary>
    Friend WithEvents ChkDeposit As System.Windows.Forms.CheckBox
    Friend WithEvents CmdSePrint As System.Windows.Forms.Button
    ''' <summary>
    ''' dtpFrom and dtpTo bound a date range.
    ''' </summary>
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' Labels that display a payment type, amount, paid sum and balance.
    ''' </summary>
    Friend WithEvents lblptype As System.Windows.Forms.Label
    Friend WithEvents lblpBalance As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents lblppaid As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lblPamount As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ChkDate As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' From here on the types are written without the System.Windows.Forms prefix, so they resolve
    ''' through a project-level import. This file imports only MySQL and Crystal Reports namespaces.
    ''' </summary>
    Friend WithEvents pAdd As Panel
    Friend WithEvents Label47 As Label
    Friend WithEvents cmdAdd As Button
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents nCurr As TextBox
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Label52 As Label
    Friend WithEvents Panal1 As Panel
    Friend WithEvents Button3 As Button
    Friend WithEvents Label55 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents TextBox1 As TextBox

    ''' <summary>
    ''' Dim at class level makes these fields Private. Each starts at 0 until some code assigns it.
    ''' </summary>
    Dim groub_id As Integer
    Dim groub_categ As Integer
    Dim Deposit_Id As Integer

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor as non-user code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base cleanup run even if disposing the components throws.
        Try
            ' components stays Nothing when the form holds no container-tracked components, so the
            ' check avoids a null reference. The disposing flag is False on the finalizer path,
            ' where managed objects must not be touched. AndAlso skips the Nothing test in that
            ' case.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Must always run, with the same flag, so the base Form can release its window handle
            ' and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
