''' <summary>
''' Checks the main form end to end against the Board class answering on COM3, through the
''' FormDriver helpers. xUnit builds a new instance for each test, so the field initializers open a
''' fresh form, with its own port and board state, before every test, and Dispose closes every open
''' form afterwards. Replies arrive on a thread-pool thread, so checks on replies wait through Sent
''' or WaitFor. Checks on what was sent can run at once, because Board.Answer changes its state
''' inside Write.
''' </summary>
Public Class MainFormTests
    Implements IDisposable

    Private ReadOnly Form As CyneDex.Renrotor_Serial_StepByStep = OpenMainForm("COM3")
    Private ReadOnly Box As Control = Find(Form, "SendText")

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' True once the log ends with the command line and then the translated reply, each ending in
    ''' CRLF; WaitFor gives up after five seconds, so a missing reply fails the assert instead of
    ''' hanging.
    ''' </summary>
    Private Function Sent(Command As String, Reply As String) As Boolean
        Return WaitFor(Function() LogText(Form).EndsWith("Send: " & Command & vbCrLf & Reply & vbCrLf))
    End Function

    <Fact>
    Public Sub WithNoBoardTheScanSaysNoConnectionAndSendSaysNotConnected()
        ' Clearing BOARD_PORT makes every Open throw, so this second form finds no port; the
        ' field's form had already opened COM3 before this.
        Dim Other As CyneDex.Renrotor_Serial_StepByStep = OpenMainForm(Nothing)
        Assert.Equal("No connection/Check Device", Find(Other, "ComPortInfo_lbl").Text)
        Find(Other, "SendText").Text = "steppersetspeed/5"
        Click(Other, "Send")
        Assert.Equal("Send: NOT CONNECTED" & vbCrLf, LogText(Other))
    End Sub

    <Fact>
    Public Sub TheScanFindsTheBoardOnItsPort()
        Assert.Equal("Connection OK: COM3", Find(Form, "ComPortInfo_lbl").Text)
    End Sub

    <Fact>
    Public Sub SendAndEnterWriteTheBoxAndLogTheTranslatedReply()
        Box.Text = "steppersetspeed/5"
        Click(Form, "Send")
        Assert.True(Sent("steppersetspeed/5", "OK "))
        Assert.Equal("", Box.Text)

        ' The board answers x by setting its stop flag, logged as ### NOTAUS ###, and from then on
        ' answers 7 to ordinary commands, so pindo/1 below is logged as LOCK.
        Box.Text = "x"
        Raise(Box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.True(Sent("x", "### NOTAUS ###"))

        Box.Text = "pindo/1"
        Click(Form, "Send")
        Assert.True(Sent("pindo/1", "LOCK "))
    End Sub

    <Fact>
    Public Sub ProtocollShowsTheSentCommandsAndCClearsOnlyTheView()
        Box.Text = "5"
        Click(Form, "Button1")
        Assert.True(Sent("steppersetspeed/5", "OK "))
        ' btnC empties only the view; the protocol still holds the sent command, without its reply
        ' line.
        Click(Form, "btnC")
        Assert.Equal("", LogText(Form))
        Click(Form, "btn_Protocoll")
        Assert.Equal("Send: steppersetspeed/5" & vbCrLf, LogText(Form))
    End Sub

    <Theory>
    <InlineData("Button3", "steppersetdegrees/90", "OK ")>
    <InlineData("Button6", "motorsetspeed/90", "OK ")>
    <InlineData("Button9", "servosetdegrees/90", "OK ")>
    <InlineData("Button11", "pindo/90", "OK ")>
    <InlineData("Button13", "getversionnumber/90", "Version 1.0")>
    Public Sub EachGroupSendsItsCommandWithTheBoxValue(Button As String, Command As String, Reply As String)
        ' Each group appends the box value after a slash, even getversionnumber, whose reply is
        ' logged as the board gave it.
        Box.Text = "90"
        Click(Form, Button)
        Assert.True(Sent(Command, Reply))
        Assert.Equal("", Box.Text)
    End Sub

    <Fact>
    Public Sub AValueThatIsNotANumberSendsNothing()
        Box.Text = "abc"
        Click(Form, "Button3")
        ' An empty protocol shows that nothing was recorded as sent, not just that the view was
        ' empty.
        Click(Form, "btn_Protocoll")
        Assert.Equal("", LogText(Form))
    End Sub

    <Fact>
    Public Sub TheQuickButtonsCycleTheirValuesAndSendThem()
        ' Each click moves Button18 to its next value and sends that value, so the caption and the
        ' sent speed match at every step.
        For Each Speed As String In {"30", "120", "255"}
            Click(Form, "Button18")
            Assert.Equal(Speed, Find(Form, "Button18").Text)
            Assert.True(Sent("motorsetspeed/" & Speed, "OK "))
        Next
        Click(Form, "Button23")
        Assert.True(Sent("servosetdegrees/90", "OK "))
    End Sub

    <Fact>
    Public Sub ResetMagnetAndTheInitBoxesSendResetMagnet()
        Box.Text = "3"
        Click(Form, "Button15")
        Assert.True(Sent("resetmagnet/3", "OK "))
        Raise(Find(Form, "picMagnetInit1"), "OnClick", EventArgs.Empty)
        Assert.True(Sent("resetmagnet/1", "OK "))
        Raise(Find(Form, "picMagnetInit2"), "OnClick", EventArgs.Empty)
        Assert.True(Sent("resetmagnet/2", "OK "))
    End Sub

    <Fact>
    Public Sub TheMagnetPollColoursTheBoxesFromTheBoardsFlags()
        ' resetmagnet/1 leaves only flag bit 1 set, so the poll's reply is ms:1010: boxes 1 turn
        ' GreenYellow and boxes 2 Red.
        Raise(Find(Form, "picMagnetInit1"), "OnClick", EventArgs.Empty)
        Box.Text = "50"
        CType(Find(Form, "chkGetMagnetState"), CheckBox).Checked = True
        Assert.True(WaitFor(Function() Find(Form, "picMagnet1").BackColor = Color.GreenYellow))
        Assert.Equal(Color.Red, Find(Form, "picMagnet2").BackColor)
        Assert.Equal(Color.GreenYellow, Find(Form, "picMagnetInit1").BackColor)
        Assert.Equal(Color.Red, Find(Form, "picMagnetInit2").BackColor)
    End Sub

    <Fact>
    Public Sub ThePowerPollTurnsPinA1GreenOn612AndRedOnX()
        Box.Text = "50"
        CType(Find(Form, "chk_GetPowerState"), CheckBox).Checked = True
        Assert.True(WaitFor(Function() Find(Form, "picPinA1").BackColor = Color.Green))
        Box.Text = "x"
        Click(Form, "Send")
        Assert.True(WaitFor(Function() Find(Form, "picPinA1").BackColor = Color.Red))
    End Sub

    <Fact>
    Public Sub AutoCheckRunsItsSequenceAndTurnsThePollsOn()
        ' The whole sequence is written during the click, so the protocol is complete without
        ' waiting for replies.
        Click(Form, "btn_Auto_Check")
        Click(Form, "btn_Protocoll")
        Dim Commands As String() = {"resetmagnet/3", "getversionnumber/", "getmodellname/", "motorsetramp/10",
            "motorsetspeed/200", "motorsetdirection/2", "motorsetdirection/1", "motorsetspeed/0", "servosetspeed/35",
            "servosetdegrees/15", "servosetdegrees/160", "servosetdegrees/15", "pindo/"}
        Assert.Equal(String.Concat(Commands.Select(Function(c) "Send: " & c & vbCrLf)), LogText(Form))
        Assert.True(CType(Find(Form, "chkGetMagnetState"), CheckBox).Checked)
        Assert.Equal(CType(Find(Form, "chk_Attend_PinA1"), CheckBox).Checked, CType(Find(Form, "chk_GetPowerState"), CheckBox).Checked)
    End Sub

    <Fact>
    Public Sub PlaySoundPlaysTheFileBesideTheProgramAndSaysWhenItIsMissing()
        Dim Sound As String = IO.Path.Combine(Application.StartupPath, "RF_beenden.wav")
        Click(Form, "btnPlaySound")
        Assert.Equal("", LogText(Form))
        ' Moving the file back in Finally keeps it in place for later tests even if the click
        ' throws.
        IO.File.Move(Sound, Sound & ".away")
        Try
            Click(Form, "btnPlaySound")
        Finally
            IO.File.Move(Sound & ".away", Sound)
        End Try
        Assert.Equal("Soundfile not exist: RF_beenden.wav" & vbCrLf, LogText(Form))
    End Sub

    <Fact>
    Public Sub CheckPinA1IsSavedAndReadBackWhenTheFormLoadsAgain()
        Dim Saved As Boolean = CType(Find(Form, "chk_Attend_PinA1"), CheckBox).Checked
        CType(Find(Form, "chk_Attend_PinA1"), CheckBox).Checked = Not Saved
        Form.Close()
        ' The flipped value is read back by a new form, so it outlives the first; the restored
        ' value is left for CloseAll to close with this second form.
        Dim Again As CyneDex.Renrotor_Serial_StepByStep = OpenMainForm("COM3")
        Dim Box As CheckBox = Find(Again, "chk_Attend_PinA1")
        Assert.Equal(Not Saved, Box.Checked)
        Box.Checked = Saved
    End Sub

    <Fact>
    Public Sub AbbrecchenClosesTheFormStopsBothTimersAndClosesThePort()
        Box.Text = "50"
        CType(Find(Form, "chk_GetPowerState"), CheckBox).Checked = True
        CType(Find(Form, "chkGetMagnetState"), CheckBox).Checked = True
        Assert.True(WaitFor(Function() Find(Form, "picPinA1").BackColor = Color.Green))
        Dim Running As Boolean() = Nothing
        ' Member returns Object, so Enabled and IsOpen are read late-bound, at the moment the form
        ' closes.
        AddHandler Form.FormClosed, Sub() Running = {Member(Form, "PinA1_Timer").Enabled, Member(Form, "MagnetTimer").Enabled, Member(Form, "SP").IsOpen}
        Click(Form, "Abbrecchen")
        Assert.True(Form.IsDisposed)
        Assert.Equal({False, False, False}, Running)
    End Sub
End Class
