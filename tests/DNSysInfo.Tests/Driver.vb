''' <summary>
''' The entry point when the process tests run this assembly as a program: it starts the program
''' through its own Sub Main and answers its dialogs as the scenario names.
''' </summary>
Module Driver

    Sub Main(ByVal args() As String)
        Dim started As Func(Of Form1, Boolean) = Function(f) f.NotifyIcon1.Visible
        ' Every scenario except decline accepts the licence first; all handlers are registered
        ' before the program starts below.
        If args(0) <> "decline" Then WhenOpen(Of Eula)(Sub(e) e.Button1.PerformClick())
        Select Case args(0)
            Case "decline"
                WhenOpen(Of Eula)(Sub(e) e.Button2.PerformClick())
            Case "already"
                AnswerMessageBox("OK")
            Case "exit"
                WhenOpen(Of Form1)(Sub(f) f.MenuItem6.PerformClick(), started)
            Case "settings-exit"
                WhenOpen(Of Form1)(Sub(f) f.MenuItem3.PerformClick(), started)
                ' The settings form is left alone until InitializingDN is false, so its button is
                ' pressed only after its settings have loaded.
                WhenOpen(Of Form2)(Sub(s) s.Button2.PerformClick(), Function(s) Not InitializingDN)
            Case "reset", "reset-colors"
                ' Non-default values are saved first, so the reset links have something to put
                ' back.
                SaveSetting("DNSysinfo", "Options", "DNShowPerc1", False)
                SaveSetting("DNSysinfo", "Options", "DNCol5-1", Color.Orange.ToArgb())
                WhenOpen(Of Form1)(Sub(f) f.MenuItem3.PerformClick(), started)
                WhenOpen(Of Form2)(Sub(s)
                                       AnswerMessageBox("Yes")
                                       If args(0) = "reset" Then
                                           CallPrivate(s, "LinkLabel6_LinkClicked", s.LinkLabel6, Click(s.LinkLabel6))
                                       Else
                                           CallPrivate(s, "LinkLabel39_LinkClicked", s.LinkLabel39, Click(s.LinkLabel39))
                                       End If
                                   End Sub, Function(s) Not InitializingDN)
        End Select
        ' The program's own entry point runs last, once every answer above is in place.
        GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing)
    End Sub

End Module
