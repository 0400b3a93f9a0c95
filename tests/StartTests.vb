<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub SecondCopyClosesItselfAndFirstStays()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "zero.exe")
        Dim first As Process = Process.Start("mono", """" & exe & """")
        Try
            ' Five seconds lets the first copy start before the second is launched.
            Threading.Thread.Sleep(5000)
            Assert.False(first.HasExited)
            Dim second As Process = Process.Start("mono", """" & exe & """")
            ' The second copy must exit within 30 seconds while the first keeps running.
            Assert.True(second.WaitForExit(30000))
            Assert.False(first.HasExited)
        Finally
            ' Kills the first copy whatever the asserts do.
            first.Kill()
        End Try
    End Sub
End Class
