' Stand-in for FarsiLibrary.Win's tab strip (not served by any registry here): a small working
' replacement with only the members frmMain uses, handing the work on to Windows Forms' TabControl.
Namespace Global.FarsiLibrary.Win

    Public Class FATabStrip
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property Items() As TabPageCollection
            Get
                Return TabPages
            End Get
        End Property

        Public Property SelectedItem() As FATabStripItem
            Get
                Return CType(SelectedTab, FATabStripItem)
            End Get
            Set(ByVal value As FATabStripItem)
                SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class FATabStripItem
        Inherits TabPage

        Public CanClose As Boolean = True
        Public IsDrawn As Boolean
        Public Selected As Boolean

        Public Property Title() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property
    End Class

End Namespace
