' Runs a scripted console screen: on load it makes two random dash-grouped IDs and reads the
' registry root key names, then a chain of eight timers types a startup log into txtIO one step
' per tick. Each timer handler disables itself and enables the next, so Timer1 through Timer8 each
' fire once, in order, and the chain then stops. After that, btnSend echoes typed commands and
' answers two of them with fixed or stored text. The IDs are created only at load, so SelfCheck
' repeats the same values the startup log showed.
Imports Microsoft.Win32.Registry

Public Class frmHackingConsole

    Private Sub txtIO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIO.TextChanged
        ' The text is wiped once its length reaches or passes MaxLength, so the scrolling log starts over
        ' instead of filling the box.
        If txtIO.TextLength >= txtIO.MaxLength Then
            txtIO.Text = ""
        End If
    End Sub

    Private Sub btnMini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMini.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private userportid As String
    Private linkedportid As String
    Private setting1 As String
    Private setting2 As String
    Private setting3 As String
    Private setting4 As String
    Private setting5 As String
    Private setting6 As String
    Private setting7 As String

    Private Sub frmHackingConsole_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtSend.Focus()

        ' Each digit is Int(Rnd() * 9 + 1): Rnd is in [0, 1), so the sum is in [1, 10) and the
        ' digit is 1 to 9, never 0; for example Rnd 0.95 gives 9.55, truncated to 9. The groups
        ' hold 4, 3 and 7 digits, shaped like 4827-153-9612748.
        Me.userportid = Int(Rnd() * 9 + 1) & Int(Rnd() * 9 + 1) _
         & Int(Rnd() * 9 + 1) & Int(Rnd() * 9 + 1) & "-" _
         & Int(Rnd() * 9 + 1) & Int(Rnd() * 9 + 1) _
         & Int(Rnd() * 9 + 1) & "-" & Int(Rnd() * 9 + 1) _
         & Int(Rnd() * 9 + 1) & Int(Rnd() * 9 + 1) _
         & Int(Rnd() * 9 + 1) & Int(Rnd() * 9 + 1) _
         & Int(Rnd() * 9 + 1) & Int(Rnd() * 9 + 1)

        Me.linkedportid = Int(Rnd() * 9 + 1) & Int(Rnd() * 9 + 1) _
        & Int(Rnd() * 9 + 1) & Int(Rnd() * 9 + 1) & "-" _
        & Int(Rnd() * 9 + 1) & Int(Rnd() * 9 + 1) _
        & Int(Rnd() * 9 + 1) & "-" & Int(Rnd() * 9 + 1) _
        & Int(Rnd() * 9 + 1) & Int(Rnd() * 9 + 1) _
        & Int(Rnd() * 9 + 1) & Int(Rnd() * 9 + 1) _
        & Int(Rnd() * 9 + 1) & Int(Rnd() * 9 + 1)

        ' RegistryKey.ToString gives the key's name, such as HKEY_CLASSES_ROOT; only these names
        ' are kept for Timer7 to print, and no values are read.
        Me.setting1 = ClassesRoot.ToString
        Me.setting2 = CurrentConfig.ToString
        Me.setting3 = CurrentUser.ToString
        Me.setting4 = DynData.ToString
        Me.setting5 = LocalMachine.ToString
        Me.setting6 = PerformanceData.ToString
        Me.setting7 = Users.ToString

        ' Starts the timer chain only after the IDs and names are set, since later ticks print
        ' them.
        Me.Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Assigns rather than appends, so whatever txtIO held before is replaced at the start of
        ' the log.
        Me.txtIO.Text = "Preparing Data..." & vbNewLine
        Me.Timer1.Enabled = False
        ' Handing off to the next timer happens at the end of every tick handler; a step that left
        ' its own timer enabled would print its lines again on each interval.
        Me.Timer2.Enabled = True
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Me.txtIO.AppendText(vbNewLine & "Current IP: ***.***.*.***")
        Me.Timer2.Enabled = False
        Me.Timer3.Enabled = True
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Me.txtIO.AppendText(vbNewLine & "User Port Controlled ID: " & Me.userportid)
        Me.Timer3.Enabled = False
        Me.Timer4.Enabled = True
    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Me.txtIO.AppendText(vbNewLine & "User Port Ref ID: LOCAL.TEMP")
        Me.Timer4.Enabled = False
        Me.Timer5.Enabled = True
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        Me.txtIO.AppendText(vbNewLine & "Linked Port Controlled ID: " & Me.linkedportid)
        Me.Timer5.Enabled = False
        Me.Timer6.Enabled = True
    End Sub

    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        Me.txtIO.AppendText(vbNewLine & "Linked Port Ref ID: ALPHA")
        Me.txtIO.AppendText(vbNewLine & "Linked IP: NULL_REF")
        Me.Timer6.Enabled = False
        Me.Timer7.Enabled = True
    End Sub

    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        Me.txtIO.AppendText(vbNewLine & "Checking Config...")
        Me.txtIO.AppendText(vbNewLine & Me.setting1)
        Me.txtIO.AppendText(vbNewLine & Me.setting2)
        Me.txtIO.AppendText(vbNewLine & Me.setting3)
        Me.txtIO.AppendText(vbNewLine & Me.setting4)
        Me.txtIO.AppendText(vbNewLine & Me.setting5)
        Me.txtIO.AppendText(vbNewLine & Me.setting6)
        Me.txtIO.AppendText(vbNewLine & Me.setting7)
        Me.txtIO.AppendText(vbNewLine & "Check Complete")
        Me.Timer7.Enabled = False
        Me.Timer8.Enabled = True
    End Sub

    Private Sub Timer8_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer8.Tick

        Me.txtIO.AppendText(vbNewLine & "Accessing temp data store...")
        Me.txtIO.AppendText(vbNewLine & "Complete")

        Me.txtIO.AppendText(vbNewLine & "Hiding local out...")
        Me.txtIO.AppendText(vbNewLine & "Complete")
        Me.txtIO.AppendText(vbNewLine & vbNewLine & "- System Ready -" & vbNewLine)

        ' Last link of the chain: no timer is enabled here, so the startup log ends and only
        ' btnSend adds text from now on.
        Me.Timer8.Enabled = False
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' Empty input is not echoed, but the commands below are still checked and the box is still
        ' cleared.
        If Not Me.txtSend.Text = "" Then
            Me.txtIO.AppendText(vbNewLine & vbNewLine & Me.txtSend.Text & vbNewLine)
        End If
        ' Commands must match the whole text exactly; input that matches nothing is only echoed.
        If Me.txtSend.Text = "!run.local_port_scan" Or Me.txtSend.Text = "?get.local_ports" Then
            Me.LocalScan()
        End If
        If Me.txtSend.Text = "?get.my_info" Then
            Me.SelfCheck()
        End If
        ' Clearing and refocusing after every send lets the next command be typed at once.
        Me.txtSend.Text = ""
        Me.txtSend.Focus()
    End Sub

    Private Sub LocalScan()
        ' The listed keys are fixed strings, so every scan prints the same lines.
        Me.txtIO.AppendText(vbNewLine & "Scanning For Local Accessible Port Keys...")
        Me.txtIO.AppendText(vbNewLine & "4465436-445917-984")
        Me.txtIO.AppendText(vbNewLine & "8433575-951456-365")
        Me.txtIO.AppendText(vbNewLine & "8521156-657894-876")
        Me.txtIO.AppendText(vbNewLine & "6745891-852354-951")
        Me.txtIO.AppendText(vbNewLine & "4351836-855317-873")
        Me.txtIO.AppendText(vbNewLine & "3215989-798731-361")
        Me.txtIO.AppendText(vbNewLine & "9513575-654852-917")
        Me.txtIO.AppendText(vbNewLine & "3659512687-35412698547-3215G")

    End Sub

    Private Sub SelfCheck()
        ' Repeats the lines printed by Timer2 through Timer6, reusing the IDs stored at load.
        Me.txtIO.AppendText(vbNewLine & "Current IP: ***.***.*.***")
        Me.txtIO.AppendText(vbNewLine & "User Port Controlled ID: " & Me.userportid)
        Me.txtIO.AppendText(vbNewLine & "User Port Ref ID: LOCAL.TEMP")
        Me.txtIO.AppendText(vbNewLine & "Linked Port Controlled ID: " & Me.linkedportid)
        Me.txtIO.AppendText(vbNewLine & "Linked Port Ref ID: ALPHA")
        Me.txtIO.AppendText(vbNewLine & "Linked IP: NULL_REF")
    End Sub
End Class
