''' <summary>
''' The offset between the window's corner and the mouse while Form1 is dragged.
''' </summary>
Public Structure MoveForm
    Public X As Integer
    Public Y As Integer
End Structure
