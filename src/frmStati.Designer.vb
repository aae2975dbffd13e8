<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStati
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStati))
        Me.lstWordsSource = New System.Windows.Forms.ListBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnCount = New System.Windows.Forms.Button
        Me.btnAnaly = New System.Windows.Forms.Button
        Me.lstWordsDest = New System.Windows.Forms.ListBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.lbl = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.lblS = New System.Windows.Forms.Label
        Me.lblD = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cboExt = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblLine = New System.Windows.Forms.Label
        Me.FileList2 = New FileList
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.FileList1 = New FileList
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.FolderTreeView2 = New FolderTreeView
        Me.FolderTreeView1 = New FolderTreeView
        Me.lblFile = New System.Windows.Forms.Label
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstWordsSource
        '
        Me.lstWordsSource.FormattingEnabled = True
        Me.lstWordsSource.Location = New System.Drawing.Point(17, 655)
        Me.lstWordsSource.Name = "lstWordsSource"
        Me.lstWordsSource.Size = New System.Drawing.Size(124, 17)
        Me.lstWordsSource.TabIndex = 3
        Me.lstWordsSource.Visible = False
        '
        'btnExit
        '
        Me.btnExit.BackgroundImage = CType(resources.GetObject("btnExit.BackgroundImage"), System.Drawing.Image)
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(741, 671)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(87, 25)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "关闭"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnCount
        '
        Me.btnCount.BackgroundImage = CType(resources.GetObject("btnCount.BackgroundImage"), System.Drawing.Image)
        Me.btnCount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCount.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCount.ForeColor = System.Drawing.Color.White
        Me.btnCount.Location = New System.Drawing.Point(633, 671)
        Me.btnCount.Name = "btnCount"
        Me.btnCount.Size = New System.Drawing.Size(87, 25)
        Me.btnCount.TabIndex = 1
        Me.btnCount.Text = "代码量分析"
        Me.btnCount.UseVisualStyleBackColor = True
        '
        'btnAnaly
        '
        Me.btnAnaly.BackgroundImage = CType(resources.GetObject("btnAnaly.BackgroundImage"), System.Drawing.Image)
        Me.btnAnaly.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnaly.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAnaly.ForeColor = System.Drawing.Color.White
        Me.btnAnaly.Location = New System.Drawing.Point(530, 671)
        Me.btnAnaly.Name = "btnAnaly"
        Me.btnAnaly.Size = New System.Drawing.Size(87, 25)
        Me.btnAnaly.TabIndex = 0
        Me.btnAnaly.Text = "代码分析"
        Me.btnAnaly.UseVisualStyleBackColor = True
        '
        'lstWordsDest
        '
        Me.lstWordsDest.FormattingEnabled = True
        Me.lstWordsDest.Location = New System.Drawing.Point(149, 654)
        Me.lstWordsDest.Name = "lstWordsDest"
        Me.lstWordsDest.Size = New System.Drawing.Size(124, 17)
        Me.lstWordsDest.TabIndex = 4
        Me.lstWordsDest.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.DataGridView1)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 462)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(818, 167)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "-分析结果-"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(17, 21)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.Size = New System.Drawing.Size(780, 140)
        Me.DataGridView1.TabIndex = 0
        '
        'lbl
        '
        Me.lbl.AutoSize = True
        Me.lbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl.ForeColor = System.Drawing.Color.Red
        Me.lbl.Location = New System.Drawing.Point(323, 633)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(232, 21)
        Me.lbl.TabIndex = 0
        Me.lbl.Text = "%"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(15, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 25)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "源代码位置："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(14, 268)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 25)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "对照代码位置："
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Lime
        Me.ProgressBar1.Location = New System.Drawing.Point(14, 678)
        Me.ProgressBar1.Maximum = 1000
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(260, 17)
        Me.ProgressBar1.TabIndex = 9
        '
        'lblS
        '
        Me.lblS.AutoEllipsis = True
        Me.lblS.Location = New System.Drawing.Point(127, 46)
        Me.lblS.Name = "lblS"
        Me.lblS.Size = New System.Drawing.Size(705, 25)
        Me.lblS.TabIndex = 10
        Me.lblS.Text = " "
        '
        'lblD
        '
        Me.lblD.AutoEllipsis = True
        Me.lblD.Location = New System.Drawing.Point(129, 268)
        Me.lblD.Name = "lblD"
        Me.lblD.Size = New System.Drawing.Size(702, 25)
        Me.lblD.TabIndex = 11
        Me.lblD.Text = " "
        '
        'cboExt
        '
        Me.cboExt.FormattingEnabled = True
        Me.cboExt.Items.AddRange(New Object() {"*.*", "*.java", "*.jsp", "*.html", "*.htm", "*.cs", "*.vb", "*.cpp", "*.c", "*.asp", "*.aspx", "*.jspx", "*.jsf", "*.sql", "*.tld", "*.xml"})
        Me.cboExt.Location = New System.Drawing.Point(323, 673)
        Me.cboExt.Name = "cboExt"
        Me.cboExt.Size = New System.Drawing.Size(140, 21)
        Me.cboExt.TabIndex = 16
        Me.cboExt.Text = "*.*"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Green
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(849, 33)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "警告：请选择正确代码目录，不要选择二进制文件或者数据库文件等非文本文件，否则将严重影响分析效率。"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLine
        '
        Me.lblLine.AutoSize = True
        Me.lblLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLine.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblLine.Location = New System.Drawing.Point(608, 633)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(220, 21)
        Me.lblLine.TabIndex = 20
        Me.lblLine.Text = "0"
        '
        'FileList2
        '
        Me.FileList2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.FileList2.Location = New System.Drawing.Point(408, 296)
        Me.FileList2.Name = "FileList2"
        Me.FileList2.Size = New System.Drawing.Size(423, 159)
        Me.FileList2.TabIndex = 15
        Me.FileList2.UseCompatibleStateImageBehavior = False
        Me.FileList2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "名称"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "大小"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "创建"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "修改"
        '
        'FileList1
        '
        Me.FileList1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.FileList1.Location = New System.Drawing.Point(408, 74)
        Me.FileList1.Name = "FileList1"
        Me.FileList1.Size = New System.Drawing.Size(423, 184)
        Me.FileList1.TabIndex = 14
        Me.FileList1.UseCompatibleStateImageBehavior = False
        Me.FileList1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "名称"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "大小"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "创建"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "修改"
        '
        'FolderTreeView2
        '
        Me.FolderTreeView2.Location = New System.Drawing.Point(14, 296)
        Me.FolderTreeView2.Name = "FolderTreeView2"
        Me.FolderTreeView2.Size = New System.Drawing.Size(372, 159)
        Me.FolderTreeView2.TabIndex = 13
        '
        'FolderTreeView1
        '
        Me.FolderTreeView1.Location = New System.Drawing.Point(14, 74)
        Me.FolderTreeView1.Name = "FolderTreeView1"
        Me.FolderTreeView1.Size = New System.Drawing.Size(372, 184)
        Me.FolderTreeView1.TabIndex = 12
        '
        'lblFile
        '
        Me.lblFile.AutoSize = True
        Me.lblFile.Location = New System.Drawing.Point(15, 635)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(14, 14)
        Me.lblFile.TabIndex = 21
        Me.lblFile.Text = "."
        '
        'frmStati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(106.0!, 106.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackgroundImage = My.Resources.Resources.border
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(849, 712)
        Me.Controls.Add(Me.lblFile)
        Me.Controls.Add(Me.lblLine)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl)
        Me.Controls.Add(Me.cboExt)
        Me.Controls.Add(Me.FileList2)
        Me.Controls.Add(Me.FileList1)
        Me.Controls.Add(Me.FolderTreeView2)
        Me.Controls.Add(Me.FolderTreeView1)
        Me.Controls.Add(Me.lblD)
        Me.Controls.Add(Me.lblS)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnCount)
        Me.Controls.Add(Me.lstWordsSource)
        Me.Controls.Add(Me.btnAnaly)
        Me.Controls.Add(Me.lstWordsDest)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmStati"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "源代码分析"
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAnaly As System.Windows.Forms.Button
    Friend WithEvents btnCount As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lstWordsSource As System.Windows.Forms.ListBox
    Friend WithEvents lstWordsDest As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblS As System.Windows.Forms.Label
    Friend WithEvents lblD As System.Windows.Forms.Label
    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents FolderTreeView1 As Solution.FolderTreeView
    Friend WithEvents FolderTreeView2 As Solution.FolderTreeView
    Friend WithEvents FileList2 As Solution.FileList
    Friend WithEvents FileList1 As Solution.FileList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cboExt As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblLine As System.Windows.Forms.Label
    Friend WithEvents lblFile As System.Windows.Forms.Label
End Class
