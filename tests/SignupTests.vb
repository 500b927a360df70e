''' <summary>The registration request: the details are stored, and the request is refused offline.</summary>
Public Class SignupTests
    <Fact>
    Public Sub RequestStoresDetailsAndIsRefused()
        ' The stored-details file is deleted before and after the test, so whatever Register reads
        ' back comes only from this request.
        Dim info As String = Path.Combine(Application.StartupPath, "x105110102111.dll")
        File.Delete(info)
        Dim sign As New Signup With {.transfer = True}
        Try
            sign.Show()
            sign.txt_name.Text = "Ali Rezaei"
            sign.txt_phone.Text = "09120000000"
            sign.txt_email.Text = "ali@example.com"
            sign.txt_tracking.Text = "T-1"
            sign.cmb_version.SelectedIndex = 1
            Using answer As New ModalAnswer
                ' Clicking request shows exactly one box, which ModalAnswer closes with OK.
                sign.btn_request.PerformClick()
                Assert.Equal(1, answer.Answered.Count)
            End Using
            ' A new Register reads the stored details back, and version index 1 comes back as "2".
            Dim reg As New Register
            Assert.Equal("Ali Rezaei", reg.GetName())
            Assert.Equal("09120000000", reg.GetPhone())
            Assert.Equal("ali@example.com", reg.GetEmail())
            Assert.Equal("2", reg.GetVersion())
        Finally
            sign.Dispose()
            File.Delete(info)
        End Try
    End Sub
End Class
