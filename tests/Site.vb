Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient

' A browser on the running site: it keeps the session cookie and posts back every field of the last page.
Public Class Site
    Public Const Address As String = "http://127.0.0.1:8080/"
    Public Const ConnectionString As String = "Server=127.0.0.1;Database=resultdb;Uid=resultuser;Pwd=result123;SslMode=None"
    ''' <summary>
    ''' Automatic redirects are off, so Receive can record each Location and follow it itself, which
    ''' keeps Page pointing at the page actually shown. The handler's default cookie store carries
    ''' the session cookie.
    ''' </summary>
    Private ReadOnly Client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False})
    Public Html As String
    Public Page As String
    Public Location As String

    Public Sub Open(ByVal mPage As String)
        Page = mPage
        Receive(Client.GetAsync(Address & mPage).Result)
    End Sub

    ''' <summary>
    ''' The posted form starts from every field of the current page, including hidden state fields.
    ''' The arguments then override it as name and value pairs, with names at even positions.
    ''' </summary>
    Public Sub Post(ParamArray mFields() As String)
        Dim Form As Dictionary(Of String, String) = Fields()
        For ic As Integer = 0 To mFields.Length - 1 Step 2
            Form(mFields(ic)) = mFields(ic + 1)
        Next
        Receive(Client.PostAsync(Address & Page, New FormUrlEncodedContent(Form)).Result)
    End Sub

    Private Sub Receive(ByVal Response As HttpResponseMessage)
        Html = Response.Content.ReadAsStringAsync().Result
        ' A redirect is followed with a GET. For example, "/Login.aspx" becomes
        ' Open("Login.aspx"). Location changes only on a redirect.
        If Response.StatusCode = HttpStatusCode.Found Then
            Location = Response.Headers.Location.ToString
            Open(Location.TrimStart("/"c))
        End If
    End Sub

    Public Sub SignIn()
        Open("Login.aspx")
        Post("TextBox1", "admin", "TextBox2", "admin123", "cmdLogin", "Login")
    End Sub

    ' The fields a browser posts: hidden and text inputs, and each list's chosen option.
    Public Function Fields() As Dictionary(Of String, String)
        Dim Form As New Dictionary(Of String, String)
        ' Matches only tags whose type attribute comes first.
        For Each m As Match In Regex.Matches(Html, "<input type=""(?:hidden|text)""[^>]*>")
            Form(Attr(m.Value, "name")) = Attr(m.Value, "value")
        Next
        For Each m As Match In Regex.Matches(Html, "<select name=""(\w+)""")
            Dim Items As List(Of String) = Options(m.Groups(1).Value)
            ' Like a browser, this takes the option marked selected, or else the first option. A
            ' list with no options is left out of the form.
            Dim Chosen As String = If(Items.FirstOrDefault(Function(o) o.Contains("selected=""selected""")), Items.FirstOrDefault())
            If Chosen IsNot Nothing Then Form(m.Groups(1).Value) = Attr(Chosen, "value")
        Next
        Return Form
    End Function

    Public Function Options(ByVal mName As String) As List(Of String)
        Dim Body As String = Regex.Match(Html, "<select name=""" & mName & """[^>]*>(.*?)</select>", RegexOptions.Singleline).Groups(1).Value
        Return Regex.Matches(Body, "<option[^>]*>[^<]*").Cast(Of Match).Select(Function(m) m.Value).ToList()
    End Function

    Private Shared Function Attr(ByVal mTag As String, ByVal mName As String) As String
        ' The leading space keeps the match on the whole attribute name. Entities are decoded back
        ' to the posted text, and a missing attribute yields "".
        Return WebUtility.HtmlDecode(Regex.Match(mTag, " " & mName & "=""([^""]*)""").Groups(1).Value)
    End Function

    Public Function Message() As String
        ' Returns "" when the page has no message label.
        Return Regex.Match(Html, "<span id=""lblMsg"">(.*?)</span>").Groups(1).Value
    End Function

    ' The search grid's rows on this page, each as its cells' text.
    Public Function GridRows() As List(Of String())
        Dim Grid As String = Regex.Match(Html, "<table[^>]*id=""GV"".*?</table>", RegexOptions.Singleline).Value
        ' Keeps only rows with a Select$ postback link, which leaves out header and pager rows.
        ' Each cell's text runs to its first tag, so a link cell yields "".
        Return Regex.Matches(Grid, "<tr>\s*<td>(.*?)</tr>", RegexOptions.Singleline).Cast(Of Match).Where(Function(m) m.Value.Contains("Select$")).Select(Function(m) Regex.Matches(m.Value, "<td>([^<]*)").Cast(Of Match).Select(Function(c) c.Groups(1).Value).ToArray()).ToList()
    End Function

    Public Shared Function Query(ByVal SqlInf As String, ParamArray mValues() As Object) As DataTable
        Dim MyTable As New DataTable
        Using db As New MySqlConnection(ConnectionString)
            Dim MySqlCmd As New MySqlCommand(SqlInf, db)
            For ic As Integer = 0 To mValues.Length - 1
                ' Values bind in order as @p0, @p1 and onward. The Using block closes the
                ' connection after the fill.
                MySqlCmd.Parameters.AddWithValue("@p" & ic, mValues(ic))
            Next
            Call New MySqlDataAdapter(MySqlCmd).Fill(MyTable)
        End Using
        Return MyTable
    End Function
End Class
