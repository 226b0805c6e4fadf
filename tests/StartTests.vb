' My.Application is one per thread, and My.Settings saves at the Shutdown of the one on the thread that
' first reads it, as the program's window thread does: the tests run one at a time, on one thread.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub DataFileConnectionStringSetInMainWindowIsSavedAtExit()
        Dim value = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Guid.NewGuid().ToString() & ".dta"
        Dim onIdle As EventHandler = Nothing
        onIdle = Sub(sender, e)
                     RemoveHandler Application.Idle, onIdle
                     Dim form = Global.My.Application.OpenForms(0)
                     Dim grid = form.Controls.OfType(Of PropertyGrid)().Single()
                     TypeDescriptor.GetProperties(grid.SelectedObject)("sekisan_H20CS_dta").SetValue(grid.SelectedObject, value)
                     form.Close()
                 End Sub
        AddHandler Application.Idle, onIdle

        Global.My.Application.Run(New String() {})

        Global.My.Settings.Reload()
        Assert.Equal(value, Global.My.Settings.sekisan_H20CS_dta)
    End Sub

End Class
