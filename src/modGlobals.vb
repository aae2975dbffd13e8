Imports System.Data.OleDb

Module modGlobals

    Public m_cn As New OleDbConnection
    Public CDataSvcs As CDataServices
    Public g_sDbLocation As String = ""
    Public g_sUserName As String = ""
    Public g_bOk As Boolean
    Public g_ID As String
    Public g_myAppConsts As New AppConsts

    Public Class AppConsts
        Public ReadOnly MsgCaption As String = "JAVA 编程上机实训系统"
        ' Indexes into frmMain.ImageList4; roots keep the tree's default image 0.
        Public ReadOnly ImageIndexBranch As Integer = 1
        Public ReadOnly SelectedImageIndexBranch As Integer = 1
        Public ReadOnly ImageIndexLeaf As Integer = 2
        Public ReadOnly SelectedImageIndexLeaf As Integer = 3
    End Class

    Public Function GetAppPath() As String
        Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
    End Function

    ''' <summary>
    ''' The course file is the first command-line argument; the student is the logged-in user.
    ''' </summary>
    Public Sub Main(ByVal args() As String)
        If args.Length > 0 Then g_sDbLocation = args(0)
        g_sUserName = Environment.UserName
        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

End Module
