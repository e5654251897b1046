' Stand-in for ComponentOne C1FlexGrid, written from the project's calls: the enumerations it uses.
' SortFlags keep Ascending = 1 and Descending = 2 (they are stored in Sys_GridCfg).

Public Enum AllowDraggingEnum
    None = 0
End Enum

Public Enum AllowFiltering
    [Default] = 0
End Enum

Public Enum AllowMergingEnum
    Custom = 8
End Enum

Public Enum AllowResizingEnum
    None = 0
End Enum

Public Enum AllowSortingEnum
    None = 0
    SingleColumn = 1
    Free = 3
End Enum

''' <summary>
''' Only None is declared in this stub; the library's enumeration also names the drawn line styles,
''' so other values reach it only by casting.
''' </summary>
Public Enum BorderStyleEnum
    None = 0
End Enum

Public Enum CheckEnum
    None = 0
    Checked = 1
    Unchecked = 2
End Enum

<Flags>
Public Enum ClearFlags
    All = 7
End Enum

Public Enum DragModeEnum
    Manual = 0
End Enum

Public Enum DrawModeEnum
    OwnerDraw = 1
End Enum

Public Enum DropModeEnum
    None = 0
End Enum

<Flags>
Public Enum FileFlags
    IncludeFixedCells = 1
    VisibleOnly = 2
    AsDisplayed = 4
End Enum

Public Enum FileFormatEnum
    Excel = 2
    TextCustom = 3
End Enum

Public Enum HighLightEnum
    Always = 1
End Enum

Public Enum ImageAlignEnum
    CenterCenter = 4
End Enum

<Flags>
Public Enum PrintGridFlags
    FitToPageWidth = 2
    ShowPageSetupDialog = 8
    ShowPreviewDialog = 16
    ShowPrintDialog = 32
End Enum

Public Enum SelectionModeEnum
    Row = 3
End Enum

<Flags>
Public Enum SortFlags
    Ascending = 1
    Descending = 2
    UseColSort = 16
End Enum

Public Enum TextAlignEnum
    LeftCenter = 1
    CenterCenter = 4
End Enum

<Flags>
Public Enum TreeStyleFlags
    Simple = 3
End Enum

Public Enum VisualStyle
    System = 1
    Office2007Blue = 2
    Office2010Blue = 5
End Enum
