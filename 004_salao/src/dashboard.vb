''' <summary>
''' Declares a dashboard class that holds no members or handlers here.
''' </summary>
Public Class dashboard

End Class
