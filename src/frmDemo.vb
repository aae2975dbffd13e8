''' <summary>
''' The program's message box: shows the text, OK closes.
''' </summary>
Public Class frmDemo

    Public Sub New(ByVal sMessage As String)
        InitializeComponent()
        Label1.Text = sMessage
    End Sub

End Class
