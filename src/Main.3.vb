' Handles the main MDI form's menu commands and window events. These include exit confirmation,
' showing or hiding the toolbar and status bar, arranging child windows, launching Notepad and
' Calculator, and showing whether the database is local or on a server. Both exit paths, the menu
' command and closing the form, run the same shutdown steps in the same order: closeall, then show
' frmBackup, then BackUP.
Imports System.IO
Imports System.IO.Ports
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, ExitToolStripMenuItem1.Click


        ' Choosing No does nothing and leaves the application running. Choosing Yes runs the
        ' shutdown steps and then calls Application.Exit.
        If MsgBox("Would you like to Exit now!!?", MsgBoxStyle.YesNo, RMadule.msgTitle) = MsgBoxResult.Yes Then
            closeall()
            ' frmBackup is shown before BackUP is called, so the form is already open while the
            ' backup runs.
            frmBackup.Show()
            BackUP()
            Application.Exit()
        End If

    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ' The toolbar's visibility follows this item's Checked state. The other toolbar menu item
        ' sets the same strip on its own, so the two items' check marks can disagree.
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub ToolBarToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolbarToolStripMenuItem1.Click
        ToolStrip.Visible = ToolbarToolStripMenuItem1.Checked
    End Sub


    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem1.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem1.Checked
    End Sub


    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub
    Private Sub NotepadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotepadToolStripMenuItem.Click, NotepadToolStripMenuItem1.Click
        Try
            ' The bare file name is resolved by the system's search rules. Any exception, not only
            ' a missing file, shows the message below.
            System.Diagnostics.Process.Start("notepad.exe")
        Catch
            MsgBox("NotePad File Was Not Found!", MsgBoxStyle.Critical, Clinic)
        End Try
    End Sub
    Private Sub CalculaterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculaterToolStripMenuItem.Click, CalculaterToolStripMenuItem1.Click
        Try
            System.Diagnostics.Process.Start("calc.exe")
        Catch
            MsgBox("Calculator File Was Not Found!", MsgBoxStyle.Critical, Clinic)
        End Try
    End Sub

    Private Sub Main_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Only the exact default path is reported as Local. That path is the DataBase folder under
        ' the application's base directory; for example, a base of C:\App\ gives
        ' C:\App\DataBase\HOSPITAL08.mdb. Any other appPath is reported as Server.
        If appPath <> AppDomain.CurrentDomain.BaseDirectory & "DataBase\HOSPITAL08.mdb" Then

            ' The label is found by its name. Its text joins the date already shown in
            ' ToolStripStatusLabel2, ten spaces, and the location kind.
            StatusStrip.Items("DatabaseLocation").Text = "Date:" & ToolStripStatusLabel2.Text & Space(10) & "DataBase Location:Server"
            StatusStrip.Items("DatabaseLocation").ToolTipText = "DataBase Path Is:" & appPath
            ToolTip.SetToolTip(StatusStrip, "DataBase Path Is:" & appPath)


        Else

            StatusStrip.Items("DatabaseLocation").Text = "Date:" & ToolStripStatusLabel2.Text & Space(10) & "DataBase Location:Local"
            StatusStrip.Items("DatabaseLocation").ToolTipText = "DataBase Path Is:" & appPath
            ToolTip.SetToolTip(StatusStrip, "DataBase Path Is:" & appPath)


        End If
    End Sub

    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' These steps run in the same order as on the menu exit path.
        closeall()
        frmBackup.Show()
        BackUP()
        GC.Collect()
        ' Mono's Application.Exit raises FormClosing again without a re-entry guard.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
   End Sub

End Class
