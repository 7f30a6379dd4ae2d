''' <summary>
''' Sound player kept by the agenda screen in its pTocar field. Nothing calls a member of it, so it
''' holds none.
''' </summary>
Public Class SoundClass
End Class
