' The program's own reminder popup (Main declares it and calls Popup()): a small borderless topmost window at the
' bottom right of the screen that shows TitleText and ContentText for ShowDelay ms and then closes. Clicking it
' raises Click and closes it; with CloseButton the "x" in its corner closes it without Click.
Public Class PopupNotifier
    Inherits System.ComponentModel.Component

    Public Property TitleText As String
    Public Property ContentText As String
    Public Property TitleFont As Font = New Font("Trebuchet MS", 9.6!, FontStyle.Bold)
    Public Property ContentFont As Font = New Font("Tahoma", 8.0!)
    Public Property TitleColor As Color = Color.Gray
    Public Property Image As Image
    Public Property ImagePosition As Point
    Public Property ImageSize As Size
    Public Property OptionsMenu As ContextMenuStrip
    Public Property Size As Size = New Size(400, 100)
    Public Property TextPadding As Padding
    Public Property CloseButton As Boolean = True
    Public Property ShowDelay As Integer = 3000

    Public Event Click As EventHandler

    Private window As PopupWindow
    Private WithEvents closeTimer As New Timer

    Public Sub Popup()
        If window IsNot Nothing AndAlso Not window.IsDisposed Then window.Close()
        window = New PopupWindow(Me)
        Dim area = Screen.PrimaryScreen.WorkingArea
        window.Location = New Point(area.Right - window.Width, area.Bottom - window.Height)
        window.Show()
        closeTimer.Stop()
        closeTimer.Interval = Math.Max(ShowDelay, 1)
        closeTimer.Start()
    End Sub

    Private Sub closeTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles closeTimer.Tick
        closeTimer.Stop()
        If window IsNot Nothing AndAlso Not window.IsDisposed Then window.Close()
        window = Nothing
    End Sub

    Private Class PopupWindow
        Inherits Form

        Private ReadOnly notifier As PopupNotifier
        Private ReadOnly textLeft As Integer

        Public Sub New(ByVal notifier As PopupNotifier)
            Me.notifier = notifier
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            TopMost = True
            StartPosition = FormStartPosition.Manual
            BackColor = SystemColors.Info
            ContextMenuStrip = notifier.OptionsMenu
            textLeft = notifier.TextPadding.Left + If(notifier.Image Is Nothing, 8, notifier.ImagePosition.X + notifier.ImageSize.Width + 8)
            ' The window grows in height when the text needs more room than Size gives.
            Dim textHeight = notifier.TextPadding.Vertical + 16 + TextRenderer.MeasureText(notifier.TitleText & "", notifier.TitleFont).Height +
                TextRenderer.MeasureText(notifier.ContentText & "", notifier.ContentFont).Height
            Size = New Size(notifier.Size.Width, Math.Max(notifier.Size.Height, textHeight))
        End Sub

        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawRectangle(Pens.Gray, 0, 0, Width - 1, Height - 1)
            If notifier.Image IsNot Nothing Then e.Graphics.DrawImage(notifier.Image, New Rectangle(notifier.ImagePosition, notifier.ImageSize))
            If notifier.CloseButton Then TextRenderer.DrawText(e.Graphics, "x", Font, New Point(Width - 16, 2), Color.Black)
            Dim top = notifier.TextPadding.Top + 8
            TextRenderer.DrawText(e.Graphics, notifier.TitleText & "", notifier.TitleFont, New Point(textLeft, top), notifier.TitleColor)
            top += TextRenderer.MeasureText(notifier.TitleText & "", notifier.TitleFont).Height
            TextRenderer.DrawText(e.Graphics, notifier.ContentText & "", notifier.ContentFont, New Point(textLeft, top), ForeColor)
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button <> MouseButtons.Left Then Return
            If Not (notifier.CloseButton AndAlso e.X >= Width - 18 AndAlso e.Y <= 18) Then notifier.OnClick()
            Close()
        End Sub
    End Class

    Private Sub OnClick()
        RaiseEvent Click(Me, EventArgs.Empty)
    End Sub
End Class
