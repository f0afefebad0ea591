Public Class frmPrintPreview

End Class
