Imports MySql.Data.MySqlClient
Partial Public Class _Login
    Inherits System.Web.UI.Page

    Dim SqlInf As String
    Dim MySqlCmd As MySqlCommand
    Dim objDataClass As New myDataClass

    ''' <summary>
    ''' Looks up the user by code and password through query parameters, copies the matched row's
    ''' type, code and name into the session, then redirects when the session is marked as signed
    ''' in. The redirect sits after the Try, so the catch-all handler never intercepts it.
    ''' </summary>
    Protected Sub cmdLogin_Click(sender As Object, e As EventArgs) Handles cmdLogin.Click
        SqlInf = "Select UserCode, UserName, UserType from usermast where UserCode=@UserCode and UserPassword=@UserPassword"
        Dim MyDataReader As MySqlDataReader
        lblMsg.Text = ""
        Try
            MySqlCmd = New MySqlCommand(SqlInf, objDataClass.db)
            ' The user code is trimmed before the lookup, but the password is compared exactly as
            ' typed.
            MySqlCmd.Parameters.AddWithValue("@UserCode", Trim(TextBox1.Text))
            MySqlCmd.Parameters.AddWithValue("@UserPassword", TextBox2.Text)
            objDataClass.db.Open()
            MyDataReader = MySqlCmd.ExecuteReader
            ' Only the first matching row is read, and a match is the only place that sets the
            ' Login flag.
            If MyDataReader.Read() Then
                Session("Login") = True
                Session("mpassUserType") = MyDataReader("UserType").ToString
                Session("mPassUserCode") = MyDataReader("UserCode").ToString
                Session("mpassUesrName") = MyDataReader("UserName").ToString
            Else
                lblMsg.Text = "Invalid User Code or Password"
            End If
            MyDataReader.Close()
            objDataClass.db.Close()
        Catch ex As Exception
            objDataClass.db.Close()
            lblMsg.Text = "Login Error : " & Err.Description
        End Try
        ' The flag is not reset on failure, so a session that signed in earlier still redirects
        ' after a later refused attempt.
        If Session("Login") = True Then
            ' A non-empty stored last link takes precedence over the default entry page.
            If Len(Session("mLastLink")) > 0 Then
                Response.Redirect(Session("mLastLink"))
            Else
                Response.Redirect("resultentry.aspx")
            End If
        End If
    End Sub
End Class
