' Holds the product form's controls and working state, and handles its construction and teardown.
' The constructor builds the controls through InitializeComponent. Dispose releases the designer's
' component container before the base form's own cleanup.
Imports System.Data.Odbc
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProducts
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these controls, and Friend makes
    ''' them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents CmbManufacturer As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtGeneric As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TxtSeGeneric As System.Windows.Forms.TextBox
    Friend WithEvents CmbSeManufacturer As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtpnmanuf As System.Windows.Forms.TextBox
    Friend WithEvents PicSave As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents lbexit As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtlimit As System.Windows.Forms.TextBox
    Friend WithEvents PicDelete As System.Windows.Forms.PictureBox
    Friend WithEvents PicAddNew As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox

    Dim txtNameED As String
    Dim txtCategouryED As String
    Dim txtNodeCode As String

    Dim SelectedNode As TreeNode

    Dim Exp_Code As String
    Dim Cond As String
    Dim Groupby As String

    ''' <summary>
    ''' These arrays have no size yet, so they stay Nothing until code assigns or ReDims them.
    ''' </summary>
    Dim allValues(), Pall() As Double
    Dim empIds() As Integer
    Dim seExpId As Integer = 0
    Dim seCat As Integer = 0

    Dim Exp_IdEmp As Integer = 0

    Dim checkedCellEdit() As Byte
    Dim catId As Integer
    Dim Product_Id As Integer
    Dim PaidGh As Boolean = False

    Dim catIds() As Integer
    Dim fload As Integer = 0
    Dim fload5 As Integer = 0
    Dim clickS As Boolean = False

    ''' <summary>
    ''' Starts at -1 while nodesID, nodesParentID, nodesText and nodesCode are still Nothing.
    ''' </summary>
    Private nodesCount As Integer = -1
    Private nodesID() As Integer
    Private nodesParentID() As Integer
    Private nodesText() As String
    Private nodesCode() As String
    Private parentID As Integer
    Dim groupType As Integer = 0

    ''' <summary>
    ''' Both collections are created with the form, so they exist, empty, before any code adds
    ''' entries.
    ''' </summary>
    Dim Col As New AutoCompleteStringCollection
    Dim ColPro As New AutoCompleteStringCollection
    Dim OLDPRICE As Double
    Dim IsChargeP As Boolean = False

    ''' <summary>
    ''' Every WithEvents control field is Nothing until InitializeComponent assigns it, so this call
    ''' must come before any use of the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the container
        ' throws.
        Try
            ' Owned components are released only when disposing is True. components is Nothing
            ' when the designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
