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

    Public Sub New(Optional ByVal result As DialogResult = DialogResult.OK)
        Me.Result = result
        For Each f As Form In Application.OpenForms
            known.Add(f)
        Next
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not known.Contains(f) AndAlso f.Modal Then
                Answered.Add(f.Text)
                f.DialogResult = Result
                f.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
