Imports System.Linq

''' <summary>
''' The main window as the program starts it: its Load runs the licence check, where the test
''' answers the trial dialog as a user does ("Continue Unregistered"), then the start-up. The
''' start-up message about the runner's own command line (no such file) is closed.
''' </summary>
Friend Module ProgramStart

    Function StartMainWindow() As frmMain
        Assert.True(Restrictions.TrialValid() > -31, "the trial has expired")
        SaveSetting("Aurora Web Editor", "Settings", "ShowSplashScreen", "false")
        SaveSetting("Aurora Web Editor", "Settings", "RunTimes", "1")
        Dim Answer As New Timer With {.Interval = 50}
        AddHandler Answer.Tick, Sub()
                                    For Each Open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                        If TypeOf Open Is frmEvaluation Then
                                            CType(Open, frmEvaluation).cmdContinueUnregistered.PerformClick()
                                        ElseIf Open.Modal Then
                                            Open.Close()
                                        End If
                                    Next
                                End Sub
        Answer.Start()
        Dim Main As New frmMain
        Main.Show()
        Answer.Stop()
        Answer.Dispose()
        Return Main
    End Function

    ''' <summary>
    ''' Runs Action while, each time the application goes idle, Reply answers every open window of
    ''' type T, as a user answers it; any other modal window is closed.
    ''' </summary>
    Sub AnswerModal(Of T As Form)(ByVal Reply As Action(Of T), ByVal Action As Action)
        Dim Answer As EventHandler = Sub(s, e)
                                         For Each Open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                             If TypeOf Open Is T Then
                                                 Reply(CType(Open, T))
                                             ElseIf Open.Modal Then
                                                 Open.Close()
                                             End If
                                         Next
                                     End Sub
        AddHandler Application.Idle, Answer
        Try
            Action()
        Finally
            RemoveHandler Application.Idle, Answer
        End Try
    End Sub

End Module
