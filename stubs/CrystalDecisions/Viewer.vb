' Stand-in for the outside report engine's viewer control (CrystalDecisions.Windows.Forms.CrystalReportViewer).
' The report renderer is not rebuilt: the viewer shows plainly, as read-only text, what the program handed it: the
' report's name, its selection formula and its parameter values. Only the members the program and its designers use.
Namespace Global.CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.TextBox

        Private _ReportSource As Object
        Private _SelectionFormula As String = ""

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property ShowGotoPageButton As Boolean = True
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ViewTimeSelectionFormula As String = ""

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            ScrollBars = System.Windows.Forms.ScrollBars.Both
            WordWrap = False
        End Sub

        Public Property ReportSource As Object
            Get
                Return _ReportSource
            End Get
            Set(ByVal value As Object)
                _ReportSource = value
                ShowReport()
            End Set
        End Property

        Public Property SelectionFormula As String
            Get
                Return _SelectionFormula
            End Get
            Set(ByVal value As String)
                _SelectionFormula = value
                ShowReport()
            End Set
        End Property

        ' Zoom is a percentage of the normal text size.
        Public Sub Zoom(ByVal zoomLevel As Integer)
            Font = New System.Drawing.Font(Font.FontFamily, System.Windows.Forms.Control.DefaultFont.Size * zoomLevel / 100)
        End Sub

        Private Sub ShowReport()
            If _ReportSource Is Nothing Then
                Text = ""
                Return
            End If
            Dim s As New System.Text.StringBuilder
            s.AppendLine("Report: " & _ReportSource.GetType().Name)
            s.AppendLine("Selection formula: " & _SelectionFormula)
            s.AppendLine("Parameters:")
            Dim report = TryCast(_ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If report IsNot Nothing Then
                For Each p In report.Parameters
                    s.AppendLine("  " & p.Key & " = " & Convert.ToString(p.Value))
                Next
            End If
            Text = s.ToString()
        End Sub
    End Class

End Namespace
