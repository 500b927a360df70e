Namespace My
    Partial Friend Class MyApplication
        ' WinForms under Mono ends the program on an exception that no handler takes. Mono still
        ' sends the closed splash late messages, and the ObjectDisposedException they raise is
        ' reported here and the program goes on, as on Windows.
        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            AddHandler System.Windows.Forms.Application.ThreadException, Sub(sender, e) Console.Error.WriteLine(e.Exception.ToString())
            Return MyBase.OnInitialize(commandLineArgs)
        End Function
    End Class
End Namespace
