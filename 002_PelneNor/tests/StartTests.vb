Imports System.Threading

Public Class StartTests
    ' The program's own start: the application framework shows the splash screen, then the log-in window.
    <Fact>
    Public Sub ProgramStartsAtLogin()
        NewDataFolder()
        Dim sawSplash = False, sawLogin = False
        Dim t As New Thread(Sub() Global.PelneNor.My.MyProject.Application.Run(New String() {}))
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Dim until = DateTime.Now.AddSeconds(60)
        Dim login As Form = Nothing
        While login Is Nothing AndAlso DateTime.Now < until
            Dim open = Application.OpenForms.Cast(Of Form).ToList()
            sawSplash = sawSplash OrElse open.Any(Function(f) TypeOf f Is Global.PelneNor.BKSplash)
            login = open.FirstOrDefault(Function(f) TypeOf f Is Global.PelneNor.Login AndAlso f.Visible)
            Thread.Sleep(100)
        End While
        Assert.True(sawSplash)
        Assert.NotNull(login)
        login.Invoke(New MethodInvoker(AddressOf login.Close))
        Assert.True(t.Join(20000))
    End Sub
End Class
