' Compares and measures text files chosen from two folder trees. The first tree fills FileList1
' and lblS, and the second fills FileList2 and lblD. Both label texts later serve as root folders,
' searched recursively with the cboExt pattern. The analyse button splits every file under lblD
' into tokens in lstWordsDest, then scores each file under lblS by how many of its tokens appear
' in that list. The count button totals the non-blank lines of each file under lblS. Both buttons
' load a two-column DataTable through a Hashtable and bind it to DataGridView1; neither button
' calls the sentence and character helpers.
Imports System.IO
Imports System.Text.RegularExpressions
Public Class frmStati

    Private Function SplitSentences(ByVal sSourceText As String) As ArrayList
        Dim allSentences As New ArrayList
        'Split text on period followoed by spaces.
        Dim sSentences As String() = _
        Regex.Split(sSourceText, "(?<=['""A-Za-z0-9][\.\!\?])\s+(?=[A-Z])")
        Dim iSentences As Integer = 0
        For iSentences = 0 To sSentences.Length - 1
            Dim SingleSentence As String
            SingleSentence = sSentences(iSentences).
             Replace(System.Environment.NewLine, _
             String.Empty)
            allSentences.Add(SingleSentence.Trim)
        Next
        Return allSentences
    End Function

    Private Function ReasonableParser(ByVal sTextToParse As String) As ArrayList
        Dim arrList As New ArrayList
        Dim S As String = sTextToParse
        S = S.Replace(System.Environment.NewLine, " ")
        Dim separators() As Char = {".", "?", "!", ";", vbCr}
        ' Newlines are already spaces, so only a lone carriage return still splits here.
        Dim sSentences() As String = S.Split(separators, System.StringSplitOptions.RemoveEmptyEntries)
        Dim start As Integer = 0
        Try
            For Word As Integer = 0 To sSentences.Length - 1
                ' The search begins at the end of the previous piece, so a repeated fragment maps
                ' to its own occurrence. For "A. B?": "A" is found at 0, its separator is '.', and
                ' start becomes 1; " B" is found at 2 and becomes "B?".
                Dim size As Integer = S.IndexOf(sSentences(Word), start)
                Dim arrChar() As Char = S.ToCharArray()
                ' When the text does not end with a separator, the last piece reaches the end of
                ' the string and this index throws. The empty Catch then returns the pieces
                ' collected so far, without that last one.
                Dim sep As Char = arrChar(size + sSentences(Word).Length)
                start = size + sSentences(Word).Length
                arrList.Add(sSentences(Word).Trim & sep)
            Next
        Catch ex As Exception

        End Try
        Return arrList
    End Function

    Private Function IDontCareHowItEndsParser(ByVal sTextToParse As String, ByVal lst As ListBox) As ArrayList
        Dim S As String = sTextToParse
        S = S.Replace(System.Environment.NewLine, " ")
        ' Only semicolons and lone carriage returns end a piece, so periods and question marks
        ' stay inside it.
        Dim separators() As Char = {";", vbCr}
        Dim sSentences() As String = S.Split(separators, System.StringSplitOptions.RemoveEmptyEntries)
        Dim arr As New ArrayList
        For Word As Integer = 0 To sSentences.Length - 1
            sSentences(Word) = sSentences(Word).Trim
            arr.Add(sSentences(Word))


        Next
        ' Side effect: every token goes into the given ListBox, and the returned count is
        ' discarded. btnAnaly_Click relies on the ListBox contents, not on the returned ArrayList.
        GenerateWordCount(arr, lst)
        Return arr
    End Function

    Function GenerateCharacterCount(ByVal allText As String) As Integer
        Dim iCharacter As Integer = 0
        Dim Text As String = allText
        Text = Text.Replace(System.Environment.NewLine, _
        String.Empty)
        Text = Text.Trim
        ' The same sentence regex as SplitSentences removes the whitespace between sentences, so
        ' that whitespace is never counted.
        Dim sSentences As String() = _
        Regex.Split(Text, "(?<=['""A-Za-z0-9][\.\!\?])\s+(?=[A-Z])")
        For iSentence As Integer = 0 To sSentences.Length - 1
            Dim sentence As String = sSentences(iSentence)
            sentence = sentence.Trim
            Dim allChars As Char() = sentence.ToCharArray()
            For iCounter As Integer = 0 To allChars.Length - 1
                ' Symbols such as '+' or '=' are neither letters, digits, punctuation nor
                ' whitespace, so they are skipped. For example, "Hi. Yo" becomes "Hi." and "Yo",
                ' which gives 3 + 2 = 5.
                If Char.IsLetterOrDigit(allChars(iCounter)) Or _
                Char.IsPunctuation(allChars(iCounter)) _
                Or Char.IsWhiteSpace(allChars(iCounter)) Then
                    iCharacter += 1
                End If
            Next
        Next
        Return iCharacter
    End Function

    Function GenerateWordCount(ByVal allSentences As ArrayList, ByVal lst As ListBox) As Integer
        Dim iWords As Integer = 0

        ' Each entry gets one ListBox item per token, so a repeated word is added once for each
        ' occurrence.
        Dim allChars As Char() = {" ", ".", ",", "{", "}", "(", ")", "=", "+"}
        For Each sSentence As String In allSentences
            Dim sWords As String() = sSentence.Split(allChars, System.StringSplitOptions.RemoveEmptyEntries)
            iWords += sWords.Length
            For iCounter As Integer = 0 To sWords.Length - 1
                lst.Items.Add(sWords(iCounter))
            Next
        Next
        Return iWords
    End Function

    Function GenerateSentenceCount(ByVal allSentences As String()) As Integer
        Return allSentences.Length
    End Function

    ''' <summary>
    ''' No Handles clause is attached, so these two handlers run only if they are wired up
    ''' elsewhere.
    ''' </summary>
    Private Sub DirectoryTreeview1_ExpTreeNodeSelected(ByVal SelPath As String, ByVal Item As DirectoryTreeview.CShItem)
        lblS.Text = SelPath.ToString()

    End Sub

    Private Sub DirectoryTreeview2_ExpTreeNodeSelected(ByVal SelPath As String, ByVal Item As DirectoryTreeview.CShItem)

        lblD.Text = SelPath.ToString()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub FolderTreeView1_SelectionChanged(ByVal SelectedIndex As Integer, ByVal SelectedNode As String, ByVal FullPath As String) Handles FolderTreeView1.SelectionChanged
        Try
            ' The label is set after the list is filled, so if filling throws, lblS keeps its
            ' previous folder.
            FileList1.llenar(FolderTreeView1.TreeView1.SelectedNode.FullPath)
            lblS.Text = FolderTreeView1.TreeView1.SelectedNode.FullPath
        Catch Ex As UnauthorizedAccessException
            MsgBox(Ex.Message, MsgBoxStyle.Critical)
        Catch ex As Exception
            ' Any other failure leaves the file list empty instead of showing stale entries.
            FileList1.Items.Clear()
        End Try
    End Sub

    Private Sub FolderTreeView2_SelectionChanged(ByVal SelectedIndex As Integer, ByVal SelectedNode As String, ByVal FullPath As String) Handles FolderTreeView2.SelectionChanged
        Try
            FileList2.llenar(FolderTreeView2.TreeView1.SelectedNode.FullPath)
            lblD.Text = FolderTreeView2.TreeView1.SelectedNode.FullPath
        Catch Ex As UnauthorizedAccessException
            MsgBox(Ex.Message, MsgBoxStyle.Critical)
        Catch ex As Exception
            FileList2.Items.Clear()
        End Try
    End Sub


    Private Sub btnAnaly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaly.Click

        Dim AllWords As New ArrayList

        Dim c As System.Data.DataColumn

        Dim ds As DataSet
        Dim FileName, Text As String

        Dim hs As New Hashtable
        Dim RateAll, RateP, CountAll As Integer
        Dim Node As Object

        Dim row As DataRow
        Dim dt As New DataTable("myTable")
        CountAll = 0
        RateAll = 0
        RateP = 0

        lstWordsSource.Items.Clear()
        lstWordsDest.Items.Clear()
        ProgressBar1.Value = 0

        c = New System.Data.DataColumn
        c.DataType = System.Type.GetType("System.String")
        c.ColumnName = "FileName"
        dt.Columns.Add(c)
        c = New System.Data.DataColumn
        c.DataType = System.Type.GetType("System.Int32")
        c.ColumnName = "Values"
        dt.Columns.Add(c)
        ds = New DataSet
        ds.Tables.Add(dt)
        Try
            For Each FileName In My.Computer.FileSystem.GetFiles(lblD.Text, FileIO.SearchOption.SearchAllSubDirectories, cboExt.Text)
                Text = File.ReadAllText(FileName)
                ' lstWordsDest is not cleared between files, so it collects the tokens of every
                ' file under lblD.
                AllWords = IDontCareHowItEndsParser(Text, lstWordsDest)
                ProgressBar1.Value = System.DateTime.Now.Millisecond

            Next
            ' The number of reference tokens is the denominator, and it is forced to at least 1 to
            ' avoid dividing by zero.
            RateP = IIf(lstWordsDest.Items.Count = 0, 1, lstWordsDest.Items.Count)
            For Each FileName In My.Computer.FileSystem.GetFiles(lblS.Text, FileIO.SearchOption.SearchAllSubDirectories, cboExt.Text)
                Text = File.ReadAllText(FileName)
                ' The source list is cleared for each file, so each score covers that file alone.
                lstWordsSource.Items.Clear()
                AllWords = IDontCareHowItEndsParser(Text, lstWordsSource)
                CountAll = 0
                For Each Node In lstWordsSource.Items
                    ' This is a linear search, and duplicates are not merged, so a word repeated
                    ' in the source counts once for each repeat.
                    If lstWordsDest.Items.Contains(Node) Then
                        CountAll = CountAll + 1
                    End If

                    ProgressBar1.Value = System.DateTime.Now.Millisecond
                Next
                ' For example, 30 matching tokens out of 120 reference tokens gives Round(0.25, 2)
                ' * 100 = 25. The Hashtable key is the full path.
                hs.Add(FileName, Math.Round(CountAll / RateP, 2) * 100)
            Next

            Dim myDE As DictionaryEntry
            ' Rows come out in Hashtable enumeration order, not in the order the files were found.
            For Each myDE In hs

                row = dt.NewRow()

                row.Item("FileName") = myDE.Key
                row.Item("Values") = myDE.Value
                dt.Rows.Add(row)

            Next

            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "myTable"
            DataGridView1.Columns(0).HeaderText = "文件名称"
            DataGridView1.Columns(1).HeaderText = "代码覆盖率"

            CountAll = 0
            ' The total shown is the sum of the per-file percentages, so it can exceed 100.
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                CountAll = CountAll + CInt(DataGridView1.Rows(i).Cells(1).Value)
            Next
            lbl.Text = "总代码重复率：" & CountAll.ToString() & "%"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
        ProgressBar1.Value = 0
    End Sub

    Public Function lineCounter(ByVal fl As String) As Integer
        Dim line As Integer = 0

        Dim lnCtr As String

        Dim objReader As StreamReader

        Try

            ' The file is read as UTF-8 for each call.
            objReader = New StreamReader(fl, System.Text.Encoding.UTF8)

            lnCtr = objReader.ReadLine()

            lnCtr.Replace("	", " ")

            While (lnCtr IsNot Nothing)

                ' Lines made only of whitespace are not counted.
                If lnCtr.Trim <> "" Then
                    line = line + 1
                End If
                ProgressBar1.Value = System.DateTime.Now.Millisecond
                lnCtr = objReader.ReadLine()
                lnCtr.Replace("	", " ")

            End While

        Catch ex As Exception
        Finally
            ' The Finally block closes the reader even when reading stopped early.
            If objReader IsNot Nothing Then objReader.Close()
        End Try
        ProgressBar1.Value = 0
        Return (line)

    End Function

    Private Sub btnCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCount.Click
        Dim c As System.Data.DataColumn
        Dim ds As DataSet
        Dim FileName As String
        Dim hs As New Hashtable

        Dim CountAll, Rate As Integer


        Dim row As DataRow
        Dim dt As New DataTable("myTable")


        Rate = 0
        CountAll = 0
        ProgressBar1.Value = 0

        c = New System.Data.DataColumn

        c.DataType = System.Type.GetType("System.String")
        c.ColumnName = "FileName"
        dt.Columns.Add(c)

        c = New System.Data.DataColumn
        c.DataType = System.Type.GetType("System.Int32")
        c.ColumnName = "Values"

        dt.Columns.Add(c)

        ds = New DataSet()
        ds.Tables.Add(dt)
        Try
            ' Only the lblS folder is counted, including all of its subfolders, and only files
            ' that match the cboExt pattern.
            For Each FileName In My.Computer.FileSystem.GetFiles(lblS.Text, FileIO.SearchOption.SearchAllSubDirectories, cboExt.Text)
                lblFile.Text = "正在分析：" & FileName

                ' Each file's non-blank line count is added both to the running total and to the
                ' Hashtable that feeds the grid rows.
                Rate = lineCounter(FileName)
                CountAll = CountAll + Rate

                hs.Add(FileName, Rate)
                ProgressBar1.Value = System.DateTime.Now.Millisecond
            Next
            lblFile.Text = "."
            Dim myDE As DictionaryEntry

            For Each myDE In hs

                row = dt.NewRow()

                row.Item("FileName") = myDE.Key
                row.Item("Values") = myDE.Value
                dt.Rows.Add(row)

            Next

            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "myTable"
            DataGridView1.Columns(0).HeaderText = "文件名称"
            DataGridView1.Columns(1).HeaderText = "代码量（非空白行数）"

            lblLine.Text = "总代码量：" & CountAll.ToString()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
        ProgressBar1.Value = 0
    End Sub
End Class
