''' <summary>
''' The registration request form: stores the user's details through Register.SetInfoUserInReg
''' and sends the request to the licence server through Register.RequestReg. It registers
''' nothing itself. Shown by the licence gate (the program ends when it closes) or, with
''' transfer set, from the home page.
''' </summary>
Public Class Signup
    Public transfer As Boolean = False

    Private Sub btn_request_Click(sender As Object, e As EventArgs) Handles btn_request.Click
        ' The edition asked for, as Dashboard reads SoftwareVersion: 1 several companies, 2 one company, 3 demo.
        Dim reg As New Register
        reg.SetInfoUserInReg(txt_name.Text.Trim, txt_phone.Text.Trim, txt_email.Text.Trim, (cmb_version.SelectedIndex + 1).ToString)
        reg.TrackingCode = txt_tracking.Text.Trim
        reg.RequestReg()
    End Sub

    Private Sub Signup_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Not transfer Then
            Application.Exit()
        End If
    End Sub
End Class
