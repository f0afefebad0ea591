Public Class frmSlide

End Class
