''' <summary>
''' Drives the console form only through its visible controls, as a user would. The constructor
''' shows the form and pumps messages until the boot log ends with the ready line. Each test then
''' calls Send, which fills txtSend, clicks btnSend and returns only the text appended to txtIO.
''' Dispose closes the form after every test.
''' </summary>
Public Class frmHackingConsoleTests
    Implements IDisposable

    Private ReadOnly form As New frmHackingConsole

    ' Each test starts on the form as the program shows it, once its boot sequence has ended.
    Public Sub New()
        Me.form.Show()
        ' If the ready line never appears, Pump gives up after 20 seconds, and the test then runs
        ' against a partial log instead of failing here.
        Pump(Function() Me.form.txtIO.Text.EndsWith("- System Ready -" & vbNewLine))
    End Sub

    ' Runs the form's messages and timers until done holds, for 20 seconds at most.
    Private Sub Pump(ByVal done As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(20)
        ' done is checked before each pass, so a condition that already holds returns without
        ' pumping; the short sleep keeps the loop from spinning between timer ticks.
        Do Until done() OrElse Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Me.form.Dispose()
    End Sub

    ' Sends a line as Enter does, through btnSend; returns what it added to the log.
    Private Function Send(ByVal line As String) As String
        ' The length is taken before the click so that the returned substring holds only this
        ' send's output.
        Dim before As Integer = Me.form.txtIO.TextLength
        Me.form.txtSend.Text = line
        Me.form.btnSend.PerformClick()
        Return Me.form.txtIO.Text.Substring(before)
    End Function

    <Fact>
    Public Sub BootPrintsEachStatusLineOnceInOrder()
        Dim log As String = Me.form.txtIO.Text
        ' The two IDs differ from run to run, so they are read from the log and checked by
        ' pattern: only digits 1 to 9, in groups of 4, 3 and 7. The rest of the log is then
        ' compared exactly.
        Dim ids = Text.RegularExpressions.Regex.Matches(log, "Controlled ID: (\S*)")
        Dim userportid As String = ids(0).Groups(1).Value
        Dim linkedportid As String = ids(1).Groups(1).Value
        Assert.Matches("^[1-9]{4}-[1-9]{3}-[1-9]{7}$", userportid)
        Assert.Matches("^[1-9]{4}-[1-9]{3}-[1-9]{7}$", linkedportid)
        Assert.Equal(String.Join(vbNewLine, "Preparing Data...", "",
            "Current IP: ***.***.*.***", "User Port Controlled ID: " & userportid,
            "User Port Ref ID: LOCAL.TEMP", "Linked Port Controlled ID: " & linkedportid,
            "Linked Port Ref ID: ALPHA", "Linked IP: NULL_REF", "Checking Config...",
            "HKEY_CLASSES_ROOT", "HKEY_CURRENT_CONFIG", "HKEY_CURRENT_USER", "HKEY_DYN_DATA",
            "HKEY_LOCAL_MACHINE", "HKEY_PERFORMANCE_DATA", "HKEY_USERS", "Check Complete",
            "Accessing temp data store...", "Complete", "Hiding local out...", "Complete", "",
            "- System Ready -", ""), log)
    End Sub

    <Fact>
    Public Sub MyInfoPrintsTheBootIds()
        Dim log As String = Me.form.txtIO.Text
        Dim start As Integer = log.IndexOf("Current IP")
        ' status runs from "Current IP" through "Linked IP: NULL_REF", without the newline that
        ' ends it.
        Dim status As String = log.Substring(start, log.IndexOf(vbNewLine & "Checking Config") - start)
        ' Every send first echoes two newlines, the command and two more newlines; only then does
        ' the command's own output follow.
        Assert.Equal(vbNewLine & vbNewLine & "?get.my_info" & vbNewLine & vbNewLine & status, Send("?get.my_info"))
    End Sub

    <Fact>
    Public Sub BothScanCommandsPrintThePortKeys()
        Dim scan As String = Send("!run.local_port_scan")
        Assert.StartsWith(vbNewLine & vbNewLine & "!run.local_port_scan" & vbNewLine & vbNewLine &
            "Scanning For Local Accessible Port Keys..." & vbNewLine & "4465436-445917-984", scan)
        Assert.EndsWith(vbNewLine & "3659512687-35412698547-3215G", scan)
        ' The two scan commands must print exactly the same text, apart from the echoed command.
        Assert.Equal(scan.Replace("!run.local_port_scan", "?get.local_ports"), Send("?get.local_ports"))
    End Sub

    <Fact>
    Public Sub OtherLinesAreOnlyEchoedAndEmptyAddsNothing()
        ' Commands are matched case-sensitively, so the upper-case line gets only its echo and a
        ' single newline; the input box is cleared either way.
        Assert.Equal(vbNewLine & vbNewLine & "?GET.MY_INFO" & vbNewLine, Send("?GET.MY_INFO"))
        Assert.Equal("", Me.form.txtSend.Text)
        Assert.Equal("", Send(""))
    End Sub

    <Fact>
    Public Sub FocusReturnsToTheInputAfterACommand()
        Me.form.btnSend.Focus()
        Send("?get.my_info")
        Assert.True(Me.form.txtSend.Focused)
    End Sub

    <Fact>
    Public Sub LogPastMaxLengthIsWipedAndStartsOver()
        ' Appending MaxLength characters to a log that is not empty pushes it past the limit, and
        ' the form wipes the log.
        Me.form.txtIO.AppendText(New String("x"c, Me.form.txtIO.MaxLength))
        Assert.Equal("", Me.form.txtIO.Text)
        Send("x")
        Assert.Equal(vbNewLine & vbNewLine & "x" & vbNewLine, Me.form.txtIO.Text)
    End Sub

    <Fact>
    Public Sub MinimiseAndExitButtons()
        Me.form.btnMini.PerformClick()
        ' The window state can change only after queued messages are handled, so pump until it
        ' reports Minimized.
        Pump(Function() Me.form.WindowState = FormWindowState.Minimized)
        Assert.Equal(FormWindowState.Minimized, Me.form.WindowState)
        Me.form.btnExit.PerformClick()
        Assert.True(Me.form.IsDisposed)
    End Sub
End Class
