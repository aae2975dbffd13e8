''' <summary>
''' The notes editor: a RichTextBox that fills the control.
''' </summary>
Public Class RtfEditor
    Inherits UserControl

    Public ReadOnly RichTextBox As New System.Windows.Forms.RichTextBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(RichTextBox)
    End Sub

End Class
