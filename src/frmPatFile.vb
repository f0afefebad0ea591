' Declares a Windows Forms form's controls, state fields, constructor and Dispose override. The
' controls include text boxes, combo boxes, date pickers, a data grid, panels, picture boxes,
' buttons and an open-file dialog. The state fields are Integer, String, Boolean and Byte values
' with their starting defaults. The constructor calls InitializeComponent before returning.
' Dispose frees the components container only when disposing is True, and always hands off to the
' base Form. Importing System.String and System.Byte lets their shared members be called without
' the type name.
#Region "Imports"
Imports System.Data.SqlClient
Imports System.IO
Imports System.String
Imports System.Byte
Imports MySql.Data.MySqlClient
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPatFile
#Region "variables"
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so procedures in this class can bind to its events
    ''' through a Handles clause, and dropping WithEvents from a field breaks any such clause at
    ''' compile time. Like any reference-type field, each is Nothing until something assigns it.
    ''' </summary>
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtInsurance As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbInsurance As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbReferral As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbGroupBy As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' One dialog instance is kept, so properties set on it, such as Filter or FileName, persist
    ''' between ShowDialog calls.
    ''' </summary>
    Friend WithEvents ofdPatientPhoto As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Inside this class the name Err resolves to this ErrorProvider rather than the Visual Basic
    ''' runtime Err object, so Err.Number or Err.Description do not compile unqualified here.
    ''' SetError with a non-empty message shows the icon beside a control, and an empty message
    ''' clears it.
    ''' </summary>
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents PatLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents pPoss As System.Windows.Forms.Panel
    Friend WithEvents gridResult As System.Windows.Forms.DataGridView
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Cmbgraph As System.Windows.Forms.ComboBox
    Friend WithEvents cmdgr As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lb1 As System.Windows.Forms.Label
    Friend WithEvents cmbgrpat As System.Windows.Forms.ComboBox
    Friend WithEvents txtoccupation As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtemployeer As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cmbmarital As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is never Nothing; it starts at the current date and time, and
    ''' assigning a date outside MinDate to MaxDate throws.
    ''' </summary>
    Friend WithEvents Dtto As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Dtfrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyNo As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtSSN As System.Windows.Forms.TextBox
    Friend WithEvents PicDeleteEthnic As System.Windows.Forms.PictureBox
    Friend WithEvents PicAddNewEthnic As System.Windows.Forms.PictureBox
    Friend WithEvents PicDeleteDesease As System.Windows.Forms.PictureBox
    Friend WithEvents PicAddNewDisease As System.Windows.Forms.PictureBox
    Friend WithEvents PnlEthnic As System.Windows.Forms.Panel
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtEthnic As System.Windows.Forms.TextBox
    Friend WithEvents PnlDisease As System.Windows.Forms.Panel
    Friend WithEvents Disease As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents txtdisease As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panal1 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents cmbrec As System.Windows.Forms.ComboBox
    Friend WithEvents cmbpn As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtInsPlan As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtSchools As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents CmbOtherStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Cmbrelation As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label

    ''' <summary>
    ''' Public with no initializer, so it is 0 until code holding a reference to the form assigns
    ''' it.
    ''' </summary>
    Public patientId As Integer
    ''' <summary>
    ''' These seven public counters all start at 0 and can be read or reset by any code holding the
    ''' form.
    ''' </summary>
    Public firstLoad1 As Integer
    Public firstLoad2 As Integer
    Public firstLoad3 As Integer
    Public firstLoad4 As Integer
    Public firstLoad5 As Integer
    Public firstLoad6 As Integer
    Public firstLoad7 As Integer

    ''' <summary>
    ''' These four Strings start as Nothing, not empty like imageCell, imgname and Path below.
    ''' Calling a method on one before assignment throws NullReferenceException, while concatenating
    ''' with &amp; treats Nothing as "", so "a" &amp; SCond gives "a".
    ''' </summary>
    Private ImagePath As String
    Private SelectQ As String
    Private SCond As String
    Private SelectQ1 As String
    ''' <summary>
    ''' FLoad starts True and clickS False; they are the only Boolean fields.
    ''' </summary>
    Private FLoad As Boolean = True
    Private NameS As Integer
    Private clickS As Boolean = False
    Private imageCell As String = ""
    ''' <summary>
    ''' ClearI and NoName are Byte, range 0 to 255; with Visual Basic's default overflow checking,
    ''' adding 1 to 255 throws OverflowException instead of wrapping to 0.
    ''' </summary>
    Private ClearI As Byte = 0
    Private groupType As Integer = 0
    Private NoName As Byte = 0
    ''' <summary>
    ''' Read once per form instance from the application domain's base directory, the folder the
    ''' application was started from, which normally ends with a directory separator so a file name
    ''' can be appended directly.
    ''' </summary>
    Private patpath As String = System.AppDomain.CurrentDomain.BaseDirectory
    Private imgname As String = ""
    ''' <summary>
    ''' Within this class Path names this String field, hiding the imported System.IO.Path class, so
    ''' its members must be written as IO.Path or System.IO.Path here.
    ''' </summary>
    Private Path As String = ""

#End Region

#Region "constructor"
    ''' <summary>
    ''' InitializeComponent runs first, so anything it sets up is in place before the caller
    ''' receives the form.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "Methods"
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even when disposing the components container
        ' throws.
        Try
            ' disposing is False on the finalizer path, where other managed objects must not be
            ' touched, and components stays Nothing when nothing has assigned a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Form.Dispose releases the window handle and disposes the child controls, so it must
            ' run on both the True and False paths.
            MyBase.Dispose(disposing)
        End Try
    End Sub
#End Region

End Class
