Imports System.Data.OleDb

''' <summary>
''' The skill report: each task (an outline leaf) with the teacher's score.
''' </summary>
Public Class frmReport

    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim r As OleDbDataReader = CDataSvcs.GetReader("SELECT sName, nScore FROM [CourseX] WHERE uid NOT IN (SELECT iParentID FROM [CourseX]) ORDER BY iSort;")
        While r.Read()
            lvReport.Items.Add(r("sName").ToString).SubItems.Add(r("nScore").ToString)
        End While
        r.Close()
    End Sub

End Class
