''' <summary>
''' Edits a task's notes; OK and Cancel set DialogResult.
''' </summary>
Public Class frmNote

End Class
