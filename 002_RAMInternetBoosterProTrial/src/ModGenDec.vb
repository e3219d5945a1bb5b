Module ModGenDec
    Public Enum TaskManager_Style
        All
        Not_Respodning
    End Enum

    Public bProcessCalculating As Boolean
    Public bSortProcess As Boolean
    ' Set when the list style changes, so the next LoadProcesses pass rebuilds the list from empty.
    Public bProcessClear As Boolean

    ' Adds the icon of fileName to FrmMain.ImgFileIcons as exactly one image; throws when it
    ' cannot, so the caller adds its fallback image instead.
    Public Sub GetIcon(ByVal fileName As String)
        FrmMain.ImgFileIcons.Images.Add(Icon.ExtractAssociatedIcon(fileName))
    End Sub
End Module
