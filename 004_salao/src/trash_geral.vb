''' <summary>
''' Declares an empty class with no members or behavior.
''' </summary>
Public Class trash_geral

End Class
