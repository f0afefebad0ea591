''' <summary>
''' An MDI child window under Main that minimizes the other children except one with a fixed
''' caption, loads an HTML ad page into its browser control and jiggles itself briefly. Closing it
''' restores every child and turns Main.Timer2 on at a one-second interval.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> _
<System.Security.Permissions.PermissionSet(System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")> _
Public Class Advertsment
    ''' <summary>
    ''' Shake offset in pixels, applied to both Left and Top; its sign flips on each Timer1 tick.
    ''' </summary>
    Dim FBuzz As Integer

    Private Sub Advertsment_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Main.Timer2.Interval = 1000
        Main.Timer2.Enabled = True

        Dim frm As Form
        For Each frm In Main.MdiChildren
            frm.WindowState = FormWindowState.Normal
        Next
    End Sub

    Private Sub Advertsment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.MdiParent = Main

        Dim frm As Form
        For Each frm In Main.MdiChildren
            ' A child with exactly this caption is skipped and keeps its window state.
            If frm.Text = "http://www.vendor-home.example" Then
                Continue For
            End If
            frm.WindowState = FormWindowState.Minimized
        Next
        frmLoad(Me)
        Timer2.Enabled = True
        WebBrowser1.AllowWebBrowserDrop = False
        WebBrowser1.IsWebBrowserContextMenuEnabled = False
        WebBrowser1.WebBrowserShortcutsEnabled = False
        Dim Ads As String = ""
        Ads = "<html>" & vbNewLine
        Ads = Ads & "<head>" & vbNewLine
        Ads = Ads & "</head>" & vbNewLine
        Ads = Ads & "<body> " & vbNewLine
        Ads = Ads & "<script type=""text/javascript""><!--" & vbNewLine
        Ads = Ads & "zone = ""ZONE_ID"";" & vbNewLine
        Ads = Ads & "pl= ""PUBLISHER_ID"";" & vbNewLine
        Ads = Ads & "url = ""http://www.adsbingo.com"";" & vbNewLine
        Ads = Ads & "//--></script>" & vbNewLine
        Ads = Ads & "<script type=""text/javascript"" src=""http://www.adsbingo.com/show.js""></script></script>" & vbNewLine
        Ads = Ads & "</body>" & vbNewLine
        Ads = Ads & "</html>"
        WebBrowser1.DocumentText = Ads
        ' The shake starts at 3 ms per tick, and Timer1_Tick lengthens the interval each time.
        Timer1.Interval = 3
        Timer1.Enabled = True
        FBuzz = 5

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Trace: the interval goes 3, 6, …, 60, so Timer1 stops after 19 ticks. With the offset
        ' alternating +5 and -5, the odd count leaves the form 5 pixels right and down of where it
        ' started.
        Me.Left = Me.Left + FBuzz
        Me.Top = Me.Top + FBuzz
        FBuzz = -FBuzz
        Timer1.Interval = Timer1.Interval + 3
        If Timer1.Interval >= 60 Then
            Timer1.Enabled = False

        End If
    End Sub

End Class
