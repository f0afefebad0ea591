' Declares the designer-side part of a Windows Forms form: its Dispose override, its radio button,
' text box, label, button and check box fields, and a constructor that calls InitializeComponent.
' It also holds form-level state that the rest of the class shares, such as integer ids, query and
' condition strings, and Boolean flags. The controls are declared WithEvents so event handlers
' elsewhere in the class can attach to them through Handles clauses. The imports bring SQL Server,
' OleDb, MySQL and Crystal Reports types into scope for the whole partial class.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Drawing.Color
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPatMedical
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects such
            ' as the container are left alone; the Nothing check covers a form with no container
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These radio buttons are numbered 1 to 23 and are declared in descending order.
    ''' </summary>
    Friend WithEvents RD23 As System.Windows.Forms.RadioButton
    Friend WithEvents RD22 As System.Windows.Forms.RadioButton
    Friend WithEvents RD21 As System.Windows.Forms.RadioButton
    Friend WithEvents RD20 As System.Windows.Forms.RadioButton
    Friend WithEvents RD19 As System.Windows.Forms.RadioButton
    Friend WithEvents RD18 As System.Windows.Forms.RadioButton
    Friend WithEvents RD17 As System.Windows.Forms.RadioButton
    Friend WithEvents RD16 As System.Windows.Forms.RadioButton
    Friend WithEvents RD15 As System.Windows.Forms.RadioButton
    Friend WithEvents RD14 As System.Windows.Forms.RadioButton
    Friend WithEvents RD13 As System.Windows.Forms.RadioButton
    Friend WithEvents RD12 As System.Windows.Forms.RadioButton
    Friend WithEvents RD11 As System.Windows.Forms.RadioButton
    Friend WithEvents RD10 As System.Windows.Forms.RadioButton
    Friend WithEvents RD9 As System.Windows.Forms.RadioButton
    Friend WithEvents RD8 As System.Windows.Forms.RadioButton
    Friend WithEvents RD7 As System.Windows.Forms.RadioButton
    Friend WithEvents RD6 As System.Windows.Forms.RadioButton
    Friend WithEvents RD5 As System.Windows.Forms.RadioButton
    Friend WithEvents RD4 As System.Windows.Forms.RadioButton
    Friend WithEvents RD3 As System.Windows.Forms.RadioButton
    Friend WithEvents RD2 As System.Windows.Forms.RadioButton
    Friend WithEvents RD1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Visual Basic identifiers ignore case, so TXt1, TXT10 and Txt7 are simply names in one
    ''' numbered series running from 1 to 32; a new field must not reuse a number in any casing.
    ''' </summary>
    Friend WithEvents TXt1 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TXT10 As System.Windows.Forms.TextBox
    Friend WithEvents TXT9 As System.Windows.Forms.TextBox
    Friend WithEvents TXt8 As System.Windows.Forms.TextBox
    Friend WithEvents Txt7 As System.Windows.Forms.TextBox
    Friend WithEvents TXT6 As System.Windows.Forms.TextBox
    Friend WithEvents txt5 As System.Windows.Forms.TextBox
    Friend WithEvents Txt4 As System.Windows.Forms.TextBox
    Friend WithEvents TXt3 As System.Windows.Forms.TextBox
    Friend WithEvents TXt2 As System.Windows.Forms.TextBox
    Friend WithEvents TXT22 As System.Windows.Forms.TextBox
    Friend WithEvents TXT21 As System.Windows.Forms.TextBox
    Friend WithEvents TXT20 As System.Windows.Forms.TextBox
    Friend WithEvents TXT19 As System.Windows.Forms.TextBox
    Friend WithEvents TXT18 As System.Windows.Forms.TextBox
    Friend WithEvents TXT17 As System.Windows.Forms.TextBox
    Friend WithEvents TXT16 As System.Windows.Forms.TextBox
    Friend WithEvents TXT15 As System.Windows.Forms.TextBox
    Friend WithEvents TXT14 As System.Windows.Forms.TextBox
    Friend WithEvents TXT13 As System.Windows.Forms.TextBox
    Friend WithEvents TXT12 As System.Windows.Forms.TextBox
    Friend WithEvents TXT11 As System.Windows.Forms.TextBox
    Friend WithEvents TXT32 As System.Windows.Forms.TextBox
    Friend WithEvents TXT31 As System.Windows.Forms.TextBox
    Friend WithEvents TXT30 As System.Windows.Forms.TextBox
    Friend WithEvents TXT29 As System.Windows.Forms.TextBox
    Friend WithEvents TXT28 As System.Windows.Forms.TextBox
    Friend WithEvents TXT27 As System.Windows.Forms.TextBox
    Friend WithEvents TXT26 As System.Windows.Forms.TextBox
    Friend WithEvents TXT25 As System.Windows.Forms.TextBox
    Friend WithEvents TXt24 As System.Windows.Forms.TextBox
    Friend WithEvents TXT23 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents CB1 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' A Dim at class level is Private, so this field and the ones below are visible only inside
    ''' this form. The explicit 0 matches the Integer default of the fields beside it.
    ''' </summary>
    Dim rxId As Integer = 0
    Dim icd9ID As Integer
    Dim vis As Integer
    Private patientId As Integer
    Dim PatNameLa As String
    ''' <summary>
    ''' These three strings have no initializer and start as Nothing, so calling an instance method
    ''' on one before it is assigned throws NullReferenceException.
    ''' </summary>
    Dim SelectQ, SelectQ1, Cond As String
    ''' <summary>
    ''' All five flags start as False, the Boolean default.
    ''' </summary>
    Dim SearchOpt, firstaLoadDoc, firstaLoadPat, SelectDoc, SelectPat As Boolean
    Dim count As Integer ' count in grid rows
    Dim wCond As String = ""

    Dim searchtxt As String = ""
    Dim NowEdit As Boolean = False

    ''' <summary>
    ''' Code added to the constructor belongs after InitializeComponent, because the WithEvents
    ''' control fields are set up by that call in the designer pattern.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
