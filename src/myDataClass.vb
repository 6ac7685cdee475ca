Imports System.Configuration
Imports MySql.Data.MySqlClient
Public Class myDataClass
    ''' <summary>
    ''' Each instance owns one connection built from the ResultDB entry. Callers open and close it
    ''' around their own commands.
    ''' </summary>
    Public db As New MySqlConnection(ConfigurationManager.ConnectionStrings("ResultDB").ConnectionString)

    Public Function Combo_Populate_Data(ByVal SqlInf As String) As DataView
        Combo_Populate_Data = DataTable_Populate(SqlInf).DefaultView
    End Function

    ''' <summary>
    ''' The adapter fills a fresh DataSet under the table name mTable, which defaults to Table1, and
    ''' returns that table.
    ''' </summary>
    Public Function DataTable_Populate(ByVal SqlInf As String, Optional ByVal mTable As String = "Table1") As DataTable
        Dim MyDataSet As New DataSet
        Dim MyAdapter As New MySqlDataAdapter(SqlInf, db)
        MyAdapter.Fill(MyDataSet, mTable)
        DataTable_Populate = MyDataSet.Tables(mTable)
    End Function

    ''' <summary>
    ''' Returns 1 when the query yields any row and 0 when it yields none.
    ''' </summary>
    Public Function DuplicateChecking(ByVal SqlInf As String) As Integer
        If DataTable_Populate(SqlInf).Rows.Count > 0 Then
            DuplicateChecking = 1
        Else
            DuplicateChecking = 0
        End If
    End Function

    Public Function Max_Code_Gen(ByVal SqlInf As String, ByVal mTable As String, ByVal mFormat As String) As String
        Dim MyTable As DataTable
        MyTable = DataTable_Populate(SqlInf, mTable)
        ' Reads the first cell of the first row, so the query must return a row. For example, "41"
        ' becomes 42, and format "000000" gives "000042". An empty or null cell gives Val 0, so
        ' the result is 1 formatted.
        Max_Code_Gen = Format(Val(MyTable.Rows(0)(0).ToString) + 1, mFormat)
    End Function

    ''' <summary>
    ''' Returns 0 on success and the error number on failure. The Finally closes the connection in
    ''' both cases.
    ''' </summary>
    Public Function Data_Process(ByVal SqlInf As String) As Integer
        Dim MySqlCmd As New MySqlCommand(SqlInf, db)
        Try
            db.Open()
            MySqlCmd.ExecuteNonQuery()
            Data_Process = 0
        Catch ex As Exception
            Data_Process = Err.Number
        Finally
            db.Close()
        End Try
    End Function

    Public Function DynamicMenuList(ByVal mLogin As Boolean) As String
        ' Logged-out callers get an empty menu.
        If mLogin = False Then
            DynamicMenuList = ""
        Else
            DynamicMenuList = "<a href=""resultentry.aspx"">Result Entry</a> | <a href=""Login.aspx"">Login</a>"
        End If
    End Function
End Class
