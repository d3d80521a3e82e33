''' <summary>
''' Checks the message window the main form opens when the board reports its emergency stop, with a
''' fresh form on COM3 for each test. Notaus sends x through the send box and waits for a
''' Message_FRM to open, so each test begins with the board stopped and the message shown.
''' </summary>
Public Class MessageFormTests
    Implements IDisposable

    Private ReadOnly Form As CyneDex.Renrotor_Serial_StepByStep = OpenMainForm("COM3")

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Function MessageForms() As CyneDex.Message_FRM()
        Return Application.OpenForms.OfType(Of CyneDex.Message_FRM).ToArray()
    End Function

    Private Function Notaus() As CyneDex.Message_FRM
        Find(Form, "SendText").Text = "x"
        Click(Form, "Send")
        Assert.True(WaitFor(Function() MessageForms().Length > 0))
        Return MessageForms()(0)
    End Function

    <Fact>
    Public Sub AnXReplyOpensOneMessageWithBothTexts()
        Dim Message As CyneDex.Message_FRM = Notaus()
        Assert.Equal("### NOTAUS ###", Find(Message, "Message1").Text)
        Assert.Equal("NotausReset", Find(Message, "Message2").Text)
        ' A second x while the message is open reuses the same window instead of opening another.
        Assert.Same(Message, Notaus())
        Assert.Single(MessageForms())
    End Sub

    <Fact>
    Public Sub AClickOrAKeyClosesTheMessage()
        Raise(Notaus(), "OnClick", EventArgs.Empty)
        Assert.True(WaitFor(Function() MessageForms().Length = 0))
        Raise(Notaus(), "OnKeyDown", New KeyEventArgs(Keys.Space))
        Assert.True(WaitFor(Function() MessageForms().Length = 0))
    End Sub

    <Fact>
    Public Sub WithTheBoardStoppedAClosedMessageStaysClosedWhileThePowerPollRunsAndNotausResetGetsOK()
        Raise(Notaus(), "OnClick", EventArgs.Empty)
        Assert.True(WaitFor(Function() MessageForms().Length = 0))
        Dim PowerState As CheckBox = CType(Find(Form, "chk_GetPowerState"), CheckBox)
        PowerState.Checked = True
        ' Split gives one more piece than there are matches, so the count grows by one for each
        ' logged stop reply from the poll.
        Dim Logged As Func(Of Integer) = Function() Split(LogText(Form), "### NOTAUS ###").Length
        Dim Before As Integer = Logged()
        ' Three more stop replies show that the poll ran repeatedly without reopening the closed
        ' message.
        Assert.True(WaitFor(Function() Logged() >= Before + 3 OrElse MessageForms().Length > 0))
        Assert.Empty(MessageForms())
        PowerState.Checked = False
        Click(Form, "NotausReset")
        ' A poll that was under way when the box was unticked may still log its reply after reset/.
        Assert.True(WaitFor(Function() Split(LogText(Form), "Send: reset/").Last().Contains("OK " & vbCrLf)))
    End Sub
End Class
