''' <summary>
''' Holds no code; the designer partial builds all five tabbed dock panels.
''' </summary>
Public Class KHUMain

End Class
