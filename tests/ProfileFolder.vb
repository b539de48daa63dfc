' A profile folder of its own for a test (profiles\<user> beside the program), made the current user's.
Friend Class ProfileFolder
    Implements IDisposable

    Public ReadOnly User As String = "test-" & Guid.NewGuid().ToString("N")
    Public ReadOnly Folder As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "profiles", User)

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Hydra.ModDeclarations.CurUserName = User
    End Sub

    Public Function FilePath(ByVal name As String) As String
        Return Path.Combine(Folder, name)
    End Function

    ' Runs one of a form's own (private) event handlers, as the control's event would.
    Public Shared Sub Handle(ByVal target As Object, ByVal handler As String, ByVal e As EventArgs)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(target, New Object() {target, e})
    End Sub

    ' Answers the message box that the code opens, from a timer, as the user would; returns how many
    ' were answered.
    Public Shared Function Answer(ByVal button As String, ByVal action As Action) As Integer
        Dim answered As Integer = 0
        Using t As New System.Windows.Forms.Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each box As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().ToList()
                                       For Each b In box.Controls.OfType(Of System.Windows.Forms.Button)().Where(Function(x) x.Text = button)
                                           b.PerformClick()
                                           answered += 1
                                       Next
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return answered
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Folder, True)
    End Sub
End Class
