''' <summary>
''' Edition, licence and rights state of the running copy.
''' </summary>
Module MoSch
    ' erract.loadActivationData reads CInt(ProductCode) before it assigns it.
    Public ProductCode As String = "0"
    Public EncodeNum As Integer
End Module
