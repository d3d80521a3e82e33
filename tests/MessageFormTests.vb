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
    Public Sub AnXReplyToThePowerPollOpensTheMessageToo()
        Raise(Notaus(), "OnClick", EventArgs.Empty)
        Assert.True(WaitFor(Function() MessageForms().Length = 0))
        Find(Form, "SendText").Text = "50"
        CType(Find(Form, "chk_GetPowerState"), CheckBox).Checked = True
        Assert.True(WaitFor(Function() MessageForms().Length > 0))
    End Sub
End Class
