Imports System.Reflection
Imports WelraNor

''' <summary>
''' What every test needs: a fresh database built from the schema, and an answer to each message box
''' the code shows (a WinForms timer on the test thread records the box's text and clicks a button).
''' </summary>
Public Module TestSupport
    Public Messages As New List(Of String)
    Public Answers As New Queue(Of String)
    ''' <summary>Exceptions that escaped an event handler (WinForms would show its error dialog).</summary>
    Public Errors As New List(Of Exception)
    Private Hooked As Boolean
    Private WithEvents Answerer As Timer

    Private ReadOnly BoxType As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm")

    ''' <summary>The program's default form instances (My.Forms of the program).</summary>
    Friend ReadOnly Property Forms As WelraNor.My.MyProject.MyForms
        Get
            Return WelraNor.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Gives the program a new database from DataBase/schema.sql and clears the recorded messages.</summary>
    Public Sub FreshDatabase()
        ' The program joins its file names straight onto BaseDirectory, which ends with a separator
        ' when the program runs; the test domain's base has none.
        If Not AppDomain.CurrentDomain.BaseDirectory.EndsWith("/") Then
            Dim setup = CType(GetType(AppDomain).GetMethod("getSetup", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(AppDomain.CurrentDomain, Nothing), AppDomainSetup)
            setup.ApplicationBase = AppDomain.CurrentDomain.BaseDirectory & "/"
        End If
        ' Forms left open by the test before are disposed (Dispose raises no FormClosing, so Main's
        ' exit backup does not run); their default instances are made anew on next use.
        For Each f As Form In New ArrayList(Application.OpenForms)
            f.Dispose()
        Next
        If MainModule.cn IsNot Nothing AndAlso MainModule.cn.State <> ConnectionState.Closed Then MainModule.cn.Close()
        ' The program's own local database path (DateSetting and frmDataSelect set it).
        Dim file = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "HOSPITAL08.mdb")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim p = Process.Start(New ProcessStartInfo("sqlite3", """" & file & """ "".read '" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "schema.sql") & "'""") With {.UseShellExecute = False})
        p.WaitForExit()
        MainModule.appPath = AppDomain.CurrentDomain.BaseDirectory & "DataBase\HOSPITAL08.mdb"
        Messages.Clear()
        Answers.Clear()
        Errors.Clear()
        If Not Hooked Then
            AddHandler Application.ThreadException, Sub(sender, e) Errors.Add(e.Exception)
            Hooked = True
        End If
        ' A WinForms timer ticks on the thread that made it: make it anew on this test's thread.
        If Answerer IsNot Nothing Then Answerer.Dispose()
        Answerer = New Timer With {.Interval = 50}
        Answerer.Start()
    End Sub

    ''' <summary>
    ''' Starts the program behind DateSetting on a fresh database: the licence screen (trial), Continue,
    ''' the local database, and a login as the seeded administrator. Returns Main, shown.
    ''' </summary>
    Public Function StartMain() As WelraNor.Main
        Return StartMainWith()
    End Function

    ''' <summary>As StartMain, with rows put into the fresh database before the licence screen.</summary>
    Public Function StartMainWith(ByVal ParamArray seed() As String) As WelraNor.Main
        FreshDatabase()
        For Each s In seed
            Query(s)
        Next
        Forms.FrmActivation.Show()
        Pump()
        Forms.FrmActivation.cmdContinue.PerformClick()
        Pump()
        Forms.frmLogin.cmbUser.SelectedIndex = 1
        Forms.frmLogin.txtPassword.Text = "admin"
        Forms.frmLogin.cmdOK.PerformClick()
        Pump(500)
        Return Forms.Main
    End Function

    ''' <summary>Runs SQL straight on the test database (with Mono's SQLite), for checks.</summary>
    Public Function Query(sql As String) As DataTable
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & MainModule.appPath.Replace("\", "/"))
            c.Open()
            Dim t As New DataTable
            Using r = New Mono.Data.Sqlite.SqliteCommand(sql, c).ExecuteReader()
                t.Load(r)
            End Using
            Return t
        End Using
    End Function

    Public Function Scalar(sql As String) As Object
        Dim t = Query(sql)
        If t.Rows.Count = 0 Then Return Nothing
        Return t.Rows(0)(0)
    End Function

    ''' <summary>Lets queued window messages (Load, timers, message boxes) run.</summary>
    Public Sub Pump(Optional ms As Integer = 200)
        Dim until = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub

    ''' <summary>A date as the schema stores it.</summary>
    Public Function DbDate(ByVal x As Date) As String
        Return x.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>The texts of a list's items.</summary>
    Public Function Texts(ByVal list As IList) As List(Of String)
        Return list.Cast(Of Object)().Select(Function(x) x.ToString()).ToList()
    End Function

    ''' <summary>Index of the item whose text is text, or -1.</summary>
    Public Function IndexOf(ByVal list As Object, ByVal text As String) As Integer
        Return Texts(list.Items).IndexOf(text)
    End Function

    ''' <summary>Calls a control's protected On... method, as a user's click or pointer would.</summary>
    Public Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>Raises a grid's CellClick on a cell (col -1: the first visible column), as a click on it does.</summary>
    Public Sub ClickCell(ByVal grid As DataGridView, ByVal row As Integer, Optional ByVal col As Integer = -1)
        If col < 0 Then col = grid.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible).Index
        grid.CurrentCell = grid.Rows(row).Cells(col)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {New DataGridViewCellEventArgs(col, row)})
        Pump()
    End Sub

    ''' <summary>Moves the pointer onto a flex grid cell and clicks it (sizes are in twips, 15 to a pixel).</summary>
    Public Sub ClickCell(ByVal grid As AxMSFlexGridLib.AxMSFlexGrid, ByVal row As Integer, ByVal col As Integer)
        Dim x = grid.AutoScrollPosition.X + grid.ColWidth(col) \ 30, y = grid.AutoScrollPosition.Y + grid.RowHeight(row) \ 30
        For c = 0 To col - 1 : x += grid.ColWidth(c) \ 15 : Next
        For r = 0 To row - 1 : y += grid.RowHeight(r) \ 15 : Next
        Raise(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, x, y, 0))
        Raise(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        Raise(grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        Pump()
    End Sub

    ''' <summary>Fills the fields Patient File requires: Mr. first Smith, male, mobile 0551234, disease None.</summary>
    Public Sub FillPatient(f As frmPatFile, first As String, Optional doctor As String = "Administrator ")
        f.cmbTitle.SelectedIndex = IndexOf(f.cmbTitle, "Mr.")
        f.txtFirstname.Text = first
        f.txtLastName.Text = "Smith"
        f.cmbSex.SelectedIndex = IndexOf(f.cmbSex, "Male")
        f.cmbDoctor.SelectedIndex = IndexOf(f.cmbDoctor, doctor)
        f.txtMobile.Text = "0551234"
        f.clbDisease.SetItemChecked(IndexOf(f.clbDisease, "None"), True)
    End Sub

    ''' <summary>Answers the next showing of the file dialog with a path, as a user typing it and clicking Open.</summary>
    Public Sub ChooseFile(dialog As FileDialog, path As String)
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim box = CType(GetType(CommonDialog).GetField("form", flags).GetValue(dialog), Form)
                               If box Is Nothing OrElse Not box.Visible Then Return
                               t.Dispose()
                               CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = path
                               CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                           End Sub
        t.Start()
    End Sub

    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each f As Form In New ArrayList(Application.OpenForms)
            If f.GetType() Is BoxType AndAlso f.Visible Then
                Messages.Add(CStr(BoxType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                Dim answer = If(Answers.Count > 0, Answers.Dequeue(), "")
                Dim buttons = f.Controls.OfType(Of Button)().ToList()
                Dim pick = buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = answer)
                If pick Is Nothing Then pick = buttons.First()
                pick.PerformClick()
            End If
        Next
    End Sub
End Module
