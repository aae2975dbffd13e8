Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Course files made from the shipped schema, the main window opened on one, and answers to the
''' modal dialogs that a job opens.
''' </summary>
Module Course

    ' Chapter 1 (uid 1) holds tasks 2 and 3; chapter 2 (uid 4) holds task 5. Task 2 has four resources.
    Private Const SEED As String = "
INSERT INTO CourseX (uid, iParentID, sName, iSort, sfullname, mTaskResult, mTemp) VALUES
 (1, 0, 'Chapter 1', 0, 'Chapter 1', NULL, ''),
 (2, 1, 'Task A', 1, 'Chapter 1\Task A', 'http://localhost/a.html', '{\rtf1 任务A的笔记\par}'),
 (3, 1, 'Task B', 2, 'Chapter 1\Task B', NULL, ''),
 (4, 0, 'Chapter 2', 3, 'Chapter 2', NULL, ''),
 (5, 4, 'Task C', 4, 'Chapter 2\Task C', NULL, '{\rtf1 Note of task C}');
INSERT INTO ResourceX (rid, uid, sResourceName, sLink, nImage) VALUES
 (1, 2, 'Tech', 'http://localhost/tech.html', 0),
 (2, 2, 'Lab', 'http://localhost/lab.html', 2),
 (3, 2, 'Talk', 'http://localhost/talk.wmv', 3),
 (4, 2, 'Demo', 'http://localhost/demo.wmv', 3);
INSERT INTO Users (UserID, Name, UserPassword, BirthDay, addDate) VALUES (1, 'student', 'old', '2000-01-02', '2026-09-01');"

    Public Function Make() As String
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".db")
        Using cn As New SqliteConnection("Data Source=" & sFile)
            cn.Open()
            Using cmd As SqliteCommand = cn.CreateCommand()
                cmd.CommandText = IO.File.ReadAllText(GetAppPath() & "schema.sql") & SEED
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return sFile
    End Function

    Public Function Scalar(ByVal sFile As String, ByVal sSql As String) As Object
        Using cn As New SqliteConnection("Data Source=" & sFile)
            cn.Open()
            Using cmd As SqliteCommand = cn.CreateCommand()
                cmd.CommandText = sSql
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Opens the main window on sFile as the program does, activated as a user sees it.
    ''' </summary>
    Public Function Open(ByVal sFile As String) As frmMain
        g_sDbLocation = sFile : g_sUserName = "student"
        ' Earlier tests' windows are finalized now, not while this one starts its browsers.
        GC.Collect() : GC.WaitForPendingFinalizers()
        Dim f As New frmMain
        f.Show()
        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {EventArgs.Empty})
        Application.DoEvents()
        Return f
    End Function

    Public Function Find(ByVal nodes As TreeNodeCollection, ByVal sText As String) As TreeNode
        For Each tn As TreeNode In nodes
            If tn.Text = sText Then Return tn
            Dim found As TreeNode = Find(tn.Nodes, sText)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' When a dialog whose type is named sType is on top and has settled (seen on two ticks),
    ''' answer runs on it.
    ''' </summary>
    Public Sub Answer(ByVal sType As String, ByVal answer As Action(Of Form))
        Dim tm As New Timer With {.Interval = 50}
        Dim seen As Form = Nothing
        AddHandler tm.Tick, Sub()
                                Dim fm As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(o) o.Visible)
                                If fm Is Nothing OrElse fm.GetType.Name <> sType Then Return
                                If fm IsNot seen Then seen = fm : Return
                                tm.Stop()
                                answer(fm)
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>
    ''' Answers the next message box with result and returns what it said, once it has shown.
    ''' </summary>
    Public Function AnswerMessage(ByVal result As DialogResult) As Func(Of String)
        Dim sCaption As String = Nothing
        Answer("MessageBoxForm", Sub(fm)
                                     sCaption = fm.Text
                                     fm.DialogResult = result
                                 End Sub)
        Return Function() sCaption
    End Function

    ''' <summary>
    ''' Answers the next file dialog by typing sPath as the file name and pressing sButton. Mono
    ''' opens the dialog on the Desktop when the folder it last showed is gone, and warns first if
    ''' that is missing too.
    ''' </summary>
    Public Sub AnswerFileDialog(ByVal sPath As String, ByVal sButton As String)
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        Answer("DialogForm", Sub(d)
                                 Dim all As New List(Of Control)
                                 Dim todo As New Stack(Of Control)(New Control() {d})
                                 While todo.Count > 0
                                     For Each c As Control In todo.Pop().Controls : all.Add(c) : todo.Push(c) : Next
                                 End While
                                 Dim label As Control = all.First(Function(c) TypeOf c Is Label AndAlso c.Text = "File name:")
                                 all.OfType(Of ComboBox).OrderBy(Function(c) Math.Abs(c.Top - label.Top)).First().Text = sPath
                                 all.OfType(Of Button).First(Function(b) b.Text = sButton).PerformClick()
                             End Sub)
    End Sub

    ''' <summary>
    ''' Raises a control's event as a user's action would, also on a control that is hidden.
    ''' </summary>
    Public Sub Raise(ByVal ctl As Control, ByVal sOnEvent As String)
        GetType(Control).GetMethod(sOnEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, New Object() {EventArgs.Empty})
    End Sub

End Module
