''' <summary>
''' Has no code of its own; the main window's btnHelp shows it.
''' </summary>
Public Class frmHelp

End Class
