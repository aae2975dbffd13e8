''' <summary>
''' The notes editor: a RichTextBox that fills the control.
''' </summary>
Public Class RtfEditor
    Inherits UserControl

    Public ReadOnly RichTextBox As New UnicodeRichTextBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(RichTextBox)
    End Sub

End Class

''' <summary>
''' A RichTextBox whose RTF holds each character above U+007F as \uN?, which Mono's RichTextBox
''' reads right. Mono writes such a character as \' with four hex digits, and reads a raw one as ?.
''' </summary>
Public Class UnicodeRichTextBox
    Inherits System.Windows.Forms.RichTextBox

    Public Shadows Property Rtf() As String
        Get
            Return Repair(MyBase.Rtf, MyBase.Text)
        End Get
        Set(ByVal value As String)
            MyBase.Rtf = Repair(value, "")
        End Set
    End Property

    ''' <summary>
    ''' Pastes the clipboard's RTF, repaired, at the selection; without RTF, pastes as before.
    ''' </summary>
    Public Shadows Sub Paste()
        Dim s As String = TryCast(Clipboard.GetData(DataFormats.Rtf), String)
        If s Is Nothing Then MyBase.Paste() Else SelectedRtf = Repair(s, Clipboard.GetText())
    End Sub

    ''' <summary>
    ''' A \'XXXX is taken as one character only where sText holds it, for Mono writes \'XX the
    ''' same way when two hex digits of text follow.
    ''' </summary>
    Private Shared Function Repair(ByVal s As String, ByVal sText As String) As String
        If s Is Nothing Then Return Nothing
        s = System.Text.RegularExpressions.Regex.Replace(s, "\\'([0-9A-F]{4})", Function(m) If(sText.Contains(ChrW(Convert.ToInt32(m.Groups(1).Value, 16))), ChrW(Convert.ToInt32(m.Groups(1).Value, 16)), m.Value))
        ' N is the character's code as a signed 16-bit number.
        Return System.Text.RegularExpressions.Regex.Replace(s, "[^\x00-\x7F]", Function(m) "\u" & If(AscW(m.Value) > 32767, AscW(m.Value) - 65536, AscW(m.Value)) & "?")
    End Function

End Class
