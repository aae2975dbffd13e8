''' <summary>
''' Asks for the user name, the old password and the new one; OK and Cancel set DialogResult.
''' </summary>
Public Class frmPassword

End Class
