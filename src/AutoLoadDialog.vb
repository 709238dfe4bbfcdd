''' <summary>
''' Declares the public class with an empty body, adding no members here.
''' </summary>
Public Class AutoLoadDialog

End Class
