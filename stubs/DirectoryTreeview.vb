' Stand-in for DirectoryTreeview.CShItem, named only in the signatures of two frmStati handlers
' that nothing wires: an empty class.
Namespace Global.DirectoryTreeview
    Public Class CShItem
    End Class
End Namespace
