<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal boxes the program's code shows during a test: a WinForms timer, which keeps
''' ticking inside the modal loop, closes every open form that the test did not open itself.
''' </summary>
Public NotInheritable Class ModalAnswer
    Implements IDisposable

    Private ReadOnly timer As New Timer With {.Interval = 200}
    Private ReadOnly known As New List(Of Form)
    Public ReadOnly Answered As New List(Of String)
    Public Property Result As DialogResult = DialogResult.OK
    Public Property FilePath As String

    Public Sub New(Optional ByVal result As DialogResult = DialogResult.OK, Optional ByVal filePath As String = Nothing)
        Me.Result = result
        Me.FilePath = filePath
        For Each f As Form In Application.OpenForms
            known.Add(f)
        Next
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If known.Contains(f) OrElse Not f.Modal Then Continue For
            known.Add(f)
            If f.InvokeRequired Then f.BeginInvoke(New Action(Of Form)(AddressOf Answer), f) Else Answer(f)
        Next
    End Sub

    ' A file dialog gets FilePath typed into its file name box and is accepted; any other box
    ' is recorded by its message (or caption) and closed with Result.
    Private Sub Answer(ByVal f As Form)
        Dim nameBox = AllControls(f).OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
        If FilePath IsNot Nothing AndAlso nameBox IsNot Nothing AndAlso f.AcceptButton IsNot Nothing Then
            nameBox.Text = FilePath
            CType(f.AcceptButton, Button).PerformClick()
            Return
        End If
        Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        SyncLock Answered
            Answered.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
        End SyncLock
        f.DialogResult = Result
        f.Close()
    End Sub

    Private Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ' Waits, keeping the message loop going, until n boxes have been answered.
    Public Function WaitFor(ByVal n As Integer, Optional ByVal seconds As Integer = 20) As List(Of String)
        Dim until = Date.Now.AddSeconds(seconds)
        While Answered.Count < n AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return Answered
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
