''' <summary>
''' Shows the page at rtfc.
''' </summary>
Public Class frmView
    Public rtfc As String

    Private Sub frmView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate(rtfc)
    End Sub

End Class
