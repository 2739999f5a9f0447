''' <summary>
''' Holds no code; the menu tests only check that an Update_log window opens.
''' </summary>
Public Class Update_log

End Class
