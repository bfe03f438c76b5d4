''' <summary>Connecting, updating the client and the auto-connect countdown (issue 5).</summary>
Public Class ConnectTests

    ''' <summary>
    ''' Existing hosts content that has nothing to do with the login hosts; tests check it survives
    ''' a connect unchanged.
    ''' </summary>
    Private Const OtherLines As String = "127.0.0.1 localhost" & vbLf

    <Fact>
    Public Sub ConnectPointsTheLoginHostsAtTheServerAndStartsTheClient()
        ' One default server at the loopback address, plus a settings row that carries a client
        ' path, gives Connect everything it needs.
        Using form As Form1 = NewForm1(Server("Alpha", isDefault:=True) & Settings(), OtherLines)
            form.Show()

            ' The listener has to be up during the click because the connect checks that the
            ' server's login port answers. No window may open.
            WithLoginServer(Sub() Assert.Empty(Windows(Sub() Click(form.LinkConnect))))

            ' Both login host names are appended after the existing content with a tab and
            ' Environment.NewLine, and the original LF-terminated line is kept as it was.
            Assert.Equal(OtherLines & "127.0.0.1" & vbTab & "l2authd.lineage2.com" & Environment.NewLine &
                         "127.0.0.1" & vbTab & "l2testauthd.lineage2.com" & Environment.NewLine, Hosts(form))
            ' The launched client logs how it resolves the host. Polling gives its process time to
            ' write.
            Assert.True(WaitFor(Function() StandInLog().Contains("l2authd.lineage2.com is 127.0.0.1")), StandInLog())
        End Using
    End Sub

    <Fact>
    Public Sub HostsFileRules()
        ' A commented-out entry for a login host has to be left exactly as it is.
        Dim commented As String = "#192.0.2.1" & vbTab & "l2authd.lineage2.com"
        Dim existing As String = commented & vbLf & "192.0.2.2 l2authd.lineage2.com" & vbLf & OtherLines & "192.0.2.3 l2testauthd.lineage2.com" & vbLf
        ' Connecting through a server with this name removes the active login-host entries and
        ' writes no new ones.
        Using form As Form1 = NewForm1(Server("Alpha", isDefault:=True) & Settings(), existing),
              live As Form1 = NewForm1(Server("- Live Server -", isDefault:=True) & Settings(), existing)
            form.Show()
            live.Show()

            WithLoginServer(Sub()
                                Click(form.LinkConnect)
                                Click(live.LinkConnect)
                            End Sub)

            ' For an ordinary server, each active login-host entry is replaced in place by one
            ' that points at the server, so the line order is kept.
            Assert.Equal({commented, "127.0.0.1" & vbTab & "l2authd.lineage2.com", OtherLines.Trim(), "127.0.0.1" & vbTab & "l2testauthd.lineage2.com"},
                         Hosts(form).Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries))
            Assert.Equal({commented, OtherLines.Trim()}, Hosts(live).Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries))
        End Using
    End Sub

    <Fact>
    Public Sub AServerWhoseLoginPortDoesNotAnswerIsRefused()
        Using form As Form1 = NewForm1(Server("Alpha", isDefault:=True) & Settings(), OtherLines)
            form.Show()

            ' With no listener on the port, the click opens exactly one message box, titled as
            ' shown.
            Assert.Equal({"Server offline"}, Windows(Sub() Click(form.LinkConnect)))

            ' A refused connect leaves the hosts file untouched and starts no client thread.
            Assert.Equal(OtherLines, Hosts(form))
            Assert.Null(Field("_L2ClientThread").GetValue(form))
        End Using

        ' A later address of the host still answers when the first refuses.
        WithLoginServer(Sub() Assert.True([Global].GetHostOnlineStatus({Net.IPAddress.Parse("127.0.0.2"), Net.IPAddress.Loopback}, 2106)))
    End Sub

    <Fact>
    Public Sub UpdateL2NeedsTheUpdaterAndRunsIt()
        Using form As Form1 = NewForm1(Server("Alpha", isDefault:=True) & Settings())
            form.Show()
            ' With no updater path set, the click only shows this message and runs nothing.
            Assert.Equal({"L2 updater not specified"}, Windows(Sub() Click(form.LinkUpdateL2)))
        End Using

        Using form As Form1 = NewForm1(Server("Alpha", isDefault:=True) & Settings(withUpdater:=True))
            form.Show()
            Assert.Empty(Windows(Sub() Click(form.LinkUpdateL2)))
            Assert.True(WaitFor(Function() StandInLog().Contains("L2 updater stand-in: ran")))
        End Using
    End Sub

    <Fact>
    Public Sub TheCountdownConnectsAtZero()
        Using form As Form1 = NewForm1(Server("Alpha", isDefault:=True) & Settings(autoConnect:=True), OtherLines)
            form.Show()
            ' AutoConnect set to true starts Timer1 as soon as the form is shown.
            Assert.True(form.Timer1.Enabled)
            ' Lowering the private countdown to 2 lets it reach zero well within WaitFor's ten
            ' seconds.
            Field("_AutoConnectTicker").SetValue(form, 2)

            WithLoginServer(Sub() Assert.True(WaitFor(Function() Hosts(form).Contains("l2authd"))))

            ' At zero the timer stops, and the status bar keeps the last count it showed.
            Assert.False(form.Timer1.Enabled)
            Assert.Equal("Auto connect in 0 seconds", form.StatusBarMessage.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SelectingAServerStopsTheCountdown()
        Using form As Form1 = NewForm1(Server("Alpha", isDefault:=True) & Server("Beta") & Settings(autoConnect:=True), OtherLines)
            form.Show()
            Assert.True(form.Timer1.Enabled)

            ' Selecting a node from code stops the countdown, just as a user's selection does.
            form.TreeViewServer.SelectedNode = form.TreeViewServer.Nodes(1)

            Assert.False(form.Timer1.Enabled)
        End Using
    End Sub

End Class
