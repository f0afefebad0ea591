Imports System.Net
Imports System.Reflection
Imports WelraNor

''' <summary>
''' Check For Update, Timer2, the update download and the advertisement, called as a licensed copy's
''' Main would (the program stays the trial). The vendor's web server is a listener on this machine.
''' </summary>
Public Class UpdateTests
    Implements IDisposable

    Private ReadOnly Listener As New HttpListener
    Private ReadOnly Url As String
    ''' <summary>The texts served by name (version.txt, update.txt).</summary>
    Private ReadOnly Served As New Dictionary(Of String, String)
    ''' <summary>The texts wait for this (at most 5 s); small.bin (12 KB) and chunked.bin (no length given) send their first 4 KB, then wait for Rest.</summary>
    Private ReadOnly Hold As New Threading.ManualResetEvent(True), Rest As New Threading.ManualResetEvent(False)

    Public Sub New()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Url = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        Listener.Prefixes.Add(Url)
        Listener.Start()
        Dim t As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        t.Start()
        Served("update.txt") = Url & "small.bin"
    End Sub

    ''' <summary>Main after the login (which sets the edition's vendor addresses), pointed at the listener.</summary>
    Private Function StartMainHere() As WelraNor.Main
        Dim m = StartMain()
        erract.IsUpdateP = False
        erract.VersionURL = Url & "version.txt"
        erract.UpdateLink = Url & "update.txt"
        Return m
    End Function

    Private Sub Serve()
        Do
            Dim c As HttpListenerContext
            Try
                c = Listener.GetContext()
            Catch
                Return
            End Try
            Try
                Dim name = c.Request.Url.AbsolutePath.TrimStart("/"c)
                If name = "small.bin" OrElse name = "chunked.bin" Then
                    If name = "small.bin" Then c.Response.ContentLength64 = 12288 Else c.Response.SendChunked = True
                    c.Response.OutputStream.Write(New Byte(4095) {}, 0, 4096)
                    c.Response.OutputStream.Flush()
                    Rest.WaitOne()
                    c.Response.OutputStream.Write(New Byte(8191) {}, 0, 8192)
                Else
                    Hold.WaitOne(5000)
                    Dim b = Text.Encoding.ASCII.GetBytes(Served(name))
                    c.Response.ContentLength64 = b.Length
                    c.Response.OutputStream.Write(b, 0, b.Length)
                End If
                c.Response.Close()
            Catch
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Hold.Set()
        Rest.Set()
        Listener.Close()
        erract.IsUpdateP = False
    End Sub

    ''' <summary>Pumps until the condition holds (at most 20 s).</summary>
    Private Shared Sub WaitFor(cond As Func(Of Boolean))
        Dim until = Now.AddSeconds(20)
        Do While Not cond() AndAlso Now < until
            Pump(50)
        Loop
    End Sub

    Private Shared Function Notice() As UpdateReady
        Return Application.OpenForms.OfType(Of UpdateReady)().FirstOrDefault()
    End Function

    ''' <summary>The update database does not answer here: a newer version is offered to order.</summary>
    <Fact>
    Public Sub NewerVersionNotEntitledOffersOrderNow()
        Dim m = StartMainHere()
        Served("version.txt") = "99.0.0.0"
        Hold.Reset()
        m.CheckForUpdateToolStripMenuItem.PerformClick()
        ' The click returns while the version is still on its way: the window is not held.
        Pump()
        Assert.Null(Notice())
        Hold.Set()
        WaitFor(Function() Notice() IsNot Nothing)
        Assert.Equal("Order Now", Notice().Button1.Text)
        Assert.True(Notice().Label3.Visible)
        Assert.False(erract.same_Version)
        Assert.False(erract.IsUpdateP)
        Assert.Empty(Errors)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub SameVersionEntitledIsTheLatest()
        Dim m = StartMainHere()
        ' The program's version (its My.Application.Info, first read from here, would describe this test assembly).
        Served("version.txt") = GetType(WelraNor.Main).Assembly.GetName().Version.ToString()
        erract.IsUpdateP = True
        m.CheckForUpdateToolStripMenuItem.PerformClick()
        WaitFor(Function() Notice() IsNot Nothing)
        Assert.True(erract.same_Version)
        Notice().Button1.PerformClick()
        WaitFor(Function() Messages.Count > 0)
        Assert.Equal({"You have the latest update of WelraNor."}, Messages)
        Assert.Empty(Errors)
    End Sub

    ''' <summary>Update Now reads the file's address at UpdateLink; the download shows its progress, and Cancel stops it.</summary>
    <Fact>
    Public Sub NewerVersionEntitledDownloadsUntilCancelled()
        Dim m = StartMainHere()
        Served("version.txt") = "99.0.0.0"
        erract.IsUpdateP = True
        m.CheckForUpdateToolStripMenuItem.PerformClick()
        WaitFor(Function() Notice() IsNot Nothing)
        Assert.Equal("Update Now", Notice().Button1.Text)
        Notice().Button1.PerformClick()
        Dim d = Forms.DownloadUPdate
        WaitFor(Function() d.ProgressBar1.Value > 0)
        Assert.Same(m, d.MdiParent)
        Assert.Equal("File Size: 12 KB", d.Label3.Text)
        Assert.StartsWith("Downloaded 4 KB of 12KB", d.Label4.Text)
        Dim saved = AppDomain.CurrentDomain.BaseDirectory & "small.bin"
        Assert.True(IO.File.Exists(saved))
        d.btnCancel.PerformClick()
        Rest.Set()
        WaitFor(Function() Messages.Count > 0)
        Assert.Equal({"Download aborted"}, Messages)
        Assert.False(IO.File.Exists(saved))
        Assert.Empty(Errors)
    End Sub

    ''' <summary>A server that gives no length: the download goes on and shows what it has.</summary>
    <Fact>
    Public Sub DownloadOfUnknownLengthGoesOnUntilCancelled()
        Dim m = StartMainHere()
        Served("version.txt") = "99.0.0.0"
        Served("update.txt") = Url & "chunked.bin"
        erract.IsUpdateP = True
        m.CheckForUpdateToolStripMenuItem.PerformClick()
        WaitFor(Function() Notice() IsNot Nothing)
        Notice().Button1.PerformClick()
        Dim d = Forms.DownloadUPdate
        WaitFor(Function() d.Label4.Text.StartsWith("Downloaded 4 KB"))
        Assert.StartsWith("Downloaded 4 KB", d.Label4.Text)
        d.btnCancel.PerformClick()
        Rest.Set()
        WaitFor(Function() Messages.Count > 0)
        Assert.Equal({"Download aborted"}, Messages)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub Timer2ShowsTheAdvertAndWaitsForItToClose()
        Dim m = StartMainHere()
        m.Timer2.Enabled = True
        GetType(WelraNor.Main).GetField("Counter", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(m, 599)
        GetType(Timer).GetMethod("OnTick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(m.Timer2, {EventArgs.Empty})
        Pump()
        Assert.True(Forms.Advertsment.Visible)
        Assert.Same(m, Forms.Advertsment.MdiParent)
        Assert.False(m.Timer2.Enabled)
        Forms.Advertsment.Close()
        Pump()
        Assert.True(m.Timer2.Enabled)
        Assert.Empty(Errors)
    End Sub
End Class
