Imports System.Web.UI.WebControls
Imports MySql.Data.MySqlClient
Partial Public Class _resultentry
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Holds the SQL text built by whichever handler is running; it is reused by Combo_Populate,
    ''' cmdSubmit_Click, cmdDelete_Click, cmdSearch_Click and GV_SelectedIndexChanged, so each one
    ''' overwrites it before use.
    ''' </summary>
    Dim SqlInf As String
    Dim MySqlCmd As MySqlCommand
    ''' <summary>
    ''' Created anew for every request; GV_SelectedIndexChanged opens and closes its db connection
    ''' directly, while the other calls go through its helper methods.
    ''' </summary>
    Dim objDataClass As New myDataClass
    ''' <summary>
    ''' Sort column and direction for the search grid; mOrder carries a leading space (" asc" or "
    ''' desc") so Grid_Databind can append it straight to the column name.
    ''' </summary>
    Private mSort, mOrder As String
    ''' <summary>
    ''' MyDataView is the last search result, kept in Session between postbacks so paging, sorting
    ''' and filtering never re-query. MyComboDataView is one subject list shared by all six subject
    ''' dropdowns.
    ''' </summary>
    Private MyDataView, MyComboDataView As DataView
    ''' <summary>
    ''' Return value of Data_Process; the handlers treat 0 as success and anything else as failure.
    ''' </summary>
    Private MyErrno As Integer
    'User Type
    Public mpassUserType As String
    Public mPassUserCode As String
    Public mpassUesrName As String
    Public mUserPanel As String
    ''' <summary>
    ''' Page_Load runs before the button and grid handlers on a postback, so the Session state
    ''' restored here is what those handlers see.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Session("Login") = False Then
            Session.Add("mLastLink", "resultentry.aspx")
            ' Response.Redirect with a single argument ends the response, so nothing below runs
            ' for a request that is not logged in.
            Response.Redirect("Login.aspx")
        End If
        mUserPanel = objDataClass.DynamicMenuList(Session("Login"))
        Set_Variable()
        Me.Title = "Subjects Entry"

        ' The dropdowns and the search list are filled only on the first request; on postbacks
        ' they keep their items through view state.
        If Not IsPostBack Then
            ' Overrides the values just read from Session so a new visit starts unsorted, with "
            ' desc" pending so the first sort click flips to ascending.
            mSort = ""
            mOrder = " desc"
            Reset_Text()
            Combo_Populate()
            Search_Populate()
            lblMsg.Text = ""
            ' Called directly so that HideClass matches whichever class is selected after
            ' Combo_Populate binds Drop02.
            Drop02_SelectedIndexChanged(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Restores per-user state saved by Page_PreRender on the previous request; MyDataView is
    ''' Nothing until a search has run.
    ''' </summary>
    Sub Set_Variable()
        mpassUserType = Session("mpassUserType")
        mPassUserCode = Session("mPassUserCode")
        mpassUesrName = Session("mpassUesrName")
        mSort = Session("mSort")
        mOrder = Session("mOrder")
        MyDataView = Session("MyDataView")
    End Sub
    ''' <summary>
    ''' Runs after all event handlers, so it saves whatever sort, order and view they left behind
    ''' for the next postback.
    ''' </summary>
    Protected Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PreRender
        Session("mSort") = mSort
        Session("mOrder") = mOrder
        Session("MyDataView") = MyDataView
    End Sub
    Private Sub Combo_Populate()
        Dim ic As Integer
        Try
            ' The year list runs from 1990 to 2050 inclusive (61 entries); the current year is
            ' then selected by its text.
            For ic = 1990 To 2050
                Drop01.Items.Add(ic)
            Next
            Drop01.Text = Today.Year
            SqlInf = "Select ClassCode, ClassDesc from classmast"
            Drop02.DataTextField = "ClassDesc"
            Drop02.DataValueField = "ClassCode"
            Drop02.DataSource = objDataClass.Combo_Populate_Data(SqlInf)
            Drop02.DataBind()
            ' Subjects are read once, ordered by SubjectCode, and the same view is bound to Drop03
            ' through Drop08, one dropdown per subject slot.
            SqlInf = "Select SubjectCode, SubjectDesc from subjectmast order by SubjectCode"
            MyComboDataView = objDataClass.Combo_Populate_Data(SqlInf)
            Drop03.DataTextField = "SubjectDesc"
            Drop03.DataValueField = "SubjectCode"
            Drop03.DataSource = MyComboDataView
            Drop03.DataBind()
            Drop04.DataTextField = "SubjectDesc"
            Drop04.DataValueField = "SubjectCode"
            Drop04.DataSource = MyComboDataView
            Drop04.DataBind()
            Drop05.DataTextField = "SubjectDesc"
            Drop05.DataValueField = "SubjectCode"
            Drop05.DataSource = MyComboDataView
            Drop05.DataBind()
            Drop06.DataTextField = "SubjectDesc"
            Drop06.DataValueField = "SubjectCode"
            Drop06.DataSource = MyComboDataView
            Drop06.DataBind()
            Drop07.DataTextField = "SubjectDesc"
            Drop07.DataValueField = "SubjectCode"
            Drop07.DataSource = MyComboDataView
            Drop07.DataBind()
            Drop08.DataTextField = "SubjectDesc"
            Drop08.DataValueField = "SubjectCode"
            Drop08.DataSource = MyComboDataView
            Drop08.DataBind()
        Catch ex As Exception
            ' An exception part way through leaves the remaining dropdowns unbound; only the
            ' message reports it.
            lblMsg.Text = "Dropdown Population Error : " & Err.Description
        End Try
    End Sub
    ''' <summary>
    ''' Returns the form to Insert mode: TextBox1 (the ResCode) is cleared, the Delete button and
    ''' the search panels are hidden. Max marks TextBox7, 10, 13, 16, 19 and 22 default to 100.
    ''' Theory marks are TextBox8, 11, 14, 17, 20 and 23, and practical marks are TextBox9, 12, 15,
    ''' 18, 21 and 24, for subject slots 1 to 6.
    ''' </summary>
    Private Sub Reset_Text()
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = "100"
        TextBox8.Text = ""
        TextBox9.Text = ""
        TextBox10.Text = "100"
        TextBox11.Text = ""
        TextBox12.Text = ""
        TextBox13.Text = "100"
        TextBox14.Text = ""
        TextBox15.Text = ""
        TextBox16.Text = "100"
        TextBox17.Text = ""
        TextBox18.Text = ""
        TextBox19.Text = "100"
        TextBox20.Text = ""
        TextBox21.Text = ""
        TextBox22.Text = "100"
        TextBox23.Text = ""
        TextBox24.Text = ""
        Drop01.Text = Today.Year
        ' The button caption is the mode flag that cmdSubmit_Click reads; GV_SelectedIndexChanged
        ' switches it to "Update".
        cmdSubmit.Text = "Insert"
        cmdDelete.Visible = False
        GV.DataSource = Nothing
        GridPanel.Visible = False
        SearchPanel.Visible = False
        TextBox2.Focus()
    End Sub
    Private Sub Search_Populate()
        Dim ic As Integer
        ' Every grid column except the last is offered as a filter field: the header text is shown
        ' and the sort expression becomes the value used as the RowFilter column name.
        For ic = 0 To GV.Columns.Count - 2
            DropSearch.Items.Add(GV.Columns(ic).HeaderText)
            ' Items(ic) refers to the item just added only while DropSearch starts empty; any
            ' items declared in markup would shift this pairing.
            DropSearch.Items(ic).Value = GV.Columns(ic).SortExpression
        Next
    End Sub
    ''' <summary>
    ''' Returns True unless another record already has the same registration number and roll number,
    ''' compared trimmed and upper-cased. The ResCode&lt;&gt;TextBox1 clause excludes the record
    ''' being edited, so an update does not clash with itself. Only a DuplicateChecking result of
    ''' exactly 1 is treated as a duplicate. An exception returns False, so the save is skipped.
    ''' </summary>
    Private Function UpdateStatus() As Boolean
        Try
            UpdateStatus = False
            If objDataClass.DuplicateChecking("Select ResCode from resultdetl where Upper(Trim(StdRgnNo))='" & MySqlHelper.EscapeString(UCase(Trim(TextBox3.Text))) & "' and Upper(Trim(StdRollNo))='" & MySqlHelper.EscapeString(UCase(Trim(TextBox4.Text))) & "' and ResCode<>'" & MySqlHelper.EscapeString(TextBox1.Text) & "'") = 1 Then
                lblMsg.Text = "Duplicate Record, Please Try Again!"
                TextBox2.Focus()
                Exit Function
            End If
            UpdateStatus = True
        Catch ex As Exception
            UpdateStatus = False
            lblMsg.Text = "Duplicate Checking Operation - Error:" & Err.Description
        End Try
    End Function

    Protected Sub cmdSubmit_Click(sender As Object, e As EventArgs) Handles cmdSubmit.Click
        Try
            Dim mStdTotal As Double
            Dim mTotal01, mTotal02, mTotal03, mTotal04, mTotal05, mTotal06 As Double

            ' Val returns 0 for a blank box and stops at the first character that is not numeric,
            ' so Val("72abc") is 72. With theory 65 and practical 25 the subject total is 90, and
            ' StdTotal is the sum of the six subject totals.
            If UpdateStatus() = True Then
                mTotal01 = Val(TextBox8.Text) + Val(TextBox9.Text)
                mTotal02 = Val(TextBox11.Text) + Val(TextBox12.Text)
                mTotal03 = Val(TextBox14.Text) + Val(TextBox15.Text)
                mTotal04 = Val(TextBox17.Text) + Val(TextBox18.Text)
                mTotal05 = Val(TextBox20.Text) + Val(TextBox21.Text)
                mTotal06 = Val(TextBox23.Text) + Val(TextBox24.Text)
                mStdTotal = mTotal01 + mTotal02 + mTotal03 + mTotal04 + mTotal05 + mTotal06
                ' Drop01.Text gives the selected year, Drop02.Text the selected ClassCode, and
                ' Drop03 to Drop08 give the selected SubjectCode values.
                If cmdSubmit.Text = "Update" Then
                    SqlInf = "Update resultdetl set " & _
                    "ResYear='" & Drop01.Text & "'," & _
                    "StdName='" & MySqlHelper.EscapeString(Trim(TextBox2.Text)) & "'," & _
                    "ClassCode='" & Drop02.Text & "'," & _
                    "StdRgnNo='" & MySqlHelper.EscapeString(Trim(TextBox3.Text)) & "'," & _
                    "StdRollNo='" & MySqlHelper.EscapeString(Trim(TextBox4.Text)) & "'," & _
                    "StdFName='" & MySqlHelper.EscapeString(Trim(TextBox5.Text)) & "'," & _
                    "StdMName='" & MySqlHelper.EscapeString(Trim(TextBox6.Text)) & "'," & _
                    "SubCode01='" & Drop03.Text & "'," & _
                    "SubCode02='" & Drop04.Text & "'," & _
                    "SubCode03='" & Drop05.Text & "'," & _
                    "SubCode04='" & Drop06.Text & "'," & _
                    "SubCode05='" & Drop07.Text & "'," & _
                    "SubCode06='" & Drop08.Text & "'," & _
                    "MaxMarks01=" & Val(TextBox7.Text) & "," & _
                    "MaxMarks02=" & Val(TextBox10.Text) & "," & _
                    "MaxMarks03=" & Val(TextBox13.Text) & "," & _
                    "MaxMarks04=" & Val(TextBox16.Text) & "," & _
                    "MaxMarks05=" & Val(TextBox19.Text) & "," & _
                    "MaxMarks06=" & Val(TextBox22.Text) & "," & _
                    "Theory01=" & Val(TextBox8.Text) & "," & _
                    "Theory02=" & Val(TextBox11.Text) & "," & _
                    "Theory03=" & Val(TextBox14.Text) & "," & _
                    "Theory04=" & Val(TextBox17.Text) & "," & _
                    "Theory05=" & Val(TextBox20.Text) & "," & _
                    "Theory06=" & Val(TextBox23.Text) & "," & _
                    "Practical01=" & Val(TextBox9.Text) & "," & _
                    "Practical02=" & Val(TextBox12.Text) & "," & _
                    "Practical03=" & Val(TextBox15.Text) & "," & _
                    "Practical04=" & Val(TextBox18.Text) & "," & _
                    "Practical05=" & Val(TextBox21.Text) & "," & _
                    "Practical06=" & Val(TextBox24.Text) & "," & _
                    "Total01=" & mTotal01 & "," & _
                    "Total02=" & mTotal02 & "," & _
                    "Total03=" & mTotal03 & "," & _
                    "Total04=" & mTotal04 & "," & _
                    "Total05=" & mTotal05 & "," & _
                    "Total06=" & mTotal06 & "," & _
                    "StdTotal=" & mStdTotal & _
                    " where ResCode='" & MySqlHelper.EscapeString(Trim(TextBox1.Text)) & "'"
                Else
                    ' A new ResCode is generated first and written into TextBox1, because the
                    ' insert statement below reads it back from there.
                    TextBox1.Text = objDataClass.Max_Code_Gen("Select max(ResCode) as ResCode from resultdetl", "resultdetl", "000000")
                    SqlInf = "Insert into resultdetl (ResCode, ResYear, StdName, ClassCode, StdRgnNo, StdRollNo, StdFName, StdMName, SubCode01, SubCode02, SubCode03, SubCode04, SubCode05, SubCode06, MaxMarks01, MaxMarks02, MaxMarks03, MaxMarks04, MaxMarks05, MaxMarks06, Theory01, Theory02, Theory03, Theory04, Theory05, Theory06, Practical01, Practical02, Practical03, Practical04, Practical05, Practical06, Total01, Total02, Total03, Total04, Total05, Total06, StdTotal) values ('" & MySqlHelper.EscapeString(Trim(TextBox1.Text)) & "','" & Drop01.Text & "','" & MySqlHelper.EscapeString(Trim(TextBox2.Text)) & "','" & Drop02.Text & "','" & MySqlHelper.EscapeString(Trim(TextBox3.Text)) & "','" & MySqlHelper.EscapeString(Trim(TextBox4.Text)) & "','" & MySqlHelper.EscapeString(Trim(TextBox5.Text)) & "','" & MySqlHelper.EscapeString(Trim(TextBox6.Text)) & "','" & Drop03.Text & "','" & Drop04.Text & "','" & Drop05.Text & "','" & Drop06.Text & "','" & Drop07.Text & "','" & Drop08.Text & "'," & Val(TextBox7.Text) & "," & Val(TextBox10.Text) & "," & Val(TextBox13.Text) & "," & Val(TextBox16.Text) & "," & Val(TextBox19.Text) & "," & Val(TextBox22.Text) & "," & Val(TextBox8.Text) & "," & Val(TextBox11.Text) & "," & Val(TextBox14.Text) & "," & Val(TextBox17.Text) & "," & Val(TextBox20.Text) & "," & Val(TextBox23.Text) & "," & Val(TextBox9.Text) & "," & Val(TextBox12.Text) & "," & Val(TextBox15.Text) & "," & Val(TextBox18.Text) & "," & Val(TextBox21.Text) & "," & Val(TextBox24.Text) & "," & mTotal01 & "," & mTotal02 & "," & mTotal03 & "," & mTotal04 & "," & mTotal05 & "," & mTotal06 & "," & mStdTotal & ")"
                End If
                ' The message takes its wording from the caption before Reset_Text sets it back to
                ' "Insert". On failure the form keeps its contents and mode, so the user can
                ' retry.
                MyErrno = objDataClass.Data_Process(SqlInf)
                If MyErrno = 0 Then
                    lblMsg.Text = cmdSubmit.Text & " Successfully"
                    Reset_Text()
                Else
                    lblMsg.Text = cmdSubmit.Text & " Failed"
                End If
            End If
        Catch ex As Exception
            lblMsg.Text = "Record Update Operation - Error:" & Err.Description
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when no record is loaded, that is when TextBox1 is empty. Otherwise it deletes
    ''' by ResCode and resets the form whether or not the delete succeeded.
    ''' </summary>
    Protected Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        lblMsg.Text = ""
        If Len(TextBox1.Text) = 0 Then
        Else
            SqlInf = "Delete from resultdetl where ResCode='" & MySqlHelper.EscapeString(TextBox1.Text) & "'"
            MyErrno = objDataClass.Data_Process(SqlInf)
            If MyErrno = 0 Then
                lblMsg.Text = "Delete Successfully"
            Else
                lblMsg.Text = "Deletion Failed"
            End If
            Reset_Text()
        End If
    End Sub

    Protected Sub cmdReset_Click(sender As Object, e As EventArgs) Handles cmdReset.Click
        Reset_Text()
        lblMsg.Text = ""
    End Sub

    Protected Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        Dim MyTable As DataTable
        lblMsg.Text = ""
        Try
            ' The inner join with classmast lists only records whose ClassCode exists there. Only
            ' the year in Drop01 is searched, newest ResCode first, and that order stands until a
            ' column sort is chosen.
            SqlInf = "Select a.ResCode, a.StdName, b.ClassDesc, a.StdRgnNo, a.StdRollNo from resultdetl a,classmast b where a.ClassCode=b.ClassCode and a.ResYear='" & Drop01.Text & "' order by a.ResCode Desc"
            MyTable = objDataClass.DataTable_Populate(SqlInf)
            ' The view is kept in MyDataView, and Page_PreRender saves it to Session, so later
            ' paging, sorting and filtering work on this result without another query.
            MyDataView = MyTable.DefaultView
            ' Resets to the first page, because a new result may have fewer pages than the one
            ' currently shown.
            GV.PageIndex = 0
            Grid_Databind()
            GridPanel.Visible = True
            SearchPanel.Visible = True
        Catch ex As Exception
            lblMsg.Text = "Record Search Population -  Error" & Err.Description
        End Try
    End Sub

    Protected Sub cmdFilter_Click(sender As Object, e As EventArgs) Handles cmdFilter.Click
        ' Re-applies the current sort and the filter typed in TxtSearch to the view from the last
        ' search.
        Grid_Databind()
    End Sub

    Protected Sub cmdSearchClose_Click(sender As Object, e As EventArgs) Handles cmdSearchClose.Click
        GV.DataSource = Nothing
        GridPanel.Visible = False
        SearchPanel.Visible = False
    End Sub

    ''' <summary>
    ''' Clicking a new column forces " desc" so the flip below makes it ascending; clicking the same
    ''' column again toggles. For example, the first click on StdName sorts ascending and the second
    ''' sorts descending.
    ''' </summary>
    Protected Sub GV_Sorting(sender As Object, e As GridViewSortEventArgs) Handles GV.Sorting
        If mSort <> e.SortExpression Then
            mOrder = " desc"
        End If
        mSort = e.SortExpression
        If mOrder = " desc" Then
            mOrder = " asc"
        Else
            mOrder = " desc"
        End If
        Grid_Databind()
    End Sub

    Protected Sub GV_PageIndexChanging(sender As Object, e As GridViewPageEventArgs) Handles GV.PageIndexChanging
        GV.PageIndex = e.NewPageIndex
        Grid_Databind()
    End Sub

    Protected Sub GV_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GV.SelectedIndexChanged
        ' Uses a parameter for the key taken from the selected grid row, then loads that record
        ' into the form for editing.
        SqlInf = "Select ResCode, ResYear, StdName, ClassCode, StdRgnNo, StdRollNo, StdFName, StdMName, SubCode01, SubCode02, SubCode03, SubCode04, SubCode05, SubCode06, MaxMarks01, MaxMarks02, MaxMarks03, MaxMarks04, MaxMarks05, MaxMarks06, Theory01, Theory02, Theory03, Theory04, Theory05, Theory06, Practical01, Practical02, Practical03, Practical04, Practical05, Practical06 from resultdetl where ResCode=@ResCode"
        Dim MyDataReader As MySqlDataReader
        Try
            MySqlCmd = New MySqlCommand(SqlInf, objDataClass.db)
            MySqlCmd.Parameters.AddWithValue("@ResCode", GV.SelectedValue)
            objDataClass.db.Open()
            MyDataReader = MySqlCmd.ExecuteReader
            ' Only the first row is read. HasRows is true when the query matched, and in that case
            ' Read has already positioned the reader on that row.
            MyDataReader.Read()
            If MyDataReader.HasRows Then
                cmdSubmit.Text = "Update"
                TextBox1.Text = MyDataReader("ResCode").ToString
                TextBox2.Text = MyDataReader("StdName").ToString
                TextBox3.Text = MyDataReader("StdRgnNo").ToString
                TextBox4.Text = MyDataReader("StdRollNo").ToString
                TextBox5.Text = MyDataReader("StdFName").ToString
                TextBox6.Text = MyDataReader("StdMName").ToString
                TextBox7.Text = MyDataReader("MaxMarks01").ToString
                TextBox8.Text = MyDataReader("Theory01").ToString
                TextBox9.Text = MyDataReader("Practical01").ToString
                TextBox10.Text = MyDataReader("MaxMarks02").ToString
                TextBox11.Text = MyDataReader("Theory02").ToString
                TextBox12.Text = MyDataReader("Practical02").ToString
                TextBox13.Text = MyDataReader("MaxMarks03").ToString
                TextBox14.Text = MyDataReader("Theory03").ToString
                TextBox15.Text = MyDataReader("Practical03").ToString
                TextBox16.Text = MyDataReader("MaxMarks04").ToString
                TextBox17.Text = MyDataReader("Theory04").ToString
                TextBox18.Text = MyDataReader("Practical04").ToString
                TextBox19.Text = MyDataReader("MaxMarks05").ToString
                TextBox20.Text = MyDataReader("Theory05").ToString
                TextBox21.Text = MyDataReader("Practical05").ToString
                TextBox22.Text = MyDataReader("MaxMarks06").ToString
                TextBox23.Text = MyDataReader("Theory06").ToString
                TextBox24.Text = MyDataReader("Practical06").ToString
                Drop01.Text = MyDataReader("ResYear").ToString
                ' Setting SelectedValue selects the matching ClassCode or SubjectCode item in each
                ' dropdown; the column-to-box mapping mirrors the one used by cmdSubmit_Click.
                Drop02.SelectedValue = MyDataReader("ClassCode").ToString
                Drop03.SelectedValue = MyDataReader("SubCode01").ToString
                Drop04.SelectedValue = MyDataReader("SubCode02").ToString
                Drop05.SelectedValue = MyDataReader("SubCode03").ToString
                Drop06.SelectedValue = MyDataReader("SubCode04").ToString
                Drop07.SelectedValue = MyDataReader("SubCode05").ToString
                Drop08.SelectedValue = MyDataReader("SubCode06").ToString
                cmdDelete.Visible = True
                ' Once the form is filled, the grid and search panels are closed by calling the
                ' close handler directly.
                cmdSearchClose_Click(sender, e)
            End If
            MyDataReader.Close()
            objDataClass.db.Close()
        Catch ex As Exception
            ' On an exception the connection is closed here as well, so it is not left open.
            objDataClass.db.Close()
            lblMsg.Text = "Record Searching Operation -  Error" & Err.Description
        End Try
    End Sub

    ''' <summary>
    ''' Applies the stored sort and the typed filter to MyDataView and rebinds GV. With no stored
    ''' sort, the view keeps the order of the search query.
    ''' </summary>
    Private Sub Grid_Databind()
        Dim FilterExpression As String
        Dim FilterBy As String
        If Len(mSort) > 0 Then
            MyDataView.Sort = mSort & mOrder
        End If
        FilterExpression = TxtSearch.Text
        FilterBy = DropSearch.SelectedValue
        If Len(FilterExpression) > 0 Then
            ' A prefix match on the chosen column, with single quotes doubled: typing O'Ne on
            ' StdName gives StdName like 'O''Ne%'. An empty box clears the filter.
            MyDataView.RowFilter = FilterBy & " like '" & Replace(FilterExpression, "'", "''") & "%'"
        Else
            MyDataView.RowFilter = Nothing
        End If
        GV.DataSource = MyDataView
        GV.DataBind()
    End Sub

    Protected Sub Drop02_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Drop02.SelectedIndexChanged
        ' HideClass is shown only when the selected class code is exactly "001".
        If Drop02.SelectedValue = "001" Then
            HideClass.Visible = True
        Else
            HideClass.Visible = False
        End If
    End Sub
End Class
