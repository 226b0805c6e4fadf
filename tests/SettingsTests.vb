''' <summary>
''' Checks that both application-scoped connection strings read through My.Settings name their
''' expected database files.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub ApplicationScopedConnectionStringsComeThroughMySettings()
        Assert.Contains("sekisan20.mdb", Global.My.Settings.sekisan)
        Assert.Contains("sekisan_H20.mdb", Global.My.Settings.sekisan_H20CS)
    End Sub

End Class
