''' <summary>Companies: add, edit, delete, choose (jobs J11-J14), and the edition rules they rest on.</summary>
Public Class JobsCompanyTests
    Inherits JobBase

    ''' <summary>
    ''' The message compAddbtn_Click shows after a stored add; CompanyChangesGoOnAfterARefusedOne
    ''' also expects it once a refused insert is allowed again.
    ''' </summary>
    Private Const Done As String = "اطلاعات شرکت با موفقیت ثبت شد"
    ''' <summary>
    ''' The box that every edition-guarded action shows when Edition is "3", in place of doing its
    ''' work.
    ''' </summary>
    Private Const Demo As String = "شما در حال استفاده از نسخه ی دمو هستید. این ویژگی در نسخه ی کنونی پشتیبانی نمی گردد"

    <Fact>
    Public Sub AddCompany()
        ' JobBase's constructor starts from an empty company table, so Beta is the only company
        ' and the chosen-company box must show it after the add.
        d.compNametxt.Text = "Beta"
        d.compCommenttxt.Text = "note"
        Assert.Equal({Done}, Click("compAddbtn_Click"))
        Assert.Equal("note", Query("SELECT comments FROM company WHERE name='Beta'").Rows(0)(0))
        Assert.Equal("Beta", d.compselect1.Text)
    End Sub

    <Fact>
    Public Sub AddRefusesEmptyNameSecondCompanyOfEditionTwoAndDemo()
        ' The name box is still empty, so this click stores nothing. Under edition "2" the first
        ' company (One) is stored and the second (Two) is refused.
        Assert.Equal({"فیلد نام نباید خالی باشد"}, Click("compAddbtn_Click"))
        Edition = "2"
        d.compNametxt.Text = "One"
        Assert.Equal({Done}, Click("compAddbtn_Click"))
        d.compNametxt.Text = "Two"
        Assert.StartsWith("نسخه فعلی نرم افزار شما تک شرکته است", Click("compAddbtn_Click").Single())
        Edition = "3"
        Assert.Equal({Demo}, Click("compAddbtn_Click"))
        ' The empty name, the second company under edition "2" and the demo click all store
        ' nothing, so only One is left.
        Assert.Equal(1, Query("SELECT * FROM company").Rows.Count)
    End Sub

    <Fact>
    Public Sub ChooseCompanyOnAnyPageSetsTheCurrentOne()
        Dim alpha = Seed()
        Query("INSERT INTO company(name,comments) VALUES('Beta','b')")
        CallForm("refresh_Companies")
        ' Seed stored Alpha and the insert added Beta; the assertions show index 1 is Beta and
        ' index 0 is Alpha. Choosing in taraznamecomp and then in nesbatjari_comp both set
        ' Company_ID, so every page shares one current company.
        d.taraznamecomp.SelectedIndex = 1
        Assert.Equal(CInt(Query("SELECT ID FROM company WHERE name='Beta'").Rows(0)(0)), d.Company_ID)
        Assert.Equal("b", d.compcommenttxt1.Text)
        d.nesbatjari_comp.SelectedIndex = 0
        Assert.Equal(alpha, d.Company_ID)
    End Sub

    <Fact>
    Public Sub EditCompany()
        Dim id = Seed()
        d.compnametxt1.Text = "Alpha Co"
        Assert.Equal({"اطلاعات شرکت با موفقیت ویرایش شد"}, Click("compEditbtn_Click"))
        Assert.Equal("Alpha Co", Query("SELECT name FROM company WHERE ID=?", id).Rows(0)(0))
        Edition = "3"
        d.compnametxt1.Text = "Other"
        Assert.Equal({Demo}, Click("compEditbtn_Click"))
    End Sub

    <Fact>
    Public Sub CompanyChangesGoOnAfterARefusedOne()
        Seed()
        d.compNametxt.Text = "Beta"
        d.compnametxt1.Text = "Alpha Co"
        ' Each triple is the SQL operation to refuse, the handler that needs it, and that
        ' handler's success message.
        For Each c In {({"INSERT", "compAddbtn_Click", Done}), ({"UPDATE", "compEditbtn_Click", "اطلاعات شرکت با موفقیت ویرایش شد"}), ({"DELETE", "compDelbtn_Click", "اطلاعات با موفقیت حذف شد"})}
            ' The trigger is always named refuse, so Allow must run before the next Refuse, or
            ' CREATE TRIGGER fails because the name already exists.
            Refuse(c(0), "company")
            ' Last() is used because a handler may show other boxes first; delete asks a question,
            ' as DeleteCompany shows.
            Assert.Equal("خطایی رخ داده لطفا دوباره امتحان کنید", Click(c(1)).Last())
            Allow()
            Assert.Equal(c(2), Click(c(1)).Last())
        Next
    End Sub

    <Fact>
    Public Sub DeleteCompany()
        Seed()
        ' Answering No leaves only the question box, so Skip(1) finds nothing, and the company row
        ' stays.
        Assert.Equal(Nothing, Click("compDelbtn_Click", DialogResult.No).Skip(1).FirstOrDefault())
        Assert.Equal(1, Query("SELECT * FROM company").Rows.Count)
        ' The default answer, Yes, confirms the delete.
        Click("compDelbtn_Click")
        Assert.Equal(0, Query("SELECT * FROM company").Rows.Count)
    End Sub
End Class
