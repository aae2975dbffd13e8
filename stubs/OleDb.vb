' Stand-in for System.Data.OleDb (Mono has no OLE DB and the Jet provider is Windows only).
' A small working replacement with only the members this program calls: it hands the SQL on to
' SQLite through Mono.Data.Sqlite, opening the file named by the connection string's Data Source.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        LongVarChar = 203
    End Enum

    Public Class OleDbConnection
        Public ConnectionString As String = ""
        Friend Sqlite As SqliteConnection

        Public Sub Open()
            Dim sFile As String = ""
            For Each sPart As String In ConnectionString.Split(";"c)
                Dim i As Integer = sPart.IndexOf("="c)
                If i > 0 AndAlso sPart.Substring(0, i).Trim.ToLower = "data source" Then sFile = sPart.Substring(i + 1).Trim
            Next
            If Not IO.File.Exists(sFile) Then Throw New IO.FileNotFoundException("Course file not found.", sFile)
            Sqlite = New SqliteConnection("Data Source=" & sFile)
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close() : Sqlite = Nothing
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Me)
        End Function
    End Class

    Public Class OleDbParameter
        Public Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.Generic.List(Of OleDbParameter)

        Public Overloads Function Add(ByVal name As String, ByVal type As OleDbType, ByVal size As Integer, ByVal sourceColumn As String) As OleDbParameter
            Return AddWithValue(name, Nothing)
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.Value = value}
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Public CommandText As String
        Public ReadOnly Parameters As New OleDbParameterCollection
        Private ReadOnly m_cn As OleDbConnection

        Friend Sub New(ByVal cn As OleDbConnection)
            m_cn = cn
        End Sub

        ' OLE DB binds ? placeholders by position, as SQLite does with unnamed parameters.
        Private Function Prepare() As SqliteCommand
            Dim cmd As SqliteCommand = m_cn.Sqlite.CreateCommand()
            cmd.CommandText = CommandText
            For Each p As OleDbParameter In Parameters
                cmd.Parameters.Add(New SqliteParameter With {.Value = p.Value})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Prepare().ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return Prepare().ExecuteScalar()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Prepare().ExecuteReader())
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly m_r As SqliteDataReader

        Friend Sub New(ByVal r As SqliteDataReader)
            m_r = r
        End Sub

        Public Function Read() As Boolean
            Return m_r.Read()
        End Function

        Public ReadOnly Property HasRows() As Boolean
            Get
                Return m_r.HasRows
            End Get
        End Property

        ''' <summary>
        ''' Like Jet, a date column gives a Date even when the date was written as text.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim i As Integer = m_r.GetOrdinal(name)
                If m_r.IsDBNull(i) Then Return DBNull.Value
                If m_r.GetDataTypeName(i).ToUpper.StartsWith("DATE") Then Return CDate(m_r.GetString(i))
                Return m_r.GetValue(i)
            End Get
        End Property

        Public Sub Close()
            m_r.Close()
        End Sub
    End Class

End Namespace
