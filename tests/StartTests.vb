Public Class StartTests
    ' The program's start makes Form1 with its icon, as My.Application does before showing it.
    <Fact>
    Public Sub StartMakesForm1WithItsIcon()
        Dim appType = GetType(Form1).Assembly.GetType("MD25_Board_Test.My.MyApplication")
        Dim app = Activator.CreateInstance(appType, True)
        appType.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim form = CType(appType.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), Form1)
        Assert.NotNull(form.Icon)
        Assert.Equal("MD25 Board Test", form.Text)
    End Sub
End Class
