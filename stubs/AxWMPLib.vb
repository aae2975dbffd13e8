' Stand-in for the Windows Media Player ActiveX control (a player device; there is no COM here).
' A plain control that keeps the URL it is given and plays nothing.
Namespace Global.AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public OcxState As AxHost.State
        Public URL As String = ""

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
