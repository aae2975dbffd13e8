''' <summary>
''' Plays sURL in the media player.
''' </summary>
Public Class frmMedia
    Public sURL As String

    Private Sub frmMedia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Player.URL = sURL
    End Sub

End Class
