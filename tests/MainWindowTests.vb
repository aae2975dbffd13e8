''' <summary>
''' Open the main window on a fresh seeded course file and check start-up, item selection and each
''' toolbar button. A dialog that a click opens is answered by an Answer queued before that click,
''' which blocks until the dialog closes; the effect is then checked on frmMain's controls or read
''' back from the file with Scalar.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsOutlineTaskOneAndStudent()
        Dim f As frmMain = Open(Make())
        ' The seed has two chapters at the top level, and Chapter 1 holds Tasks A and B.
        Assert.Equal(New String() {"Chapter 1", "Chapter 2"}, f.oTv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        Assert.Equal(2, f.oTv.Nodes(0).Nodes.Count)
        Assert.Equal("1", f.Label1.Text)
        Assert.Equal("Chapter 1", f.labTaskName.Text)
        Assert.Equal("student", f.lblName.Text)
    End Sub

    <Fact>
    Public Sub StartWithoutTheCourseFileSaysWhy()
        ' The first case gives no course file at all, the second names one that does not exist;
        ' each must explain itself in frmDemo.
        For Each sCase As String() In New String()() {New String() {"", "第一次使用"}, New String() {"/nowhere/course.db", "已经不存在"}}
            Dim sMessage As String = Nothing
            ' Queued before Open, for the message shows while the window opens.
            Answer("frmDemo", Sub(d)
                                  sMessage = CType(d, frmDemo).Label1.Text
                                  d.Close()
                              End Sub)
            Open(sCase(0))
            Assert.Contains(sCase(1), sMessage)
        Next
    End Sub

    <Fact>
    Public Sub SelectingATaskShowsItsPagesAndLeafButtons()
        Dim f As frmMain = Open(Make())
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Task A")
        Assert.Equal("Task A", f.labTaskName.Text)
        Assert.Equal("http://localhost/a.html", f.txtTaskUrl.Text)
        ' Task A's four seed resources fill the list, and its two .wmv links land in the two
        ' players.
        Assert.Equal(4, f.ListRes.Items.Count)
        Assert.Equal("http://localhost/talk.wmv", f.webPoint.URL)
        Assert.Equal("http://localhost/demo.wmv", f.webDemo.URL)
        Assert.True(f.btnNote.Enabled)
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Chapter 2")
        ' A chapter has children, so the buttons for a task are disabled.
        Assert.False(f.btnNote.Enabled)
        Assert.False(f.btnSave.Enabled)
    End Sub

End Class

''' <summary>
''' Each test clicks one toolbar button of a freshly opened main window and checks the dialog it
''' shows or what it wrote to the course file.
''' </summary>
Public Class ToolbarTests

    <Fact>
    Public Sub NoteOkSavesAndCancelKeeps()
        Dim f As frmMain = Open(Make())
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Task A")
        Dim sName As String = Nothing
        ' The first visit edits the note and presses OK, the second types over it and presses
        ' Cancel, so only the first text may reach the file.
        Answer("frmNote", Sub(d)
                              Dim dlg As frmNote = CType(d, frmNote)
                              sName = dlg.Label1.Text
                              Assert.Contains("任务A的笔记", dlg.rtfTemp.RichTextBox.Text)
                              dlg.rtfTemp.RichTextBox.Text = "我的答案"
                              dlg.btnOK.PerformClick()
                          End Sub)
        f.btnNote.PerformClick()
        Assert.Equal("Task A", sName)
        Answer("frmNote", Sub(d)
                              CType(d, frmNote).rtfTemp.RichTextBox.Text = "Dropped"
                              CType(d, frmNote).btnCancel.PerformClick()
                          End Sub)
        f.btnNote.PerformClick()
        ' Each item's note is read back from the course file: the placeholder where there is none.
        For Each sCase As String() In New String()() {New String() {"Task B", "此处填写您的笔记 目前无内容"}, New String() {"Task A", "我的答案"}}
            f.oTv.SelectedNode = Find(f.oTv.Nodes, sCase(0))
            Dim sShown As String = Nothing
            Answer("frmNote", Sub(d)
                                  sShown = CType(d, frmNote).rtfTemp.RichTextBox.Text
                                  d.Close()
                              End Sub)
            f.btnNote.PerformClick()
            Assert.Contains(sCase(1), sShown)
        Next
    End Sub

    <Fact>
    Public Sub SaveWritesResultsAndMarksTheItem()
        Dim sFile As String = Make()
        Dim f As frmMain = Open(sFile)
        Dim tn As TreeNode = Find(f.oTv.Nodes, "Task B")
        f.oTv.SelectedNode = tn
        ' A numeric score and a task link that is no URI; both go to the file, along with the read
        ' flag and the note as RTF.
        f.txtScore.Text = "88"
        f.txtTaskUrl.Text = "Hello.java"
        f.btnSave.PerformClick()
        Assert.Equal(88L, Scalar(sFile, "SELECT nScore FROM CourseX WHERE uid = 3"))
        Assert.Equal("Hello.java", Scalar(sFile, "SELECT mTaskResult FROM CourseX WHERE uid = 3"))
        Assert.Equal(1L, Scalar(sFile, "SELECT bRecordRead FROM CourseX WHERE uid = 3"))
        Assert.Contains("\rtf1", CStr(Scalar(sFile, "SELECT mTemp FROM CourseX WHERE uid = 3")))
        Assert.Equal(Drawing.Color.Red, tn.ForeColor)
        ' A task link that is no URI is told when the item is shown again.
        Dim said As Func(Of String) = AnswerMessage(DialogResult.OK)
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Task A")
        f.oTv.SelectedNode = tn
        Assert.Equal(g_myAppConsts.MsgCaption, said())
    End Sub

    <Fact>
    Public Sub PasswordChangesOnlyWithTheOldOne()
        Dim sFile As String = Make()
        Dim f As frmMain = Open(sFile)
        ' The wrong old password must change nothing: had it written "nwrong", the second pass
        ' with "old" would fail too, so "nold" proves only the second pass took.
        For Each sOld As String In New String() {"wrong", "old"}
            Answer("frmPassword", Sub(d)
                                      Dim dlg As frmPassword = CType(d, frmPassword)
                                      dlg.txtUserName.Text = "student" : dlg.txtOldPassword.Text = sOld : dlg.txtPassword.Text = "n" & sOld
                                      dlg.btnOK.PerformClick()
                                  End Sub)
            f.btnPwd.PerformClick()
        Next
        Assert.Equal("nold", Scalar(sFile, "SELECT UserPassword FROM Users WHERE UserID = 1"))
    End Sub

    <Fact>
    Public Sub ReportListsTasksWithScores()
        Dim sFile As String = Make()
        ' Only rows that are no one's parent are listed, in iSort order, so the chapters (uids 1
        ' and 4) drop out; Tasks A and B show 0 without being set.
        Scalar(sFile, "UPDATE CourseX SET nScore = 75 WHERE uid = 5")
        Dim f As frmMain = Open(sFile)
        Dim rows As String() = Nothing
        Answer("frmReport", Sub(d)
                                rows = CType(d, frmReport).lvReport.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "=" & i.SubItems(1).Text).ToArray()
                                d.Close()
                            End Sub)
        f.btnDoc.PerformClick()
        Assert.Equal(New String() {"Task A=0", "Task B=0", "Task C=75"}, rows)
    End Sub

    <Fact>
    Public Sub HelpOpensTheHelpWindow()
        Dim f As frmMain = Open(Make())
        ' The help file is expected in the program's folder.
        Assert.True(IO.File.Exists(GetAppPath() & "help.mht"))
        f.btnHelp.PerformClick()
        Dim help As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(fm) TypeOf fm Is frmHelp)
        Assert.True(help IsNot Nothing AndAlso help.Visible)
        help.Close()
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Task B")
        ' After the help window closes, selecting a task and cancelling the password dialog must
        ' still run without error.
        Answer("frmPassword", Sub(d) CType(d, frmPassword).btnCancel.PerformClick())
        f.btnPwd.PerformClick()
    End Sub

    <Fact>
    Public Sub SubmitCopiesTheCourseFileToTheChosenFolder()
        Dim sFile As String = Make()
        Dim sDir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString)).FullName
        Dim f As frmMain = Open(sFile)
        f.fld.SelectedPath = sDir
        ' This DialogForm is the folder browser, answered OK on the path set just before.
        Answer("DialogForm", Sub(d) d.DialogResult = DialogResult.OK)
        Dim sMessage As String = Nothing
        Answer("frmDemo", Sub(d)
                              sMessage = CType(d, frmDemo).Label1.Text
                              d.Close()
                          End Sub)
        f.btnExport.PerformClick()
        ' The copy is named by the user name, today's date as six digits, then the course file's
        ' own name, joined by underscores.
        Dim sCopy As String = IO.Path.Combine(sDir, "student_" & Date.Today.ToString("yyMMdd") & "_" & IO.Path.GetFileName(sFile))
        Assert.Equal(IO.File.ReadAllBytes(sFile), IO.File.ReadAllBytes(sCopy))
        Assert.Contains(sDir, sMessage)
    End Sub

    <Fact>
    Public Sub PersonalDetailsShowAndSaveUserOne()
        Dim sFile As String = Make()
        ' Another user of the same name keeps his own record.
        Scalar(sFile, "INSERT INTO Users (UserID, Name, Note) VALUES (2, 'student', '其他')")
        Dim f As frmMain = Open(sFile)
        Answer("studentdetail", Sub(d)
                                    Dim dlg As studentdetail = CType(d, studentdetail)
                                    Assert.Equal("student", dlg.txtName.Text)
                                    ' Typed one character at a time, as a user types.
                                    For Each ch As Char In "北京大学计算机学院"
                                        ' &H102 is WM_CHAR, sent straight to the TextBox's WndProc
                                        ' so each Chinese character arrives as keyboard input
                                        ' would deliver it.
                                        Dim m As Message = Message.Create(dlg.txtSchool.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)
                                        GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dlg.txtSchool, New Object() {m})
                                    Next
                                    ' The seed stores these dates as text, and the data reader
                                    ' turns DATE columns back into Date values.
                                    Assert.Equal(#1/2/2000#, dlg.dtpBirthday.Value.Date)
                                    Assert.Equal(#9/1/2026#, dlg.dtpRegister.Value.Date)
                                    dlg.dtpBirthday.Value = #5/6/1999#
                                    dlg.btnCage.PerformClick()
                                    dlg.txtNote.Text = "Java"
                                    dlg.Button1.PerformClick()
                                End Sub)
        f.btnInfo.PerformClick()
        Dim dBirth As Date
        Answer("studentdetail", Sub(d)
                                    dBirth = CType(d, studentdetail).dtpBirthday.Value.Date
                                    d.Close()
                                End Sub)
        f.btnInfo.PerformClick()
        Assert.Equal(#5/6/1999#, dBirth)
        Assert.Equal("Java", Scalar(sFile, "SELECT Note FROM Users WHERE UserID = 1"))
        Assert.Equal("北京大学计算机学院", Scalar(sFile, "SELECT School FROM Users WHERE UserID = 1"))
        Assert.Equal("其他", Scalar(sFile, "SELECT Note FROM Users WHERE UserID = 2"))
        ' Age is whole years, as days divided by 365.25 and truncated: 3652 days give 9.998, so 9.
        Assert.Equal(CStr(Int(DateDiff(DateInterval.Day, #5/6/1999#, Date.Today) / 365.25)), Scalar(sFile, "SELECT Age FROM Users WHERE UserID = 1"))
    End Sub

    <Fact>
    Public Sub PersonalDetailsOfAnUnregisteredUserSaySo()
        Dim sFile As String = Make()
        ' With Users empty there is no record to show, and a message box must appear.
        Scalar(sFile, "DELETE FROM Users")
        Dim f As frmMain = Open(sFile)
        Dim said As Func(Of String) = AnswerMessage(DialogResult.OK)
        Answer("studentdetail", Sub(d) d.Close())
        f.btnInfo.PerformClick()
        Assert.NotNull(said())
    End Sub

End Class
