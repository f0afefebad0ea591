' Click handlers on the main MDI window that open the application's working screens as child
' windows. Most handlers share one path: call MainModule.closeall, set the target form's MdiParent
' to this window, show it, and sometimes call Hidepanel. The expenses, purchases, dispensing and
' returns modules are first gated on MoSch.MyVersion. Report entries hand the chosen report type
' to frmReport through the shared Gd_Report value instead of a parameter. Each handler lists
' several menu items, toolbar buttons or pictures in its Handles clause, so every route to a
' screen behaves the same.
Imports System.Data.OleDb
Imports System.Windows.Forms

Imports System.Windows.Forms.Form
Imports MySql.Data.MySqlClient
Imports System.Resources
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Security.Principal

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reached from two menu items, the PicExpenses picture and a toolbar button. All four go
    ''' through the same version check.
    ''' </summary>
    Private Sub ExpensesToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpensesToolStripMenuItem1.Click, PicExpenses.Click, ExpensesToolStripMenuItem3.Click, ToolStripButton4.Click
        ' When the version is Basic, only a message box appears and no form is opened. Every other
        ' Version_Type value falls through to the Else branch.
        If MoSch.MyVersion = MoSch.Version_Type.Basic Then
            MsgBox("This module is not available in your registerd version !!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Else
            MainModule.closeall()
            Hidepanel()
            ' The form's default instance becomes an MDI child by setting MdiParent before Show.
            ' Without it the form opens as a separate top-level window.
            frmExpenses.MdiParent = Me
            frmExpenses.Show()
        End If 
    End Sub

    ''' <summary>
    ''' Follow-up calls have no version check, so they open in every version. Here Hidepanel runs
    ''' after the form is shown.
    ''' </summary>
    Private Sub FollowUpCallsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FollowUpCallsToolStripMenuItem.Click, FollowUpCallsToolStripMenuItem1.Click, PicFollow.Click, ToolStripButton9.Click
        MainModule.closeall()
        frmfollowupcall.MdiParent = Me
        frmfollowupcall.Show()
        Hidepanel()
    End Sub

    ''' <summary>
    ''' This handler does not call closeall first, unlike ProfitLossToolStripMenuItem2_Click.
    ''' </summary>
    Private Sub ProfitLossToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmProfit.MdiParent = Me
        FrmProfit.Show()
    End Sub

    Private Sub ExpensesToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The pharmacy-category and product-category items open the same frmPharmacyCat form.
    ''' </summary>
    Private Sub PharmacyCategoryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PharmacyCategoryToolStripMenuItem.Click, ProductCategoryToolStripMenuItem.Click
        MainModule.closeall()
        frmPharmacyCat.MdiParent = Me
        frmPharmacyCat.Show()
    End Sub

    Private Sub PurchaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseToolStripMenuItem.Click, PurchaseToolStripMenuItem1.Click, PicPur.Click, ToolStripButton11.Click
        ' Same Basic-version gate as the expenses handler, with the same message.
        If MoSch.MyVersion = MoSch.Version_Type.Basic Then
            MsgBox("This module is not available in your registerd version !!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Else
            MainModule.closeall()
            frmPurchases.MdiParent = Me
            frmPurchases.Show()
            Hidepanel()
        End If 
    End Sub

    Private Sub DispenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DispenseToolStripMenuItem.Click, DispenseToolStripMenuItem1.Click, ToolStripButton12.Click
        If MoSch.MyVersion = MoSch.Version_Type.Basic Then
            MsgBox("This module is not available in your registerd version !!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Else
            MainModule.closeall()
            frmDispense.MdiParent = Me
            frmDispense.Show()
            Hidepanel()
        End If
    End Sub

    ''' <summary>
    ''' Reached from two menu items and the Save toolbar button. All three open frmBackup.
    ''' </summary>
    Private Sub BToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BToolStripMenuItem.Click, BackUpDataBaseToolStripMenuItem.Click, SaveToolStripButton.Click
        MainModule.closeall()
        frmBackup.MdiParent = Me
        frmBackup.Show()
    End Sub

    Private Sub RestoreDataBaseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestoreDataBaseToolStripMenuItem.Click, RestoreDataBaseToolStripMenuItem1.Click
        MainModule.closeall()
        frmRestore.MdiParent = Me
        frmRestore.Show()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        MainModule.closeall()

    End Sub

    Private Sub ProductsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProductsToolStripMenuItem.Click, ProductsToolStripMenuItem1.Click
        MainModule.closeall()
        frmProducts.MdiParent = Me
        frmProducts.Show()
    End Sub

    Private Sub ProfitLossToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainModule.closeall()
        FrmProfit.MdiParent = Me
        FrmProfit.Show()
       

    End Sub

    ''' <summary>
    ''' The report kind is passed only through Gd_Report, so it must be assigned before
    ''' frmReport.Show. frmReport is not given an MDI parent here.
    ''' </summary>
    Private Sub SexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Gd_Report = ReportsType.GRSex
        frmReport.Show()
    End Sub

    Private Sub InsuranceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Gd_Report = ReportsType.GRPatientGroups
        frmReport.Show()
    End Sub

    Private Sub StatisticsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmGrstatistics.Show()
    End Sub

    Private Sub PaidUnpaidToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Gd_Report = ReportsType.GrInvoice
        frmReport.Show()
    End Sub

    Private Sub TreatmentsPricesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Gd_Report = ReportsType.GRTreatment
        frmReport.Show()
    End Sub

    Private Sub NationalityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Gd_Report = ReportsType.GrNationality
        frmReport.Show()
    End Sub

    Private Sub DiseaseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Gd_Report = ReportsType.GRDisease
        frmReport.Show()
    End Sub

    ''' <summary>
    ''' This path opens the graph as a top-level window with no MdiParent. It shows Button2 and
    ''' hides btn1, Label3 and the cmbdoc doctor picker. The visibility changes are applied after
    ''' Show on the form's default instance.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmAppgraph_onedoctor.Show()
        frmAppgraph_onedoctor.Button2.Visible = True
        frmAppgraph_onedoctor.btn1.Visible = False
        frmAppgraph_onedoctor.Label3.Visible = False
        frmAppgraph_onedoctor.cmbdoc.Visible = False
    End Sub

    ''' <summary>
    ''' This path opens the same graph form as an MDI child with the opposite visibility. btn1,
    ''' Label3 and cmbdoc are shown and Button2 is hidden. Whichever path runs last decides the
    ''' controls' state.
    ''' </summary>
    Private Sub OneDoctorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmAppgraph_onedoctor.MdiParent = Me
        frmAppgraph_onedoctor.Show()
        frmAppgraph_onedoctor.Button2.Visible = False
        frmAppgraph_onedoctor.btn1.Visible = True
        frmAppgraph_onedoctor.Label3.Visible = True
        frmAppgraph_onedoctor.cmbdoc.Visible = True
    End Sub

    Private Sub PatientInvoiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainModule.closeall()
    End Sub


    ''' <summary>
    ''' MyNameIs selects which help file to launch. If it matches neither Clinic nor Hospital, the
    ''' Select Case does nothing and no message appears.
    ''' </summary>
    Private Sub HelpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click, HelpToolStripButton.Click
        Try
            Select Case MyNameIs
                Case MyName.Clinic
                    ' Process.Start hands the .chm path to the shell, which opens it with the
                    ' program registered for that file type.
                    Process.Start(AppDomain.CurrentDomain.BaseDirectory & "\Clinichelp.chm")
                Case MyName.Hospital
                    Process.Start(AppDomain.CurrentDomain.BaseDirectory & "\Hospitalhelp.chm")
            End Select
            
        Catch ex As Exception
            MsgBox("Help File Was Not Found!", MsgBoxStyle.Critical, Clinic)
        End Try
    End Sub

    ''' <summary>
    ''' Returns use the same Basic-version gate. The PicRet picture and a toolbar button also route
    ''' here.
    ''' </summary>
    Private Sub ReturnsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReturnsToolStripMenuItem.Click, ReturnsToolStripMenuItem1.Click, ToolStripButton13.Click, PicRet.Click
        If MoSch.MyVersion = MoSch.Version_Type.Basic Then
            MsgBox("This module is not available in your registerd version !!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Else
            MainModule.closeall()
            FrmReturns.MdiParent = Me
            FrmReturns.Show()
            Hidepanel()
        End If 
    End Sub

    ''' <summary>
    ''' Both genetic menu items open frmGenetic. This handler has no version check and does not call
    ''' Hidepanel.
    ''' </summary>
    Private Sub GeniticToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GeniticToolStripMenuItem.Click, GeniticsToolStripMenuItem.Click
        MainModule.closeall()
        frmGenetic.MdiParent = Me
        frmGenetic.Show()
    End Sub

End Class
