''' <summary>
''' Doctors the user may see, the invoice being printed and the tax rates from setup.
''' </summary>
Module Doctors_Ava
    ''' <summary>Comma list of the empIds the user may see; spliced into IN (...), so never empty.</summary>
    Public allEmp As String = "0"
    Public INVOICE_ID As Integer
    ''' <summary>Tax rates in percent (setup.Setup_Tax1/2) and how the second applies (setup.Setup_Tax_Type).</summary>
    Public PublicTax1, PublicTax2 As Double
    Public PublicTaxType As Integer
End Module
