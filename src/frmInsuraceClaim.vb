' Declares the controls and working state of a Windows Forms form: two panels, a row of command
' buttons, group boxes of text boxes, date pickers and a combo box, and private fields for numeric
' ids, a string, byte-sized flags and a list of charges. Every control field is declared
' WithEvents, so any method with a Handles clause on one of these fields is attached to that
' control's events when a control is assigned to the field. The MySqlClient import lets MySQL
' connection and command types be named without qualification in this class. These declarations
' hold no logic, and each field starts at its type's default value.
Imports MySql.Data
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInsuraceClaim
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly, not only from this
    ''' form. Because of WithEvents, assigning a new control to a field detaches its handlers from
    ''' the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents txtOrignalRef As System.Windows.Forms.TextBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents txtOutsideLab2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutsideLab1 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    ''' <summary>
    ''' These two pickers form a from/to pair. A DateTimePicker's Value is never Nothing, so it
    ''' cannot show that no date was chosen unless ShowCheckBox is used and Checked is read.
    ''' </summary>
    Friend WithEvents dtHospitalalizationTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtHospitalalizationFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents dtDatesTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtDatesFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDiagnosis4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiagnosis3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiagnosis2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiagnosis1 As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents txtReserve As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Text of a ComboBox can differ from every listed item unless DropDownStyle is
    ''' DropDownList, so reading Text does not guarantee a value from the list.
    ''' </summary>
    Friend WithEvents CmbDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents txtNpi As System.Windows.Forms.TextBox
    Friend WithEvents txtIlness2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIllness1 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtFirstDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents dtCurrent As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtInsuredPlan As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployers As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtInsuredBirthdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtInsuredGroup As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtOtherAccident As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Class-level Dim fields are Private to the form. PatientId and ClamId hold 0 until something
    ''' assigns them.
    ''' </summary>
    Dim PatientId As Integer
    Dim ClamId As Integer
    ''' <summary>
    ''' Cond starts as Nothing rather than an empty string. Concatenating it with &amp; treats
    ''' Nothing as empty, but calling a method on it throws NullReferenceException.
    ''' </summary>
    Dim Cond As String
    ''' <summary>
    ''' Byte flags hold 0 to 255 and start at 0. Converting a value outside that range, such as
    ''' CByte(256) or CByte(-1), throws OverflowException.
    ''' </summary>
    Dim SexInsurace As Byte, ClamEmployement As Byte, AutoAcciedent As Byte
    Dim OtherAcciedent As Byte, FECASex As Byte, FECAHealthly As Byte, OutsidesLab As Byte
    Dim ServiceSSN As Byte, AcceptAssignment As Byte
    ''' <summary>
    ''' Seven separate flags rather than an array, so each is read and written by its own name.
    ''' </summary>
    Dim Chk1 As Byte, Chk2 As Byte, Chk3 As Byte, Chk4 As Byte, Chk5 As Byte, Chk6 As Byte, Chk7 As Byte
    ''' <summary>
    ''' ArrayList stores every item as Object, so numbers placed in it come back boxed and need
    ''' CDec, CDbl or a cast before arithmetic under Option Strict On.
    ''' </summary>
    Dim Charges As New ArrayList

End Class
