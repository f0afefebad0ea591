' Stand-in for the outside grid ActiveX control's .NET wrapper (AxMSFlexGridLib.AxMSFlexGrid): a small grid control
' with the members the admissions board calls. It keeps a matrix of cells (text, back colour, fore colour, alignment)
' with a current cell (Row, Col), row 0 and column 0 fixed, sizes in twips (15 to a pixel), merging of equal
' neighbouring texts in flagged columns/rows, paints its cells and raises its mouse and cell events.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.AxMSFlexGridLib

    Public Class DMSFlexGridEvents_MouseDownEvent
        Public button, shift As Short, x, y As Integer
        Public Sub New(ByVal button As Short, ByVal shift As Short, ByVal x As Integer, ByVal y As Integer)
            Me.button = button : Me.shift = shift : Me.x = x : Me.y = y
        End Sub
    End Class

    Public Class DMSFlexGridEvents_MouseMoveEvent
        Public button, shift As Short, x, y As Integer
        Public Sub New(ByVal button As Short, ByVal shift As Short, ByVal x As Integer, ByVal y As Integer)
            Me.button = button : Me.shift = shift : Me.x = x : Me.y = y
        End Sub
    End Class

    Public Class DMSFlexGridEvents_MouseUpEvent
        Public button, shift As Short, x, y As Integer
        Public Sub New(ByVal button As Short, ByVal shift As Short, ByVal x As Integer, ByVal y As Integer)
            Me.button = button : Me.shift = shift : Me.x = x : Me.y = y
        End Sub
    End Class

    ' Gives the indexed forms `grid.ColWidth(i) = v` and `grid.TextMatrix(r, c) = s` beside the set_X methods.
    Public Class Indexed(Of T)
        Private ReadOnly getter As Func(Of Integer, Integer, T), setter As Action(Of Integer, Integer, T)
        Friend Sub New(ByVal getter As Func(Of Integer, Integer, T), ByVal setter As Action(Of Integer, Integer, T))
            Me.getter = getter : Me.setter = setter
        End Sub
        Default Public Property Item(ByVal i As Integer, Optional ByVal j As Integer = 0) As T
            Get
                Return getter(i, j)
            End Get
            Set(ByVal value As T)
                setter(i, j, value)
            End Set
        End Property
    End Class

    Public Class AxMSFlexGrid
        Inherits ScrollableControl
        Implements System.ComponentModel.ISupportInitialize

        Private Class Cell
            Public Text As String = ""
            Public BackColor, ForeColor As Color
            Public Alignment As Short = MSFlexGridLib.AlignmentSettings.flexAlignGeneral
        End Class

        Private cells(,) As Cell
        Private colWidths As New List(Of Integer), rowHeights As New List(Of Integer)
        Private mergeCols As New List(Of Boolean), mergeRows As New List(Of Boolean), fixedAligns As New List(Of Short)
        Private _Row, _Col As Integer
        Private _MergeCells As MSFlexGridLib.MergeCellsSettings
        Private _WordWrap As Boolean

        Public Event MouseDownEvent As EventHandler(Of DMSFlexGridEvents_MouseDownEvent)
        Public Event MouseMoveEvent As EventHandler(Of DMSFlexGridEvents_MouseMoveEvent)
        Public Event MouseUpEvent As EventHandler(Of DMSFlexGridEvents_MouseUpEvent)
        Public Event EnterCell As EventHandler
        Public Event LeaveCell As EventHandler

        Public Property OcxState As AxHost.State
        Public Property AllowUserResizing As MSFlexGridLib.AllowUserResizeSettings
        Public ReadOnly Property MouseRow As Integer
        Public ReadOnly Property MouseCol As Integer
        Public ReadOnly Property ColWidth As Indexed(Of Integer)
        Public ReadOnly Property RowHeight As Indexed(Of Integer)
        Public ReadOnly Property MergeCol As Indexed(Of Boolean)
        Public ReadOnly Property FixedAlignment As Indexed(Of Short)
        Public ReadOnly Property TextMatrix As Indexed(Of String)

        Public Sub New()
            ReDim cells(-1, -1)
            Rows = 2
            Cols = 2
            BackColor = SystemColors.Window
            AutoScroll = True
            DoubleBuffered = True
            _ColWidth = New Indexed(Of Integer)(Function(i, j) colWidths(i), Sub(i, j, v) set_ColWidth(i, v))
            _RowHeight = New Indexed(Of Integer)(Function(i, j) rowHeights(i), Sub(i, j, v) set_RowHeight(i, v))
            _MergeCol = New Indexed(Of Boolean)(Function(i, j) mergeCols(i), Sub(i, j, v) set_MergeCol(i, v))
            _FixedAlignment = New Indexed(Of Short)(Function(i, j) fixedAligns(i), Sub(i, j, v) set_FixedAlignment(i, v))
            _TextMatrix = New Indexed(Of String)(Function(i, j) cells(i, j).Text, Sub(i, j, v) set_TextMatrix(i, j, v))
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property Rows As Integer
            Get
                Return rowHeights.Count
            End Get
            Set(ByVal value As Integer)
                ResizeCells(value, Cols)
            End Set
        End Property

        Public Property Cols As Integer
            Get
                Return colWidths.Count
            End Get
            Set(ByVal value As Integer)
                ResizeCells(Rows, value)
            End Set
        End Property

        Private Sub ResizeCells(ByVal newRows As Integer, ByVal newCols As Integer)
            Dim newCells(newRows - 1, newCols - 1) As Cell
            For r = 0 To newRows - 1
                For c = 0 To newCols - 1
                    newCells(r, c) = If(r < Rows AndAlso c < Cols, cells(r, c), New Cell)
                Next
            Next
            cells = newCells
            While rowHeights.Count < newRows : rowHeights.Add(240) : mergeRows.Add(False) : End While
            While colWidths.Count < newCols : colWidths.Add(960) : mergeCols.Add(False) : fixedAligns.Add(MSFlexGridLib.AlignmentSettings.flexAlignGeneral) : End While
            rowHeights.RemoveRange(newRows, rowHeights.Count - newRows) : mergeRows.RemoveRange(newRows, mergeRows.Count - newRows)
            colWidths.RemoveRange(newCols, colWidths.Count - newCols) : mergeCols.RemoveRange(newCols, mergeCols.Count - newCols)
            fixedAligns.RemoveRange(newCols, fixedAligns.Count - newCols)
            _Row = Math.Min(_Row, newRows - 1)
            _Col = Math.Min(_Col, newCols - 1)
            Changed()
        End Sub

        Public Property Row As Integer
            Get
                Return _Row
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= Rows Then Throw New ArgumentOutOfRangeException("Row", "Subscript out of range")
                If value = _Row Then Return
                RaiseEvent LeaveCell(Me, EventArgs.Empty)
                _Row = value
                RaiseEvent EnterCell(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Col As Integer
            Get
                Return _Col
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= Cols Then Throw New ArgumentOutOfRangeException("Col", "Subscript out of range")
                If value = _Col Then Return
                RaiseEvent LeaveCell(Me, EventArgs.Empty)
                _Col = value
                RaiseEvent EnterCell(Me, EventArgs.Empty)
            End Set
        End Property

        ' Text is the text of the current cell.
        Public Overrides Property Text As String
            Get
                Return If(cells Is Nothing, "", cells(_Row, _Col).Text)
            End Get
            Set(ByVal value As String)
                set_TextMatrix(_Row, _Col, value)
            End Set
        End Property

        Public Property CellBackColor As Color
            Get
                Return cells(_Row, _Col).BackColor
            End Get
            Set(ByVal value As Color)
                cells(_Row, _Col).BackColor = value
                Changed()
            End Set
        End Property

        Public Property CellForeColor As Color
            Get
                Return cells(_Row, _Col).ForeColor
            End Get
            Set(ByVal value As Color)
                cells(_Row, _Col).ForeColor = value
                Changed()
            End Set
        End Property

        Public Property CellAlignment As Short
            Get
                Return cells(_Row, _Col).Alignment
            End Get
            Set(ByVal value As Short)
                cells(_Row, _Col).Alignment = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property CellWidth As Integer
            Get
                Return colWidths(_Col)
            End Get
        End Property

        Public ReadOnly Property CellHeight As Integer
            Get
                Return rowHeights(_Row)
            End Get
        End Property

        Public Property WordWrap As Boolean
            Get
                Return _WordWrap
            End Get
            Set(ByVal value As Boolean)
                _WordWrap = value
                Changed()
            End Set
        End Property

        Public Property MergeCells As MSFlexGridLib.MergeCellsSettings
            Get
                Return _MergeCells
            End Get
            Set(ByVal value As MSFlexGridLib.MergeCellsSettings)
                _MergeCells = value
                Changed()
            End Set
        End Property

        Public Sub set_TextMatrix(ByVal row As Integer, ByVal col As Integer, ByVal value As String)
            cells(row, col).Text = If(value, "")
            Changed()
        End Sub

        Public Sub set_ColWidth(ByVal index As Integer, ByVal value As Integer)
            colWidths(index) = value
            Changed()
        End Sub

        Public Sub set_RowHeight(ByVal index As Integer, ByVal value As Integer)
            rowHeights(index) = value
            Changed()
        End Sub

        Public Sub set_MergeCol(ByVal index As Integer, ByVal value As Boolean)
            mergeCols(index) = value
            Changed()
        End Sub

        Public Sub set_MergeRow(ByVal index As Integer, ByVal value As Boolean)
            mergeRows(index) = value
            Changed()
        End Sub

        Public Sub set_FixedAlignment(ByVal index As Integer, ByVal value As Short)
            fixedAligns(index) = value
            Changed()
        End Sub

        ' Empties every cell's text and formatting; Rows and Cols stay.
        Public Sub Clear()
            For Each c In cells
                c.Text = "" : c.BackColor = Color.Empty : c.ForeColor = Color.Empty
                c.Alignment = MSFlexGridLib.AlignmentSettings.flexAlignGeneral
            Next
            Changed()
        End Sub

        Private Sub Changed()
            AutoScrollMinSize = New Size(Offset(colWidths, Cols), Offset(rowHeights, Rows))
            Invalidate()
        End Sub

        ' Pixels from the first row/column to the start of index (twips / 15).
        Private Shared Function Offset(ByVal sizes As List(Of Integer), ByVal index As Integer) As Integer
            Dim p As Integer
            For i = 0 To index - 1
                p += sizes(i) \ 15
            Next
            Return p
        End Function

        ' Equal non-empty texts merge down a flagged column or along a flagged row, as MergeCells allows.
        Private Function MergesDown(ByVal r As Integer, ByVal c As Integer) As Boolean
            Return r + 1 < Rows AndAlso mergeCols(c) AndAlso cells(r, c).Text <> "" AndAlso cells(r, c).Text = cells(r + 1, c).Text AndAlso
                _MergeCells <> MSFlexGridLib.MergeCellsSettings.flexMergeNever AndAlso _MergeCells <> MSFlexGridLib.MergeCellsSettings.flexMergeRestrictRows
        End Function

        Private Function MergesRight(ByVal r As Integer, ByVal c As Integer) As Boolean
            Return c + 1 < Cols AndAlso mergeRows(r) AndAlso cells(r, c).Text <> "" AndAlso cells(r, c).Text = cells(r, c + 1).Text AndAlso
                _MergeCells <> MSFlexGridLib.MergeCellsSettings.flexMergeNever AndAlso _MergeCells <> MSFlexGridLib.MergeCellsSettings.flexMergeRestrictColumns
        End Function

        ' BackColor is the cells' colour; the area beyond the last row and column stays grey.
        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            e.Graphics.Clear(SystemColors.AppWorkspace)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            For r = 0 To Rows - 1
                For c = 0 To Cols - 1
                    If (r > 0 AndAlso MergesDown(r - 1, c)) OrElse (c > 0 AndAlso MergesRight(r, c - 1)) Then Continue For
                    Dim r2 = r, c2 = c
                    While MergesDown(r2, c) : r2 += 1 : End While
                    While MergesRight(r, c2) : c2 += 1 : End While
                    Dim x = Offset(colWidths, c), y = Offset(rowHeights, r)
                    Dim box As New Rectangle(x, y, Offset(colWidths, c2 + 1) - x, Offset(rowHeights, r2 + 1) - y)
                    If box.Width <= 0 OrElse box.Height <= 0 Then Continue For
                    Dim cell = cells(r, c)
                    Dim isFixed = (r = 0 OrElse c = 0)
                    Dim back = If(cell.BackColor.IsEmpty, If(isFixed, SystemColors.Control, BackColor), cell.BackColor)
                    Using b As New SolidBrush(back)
                        e.Graphics.FillRectangle(b, box)
                    End Using
                    e.Graphics.DrawRectangle(Pens.Gray, box)
                    Dim align = If(isFixed AndAlso cell.Alignment = MSFlexGridLib.AlignmentSettings.flexAlignGeneral, fixedAligns(c), cell.Alignment)
                    If align = MSFlexGridLib.AlignmentSettings.flexAlignGeneral Then align = MSFlexGridLib.AlignmentSettings.flexAlignLeftCenter
                    Using f As New StringFormat
                        f.Alignment = CType(align \ 3, StringAlignment)
                        f.LineAlignment = CType(align Mod 3, StringAlignment)
                        f.Trimming = StringTrimming.EllipsisCharacter
                        If Not _WordWrap Then f.FormatFlags = StringFormatFlags.NoWrap
                        Using b As New SolidBrush(If(cell.ForeColor.IsEmpty, ForeColor, cell.ForeColor))
                            e.Graphics.DrawString(cell.Text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf), Font, b, Rectangle.Inflate(box, -2, -1), f)
                        End Using
                    End Using
                Next
            Next
        End Sub

        ' Finds the cell under the pointer (-1 outside the cells) and returns the VB6 button and shift codes.
        Private Sub Track(ByVal e As MouseEventArgs, ByRef button As Short, ByRef shift As Short)
            Dim px = e.X - AutoScrollPosition.X, py = e.Y - AutoScrollPosition.Y
            _MouseCol = -1 : _MouseRow = -1
            For c = 0 To Cols - 1
                If px >= Offset(colWidths, c) AndAlso px < Offset(colWidths, c + 1) Then _MouseCol = c
            Next
            For r = 0 To Rows - 1
                If py >= Offset(rowHeights, r) AndAlso py < Offset(rowHeights, r + 1) Then _MouseRow = r
            Next
            button = CShort(If(e.Button = MouseButtons.Left, 1, If(e.Button = MouseButtons.Right, 2, If(e.Button = MouseButtons.Middle, 4, 0))))
            shift = CShort(If(ModifierKeys.HasFlag(Keys.Shift), 1, 0) + If(ModifierKeys.HasFlag(Keys.Control), 2, 0) + If(ModifierKeys.HasFlag(Keys.Alt), 4, 0))
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim button, shift As Short
            Track(e, button, shift)
            RaiseEvent MouseDownEvent(Me, New DMSFlexGridEvents_MouseDownEvent(button, shift, e.X, e.Y))
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim button, shift As Short
            Track(e, button, shift)
            RaiseEvent MouseMoveEvent(Me, New DMSFlexGridEvents_MouseMoveEvent(button, shift, e.X, e.Y))
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim button, shift As Short
            Track(e, button, shift)
            RaiseEvent MouseUpEvent(Me, New DMSFlexGridEvents_MouseUpEvent(button, shift, e.X, e.Y))
        End Sub
    End Class

End Namespace
