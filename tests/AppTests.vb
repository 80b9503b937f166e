''' <summary>
''' Runs the real application startup on a worker thread, waits for the splash screen and then
''' Form1, and checks that closing Form1 makes Run return.
''' </summary>
Public Class AppTests
    <Fact>
    Public Sub SplashThenForm1ThenEndsOnClose()
        Dim app As New Global.My.MyApplication()
        Dim runner As New Threading.Thread(Sub() app.Run({}))
        runner.Start()
        Assert.True(Threading.SpinWait.SpinUntil(Function() TypeOf app.SplashScreen Is WinRAP.SplashScreen1, 9000))
        Assert.True(Threading.SpinWait.SpinUntil(Function() app.OpenForms.Count = 1 AndAlso TypeOf app.OpenForms(0) Is WinRAP.Form1, 9000))
        ' WinForms requires Close to run on the form's UI thread, so it is marshalled there with
        ' Invoke.
        app.OpenForms(0).Invoke(New Action(AddressOf app.OpenForms(0).Close))
        Assert.True(runner.Join(9000))
    End Sub
End Class
