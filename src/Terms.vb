''' <summary>
''' Holds no code; the menu tests only check that a Terms window opens.
''' </summary>
Public Class Terms

End Class
