''' <summary>
''' Invokes the application's non-public main-form creation method through reflection, then reads
''' its non-public MainForm property and asserts that it holds a Form1.
''' </summary>
Public Class MyApplicationTests
    <Fact>
    Public Sub ProgramStartsWithForm1()
        Dim app As New Global.zenreVex.My.MyApplication
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Assert.IsType(Of Global.zenreVex.Form1)(app.GetType().GetProperty("MainForm", flags).GetValue(app))
    End Sub
End Class
