''' <summary>
''' Backs up the application's ndata.mdb file in the startup folder by copying it to a user-chosen
''' .mdb path, and restores by copying a chosen .mdb file back over it. For each direction, a picker
''' handler stores the chosen path in a field and shows it in a text box. An action handler then
''' copies using that field. Restore runs only when Dashboard.check_con_Closed returns True, and
''' then calls Dashboard.refresh_Companies.
''' </summary>
Public Class Backupfrm

    ''' <summary>
    ''' Backup destination, set only by the save picker.
    ''' </summary>
    Dim savepath As String
    ''' <summary>
    ''' Restore source, set only by the open picker.
    ''' </summary>
    Dim openpath As String

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_dir_Click(sender As Object, e As EventArgs) Handles btn_dir.Click, lb_address.Click
        Try
            Dim save As New SaveFileDialog
            save.Filter = "Access File Database|*.mdb"
            ' Cancelling leaves the stored path and text box unchanged.
            If save.ShowDialog(Me) = DialogResult.OK Then
                savepath = save.FileName
                txt_address.Text = save.FileName
            End If
        Catch
        End Try

    End Sub
    Private Sub btn_saveasBK_Click(sender As Object, e As EventArgs) Handles btn_saveasBK.Click
        ' Only the text box length is checked; the copy itself uses savepath.
        If Me.txt_address.Text.Length <> 0 Then

            ' True overwrites any existing file at savepath.
            My.Computer.FileSystem.CopyFile(Application.StartupPath & "\ndata.mdb", savepath, True)
            alert.CaptionText = "نرم افزار آنالیز مالی سندل"
            alert.ContentText = "نسخه پشتیبان با موفقیت ذخیره شد"
            alert.Show()
        Else
            MsgBox("لطفا آدرس ذخیره بک آپ را انتخاب نمایید", MsgBoxStyle.Exclamation + vbOKOnly, "هشدار")
        End If
    End Sub

    Private Sub btn_close_restore_Click(sender As Object, e As EventArgs) Handles btn_close_restore.Click
        Me.Close()
    End Sub
    Private Sub btn_address_restore_Click(sender As Object, e As EventArgs) Handles btn_address_restore.Click, lb_address_restore.Click
        Try

            Dim open As New OpenFileDialog
            open.Filter = "Access File Database|*.mdb"
            If open.ShowDialog(Me) = DialogResult.OK Then
                openpath = open.FileName
                txt_address_restore.Text = open.FileName
            End If
        Catch
        End Try
    End Sub
    Private Sub btn_restore_Click(sender As Object, e As EventArgs) Handles btn_restore.Click

        ' If this is not True, the click does nothing and shows no message.
        If Dashboard.check_con_Closed() = True Then
            If Me.txt_address_restore.Text.Length <> 0 Then
                My.Computer.FileSystem.CopyFile(openpath, Application.StartupPath & "\ndata.mdb", True)
                ' Comes after the copy so Dashboard reloads from the restored file.
                Dashboard.refresh_Companies()
                Me.alert.CaptionText = "نرم افزار آنالیز مالی سندل"
                Me.alert.ContentText = "اطلاعات با موفقیت بازیابی شد"
                Me.alert.Show()
            Else
                MsgBox("لطفا آدرس فایل بک آپ را انتخاب نمایید", MsgBoxStyle.Exclamation, "هشدار")
            End If

        End If

    End Sub

End Class
