''' <summary>
''' The states PBM_SETSTATE takes as wParam.
''' </summary>
Public Enum ProgressBarColor
    Green = 1
    Red = 2
    Yellow = 3
End Enum
