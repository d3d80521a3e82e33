Public Class MainFormTests

    <Fact>
    Public Sub WithNoBoardTheScanSaysNoConnection()
        Environment.SetEnvironmentVariable("BOARD_PORT", Nothing)
        Dim Form As New CyneDex.Renrotor_Serial_StepByStep
        Form.Show()
        Assert.Equal("No connection/Check Device", Form.Controls("ComPortInfo_lbl").Text)
        Form.Close()
    End Sub
End Class
