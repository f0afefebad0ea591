' Stand-in for the outside grid ActiveX control's type library (MSFlexGridLib): the setting enums the program uses.
Namespace Global.MSFlexGridLib

    Public Enum MergeCellsSettings
        flexMergeNever = 0
        flexMergeFree = 1
        flexMergeRestrictRows = 2
        flexMergeRestrictColumns = 3
        flexMergeRestrictAll = 4
    End Enum

    Public Enum AllowUserResizeSettings
        flexResizeNone = 0
        flexResizeColumns = 1
        flexResizeRows = 2
        flexResizeBoth = 3
    End Enum

    Public Enum AlignmentSettings
        flexAlignLeftTop = 0
        flexAlignLeftCenter = 1
        flexAlignLeftBottom = 2
        flexAlignCenterTop = 3
        flexAlignCenterCenter = 4
        flexAlignCenterBottom = 5
        flexAlignRightTop = 6
        flexAlignRightCenter = 7
        flexAlignRightBottom = 8
        flexAlignGeneral = 9
    End Enum

End Namespace
