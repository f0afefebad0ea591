' Declares the invoice form's per-instance state (price, tax, treatment and invoice lists, boolean
' flags and counters, autocomplete collections and a scratch table), its constructor, and the
' disposal of designer-created components.
Imports System.Windows.Forms

Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    Dim AInsPrice As New ArrayList
    Dim AGrpPrice As New ArrayList
    Dim AServicePrice As New ArrayList
    Dim ATax1 As New ArrayList
    Dim Atax2 As New ArrayList
    Dim ABPrice As New ArrayList
    Dim ATPrice As New ArrayList
    Dim Tax1Txt As New ArrayList
    Dim Tax2Txt As New ArrayList
    Dim Checked As Boolean = False
    Dim Out As Boolean = False
    Dim Loads As Boolean = True
    Dim Loading As Boolean = True
    Dim OnLoadMe As Boolean = True
    Dim OnLoading As Boolean = True
    Dim Clear As Boolean = False
    Dim APrice As New ArrayList
    Dim ATreatId As New ArrayList
    Dim AInvId As New ArrayList
    Dim Click As Boolean = False
    Dim fload As Integer = 0
    Dim fload5 As Integer = 0

    Dim ColMenuCat As New AutoCompleteStringCollection()
    Dim ColMenuCatId As New AutoCompleteStringCollection()
    Dim NowView As Boolean = False
    Dim InvRefund As Byte = 0
    Dim InvOut As Byte = 0

    Dim MyTempDt As New DataTable()

    ''' <summary>
    ''' Calls InitializeComponent so the designer-defined controls exist once construction finishes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal (disposing True) and only when a
            ' components container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base Form disposal still runs even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
