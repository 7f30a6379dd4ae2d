''' <summary>
''' Declares formnavegador, a class whose body here holds no members.
''' </summary>
Public Class formnavegador

End Class
