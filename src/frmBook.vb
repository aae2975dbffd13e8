''' <summary>
''' Builds a rich-text preview of every CourseX record whose sfullname contains Label2's text, then
''' exports it to Word through the Word interop from the template data\dt.dot. RichTextBox2 is a
''' staging box: each piece is loaded into it, copied to the system clipboard and pasted into
''' RichTextBox1, so the clipboard is shared state that every method overwrites. btnPreview runs
''' myNote, which appends all records into RichTextBox1 and then enables btnDoc. btnDoc then calls
''' saveFile, which pastes the whole of RichTextBox1 into a new Word document and saves it. btnSol
''' runs myBook, which writes three web-archive files per record into C:\TEMP, but the button is
''' hidden each time the form is activated.
''' </summary>
Public Class frmBook
    Public mater As Boolean = False

    ''' <summary>
    ''' The default file name is Label2's text with each backslash turned into an underscore, so
    ''' "A\B" is offered as "A_B.doc", and the export always uses the Word document format.
    ''' </summary>
    Private Sub btnDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoc.Click
        'Copy文档
        saveFile(Label2.Text.Replace("\", "_"), "doc")
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        myNote()

        ' btnDoc is enabled once myNote returns, even if the preview hit an error, because myNote
        ' catches its own exceptions.
        btnDoc.Enabled = True
    End Sub

    Private Sub frmBook_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires every time the form regains focus, so btnSol is hidden again on each
        ' return to the form.
        btnSol.Visible = False
    End Sub
    Private Sub frmBook_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The form's methods leave copied RTF on the system clipboard, so it is cleared here, and
        ' a collection is then forced and waited on.
        My.Computer.Clipboard.Clear()

        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.Rtf = Nothing
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Both boxes are emptied before closing, which drops the preview and the last staged
        ' piece.
        RichTextBox1.Clear()
        RichTextBox2.Clear()
        Me.Close()
    End Sub


    ''' <summary>
    ''' Appends each matching record, in iSort order, to RichTextBox1 as five pastes: spacer, name,
    ''' spacer, mTemp note, spacer. Each paste lands at RichTextBox1's caret, which moves past the
    ''' pasted text, so the blocks follow one another. The spacer RTF holds three empty paragraphs.
    ''' </summary>
    Private Sub myNote()
        Dim txtEmpty As Object = " "
        Dim txtName As Object = "书名"
        Dim txtSH1 As Object = "标题 1"
        Dim txtSH2 As Object = "标题 2"
        Dim txtBody As Object = "正文"

        Dim myReader As System.Data.OleDb.OleDbDataReader

        Try
            ' InStr(...)>0 is a substring match, and embedded double quotes are doubled so the SQL
            ' string literal stays closed: the label a"b is sent as "a""b".
            myReader = CDataSvcs.GetReader("SELECT sName, mTemp FROM [CourseX] WHERE InStr(sfullname,""" & Label2.Text.Replace("""", """""") & """)>0 ORDER BY iSort;")

            RichTextBox2.Visible = True
            ' RichTextBox1 is emptied once before the loop, so the preview holds only this query's
            ' records, and the records are appended after that.
            RichTextBox1.Rtf = ""

            ' Select(0, 0) after each Rtf assignment resets the selection that Mono's RichTextBox
            ' leaves stale, so that SelectAll takes the whole text.
            While myReader.Read
                'copy 标题
                '方法：模仿剪切一个正文模版，然后把标题放入剪切板中，再粘贴到正文位置。
                RichTextBox2.Rtf = "{\rtf1\ansi\ansicpg936\deff0{\fonttbl{\f0\fswiss\fcharset0 Arial;}{\f1\fnil\fcharset134 \'cb\'ce\'cc\'e5;}}\viewkind4\uc1\pard\lang2052\f0\fs18\par\par\f1\par}" : RichTextBox2.Select(0, 0)
                ' SelectAll plus Copy puts the whole of RichTextBox2 on the clipboard, which
                ' replaces anything the user had copied.
                RichTextBox2.SelectAll()
                RichTextBox2.Copy()
                RichTextBox1.Focus()
                RichTextBox1.Paste()

                ' The name is assigned through Text, not Rtf, so it arrives as plain text; an empty
                ' name gives the spacer.
                If myReader("sName").ToString = "" Then RichTextBox2.Rtf = "{\rtf1\ansi\ansicpg936\deff0{\fonttbl{\f0\fswiss\fcharset0 Arial;}{\f1\fnil\fcharset134 \'cb\'ce\'cc\'e5;}}\viewkind4\uc1\pard\lang2052\f0\fs18\par\par\f1\par}" : RichTextBox2.Select(0, 0) Else RichTextBox2.Text = myReader("sName")
                RichTextBox2.SelectAll()
                RichTextBox2.Copy()
                RichTextBox1.Focus()
                RichTextBox1.Paste()

                Threading.Thread.Sleep(1)
                RichTextBox2.Rtf = "{\rtf1\ansi\ansicpg936\deff0{\fonttbl{\f0\fswiss\fcharset0 Arial;}{\f1\fnil\fcharset134 \'cb\'ce\'cc\'e5;}}\viewkind4\uc1\pard\lang2052\f0\fs18\par\par\f1\par}" : RichTextBox2.Select(0, 0)
                RichTextBox2.SelectAll()
                RichTextBox2.Copy()
                RichTextBox1.Focus()
                RichTextBox1.Paste()

                'copy note
                RichTextBox2.Rtf = IIf(myReader("mTemp").ToString = "", "{\rtf1\ansi\ansicpg936\deff0{\fonttbl{\f0\fswiss\fcharset0 Arial;}{\f1\fnil\fcharset134 \'cb\'ce\'cc\'e5;}}\viewkind4\uc1\pard\lang2052\f0\fs18\par\par\f1\par}", myReader("mTemp")) : RichTextBox2.Select(0, 0)
                RichTextBox2.Focus()
                RichTextBox2.SelectAll()
                RichTextBox2.Copy()
                RichTextBox1.Focus()
                RichTextBox1.Paste()
                Threading.Thread.Sleep(1)
                RichTextBox2.Rtf = "{\rtf1\ansi\ansicpg936\deff0{\fonttbl{\f0\fswiss\fcharset0 Arial;}{\f1\fnil\fcharset134 \'cb\'ce\'cc\'e5;}}\viewkind4\uc1\pard\lang2052\f0\fs18\par\par\f1\par}" : RichTextBox2.Select(0, 0)
                RichTextBox2.SelectAll()
                RichTextBox2.Copy()
                RichTextBox1.Focus()
                RichTextBox1.Paste()

                Threading.Thread.Sleep(1)

            End While

        Catch ex As Exception
            ' Any failure, from the query or from a bad RTF value, ends up here with one generic
            ' message.
            MsgBox("系统问题，请与管理员联系。", MsgBoxStyle.Information, "提示")
        Finally
            ' myReader stays Nothing if GetReader threw, so it is only closed when it was opened.
            If myReader IsNot Nothing Then myReader.Close()
            Threading.Thread.Sleep(1)
            ' This sits in Finally, so the "preview done" message appears after an error message
            ' too.
            MessageBox.Show(Me, "预览完成！结果在屏幕中，请查看文档正确性。")
        End Try
    End Sub

    ''' <summary>
    ''' For each matching record, writes three web archives to C:\TEMP from one reused Word
    ''' document. T- holds the sName heading and mTaskResult, D- holds the 【相关技术】 heading and
    ''' mTaskNote, and P- holds the 【示例演练】 heading and mTech. Each section is built in RichTextBox1
    ''' through the clipboard, pasted whole into Word and saved.
    ''' </summary>
    Private Sub myBook()
        Dim txtEmpty As Object = " "
        Dim txtName As Object = "书名"
        Dim txtSH1 As Object = "标题 1"
        Dim txtSH2 As Object = "标题 2"
        Dim txtBody As Object = "正文"

        ' The font of RichTextBox1's current selection is captured first; only its family is
        ' reused, for the 14-point bold headings.
        Dim fntSettings As Font = RichTextBox1.SelectionFont
        Dim ftStyle As FontStyle = FontStyle.Bold
        Dim fntH1Size As Integer = 14


        ' 定义变量
        Dim App As New Microsoft.Office.Interop.Word.ApplicationClass, _
              doc As Microsoft.Office.Interop.Word.Document = New Microsoft.Office.Interop.Word.DocumentClass, _
              fn As Object, _
              strFilePath As Object, _
              strFile As String, _
              strData As String, _
              strFileType As Object, _
              bSaveLastUpdate As Object = False
        strFilePath = GetAppPath() + "\data\dt.dot"
        strFileType = Microsoft.Office.Interop.Word.WdSaveFormat.wdFormatWebArchive

        Dim Missing As Object = System.Reflection.Missing.Value
        Dim Format As Object = 7


        App.Visible = True
        ' Documents.Add builds a new document from the dt.dot template, and that document replaces
        ' the DocumentClass instance created in the declaration.
        doc = App.Documents.Add(strFilePath, Missing, Missing, Missing)
        strFileType = Microsoft.Office.Interop.Word.WdSaveFormat.wdFormatWebArchive

        Dim myReader As System.Data.OleDb.OleDbDataReader
        Try
            ' Unlike myNote, the label is trimmed here, so leading or trailing spaces do not
            ' narrow the match.
            myReader = CDataSvcs.GetReader("SELECT * FROM [CourseX]  WHERE InStr(sfullname,""" & Label2.Text.Trim.Replace("""", """""") & """)>0 ORDER BY iSort;")

            RichTextBox2.Visible = True
            RichTextBox1.Rtf = ""

            While myReader.Read
                ' The same document is reused for every file, so its content is deleted before each
                ' section; DeleteAllEditableRanges only removes editing permissions.
                doc.Select()
                doc.SelectAllEditableRanges(Microsoft.Office.Interop.Word.WdEditorType.wdEditorCurrent)
                doc.DeleteAllEditableRanges(Microsoft.Office.Interop.Word.WdEditorType.wdEditorCurrent)
                doc.Content.Delete()
                ' strData becomes part of the file names; a null sName gives "xxx", so "第一课"
                ' becomes C:\TEMP\T-第一课.mht and a null name gives T-xxx.mht. A name with
                ' characters invalid in paths makes SaveAs throw and stops the whole run.
                strData = IIf(myReader("sName") Is System.DBNull.Value, "xxx", myReader("sName"))

                'copy 标题
                RichTextBox2.Text = vbCrLf + myReader("sName")
                RichTextBox2.SelectAll()
                RichTextBox2.SelectionFont = New Font(fntSettings.FontFamily, fntH1Size, ftStyle)
                RichTextBox2.Copy()
                RichTextBox1.Focus()
                ' SelectAll before Paste replaces RichTextBox1's contents, so each file starts
                ' fresh instead of appending as in myNote.
                RichTextBox1.SelectAll()
                RichTextBox1.Paste()

                Threading.Thread.Sleep(1)
                RichTextBox2.Text = "" & vbCrLf
                RichTextBox2.SelectAll()
                RichTextBox2.Copy()
                RichTextBox1.Focus()
                ' Moving the caret to the end makes the blank line go after the heading rather
                ' than over it.
                RichTextBox1.Select(RichTextBox1.TextLength, 0)
                RichTextBox1.Paste()

                ' mTaskResult must hold RTF; a null or non-RTF value throws and ends generation at
                ' the 267 message.
                RichTextBox2.Rtf = myReader("mTaskResult") : RichTextBox2.Select(0, 0)
                RichTextBox2.Focus()
                RichTextBox2.SelectAll()
                RichTextBox2.Copy()
                RichTextBox1.Select(RichTextBox1.TextLength, 0)
                RichTextBox1.Focus()
                RichTextBox1.Paste()
                Threading.Thread.Sleep(1)
                fn = "C:\TEMP\T-" & strData & ".mht"
                ' Two empty paragraphs are typed into the cleared Word document before
                ' RichTextBox1's full contents are pasted, and one more paragraph follows the
                ' paste.
                App.Selection.Select()
                App.Selection.TypeParagraph()
                App.Selection.TypeParagraph()
                RichTextBox1.Focus()
                RichTextBox1.SelectAll()
                RichTextBox1.Copy()
                App.Selection.Paste()
                App.Selection.TypeParagraph()
                ' SaveAs renames the open document to fn, so the next section's clearing and
                ' saving act on that same document under a new name.
                doc.SaveAs(fn, strFileType, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing)
                Threading.Thread.Sleep(1)

                'copy Note
                doc.Select()
                doc.SelectAllEditableRanges(Microsoft.Office.Interop.Word.WdEditorType.wdEditorCurrent)
                doc.DeleteAllEditableRanges(Microsoft.Office.Interop.Word.WdEditorType.wdEditorCurrent)
                ' The same clearing as at the start of the loop, so D- holds only this section and
                ' not the T- content.
                doc.Content.Delete()
                RichTextBox2.Text = vbCrLf & "【相关技术】" & vbCrLf
                RichTextBox2.SelectAll()
                RichTextBox2.SelectionFont = New Font(fntSettings.FontFamily, fntH1Size, ftStyle)
                RichTextBox2.Copy()
                RichTextBox1.SelectAll()
                RichTextBox1.Focus()
                RichTextBox1.Paste()

                RichTextBox2.Text = "" & vbCrLf
                RichTextBox2.SelectAll()
                RichTextBox2.Copy()
                RichTextBox1.Select(RichTextBox1.TextLength, 0)
                RichTextBox1.Focus()
                RichTextBox1.Paste()

                RichTextBox2.Rtf = myReader("mTaskNote") : RichTextBox2.Select(0, 0)
                RichTextBox2.Focus()
                RichTextBox2.SelectAll()
                RichTextBox2.Copy()
                RichTextBox1.Select(RichTextBox1.TextLength, 0)
                RichTextBox1.Focus()
                RichTextBox1.Paste()
                Threading.Thread.Sleep(1)
                fn = "C:\TEMP\D-" & strData & ".mht"
                App.Selection.Select()
                App.Selection.TypeParagraph()
                App.Selection.TypeParagraph()
                RichTextBox1.Focus()
                RichTextBox1.SelectAll()
                RichTextBox1.Copy()
                App.Selection.Paste()
                App.Selection.TypeParagraph()
                doc.SaveAs(fn, strFileType, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing)
                Threading.Thread.Sleep(1)

                'copy Note
                doc.Select()
                doc.SelectAllEditableRanges(Microsoft.Office.Interop.Word.WdEditorType.wdEditorCurrent)
                doc.DeleteAllEditableRanges(Microsoft.Office.Interop.Word.WdEditorType.wdEditorCurrent)
                doc.Content.Delete()
                ' This section has no blank-line paste between its heading and its content, unlike
                ' the two before it.
                RichTextBox2.Text = vbCrLf & "【示例演练】" & vbCrLf
                RichTextBox2.SelectAll()
                RichTextBox2.SelectionFont = New Font(fntSettings.FontFamily, fntH1Size, ftStyle)
                RichTextBox2.Copy()
                RichTextBox1.SelectAll()
                RichTextBox1.Focus()
                RichTextBox1.Paste()
                RichTextBox2.Rtf = myReader("mTech") : RichTextBox2.Select(0, 0)
                RichTextBox2.Focus()
                RichTextBox2.SelectAll()
                RichTextBox2.Copy()
                RichTextBox1.Select(RichTextBox1.TextLength, 0)
                RichTextBox1.Focus()
                RichTextBox1.Paste()
                Threading.Thread.Sleep(1)
                fn = "C:\TEMP\P-" & strData & ".mht"
                App.Selection.Select()
                App.Selection.TypeParagraph()
                App.Selection.TypeParagraph()
                RichTextBox1.Focus()
                RichTextBox1.SelectAll()
                RichTextBox1.Copy()
                App.Selection.Paste()
                App.Selection.TypeParagraph()
                doc.SaveAs(fn, strFileType, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing)
                Threading.Thread.Sleep(1)

            End While

            ' Reached only when every record has produced all three files.
            MsgBox("完成生成全部文档！", MsgBoxStyle.OkOnly, "提示")

        Catch ex As Exception
            MsgBox("系统问题，可能是不符合系统文件命名规则或者输入的内容为空。", MsgBoxStyle.Information, "提示")
        Finally
            If myReader IsNot Nothing Then myReader.Close()
            ' 这里关闭文件 
            doc.Close(bSaveLastUpdate, Missing, Missing)
            ' 最后退出 
            App.Application.Quit(bSaveLastUpdate, Missing, Missing)
            doc = Nothing
            App = Nothing

            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try
    End Sub


    ''' <summary>
    ''' Word starts as soon as this method is entered, before the dialog is shown. The ext value
    ''' picks the save format: "mht" saves a web archive and any other value saves a Word document.
    ''' </summary>
    Private Sub saveFile(ByVal fn As String, ByVal ext As String)
        ' 定义变量
        Dim App As New Microsoft.Office.Interop.Word.ApplicationClass, _
              doc As Microsoft.Office.Interop.Word.Document = New Microsoft.Office.Interop.Word.DocumentClass, _
              filename As Object, _
              strFilePath As Object, _
              strFile As String, _
              strFileType As Object, _
              bSaveLastUpdate As Object = False
        Dim Missing As Object = System.Reflection.Missing.Value
        Dim Format As Object = 7

        strFilePath = GetAppPath() + "\data\dt.dot"
        strFileType = Microsoft.Office.Interop.Word.WdSaveFormat.wdFormatWebArchive
        If ext = "mht" Then
            strFileType = Microsoft.Office.Interop.Word.WdSaveFormat.wdFormatWebArchive
        Else
            strFileType = Microsoft.Office.Interop.Word.WdSaveFormat.wdFormatDocument
        End If

        sfd.Filter = "mht|*.mht|Word 文档|*.DOC"
        sfd.Title = "保存文档"
        sfd.DefaultExt = ext
        ' The suggested name joins the two arguments, so btnDoc's call offers "A_B.doc".
        sfd.FileName = fn + "." + ext

        Try
            If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If sfd.FileName <> "" Then
                    filename = sfd.FileName
                    App.Visible = True
                    doc = App.Documents.Add(strFilePath, Missing, Missing, Missing)
                    Format = 7
                    App.Selection.Select()
                    App.Selection.TypeParagraph()
                    App.Selection.TypeParagraph()
                    ' btnClose sets Rtf to Nothing, so the text is reset to empty here before it
                    ' is copied.
                    If RichTextBox1.Rtf Is Nothing Then
                        RichTextBox1.Rtf = ""
                    End If
                    RichTextBox1.Focus()
                    RichTextBox1.SelectAll()

                    RichTextBox1.Copy()
                    App.Selection.Paste()


                    App.Selection.TypeParagraph()

                    ' The format comes from ext, not from the filter or extension picked in the
                    ' dialog.
                    doc.SaveAs(filename, strFileType, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing, Missing)
                    doc.Close(bSaveLastUpdate, Missing, Missing)
                    App.Application.Quit(bSaveLastUpdate, Missing, Missing)
                    ' App is set to Nothing here, so the Quit in Finally only runs after a cancel
                    ' or an exception.
                    doc = Nothing
                    App = Nothing

                    MsgBox("生成完成！", MsgBoxStyle.OkOnly, "提示")

                    GC.Collect()
                    GC.WaitForPendingFinalizers()

                End If
            End If
        Catch ex As Exception
            ' Any interop or save failure shows this message, and Finally then quits Word.
            MsgBox("系统问题，请与管理员联系。", MsgBoxStyle.Information, "提示")
        Finally
            ' Word is quit here when the dialog was cancelled or the save failed.
            If App IsNot Nothing Then App.Application.Quit(bSaveLastUpdate, Missing, Missing)
        End Try

    End Sub

    Private Sub btnSol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSol.Click
        ' Runs the batch export of all matching records into C:\TEMP.
        myBook()
    End Sub

End Class
