<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub FirstRunShowsTheLicenceThenTheDisplayAndTrayIcon()
        Reset()
        ' EulasAgreed is read before the first start, so the checks below compare against this
        ' count rather than against a fixed number.
        Dim agreed As Integer = EulasAgreed
        Dim f As Form1 = StartDisplay()
        Assert.Equal(agreed + 1, EulasAgreed)
        Assert.True(f.Visible)
        Assert.Equal("True", Setting("UserAcceptEula"))
        Assert.Equal(ProgramVersion, Setting("OldVersion"))
        Finish(f)

        ' Agreed for this version: the next start asks no more; a new version asks again.
        f = StartDisplay()
        Finish(f)
        Assert.Equal(agreed + 1, EulasAgreed)
        ' The test relies on "1.0.0" differing from ProgramVersion, so the next start asks for
        ' agreement again and the count reaches agreed + 2.
        SaveSetting("DNSysinfo", "Options", "OldVersion", "1.0.0")
        f = StartDisplay()
        Finish(f)
        Assert.Equal(agreed + 2, EulasAgreed)
    End Sub

    <Fact>
    Public Sub DecliningTheLicenceEndsTheProgram()
        Dim home As String = IO.Path.Combine(Work, "decline")
        Dim p As Process = Child("decline", home)
        ' WaitForExit(30000) returns False if the child is still running after 30 seconds, which
        ' fails the assertion with this message.
        Assert.True(p.WaitForExit(30000), "the program did not end")
        Assert.Equal("False", ChildSetting(home, "UserAcceptEula"))
    End Sub

    <Fact>
    Public Sub ASecondCopySaysItIsRunningAndEnds()
        Dim home As String = IO.Path.Combine(Work, "twice")
        ' Both children are given the same home path.
        Dim first As Process = Child("none", home)
        Try
            Pump(4)
            Dim second As Process = Child("already", home)
            Assert.True(second.WaitForExit(30000), "the second copy did not end")
            ' The first copy must still be running, so only the second one ended.
            Assert.False(first.HasExited)
        Finally
            ' Finally kills the first child even when an assertion fails, so it does not outlive
            ' the test.
            first.Kill()
        End Try
    End Sub

End Class
