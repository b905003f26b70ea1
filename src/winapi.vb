''' <summary>
''' Exposes user32 calls that read and move the mouse cursor in screen coordinates.
''' </summary>
Module WinAPI

    ' Get Mouse Position
    Declare Function GetCursorPos Lib "user32.dll" (ByRef lpPoint As POINT_API) As Boolean
    Declare Function SetCursorPos Lib "user32.dll" (ByVal X As Integer, ByVal Y As Integer) As Boolean
    ''' <summary>
    ''' Two 32-bit integers in X, Y order, which GetCursorPos fills by reference.
    ''' </summary>
    Public Structure POINT_API
        Dim X As Integer
        Dim Y As Integer
    End Structure

End Module
