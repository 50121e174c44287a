''' <summary>
''' Declares the help form; this class holds no code of its own.
''' </summary>
Public Class helpfrm
End Class
