' Wraps the one shared OleDb connection in modGlobals.m_cn: the constructor opens it on the Jet
' database at g_sDbLocation, and every other method builds a command on that connection from SQL
' the caller supplies. The constructor must run before any query method. UpdateRecord binds a
' parameter and rethrows errors; the others show a message box and fall back instead. GetReader
' hands back its reader still open, so closing it is the caller's job.
Imports System.Data.OleDb

Public Class CDataServices

    Public Sub New()

        Try
            modGlobals.m_cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                "Data Source=" & modGlobals.g_sDbLocation & ";" & _
                "Jet OLEDB:Database Password=<database-password>;"
            modGlobals.m_cn.Open()
        Catch ex As System.Exception
            ' A failure in setting or opening the connection clears g_bOk, shows a frmDemo dialog,
            ' then End stops the whole process, so no caller ever gets an object whose connection
            ' failed to open.
            modGlobals.g_bOk = False
            Dim s As String = "您还没有选择【实训项目】，请选择实训项目文件，或者与我们联系！"
            Dim frm As New frmDemo(s)
            frm.ShowDialog()
            End
        End Try

    End Sub

    Public Sub UpdateRecord(ByVal sSql As String, ByVal srtftemp As String)

        Dim dbCmd As OleDbCommand = modGlobals.m_cn.CreateCommand()

        Try
            ' OleDb binds parameters by position, so the first placeholder in sSql receives
            ' srtftemp; a Nothing srtftemp throws, and every error goes on to the caller.
            dbCmd.CommandText = sSql '@关键字:引用外接数据源的名称
            '解决短文件不存储的bug
            dbCmd.Parameters.Add("@mTemp", OleDbType.LongVarChar, srtftemp.Length, "mTemp").Value = srtftemp

            dbCmd.ExecuteNonQuery()
        Catch ex As System.Exception
            Throw
        End Try

    End Sub

    Public Sub UpdatePassword(ByVal sSql As String)

        Dim dbCmd As OleDbCommand = modGlobals.m_cn.CreateCommand()

        Try
            dbCmd.CommandText = sSql
            dbCmd.ExecuteNonQuery()
        Catch ex As System.Exception
            ' The error is only shown, so the caller gets no sign of whether the statement ran.
            MsgBox(ex.Message, MsgBoxStyle.Critical, modGlobals.g_myAppConsts.MsgCaption)
        End Try

    End Sub

    Public Sub DeleteRecord(ByVal iRecordID As Integer)

        Dim dbCommand As OleDbCommand

        dbCommand = modGlobals.m_cn.CreateCommand()

        Try
            ' iRecordID is an Integer, so it is joined as a bare number: 42 gives DELETE FROM
            ' [CourseX] WHERE uid=42;
            Dim sSql As String = "DELETE FROM [CourseX] WHERE uid=" & iRecordID & ";"
            dbCommand.CommandText = sSql
            dbCommand.ExecuteNonQuery()
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, modGlobals.g_myAppConsts.MsgCaption)
        End Try

    End Sub

    Public Function GetReader(ByVal sSql As String) As OleDbDataReader

        Try
            Dim dbCmd As OleDbCommand = modGlobals.m_cn.CreateCommand()

            dbCmd.CommandText = sSql
            ' On failure the function value is never assigned, so the caller gets Nothing after
            ' the message box.
            GetReader = dbCmd.ExecuteReader()

        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, modGlobals.g_myAppConsts.MsgCaption)
        End Try

    End Function

    Public Function GetScalar(ByVal sSql As String) As Integer
        Try
            Dim dbCmd As OleDbCommand = modGlobals.m_cn.CreateCommand()
            dbCmd.CommandText = sSql
            ' An empty result gives Nothing, which CInt turns into 0; a DBNull cell makes CInt
            ' throw, so the message box shows and 0 is returned as well.
            GetScalar = CInt(dbCmd.ExecuteScalar())

        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, modGlobals.g_myAppConsts.MsgCaption)
        End Try

    End Function
    Public Sub ExecuteNonQuery(ByVal sSql As String)

        Try
            Dim dbCmd As OleDbCommand = modGlobals.m_cn.CreateCommand()
            dbCmd.CommandText = sSql
            ' The affected-row count is discarded.
            dbCmd.ExecuteNonQuery()
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, modGlobals.g_myAppConsts.MsgCaption)
        End Try

    End Sub

    Public Function GetColumn(ByVal sSql As String) As String

        Try
            Dim dbCmd As OleDbCommand = modGlobals.m_cn.CreateCommand()

            dbCmd.CommandText = sSql
            ' With no matching row ExecuteScalar returns Nothing, so ToString throws and the Catch
            ' path runs.
            GetColumn = dbCmd.ExecuteScalar().ToString

        Catch ex As System.Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, modGlobals.g_myAppConsts.MsgCaption)

            ' Any failed query returns today's date, formatted by the current culture, whatever
            ' the column held.
            GetColumn = DateTime.Today.ToString

        End Try

    End Function

End Class
