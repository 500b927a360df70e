Imports System.Data.OleDb
Imports Mono.Data.Sqlite

' The saved queries of ndata.sql, read through the OleDb stand-in as the program reads them.
Public Class ViewTests
    Implements IDisposable
    ''' <summary>
    ''' A non-breaking space is appended to every financial_period value inserted below, so a period
    ''' reads back as "1393" &amp; NB.
    ''' </summary>
    Private Shared ReadOnly NB As String = ChrW(160)
    ''' <summary>
    ''' Each test instance gets its own random temporary folder, which Dispose removes together with
    ''' the database in it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly con As OleDbConnection

    Public Sub New()
        Directory.CreateDirectory(dir)
        ' Creates the SQLite file under the name ndata.mdb and runs the whole ndata.sql script in
        ' one ExecuteNonQuery; the OleDb connection string then points at that same file.
        Using c As New SqliteConnection("Data Source=" & Path.Combine(dir, "ndata.mdb")), cmd = c.CreateCommand()
            c.Open()
            cmd.CommandText = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ndata.sql"))
            cmd.ExecuteNonQuery()
        End Using
        con = New OleDbConnection("Provider = Microsoft.jet.OLEDB.4.0;Data Source = " & dir & "\ndata.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        con.Close()
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' Fill opens and closes the connection itself when it is closed, so Query can be called while
    ''' con is closed.
    ''' </summary>
    Private Function Query(sql As String) As DataTable
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter(sql, con)
        da.Fill(ds, "t")
        Return ds.Tables("t")
    End Function

    ' One company, two periods; the period is a half year (dovre 186 days).
    Private Function MakeCompany() As Integer
        ' The connection is opened explicitly for the two commands and closed again before Query
        ' runs.
        con.Open()
        Using cmd As New OleDbCommand("INSERT INTO company(name,comments) VALUES(@name,@comments)", con)
            cmd.Parameters.AddWithValue("@name", "Test")
            cmd.Parameters.AddWithValue("@comments", "")
            cmd.ExecuteNonQuery()
        End Using
        ' There is no WHERE clause, so every dovre row gets 186 days.
        Using cmd As New OleDbCommand("UPDATE dovre SET days=186", con)
            cmd.ExecuteNonQuery()
        End Using
        con.Close()
        ' The first row returned is taken as the company just inserted.
        Dim id = CInt(Query("SELECT ID,name,comments FROM company").Rows(0).Item(0))
        Dim cols = "company_id,financial_period,ca_cash_inventory,ca_accounts_commercial_d,ca_iom_goods,nca_evident_fixed,cl_business_accounts_payable,ncl_long_term_financial_facility,rsh_fund,rsh_accumulated_profit,pli_income,pli_cost_of,pli_sales_administrative_general,pli_financial_costs,pli_tax_profit_normal_activities,mi_inventory_goods_first_time,mi_inventory_goods_end_time,mi_cost_selling_goods"
        For Each values In {"1392|100|200|300|1000|300|500|800|0|1000|600|0|0|0|0|0|0", "1393|200|300|500|1400|400|600|1000|400|1500|900|200|100|50|100|200|900"}
            ' The INSERT runs as the adapter's SelectCommand through Fill; one "?" plus 17 ",?"
            ' gives 18 placeholders, matching company_id plus the 17 values.
            Dim da As New OleDbDataAdapter("INSERT INTO balance_sheet(" & cols & ") values(?" & String.Concat(Enumerable.Repeat(",?", 17)) & ")", con)
            da.SelectCommand.Parameters.AddWithValue("company_id", id)
            ' Only index 0, the period, gets NB appended; the other values are added as strings.
            For Each v In values.Split("|"c).Select(Function(x, i) If(i = 0, x & NB, x))
                da.SelectCommand.Parameters.AddWithValue("?", v)
            Next
            da.Fill(New DataSet, "balance_sheet")
        Next
        Return id
    End Function

    <Fact>
    Public Sub RatiosAndTotalsOfTheSecondPeriod()
        Dim id = MakeCompany()
        Assert.Equal(186, CInt(Query("SELECT top 1 days FROM dovre order by ID desc").Rows(0).Item(0)))
        ' Ordered by period, row 1 is 1393; 2400 = 200 + 300 + 500 + 1400, and 250 = 1500 − 900 −
        ' 200 − 100 − 50.
        Dim bs = Query("select financial_period,sum_current_assets,total_assets,pli_net_profit_normal_activities from balance_sheet_complete WHERE company_id=" & id & " order by financial_period")
        Assert.Equal("1393" & NB, bs.Rows(1)(0))
        Assert.Equal(2400.0, CDbl(bs.Rows(1)(2)))
        Assert.Equal(250.0, CDbl(bs.Rows(1)(3)))
        ' The first period's total of 1600 (100 + 200 + 300 + 1000) feeds the average assets in
        ' the third ratio.
        Dim r = Query("SELECT financial_period,naghdinegi_nesbat_jari,faaliat_dovre_gardesh_kala,soodavari_bazdeh_daraie_roa,faaliat_darsad_taghir_forosh,altmen_sarmayedargardesh_be_daraei FROM nesbat_mali WHERE company_id=" & id & " order by financial_period").Rows(1)
        Assert.Equal(2.5, CDbl(r(1)), 9)                            ' 1000 / 400
        Assert.Equal(31.0, CDbl(r(2)), 9)                           ' (100 + 200) / 2 / 900 * 186
        Assert.Equal(15.0, CDbl(r(3)), 9)                           ' 300 / ((2400 + 1600) / 2) * 100
        Assert.Equal(50.0, CDbl(r(4)), 9)                           ' (1500 - 1000) / 1000 * 100
        Assert.Equal(1.64, CDbl(r(5)), 9)                           ' 6.56 * (1000 - 400) / 2400
    End Sub

    <Fact>
    Public Sub TemplateReadsAsSheet()
        Dim dt As New DataTable
        ' The template file is opened as an Excel 8.0 workbook; the expected result is 85 rows in
        ' two columns, with row 3 having an empty second cell that reads as DBNull.
        Dim xls As New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;data source=" & AppDomain.CurrentDomain.BaseDirectory & "\sample.data;Extended Properties=Excel 8.0;")
        Dim n = New OleDbDataAdapter("select * from [sheet$]", xls).Fill(dt)
        Assert.Equal(85, n)
        Assert.Equal(2, dt.Columns.Count)
        Assert.Equal("موجودی نقد", dt.Rows(3)(0))
        Assert.Equal(DBNull.Value, dt.Rows(3)(1))
    End Sub
End Class
