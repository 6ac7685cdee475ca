Imports Xunit

' The jobs of resultentry.aspx, through the site that the README's test command starts.
Public Class ResultEntryTests
    ''' <summary>
    ''' A time-of-day stamp down to milliseconds keeps each run's registration numbers apart from
    ''' rows left by earlier runs.
    ''' </summary>
    Private Shared ReadOnly Run As String = DateTime.Now.ToString("HHmmssfff")

    Private Shared Function SignedIn() As Site
        Dim Browser As New Site
        Browser.SignIn()
        Return Browser
    End Function

    Private Shared Sub Insert(ByVal Browser As Site, ByVal mName As String, ByVal mRgnNo As String, ParamArray mMarks() As String)
        ' Needs four marks. The first two go to TextBox8 and TextBox9, the last two to TextBox11
        ' and TextBox12. TextBox4 is always "1".
        Browser.Post("TextBox2", mName, "TextBox3", mRgnNo, "TextBox4", "1", "TextBox8", mMarks(0), "TextBox9", mMarks(1), "TextBox11", mMarks(2), "TextBox12", mMarks(3), "cmdSubmit", "Insert")
    End Sub

    Private Shared Function Stored(ByVal mRgnNo As String) As DataTable
        ' Rows come back in ResCode order, so Rows(0) is the earliest code for that registration
        ' number.
        Return Site.Query("Select * from resultdetl where StdRgnNo=@p0 order by ResCode", mRgnNo)
    End Function

    Private Shared Sub Search(ByVal Browser As Site, ByVal mRgnNo As String)
        ' The first post opens the search grid, and the second filters it by registration number.
        Browser.Post("cmdSearch", "Search")
        Browser.Post("DropSearch", "StdRgnNo", "TxtSearch", mRgnNo, "cmdFilter", "Filter")
    End Sub

    Private Shared Sub SelectFirst(ByVal Browser As Site, ByVal mRgnNo As String)
        Search(Browser, mRgnNo)
        ' Simulates clicking the select link of the grid's first row.
        Browser.Post("__EVENTTARGET", "GV", "__EVENTARGUMENT", "Select$0")
    End Sub

    <Fact>
    Public Sub SignIn_RedirectsRefusesAndReachesTheForm()
        Dim Browser As New Site
        Browser.Open("resultentry.aspx")
        Assert.Equal("/Login.aspx", Browser.Location)
        Browser.Post("TextBox1", "admin", "TextBox2", "wrong", "cmdLogin", "Login")
        Assert.Equal("Login.aspx", Browser.Page)
        Assert.Equal("Invalid User Code or Password", Browser.Message())
        Browser.Post("TextBox1", "admin", "TextBox2", "admin123", "cmdLogin", "Login")
        Assert.Equal("resultentry.aspx", Browser.Page)
        ' The year list defaults to the current year, and the class and subject lists show one
        ' option per master row.
        Assert.Equal(CStr(Today.Year), Browser.Fields()("Drop01"))
        Assert.Equal(Site.Query("Select ClassCode from classmast").Rows.Count, Browser.Options("Drop02").Count)
        Assert.Equal(Site.Query("Select SubjectCode from subjectmast").Rows.Count, Browser.Options("Drop03").Count)
    End Sub

    <Fact>
    Public Sub Insert_GivesNextCodesAndTotals_AndRefusesDuplicates()
        Dim Browser As Site = SignedIn()
        Insert(Browser, "First", "I1-" & Run, "40.5", "20", "30", "5")
        Assert.Equal("Insert Successfully", Browser.Message())
        Insert(Browser, "Second", "I2-" & Run, "10", "10", "1", "2")
        Dim First As DataRow = Stored("I1-" & Run).Rows(0), Second As DataRow = Stored("I2-" & Run).Rows(0)
        ' Consecutive inserts get consecutive six-character codes.
        Assert.Equal(CInt(First("ResCode")) + 1, CInt(Second("ResCode")))
        Assert.Equal(6, CStr(First("ResCode")).Length)
        ' Total01 adds the first two marks (40.5 + 20 = 60.5), Total02 the last two (30 + 5 = 35),
        ' and StdTotal both (95.5). The second row gives 10 + 10 = 20, 1 + 2 = 3 and 23.
        Assert.Equal({60.5D, 35D, 95.5D}, {First("Total01"), First("Total02"), First("StdTotal")})
        Assert.Equal({20D, 3D, 23D}, {Second("Total01"), Second("Total02"), Second("StdTotal")})
        ' Reusing a registration number is refused, and the original row stays the only one.
        Insert(Browser, "Again", "I1-" & Run, "1", "1", "1", "1")
        Assert.Equal("Duplicate Record, Please Try Again!", Browser.Message())
        Assert.Equal(1, Stored("I1-" & Run).Rows.Count)
    End Sub

    <Fact>
    Public Sub Class001_ShowsTheSixthSubject()
        Dim Browser As Site = SignedIn()
        ' Setting __EVENTTARGET to Drop02 triggers the class list's postback. Class 001 renders
        ' the HideClass element, and 002 removes it.
        Browser.Post("Drop02", "001", "__EVENTTARGET", "Drop02")
        Assert.Contains("id=""HideClass""", Browser.Html)
        Browser.Post("Drop02", "002", "__EVENTTARGET", "Drop02")
        Assert.DoesNotContain("id=""HideClass""", Browser.Html)
    End Sub

    <Fact>
    Public Sub Search_ListsFiltersSortsAndPages()
        Dim Browser As Site = SignedIn()
        For ic As Integer = 1 To 11
            ' Names are "Name", then ic Mod 3, then ic in two digits. For example, ic 1 gives
            ' Name101, ic 3 gives Name003 and ic 11 gives Name211.
            Insert(Browser, "Name" & (ic Mod 3) & ic.ToString("00"), "S-" & Run & "-" & ic.ToString("00"), "1", "1", "1", "1")
        Next
        Browser.Post("cmdSearch", "Search")
        Dim Codes As List(Of String) = Browser.GridRows().Select(Function(r) r(0)).ToList()
        ' The unfiltered grid lists codes newest first.
        Assert.Equal(Codes.OrderByDescending(Function(c) c), Codes)
        Assert.Equal(Stored("S-" & Run & "-11").Rows(0)("ResCode"), Codes(0))
        Browser.Post("DropSearch", "StdRgnNo", "TxtSearch", "S-" & Run & "-0", "cmdFilter", "Filter")
        ' The prefix ending in "-0" matches numbers 01 to 09, so it returns nine of the eleven
        ' rows.
        Assert.Equal(9, Browser.GridRows().Count)
        Assert.All(Browser.GridRows(), Sub(r) Assert.StartsWith("S-" & Run & "-0", r(3)))
        Browser.Post("TxtSearch", "S-" & Run, "cmdFilter", "Filter")
        Browser.Post("__EVENTTARGET", "GV", "__EVENTARGUMENT", "Sort$StdName")
        ' Ascending by name, the Mod 3 = 0 group (003, 006, 009) comes first, followed by Name101.
        Assert.Equal({"Name003", "Name006", "Name009", "Name101"}, Browser.GridRows().Select(Function(r) r(1)).Take(4))
        ' A separate signed-in browser changes the year and searches in its own session, which
        ' must not affect this browser's grid.
        SignedIn().Post("Drop01", "1990", "cmdSearch", "Search")
        ' Sorting the same column again reverses the order, so Name211 comes first.
        Browser.Post("__EVENTTARGET", "GV", "__EVENTARGUMENT", "Sort$StdName")
        Assert.Equal("Name211", Browser.GridRows()(0)(1))
        Browser.Post("__EVENTTARGET", "GV", "__EVENTARGUMENT", "Page$2")
        ' With ten rows a page, page 2 holds only the eleventh name in descending order.
        Assert.Equal({"Name003"}, Browser.GridRows().Select(Function(r) r(1)))
    End Sub

    <Fact>
    Public Sub Select_FillsTheForm_ThenUpdateAndDeleteChangeTheRow()
        Dim Browser As Site = SignedIn()
        Insert(Browser, "Before", "U-" & Run, "10", "10", "10", "10")
        Dim Code As String = Stored("U-" & Run).Rows(0)("ResCode")
        SelectFirst(Browser, "U-" & Run)
        Assert.Equal({Code, "Before"}, {Browser.Fields()("TextBox1"), Browser.Fields()("TextBox2")})
        Assert.Contains("name=""cmdSubmit"" value=""Update""", Browser.Html)
        Assert.Contains("name=""cmdDelete""", Browser.Html)
        ' Changing the first mark to 50 gives Total01 50 + 10 = 60 and StdTotal 60 + 10 + 10 = 80.
        Browser.Post("TextBox2", "After", "TextBox8", "50", "cmdSubmit", "Update")
        Assert.Equal("Update Successfully", Browser.Message())
        Dim Row As DataRow = Stored("U-" & Run).Rows(0)
        Assert.Equal({"After", 60D, 80D}, {Row("StdName"), Row("Total01"), Row("StdTotal")})
        ' The row is selected again so the form carries its code into the delete.
        SelectFirst(Browser, "U-" & Run)
        Browser.Post("cmdDelete", "Delete")
        Assert.Equal("Delete Successfully", Browser.Message())
        Assert.Equal(0, Stored("U-" & Run).Rows.Count)
    End Sub

    <Fact>
    Public Sub Reset_EmptiesTheForm_AndCloseHidesTheGrid()
        Dim Browser As Site = SignedIn()
        Insert(Browser, "Reset", "R-" & Run, "1", "1", "1", "1")
        SelectFirst(Browser, "R-" & Run)
        ' Reset clears the form and returns it to insert mode, without a Delete button.
        Browser.Post("cmdReset", "Reset")
        Assert.Equal({"", ""}, {Browser.Fields()("TextBox1"), Browser.Fields()("TextBox2")})
        Assert.Contains("name=""cmdSubmit"" value=""Insert""", Browser.Html)
        Assert.DoesNotContain("name=""cmdDelete""", Browser.Html)
        Search(Browser, "R-" & Run)
        Assert.Contains("id=""GV""", Browser.Html)
        Browser.Post("cmdSearchClose", "Close")
        Assert.DoesNotContain("id=""GV""", Browser.Html)
    End Sub
End Class
