Imports System.Data.OleDb

Public Class studentdetail

    Private _id As String
    Private _isadd As Boolean

    Public Sub New(ByVal id As String)
        ' An empty or Nothing id puts the form in add mode; any other value is treated as the
        ' UserId of an existing row to load and later update.
        _isadd = String.IsNullOrEmpty(id)
        _id = id
        InitializeComponent()
    End Sub

    Private Sub studentdetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cmdCurrent As OleDbCommand = m_cn.CreateCommand()
        Dim rs As OleDbDataReader
        Dim stsql As String

        Try

            ' In add mode nothing is read, so every control keeps its designer default until the
            ' user fills it in.
            If Not _isadd Then
                ' The ID box is locked when editing because the save step updates the row by the
                ' original _id, not by this box, so an edit here would never reach the database.
                Me.txtUserID.ReadOnly = True

                stsql = "select * from [Users] where UserId = ?"
                ' OleDb binds parameters by position, not by name, so this single value fills the
                ' single ? in the query.
                cmdCurrent.Parameters.AddWithValue("@UserId", _id)
                cmdCurrent.CommandText = stsql
                rs = cmdCurrent.ExecuteReader
                ' When no row matches, the reader is closed before returning and the form stays
                ' open with empty fields.
                If Not rs.Read Then
                    rs.Close()
                    MsgBox("您还没有参加实训，或者没有登记个人信息，请与负责人联系。")
                    Return
                End If

                With Me
                    .txtUserID.Text = rs("UserID").ToString
                    .txtPassword.Text = rs("UserPassword").ToString
                    .txtAge.Text = rs("Age").ToString
                    .txtIdentityID.Text = rs("IdentityID").ToString
                    .txtSubject.Text = rs("Subject").ToString
                    .txtSchool.Text = rs("School").ToString
                    ' Sex is applied as the combo box's selected item, so the stored value is
                    ' matched against the box's items rather than typed in as text.
                    .txtSex.SelectedItem = rs("Sex")
                    .txtTel.Text = rs("Tel").ToString
                    .txtEmail.Text = rs("Email").ToString
                    .txtQQ.Text = rs("QQ").ToString
                    ' The dates are assigned without conversion, so a null BirthDay or addDate
                    ' makes the assignment fail and ends up in the Catch below.
                    .dtpBirthday.Value = rs("BirthDay")
                    .dtpRegister.Value = rs("addDate")
                    .txtMSN.Text = rs("MSN").ToString
                    .txtName.Text = rs("Name").ToString
                    .txtNote.Text = rs("Note").ToString
                End With

                Me.Text = rs("Name").ToString + "的详细信息"
                rs.Close()

            End If
        Catch Err As Exception
            ' rs is still Nothing if the failure came before ExecuteReader, so it is only closed
            ' when it was actually opened.
            If rs IsNot Nothing Then rs.Close()
            MsgBox(Err.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Closes the form without writing anything back.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds either an INSERT or an UPDATE from the form controls, runs it on the shared
    ''' connection, and closes the form only if the statement succeeds.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim cmdCurrent As OleDbCommand = m_cn.CreateCommand()
        Dim insertsql As String
        Dim updatesql As String

        Try
            If _isadd Then  '添加记录
                insertsql = "INSERT INTO [Users]"
                ' UserID is not in the column list, so the insert supplies no value for it.
                insertsql += "(Name, UserPassword, Sex, Age, IdentityID, addDate, School, Subject, TEL, Email, QQ, MSN, Birthday, Note)"
                insertsql += " VALUES ("
                ' Each appended ? is paired with the AddWithValue call right after it; because
                ' OleDb matches by position, the parameter order must follow the column list
                ' exactly, and the @ names serve only as labels.
                insertsql = insertsql & " ?"
                cmdCurrent.Parameters.AddWithValue("@Name", Me.txtName.Text)
                insertsql = insertsql & ", ?"
                cmdCurrent.Parameters.AddWithValue("@UserPassword", Me.txtPassword.Text)
                insertsql = insertsql & ", ?"
                cmdCurrent.Parameters.AddWithValue("@Sex", Me.txtSex.Text)
                insertsql = insertsql & ", ?"
                cmdCurrent.Parameters.AddWithValue("@Age", Me.txtAge.Text)
                insertsql = insertsql & ", ? "
                cmdCurrent.Parameters.AddWithValue("@IdentityID", Me.txtIdentityID.Text)
                insertsql = insertsql & ", ? "
                ' Dates are sent as strings from DateTime.ToString, so their text form follows the
                ' current culture settings.
                cmdCurrent.Parameters.AddWithValue("@addDate", Me.dtpRegister.Value.ToString)
                insertsql = insertsql & ", ? "
                cmdCurrent.Parameters.AddWithValue("@School", Me.txtSchool.Text)
                insertsql = insertsql & ", ? "
                cmdCurrent.Parameters.AddWithValue("@Subject", Me.txtSubject.Text)
                insertsql = insertsql & ", ? "
                cmdCurrent.Parameters.AddWithValue("@TEL", Me.txtTel.Text)
                insertsql = insertsql & ", ? "
                cmdCurrent.Parameters.AddWithValue("@Email", Me.txtEmail.Text)
                insertsql = insertsql & ", ? "
                cmdCurrent.Parameters.AddWithValue("@QQ", Me.txtQQ.Text)
                insertsql = insertsql & ", ?"
                cmdCurrent.Parameters.AddWithValue("@MSN", Me.txtMSN.Text)
                insertsql = insertsql & ", ?"
                cmdCurrent.Parameters.AddWithValue("@Birthday", Me.dtpBirthday.Value.ToString)
                insertsql = insertsql & ", ?"
                cmdCurrent.Parameters.AddWithValue("@Note", Me.txtNote.Text)
                insertsql += " )"
                cmdCurrent.CommandText = insertsql
                cmdCurrent.ExecuteNonQuery()
            Else
                ' The update rewrites every column except Name and UserID, using the same
                ' one-to-one ordering of ? and parameters as the insert.
                updatesql = "UPDATE [Users]"
                updatesql += " SET  "
                updatesql = updatesql & "[UserPassword] = ?"
                cmdCurrent.Parameters.AddWithValue("@UserPassword", Me.txtPassword.Text)
                updatesql = updatesql & ",[Sex] = ?"
                cmdCurrent.Parameters.AddWithValue("@Sex", Me.txtSex.Text)
                updatesql = updatesql & ",[Age] = ?"
                cmdCurrent.Parameters.AddWithValue("@Age", Me.txtAge.Text)
                updatesql = updatesql & ",[IdentityID] = ?"
                cmdCurrent.Parameters.AddWithValue("@IdentityID", Me.txtIdentityID.Text)
                updatesql = updatesql & ",[addDate] = ?"
                cmdCurrent.Parameters.AddWithValue("@addDate", Me.dtpRegister.Value.ToString)
                updatesql = updatesql & ",[School] = ?"
                cmdCurrent.Parameters.AddWithValue("@School", Me.txtSchool.Text)
                updatesql = updatesql & ",[Subject] = ?"
                cmdCurrent.Parameters.AddWithValue("@Subject", Me.txtSubject.Text)
                updatesql = updatesql & ",[TEL] = ?"
                cmdCurrent.Parameters.AddWithValue("@TEL", Me.txtTel.Text)
                updatesql = updatesql & ",[Email] = ?"
                cmdCurrent.Parameters.AddWithValue("@Email", Me.txtEmail.Text)
                updatesql = updatesql & ",[QQ] = ?"
                cmdCurrent.Parameters.AddWithValue("@QQ", Me.txtQQ.Text)
                updatesql = updatesql & ",[MSN] = ?"
                cmdCurrent.Parameters.AddWithValue("@MSN", Me.txtMSN.Text)
                updatesql = updatesql & ",[Birthday] = ?"
                cmdCurrent.Parameters.AddWithValue("@Birthday", Me.dtpBirthday.Value.ToString)
                updatesql = updatesql & ",[Note] = ?"
                cmdCurrent.Parameters.AddWithValue("@Note", Me.txtNote.Text)
                ' The key parameter is added last because its ? is the last one in the statement.
                updatesql = updatesql & " WHERE UserID = ?"
                cmdCurrent.Parameters.AddWithValue("@UserID", _id)

                cmdCurrent.CommandText = updatesql
                cmdCurrent.ExecuteNonQuery()

                ' g_bOk is set only after a successful update, never after an insert.
                g_bOk = True
            End If
            ' On an exception this line is skipped, so the message is shown and the form stays
            ' open with the user's input intact.
            Me.Close()

        Catch Err As Exception
            MsgBox(Err.Message)
        End Try
    End Sub

    Private Sub dtpBirthday_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpBirthday.ValueChanged

    End Sub

    Private Sub btnCage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCage.Click
        ' Age is the day count divided by 365.25 and truncated by Int, so 3650 days gives 9.99 and
        ' becomes 9, while 3653 days gives 10.001 and becomes 10.
        Me.txtAge.Text = Int(DateDiff(DateInterval.Day, Me.dtpBirthday.Value.Date, DateTime.Today) / 365.25)
    End Sub
End Class
