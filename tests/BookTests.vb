''' <summary>
''' Drive frmBook from the main window's btnMater: previewing a chapter's notes and saving them to a
''' Word document, and exporting a branch's rows as web archives. Each dialog's answer is queued
''' with Answer before the click that opens it, since that click waits until the dialog closes;
''' results are then read from the written files.
''' </summary>
Public Class BookTests

    <Fact>
    Public Sub BookPreviewsTheBranchNotesAndSavesThemThroughWord()
        Dim sFile As String = Make()
        ' Renaming Chapter 1 in both name and full path checks that non-ASCII text comes through
        ' the preview and the saved file.
        Scalar(sFile, "UPDATE CourseX SET sName = replace(sName, 'Chapter 1', '第一章'), sfullname = replace(sfullname, 'Chapter 1', '第一章')")
        Dim f As frmMain = Open(sFile)
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "第一章")
        Dim sDoc As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".doc")
        Dim sPreview As String = Nothing
        Answer("frmBook", Sub(d)
                              Dim book As frmBook = CType(d, frmBook)
                              AnswerMessage(DialogResult.OK)
                              book.btnPreview.PerformClick()
                              sPreview = book.RichTextBox1.Text
                              Assert.Equal("第一章", book.Label2.Text)
                              AnswerFileDialog(sDoc, "Save")
                              AnswerMessage(DialogResult.OK)
                              book.btnDoc.PerformClick()
                              book.btnCancel.PerformClick()
                              Assert.Equal("", book.RichTextBox1.Text)
                          End Sub)
        f.btnMater.PerformClick()
        Assert.Contains("第一章", sPreview)
        Assert.Contains("任务A的笔记", sPreview)
        ' Task C sits under Chapter 2, so its note must stay out of Chapter 1's preview.
        Assert.DoesNotContain("Note of task C", sPreview)
        Dim sSaved As String = IO.File.ReadAllText(sDoc)
        Assert.Contains("第一章", sSaved)
        Assert.Contains("任务A的笔记", sSaved)
    End Sub

    <Fact>
    Public Sub ExportWritesThreeWebArchivesPerRowOfTheBranch()
        Dim sFile As String = Make()
        ' Rows 4 (Chapter 2) and 5 (Task C) get RTF bodies built from their own names, so each
        ' file can be matched to its row.
        Scalar(sFile, "UPDATE CourseX SET mTaskResult = '{\rtf1 Result ' || sName || '\par}', mTaskNote = '{\rtf1 Tech ' || sName || '\par}', mTech = '{\rtf1 Demo ' || sName || '\par}' WHERE uid IN (4, 5)")
        Dim f As frmMain = Open(sFile)
        ' The main window tells that this row's task link is no URI.
        AnswerMessage(DialogResult.OK)
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Chapter 2")
        ' On Unix "C:" is an ordinary folder name, so C:/TEMP is a relative path under the current
        ' directory set next.
        Dim sDir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString, "C:", "TEMP")).FullName
        Environment.CurrentDirectory = IO.Path.GetDirectoryName(IO.Path.GetDirectoryName(sDir))
        Answer("frmBook", Sub(d)
                              Dim book As frmBook = CType(d, frmBook)
                              AnswerMessage(DialogResult.OK)
                              ' PerformClick does nothing on a hidden button, so btnSol is shown
                              ' first.
                              book.btnSol.Visible = True
                              book.btnSol.PerformClick()
                              book.Close()
                          End Sub)
        f.btnMater.PerformClick()
        ' Each file holds its own heading and body, and nothing of the files before it.
        Assert.Matches("Task C\s+Result Task C", IO.File.ReadAllText(IO.Path.Combine(sDir, "T-Task C.mht")))
        Dim sNote As String = IO.File.ReadAllText(IO.Path.Combine(sDir, "D-Task C.mht"))
        Assert.Matches("【相关技术】\s+Tech Task C", sNote)
        Assert.DoesNotContain("Result", sNote)
        Assert.Matches("【示例演练】\s+Demo Chapter 2", IO.File.ReadAllText(IO.Path.Combine(sDir, "P-Chapter 2.mht")))
    End Sub

End Class
