' Part of the Main form: it builds and disposes the form's designer controls and declares
' form-wide flags and counters.
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Management
Imports System.IO.Ports.SerialPort
Imports System.IO.Ports
Imports MySql.Data.MySqlClient
Imports System.Security.Permissions

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component list is disposed only on an explicit Dispose call, not during
        ' finalization, and only when it has been set.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

    Dim Showme As Boolean = True
    Dim Hideme As Boolean = False

    Dim I As Integer = 0
    Dim B As Integer = 2

    Dim birth As Boolean = True

    Dim timerchecked As Boolean = False

    ''' <summary>
    ''' The integer 255 is converted implicitly, so this field starts as the text "255".
    ''' </summary>
    Dim sConnType As String = 255
End Class
