' Partial Windows Forms class for an admissions screen: it declares controls for picking
' department, floor, ward and bed, layout options, and a patient search box with its button, plus
' fields for grid colors, dates and cell positions. The constructor builds the controls through
' InitializeComponent, and Dispose frees the component container before the base form releases
' itself. Control fields are declared WithEvents, so Handles clauses can attach to their events.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmAdmissionsSt
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only when disposing is True and it exists. The Finally
            ' block makes sure the base form's Dispose still runs if that call throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GrbPrint As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbBed As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CmbWard As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RdBed As System.Windows.Forms.RadioButton
    Friend WithEvents RdRoom As System.Windows.Forms.RadioButton
    Friend WithEvents RDHorizontall As System.Windows.Forms.RadioButton
    Friend WithEvents RDVerticall As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CmbDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents CmbFloor As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtSePatient As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CmdSearchPatient As System.Windows.Forms.Button

    Dim BreakRow As New ArrayList

    ''' <summary>
    ''' The default color for each cell state is set per instance, so every new form starts with the
    ''' same palette.
    ''' </summary>
    Dim BreakColor As Color = Color.LightGray
    Dim DayOffColor As Color = Color.Pink
    Dim HolidayColor As Color = Color.DarkGreen
    Dim BooKedColor As Color = Color.LightGreen
    Dim WaitingColor As Color = Color.PaleTurquoise
    Dim CanceledColor As Color = Color.LightPink
    Dim CurrentDay As Color = Color.PeachPuff
    Dim GridColor As Color = Color.PaleGoldenrod
    Dim HasInvoice As Color = Color.Khaki
    Dim RoomID As Integer = 0


#Region "Appointment "

    Dim Holidays As Integer
    Dim DayOff As Integer
    Dim Vacations As Integer

    Dim ARHolidays As New ArrayList
    Dim ARDayOff As New ArrayList

    Dim MoveCol As Integer
    Dim MoveRow As Integer

    Dim LoadingNow As Boolean = False
    ''' <summary>
    ''' A VB bound of 6 gives seven elements, indexes 0 through 6.
    ''' </summary>
    Dim Dates(6) As Date

    ''' <summary>
    ''' It is declared without bounds and stays Nothing until it is assigned or given bounds with
    ''' ReDim.
    ''' </summary>
    Dim Apoint(,) As Object
    Dim ThisCol As Integer = 0


    Dim Notes As String = ""
    Dim StrEmployee As String = ""
    Dim StartDoc As Integer = 0
    Dim X As Integer
    Dim CellDep, CellWard, CellFloor, CellRoom As String
    ''' <summary>
    ''' It starts True, so the horizontal layout applies until it is changed.
    ''' </summary>
    Dim Horizontall As Boolean = True
    Dim NowLoad As Boolean = True
    Dim DontLoadTime As Boolean = False
    Dim FreeColor As Color
    Dim OccupiedColor As Color
    Dim MoveColor As Color
    Dim CurrentCol As Integer
    Dim CurrentRow As Integer
    Dim Ld_AppIds As Object
    Dim Lb_Loading As Boolean
    Dim Lb_AppLoaded As Boolean
    Dim Ld_Start As Double
#End Region

    Dim WhereAmI As MyLocation
    ''' <summary>
    ''' Each form instance gets two separate autocomplete collections, so entries added to one never
    ''' appear in the other.
    ''' </summary>
    Dim Col As New AutoCompleteStringCollection
    Dim ColPro As New AutoCompleteStringCollection

End Class
