''' <summary>
''' The switches that turn on the colouring (CellFormatting) of each grid. They persist in
''' My.Settings.cellFormating as fifteen ";"-separated "1"/"0" flags, in the order of
''' Dashboard.UI_GridFormatting_active.
''' </summary>
Public Class settings

    Public Function is_active_cellFormating() As String
        Return My.Settings.cellFormating
    End Function

    Private Sub settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim flags() As String = is_active_cellFormating().Split(";"c)
        For i As Integer = 0 To grid_list.Items.Count - 1
            grid_list.SetItemChecked(i, i < flags.Length AndAlso flags(i) = "1")
        Next
    End Sub

    Private Sub btn_save_Click(sender As Object, e As EventArgs) Handles btn_save.Click
        Dim flags(grid_list.Items.Count - 1) As String
        For i As Integer = 0 To grid_list.Items.Count - 1
            flags(i) = If(grid_list.GetItemChecked(i), "1", "0")
        Next
        My.Settings.cellFormating = String.Join(";", flags)
        My.Settings.Save()
        Dashboard.UI_cellformating_check()
        Me.Close()
    End Sub
End Class
