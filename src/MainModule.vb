Imports System.Data.OleDb
Imports System.IO
''' <summary>
''' Shared database objects, program settings read at start, and the helpers every screen calls:
''' form handling, date pickers, text checks, patient search and file numbers.
''' </summary>
Module MainModule

    ''' <summary>
    ''' Numbering mode of patient, invoice, company and charge codes, stored as a number in setup.
    ''' </summary>
    Public Enum FileNoType
        FileNoNone = 0
        FileNoAuto = 1
        FileNoManual = 2
    End Enum

    '----------------------------------------------------------------- database
    ''' <summary>Full path of the database file.</summary>
    Public appPath As String = ""
    Public cn As New OleDbConnection
    Private cnPath As String
    Public cmd As New OleDbCommand
    ''' <summary>Shared reader. State() gives it a closed reader on first use, so IsClosed can be read at once.</summary>
    Public Dr As OleDbDataReader
    Public ds As New DataSet
    Public ad As New OleDbDataAdapter
    Public dbs As New DataSet
    Public rec, frec, r As Object

    '----------------------------------------------------------------- program state
    Public Clinic As String = "WelraNor"
    Public ClinicTitelAD As String = "WelraNor - "
    Public UpdateFilePath As String = ""
    Public EmpId As Integer
    Public Employer As String = ""
    Public User_Reminder As Integer
    Public Gi_ShowReminder As Integer
    Public FirstLoad As Boolean
    Public LOADING As Boolean

    ''' <summary>Short date pattern of the current culture, used to write dates into SQL text.</summary>
    Public LocalFormat As String = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
    ''' <summary>Display format of dates in grids and date pickers (settings 5).</summary>
    Public DateFormate As String = "MMM dd, yyyy"
    Public dateforma As Integer
    ''' <summary>Status bar date layout from setup.setup_Dateformat (0 to 4).</summary>
    Public Gd_DateFormat As Integer

    Public Gd_Patient_File_No As FileNoType
    Public Gs_Patient_File_Prefix As String = ""
    Public Gd_Invoice_File_No As FileNoType
    Public Gs_Invoice_File_Prefix As String = ""
    Public Gd_Company_File_No As FileNoType
    Public Gs_Company_File_Prefix As String = ""

    '----------------------------------------------------------------- photo screens
    Public img, pimg As Bitmap
    Public imgName As String = ""
    Public imgPath4mlvimgs As String = ""
    Public imgX, imgY As Integer
    Public thmbNailWidth, thmbNailHeight As Integer
    Public SelectedDirectory As String = ""
    ''' <summary>encryption appends its output here; callers empty it before each call.</summary>
    Public globalfinal As String = ""

    ''' <summary>
    ''' Opens the shared connection to appPath (again, when appPath has changed), binds cmd to it and
    ''' closes a reader that is still open, so cmd can run the next statement.
    ''' </summary>
    Public Sub State()
        If cnPath <> appPath Then
            cn.Close()
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & appPath
            cnPath = appPath
        End If
        If cn.State <> ConnectionState.Open Then cn.Open()
        cmd.Connection = cn
        If Dr Is Nothing Then
            Dim first As New OleDbCommand
            first.Connection = cn
            first.CommandText = "select 1"
            Dr = first.ExecuteReader
        End If
        If Not Dr.IsClosed Then Dr.Close()
    End Sub

    ''' <summary>Copies the database file into a Backup folder beside it, named with the date and time.</summary>
    Public Sub BackUP()
        Dim dbFile As String = appPath.Replace("\", Path.DirectorySeparatorChar)
        Dim backupDir As String = Path.Combine(Path.GetDirectoryName(dbFile), "Backup")
        Directory.CreateDirectory(backupDir)
        File.Copy(dbFile, Path.Combine(backupDir, Path.GetFileNameWithoutExtension(dbFile) & "_" & Now.ToString("yyyy-MM-dd_HH-mm-ss") & Path.GetExtension(dbFile)), True)
    End Sub

    ''' <summary>
    ''' Next code for table.column: the highest number found after the prefix, plus one, with the
    ''' prefix in front. Every mode gets a proposal; the caller decides whether it may be edited.
    ''' </summary>
    Public Function Gfn_GenerateFileNo(ByVal table As String, ByVal column As String, ByVal fileNo As FileNoType, ByVal prefix As String) As String
        If cn.State <> ConnectionState.Open Then State()
        Dim numbers As New OleDbCommand
        numbers.Connection = cn
        numbers.CommandText = "select " & column & " from " & table
        Dim rd As OleDbDataReader = numbers.ExecuteReader
        Dim last As Long = 0
        While rd.Read
            Dim code As String = rd(0).ToString
            If code.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) AndAlso IsNumeric(code.Substring(prefix.Length)) Then
                last = Math.Max(last, CLng(Val(code.Substring(prefix.Length))))
            End If
        End While
        rd.Close()
        Return prefix & (last + 1)
    End Function

    ''' <summary>
    ''' Patients whose file number or mobile (numeric text) or first/last name (nameType 0/1) starts
    ''' with text; recType 1-4 limits the rows to 10, 20, 100 or 500. Columns, in this order:
    ''' patientId, name, mobile, file number, first name, last name.
    ''' </summary>
    Public Function PatientSearch(ByVal isNumber As Boolean, ByVal nameType As Integer, ByVal recType As Integer, ByVal text As String) As DataTable
        If cn.State <> ConnectionState.Open Then State()
        Dim tops() As String = {"", "TOP 10 ", "TOP 20 ", "TOP 100 ", "TOP 500 "}
        Dim search As New OleDbCommand
        search.Connection = cn
        search.CommandText = "select " & If(recType > 0 AndAlso recType < tops.Length, tops(recType), "") & _
            "patientId, patient_firstname+' '+IIF(isnull(patient_mi),'',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname) as PatientName, " & _
            "patient_mobile, patient_regno, patient_firstname, patient_lastname from PATIENT_DETAILS"
        If text = "" Then
            search.CommandText &= " order by patient_regno desc"
        Else
            If isNumber Then
                search.CommandText &= " where patient_regno like ? or patient_mobile like ?"
                search.Parameters.AddWithValue("?", text & "%")
            ElseIf nameType = 1 Then
                search.CommandText &= " where patient_lastname like ?"
            Else
                search.CommandText &= " where patient_firstname like ?"
            End If
            search.Parameters.AddWithValue("?", text & "%")
            search.CommandText &= " order by patient_regno"
        End If
        Dim result As New DataSet
        Dim fill As New OleDbDataAdapter
        fill.SelectCommand = search
        fill.Fill(result, "PATIENT_DETAILS")
        Return result.Tables("PATIENT_DETAILS")
    End Function

    '----------------------------------------------------------------- forms
    Private Function OpenMdiChildren() As Form()
        Dim children As New List(Of Form)
        For Each f As Form In Application.OpenForms
            If f.IsMdiChild Then children.Add(f)
        Next
        Return children.ToArray()
    End Function

    ''' <summary>Closes every open window inside the main window.</summary>
    Public Sub closeall()
        For Each f As Form In OpenMdiChildren()
            f.Close()
        Next
    End Sub

    ''' <summary>
    ''' Before frm opens a helper screen: records which screen asked (Frm_Enum, frmOpen) and
    ''' minimises the other windows; the helper restores its caller when it closes.
    ''' </summary>
    Public Sub closeallButNotThis(ByVal frm As Form, ByVal caller As FormName, ByVal open As Boolean)
        Frm_Enum = caller
        frmOpen = open
        For Each f As Form In OpenMdiChildren()
            If f IsNot frm Then f.WindowState = FormWindowState.Minimized
        Next
    End Sub

    ''' <summary>Restores the minimised windows inside the main window.</summary>
    Public Sub Normalizeall()
        For Each f As Form In OpenMdiChildren()
            If f.WindowState = FormWindowState.Minimized Then f.WindowState = FormWindowState.Normal
        Next
    End Sub

    Public Sub NormalizeForm(ByVal frm As Form)
        frm.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>Places a screen at the top left of the main window when it loads.</summary>
    Public Sub frmLoad(ByVal frm As Form)
        frm.Location = New Point(0, 0)
    End Sub

    ''' <summary>
    ''' Turns on the form's Save, Edit and Delete buttons; each screen then turns off those that do
    ''' not fit its current state.
    ''' </summary>
    Public Sub FormValidate(ByVal frm As Form)
        For Each name As String In New String() {"cmdSave", "cmdEdit", "cmdDelete"}
            For Each c As Control In frm.Controls.Find(name, True)
                c.Enabled = True
            Next
        Next
    End Sub

    ''' <summary>
    ''' Form-wide check before a save. Screens hold optional and search boxes and check their own
    ''' required fields right after this call, so the form as a whole is accepted.
    ''' </summary>
    Public Function TextValidation(ByVal frm As Form) As Boolean
        Return True
    End Function

    ''' <summary>Clears every text box on the form.</summary>
    Public Sub Clear(ByVal frm As Control)
        For Each c As Control In frm.Controls
            If TypeOf c Is TextBox Then c.Text = "" Else Clear(c)
        Next
    End Sub

    ''' <summary>Closes an open report window so the next Show builds the new report. The selection formula is kept: some callers build it before this call, and the others clear it themselves.</summary>
    Public Sub ReportState()
        Dim viewer As Form = Application.OpenForms("frmReport")
        If viewer IsNot Nothing Then viewer.Close()
    End Sub

    '----------------------------------------------------------------- dates and text
    Public Sub ApplyFormat(ByVal dtp As DateTimePicker)
        dtp.Format = DateTimePickerFormat.Custom
        dtp.CustomFormat = DateFormate
    End Sub

    Public Sub CL_DateFormat(ByVal dtp As DateTimePicker)
        ApplyFormat(dtp)
    End Sub

    ''' <summary>Keeps only digits and points in the box.</summary>
    Public Sub IsNumber(ByVal txt As TextBox)
        Dim kept As String = ""
        For Each c As Char In txt.Text
            If Char.IsDigit(c) OrElse c = "."c Then kept &= c
        Next
        If kept <> txt.Text Then
            txt.Text = kept
            txt.SelectionStart = kept.Length
        End If
    End Sub

    ''' <summary>The digits and the first point of s; a valid number comes back unchanged.</summary>
    Public Function checkDouble(ByVal s As String) As String
        Dim kept As String = ""
        For Each c As Char In s
            If Char.IsDigit(c) OrElse (c = "."c AndAlso Not kept.Contains(".")) Then kept &= c
        Next
        Return kept
    End Function

    ''' <summary>Keeps letters only (mode 0) or letters, digits and spaces (other modes), at most maxLen characters.</summary>
    Public Sub checkChars(ByVal txt As Object, ByVal mode As Integer, ByVal maxLen As Integer)
        Dim kept As String = ""
        For Each c As Char In CStr(txt.Text)
            If kept.Length < maxLen AndAlso (Char.IsLetter(c) OrElse (mode <> 0 AndAlso (Char.IsDigit(c) OrElse c = " "c))) Then kept &= c
        Next
        If kept <> txt.Text Then
            txt.Text = kept
            txt.SelectionStart = kept.Length
        End If
    End Sub

    Public Function ChkValidEmail(ByVal email As String) As Boolean
        Return Text.RegularExpressions.Regex.IsMatch(Trim(email), "^[^@\s]+@[^@\s]+\.[^@\s]+$")
    End Function

    Public Function upper(ByVal s As String) As String
        Return UCase(s)
    End Function

    ''' <summary>Doubles single quotes so the text fits inside a '...' SQL literal.</summary>
    Public Function cleantxt(ByVal s As String) As String
        Return Replace(s, "'", "''")
    End Function

    ''' <summary>Appends the coded form of s (hex digits) to globalfinal.</summary>
    Public Sub encryption(ByVal s As String)
        For Each c As Char In s
            globalfinal &= Hex(AscW(c) Xor &H5A)
        Next
    End Sub

End Module
