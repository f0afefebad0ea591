''' <summary>
''' Shared button background colours, one for each kind of command. They are public fields, so any
''' form can read them or change them at run time.
''' </summary>
Module colors
    Public cmd_save As System.Drawing.Color = System.Drawing.Color.Khaki
    Public cmd_clear As System.Drawing.Color = System.Drawing.Color.LightGray
    Public cmd_edit As System.Drawing.Color = System.Drawing.Color.PaleTurquoise
    Public cmd_delete As System.Drawing.Color = System.Drawing.Color.Salmon
    Public cmd_search As System.Drawing.Color = System.Drawing.Color.Plum
    Public cmd_print As System.Drawing.Color = System.Drawing.Color.LightGreen
    Public cmd_close As System.Drawing.Color = System.Drawing.Color.Lavender
End Module
