''' <summary>
''' The OK/Cancel message box under its own name, so SplitDialog can relabel its buttons without
''' touching OKDialog.
''' </summary>
Public Class YesNoDialog
    Inherits OKDialog

End Class
