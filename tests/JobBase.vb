Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' The main form as a test meets it behind the licence gate: a fresh ndata.mdb (and the files the
''' program reads) beside the program, the form built, the edition set as Dashboard_Load sets it
''' after a passed check, and the company lists filled.
''' </summary>
Public MustInherit Class JobBase
    Implements IDisposable
    Protected Shared ReadOnly Dir As String = Application.StartupPath
    Protected Shared ReadOnly DbPath As String = Path.Combine(Dir, "ndata.mdb")
    Protected Shared ReadOnly NB As String = ChrW(160)
    Protected ReadOnly Temp As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected ReadOnly d As Dashboard

    Protected Sub New()
        Directory.CreateDirectory(Temp)
        Directory.CreateDirectory(Path.Combine(Dir, "logs"))
        MakeDatabase(DbPath)
        For Each f In {"sample.data", "logo.png"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, f), Path.Combine(Dir, f), True)
        Next
        ' The program's default instance, the one other forms reach as Dashboard.
        Dim forms = GetType(Dashboard).Assembly.GetType("NesbathayeMali.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        d = CType(forms.GetType().GetProperty("Dashboard").GetValue(forms), Dashboard)
        Edition = "1"
        CallForm("FetchCompanies")
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        d.Dispose()
        SqliteConnection.ClearAllPools()
        For Each f In {"ndata.mdb", "sample.data", "logo.png"}
            File.Delete(Path.Combine(Dir, f))
        Next
        Directory.Delete(Temp, True)
        Directory.Delete(Path.Combine(Dir, "logs"), True)
    End Sub

    Protected Shared Sub MakeDatabase(ByVal file As String)
        IO.File.Delete(file)
        Using c As New SqliteConnection("Data Source=" & file), cmd = c.CreateCommand()
            c.Open()
            cmd.CommandText = IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ndata.sql"))
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Protected Property Edition As String
        Get
            Return CStr(Field("SoftwareVersion").GetValue(d))
        End Get
        Set(value As String)
            Field("SoftwareVersion").SetValue(d, value)
        End Set
    End Property

    Protected Shared Function Field(ByVal name As String) As FieldInfo
        Return GetType(Dashboard).GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
    End Function

    ' Runs one of the form's own methods or handlers, as the control's event would.
    Protected Function CallForm(ByVal name As String, ParamArray args() As Object) As Object
        Return CallOn(d, name, args)
    End Function

    Protected Shared Function CallOn(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim m = target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        If args.Length = 0 AndAlso m.GetParameters().Length = 2 Then args = {Nothing, EventArgs.Empty}
        Return m.Invoke(target, args)
    End Function

    ' Clicks a handler, answering every box it shows; returns their messages.
    Protected Function Click(ByVal handler As String, Optional ByVal result As DialogResult = DialogResult.Yes, Optional ByVal filePath As String = Nothing, Optional ByVal target As Object = Nothing) As List(Of String)
        Using answer As New ModalAnswer(result, filePath)
            CallOn(If(target, d), handler)
            Return answer.Answered
        End Using
    End Function

    Protected Shared Function Query(ByVal sql As String, ParamArray values() As Object) As DataTable
        Using c As New SqliteConnection("Data Source=" & DbPath), cmd = c.CreateCommand()
            c.Open()
            cmd.CommandText = sql
            For Each v In values
                cmd.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Dim t As New DataTable
            t.Load(cmd.ExecuteReader())
            Return t
        End Using
    End Function

    ' Makes the database refuse every op (INSERT, UPDATE or DELETE) on table, as a constraint would;
    ' Allow lifts it.
    Protected Shared Sub Refuse(ByVal op As String, ByVal table As String)
        Query("CREATE TRIGGER refuse BEFORE " & op & " ON " & table & " BEGIN SELECT RAISE(ABORT,'refused'); END")
    End Sub

    Protected Shared Sub Allow()
        Query("DROP TRIGGER refuse")
    End Sub

    ' Company "Alpha" with two periods (made-up figures), then the lists are refilled as after an add.
    Protected Function Seed() As Integer
        Query("INSERT INTO company(name,comments) VALUES(?,?)", "Alpha", "")
        Dim id = CInt(Query("SELECT ID FROM company WHERE name=?", "Alpha").Rows(0)(0))
        For Each p In {New Object() {"1392", 100, 800, 500}, New Object() {"1393", 50, 1000, 1200}}
            Query("INSERT INTO balance_sheet(company_id,financial_period,ca_cash_inventory,pli_income,pli_cost_of,cl_business_accounts_payable,nca_evident_fixed,rsh_fund) VALUES(?,?,?,?,?,300,1000,800)", id, p(0) & NB, p(1), p(2), p(3))
        Next
        CallForm("refresh_Companies")
        Return id
    End Function
End Class
