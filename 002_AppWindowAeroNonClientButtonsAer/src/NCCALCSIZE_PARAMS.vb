''' <summary>
''' Mirrors the Win32 NCCALCSIZE_PARAMS layout, so field order must match: three rectangles, then a
''' pointer.
''' </summary>
Public Structure NCCALCSIZE_PARAMS
     Dim rect0, rect1, rect2 As RECT
     Dim lppos As IntPtr
End Structure

 Public Structure RECT
    Public Left As Integer
    Public Top As Integer
    Public Right As Integer
    Public Bottom As Integer
End Structure
