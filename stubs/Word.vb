' Stand-in for Microsoft Word's interop (Word is a host program, not to be had here). A plain
' document that collects what is typed and pasted into it and writes that text on SaveAs.
Namespace Global.Microsoft.Office.Interop.Word

    Public Enum WdSaveFormat
        wdFormatDocument = 0
        wdFormatWebArchive = 9
    End Enum

    Public Enum WdEditorType
        wdEditorCurrent = -6
    End Enum

    ''' <summary>
    ''' The document's whole text.
    ''' </summary>
    Public Class Range
        Friend ReadOnly Text As New System.Text.StringBuilder

        Public Sub Delete(ByVal ParamArray rest() As Object)
            Text.Length = 0
        End Sub
    End Class

    Public Class Document
        Public ReadOnly Content As New Range

        Public Sub [Select]()
        End Sub

        Public Sub SelectAllEditableRanges(Optional ByVal EditorID As Object = Nothing)
        End Sub

        ''' <summary>
        ''' Removes editing permissions, which this stand-in keeps none of; the text stays.
        ''' </summary>
        Public Sub DeleteAllEditableRanges(Optional ByVal EditorID As Object = Nothing)
        End Sub

        Public Sub SaveAs(ByVal FileName As Object, ByVal FileFormat As Object, ByVal ParamArray rest() As Object)
            IO.File.WriteAllText(CStr(FileName), Content.Text.ToString)
        End Sub

        Public Sub Close(ByVal ParamArray rest() As Object)
        End Sub
    End Class

    Public Class DocumentClass
        Inherits Document
    End Class

    Public Class Documents
        Private ReadOnly m_app As ApplicationClass

        Friend Sub New(ByVal app As ApplicationClass)
            m_app = app
        End Sub

        Public Function Add(ByVal ParamArray rest() As Object) As Document
            m_app.Selection.Doc = New DocumentClass
            Return m_app.Selection.Doc
        End Function
    End Class

    ''' <summary>
    ''' The insertion point, at the end of the active document.
    ''' </summary>
    Public Class Selection
        Friend Doc As Document

        Public Sub [Select]()
        End Sub

        Public Sub TypeParagraph()
            Doc.Content.Text.AppendLine()
        End Sub

        Public Sub Paste()
            Doc.Content.Text.Append(Clipboard.GetText())
        End Sub
    End Class

    Public Class ApplicationClass
        Public Visible As Boolean
        Public ReadOnly Selection As New Selection
        Public ReadOnly Documents As Documents

        Public Sub New()
            Documents = New Documents(Me)
        End Sub

        Public ReadOnly Property Application() As ApplicationClass
            Get
                Return Me
            End Get
        End Property

        Public Sub Quit(ByVal ParamArray rest() As Object)
        End Sub
    End Class

End Namespace
