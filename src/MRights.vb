''' <summary>
''' Rights of the user who logged in.
''' </summary>
Module MRights
    ''' <summary>Comma list of the empIds whose records the user may see; spliced into IN (...), so never empty.</summary>
    Public All_Doctors As String = "0"
End Module
