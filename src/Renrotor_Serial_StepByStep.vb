' Drives a serially connected controller from a form, one command at a time. At load it opens the
' first COM port that can be opened. Each command goes through DoFunktion as a lowercase
' "name/value" string, followed by a 500 ms sleep on the form's thread. Replies arrive on the
' serial event thread in SP_DataReceived: it keeps the latest chunk in Answer, parses "ms" status
' chunks into the four Magnet flags, and passes the text to SetText for the log. MagnetTimer and
' PinA1_Timer poll the device through DoFunktion and then paint their indicators from those flags
' and from Answer.
Imports System.Text
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Windows.Forms
Imports System.Drawing.Text
Imports System.Drawing

Public Class Renrotor_Serial_StepByStep
    ''' <summary>
    ''' SetText uses this to queue itself back onto the form's thread when the serial thread calls
    ''' it.
    ''' </summary>
    Delegate Sub SetTextCallback(text As String)

    ''' <summary>
    ''' Holds the most recent raw chunk from ReadExisting and is overwritten by each DataReceived
    ''' event. Wait and btn_Auto_Check clear it, and PinA1_Timer_Tick reads it as a number.
    ''' </summary>
    Dim Answer As String
    Dim ComPort As String
    Dim Connected As Boolean = False
    ''' <summary>
    ''' Collects only the "Send:" lines and the sound-file messages, never replies, and is never
    ''' cleared; btnC empties only the text box.
    ''' </summary>
    Dim Protocoll As String
    ''' <summary>
    ''' These four flags are written on the serial thread and read by MagnetTimer_Tick when it
    ''' paints the status boxes.
    ''' </summary>
    Dim MagnetChecked1 As Boolean
    Dim MagnetChecked2 As Boolean
    Dim MagnetInit1 As Boolean
    Dim MagnetInit2 As Boolean

    Private Sub Renrotor_Serial_StepByStep_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Both timers are stopped first, so no tick sends a poll while the port is closing.
        PinA1_Timer.Enabled = False
        MagnetTimer.Enabled = False
        If SP.IsOpen Then
            SP.Close()
        End If
    End Sub


    Private Sub Renrotor_Serial_StepByStep_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Setting Checked can raise chk_Attend_PinA1_CheckedChanged, which saves the setting
        ' again.
        chk_Attend_PinA1.Checked = My.Settings.Check_PinA1
        My.Settings.Save()
        SP.Close()
        SP.BaudRate = 115200
        SP.DataBits = 8
        SP.Parity = Parity.None
        SP.StopBits = StopBits.One
        SP.Handshake = Handshake.None
        SP.Encoding = System.Text.Encoding.ASCII
        ' CheckCom leaves the port closed. If it finds nothing, SP stays closed with PortName left
        ' at COM25, the last name tried, and that is the port DoFunktion later tries to reopen.
        ComPort = CheckCom()
        If ComPort <> "" Then
            SP.PortName = ComPort.ToUpper
            SP.Open()
        End If
        Me.Show()
    End Sub
    ''' <summary>
    ''' Tries COM1 to COM25 in order and returns the first name that opens, such as "COM3" when COM1
    ''' and COM2 fail. It only checks that the port opens and sends nothing, so any free port counts
    ''' as the device.
    ''' </summary>
    Private Function CheckCom() As String

        Me.Cursor = Cursors.WaitCursor

        If SP.IsOpen Then
            SP.Close()
        End If
        'Suche der Comports
        For i As Integer = 1 To 25
            ' Open throws for a port that does not exist or is in use, and the Catch moves on to
            ' the next number.
            Try
                SP.PortName = "COM" & Trim(i)
                SP.Open()
                If SP.IsOpen Then
                    SP.Close()
                End If
                ComPortInfo_lbl.Text = "Connection OK: COM" & i.ToString.Trim
                ComPortInfo_lbl.BackColor = Color.DimGray
                ComPortInfo_lbl.ForeColor = Color.White
                Connected = True
                Me.Cursor = Cursors.Default
                ' The port was closed just above, so the caller has to open the returned name
                ' itself.
                Return "COM" & i.ToString.Trim
            Catch ex As Exception
                If SP.IsOpen Then
                    SP.Close()
                End If
            End Try
        Next i
        If SP.IsOpen Then
            SP.Close()
        End If
        ComPortInfo_lbl.Text = "No connection/Check Device"
        ComPortInfo_lbl.BackColor = Color.Red
        ComPortInfo_lbl.ForeColor = Color.Yellow
        Connected = False
        Me.Cursor = Cursors.Default
        Return ""
    End Function


    ''' <summary>
    ''' Runs on a worker thread. ReadExisting returns whatever bytes are buffered, so one reply can
    ''' be split over several chunks or merged with another, and the parsing below sees each chunk
    ''' alone.
    ''' </summary>
    Public Sub SP_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles SP.DataReceived
        Dim Reply As String = SP.ReadExisting
        Answer = Reply
        SetText(Reply)

        ' A status chunk is exactly 7 characters: "ms" at positions 0 and 1, one character that is
        ' ignored, then four flags. For example, flag characters 1,1,0,1 set MagnetChecked1,
        ' MagnetChecked2 and MagnetInit2 to True and MagnetInit1 to False.
        If Reply.Length = 7 Then
            If Reply.Substring(0, 2) = "ms" Then
                ' Each flag character is compared with the number 1, so "1" gives True and "0"
                ' gives False.
                If Reply.Substring(3, 1) = 1 Then
                    MagnetChecked1 = True
                Else
                    MagnetChecked1 = False
                End If
                If Reply.Substring(4, 1) = 1 Then
                    MagnetChecked2 = True
                Else
                    MagnetChecked2 = False
                End If
                If Reply.Substring(5, 1) = 1 Then
                    MagnetInit1 = True
                Else
                    MagnetInit1 = False
                End If
                If Reply.Substring(6, 1) = 1 Then
                    MagnetInit2 = True
                Else
                    MagnetInit2 = False
                End If
            End If
        End If
        ' The message is decided on the form's thread. By then a power poll's tick has counted its
        ' own x as 0 in Answer, so only an x in reply to the user's own command opens it.
        If InStr(Reply, "x") > 0 Then
            Me.BeginInvoke(New MethodInvoker(Sub()
                                                 If InStr(Answer, "x") = 0 Then Exit Sub
                                                 Message_FRM.Message1.Text = "### NOTAUS ###"
                                                 Message_FRM.Message2.Text = "NotausReset"
                                                 Message_FRM.Show()
                                             End Sub))
        End If
    End Sub
    ''' <summary>
    ''' Writes the text box raw, with no "/value" formatting and no lowercasing. When the port is
    ''' closed, the box is overwritten first so that the log line reads NOT CONNECTED.
    ''' </summary>
    Private Sub Send_Click(sender As Object, e As EventArgs) Handles Send.Click
        If SP.IsOpen Then SP.Write(SendText.Text) Else SendText.Text = "NOT CONNECTED"
        Comunication.AppendText("Send: " & SendText.Text & vbCrLf)
        Protocoll = Protocoll & "Send: " & SendText.Text & vbCrLf
        SendText.Text = ""
    End Sub

    Private Sub SendText_KeyDown(sender As Object, e As KeyEventArgs) Handles SendText.KeyDown
        ' The KeyEventArgs is handed on as the click's EventArgs.
        If e.KeyCode = Keys.Enter Then Send_Click(sender, e)
    End Sub
    ''' <summary>
    ''' A reply is translated only when the whole chunk is exactly one of these codes. On the
    ''' BeginInvoke re-entry the translated text matches no case, so it is appended unchanged.
    ''' </summary>
    Private Sub SetText(ByVal text As String)
        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        Select Case text
            Case "1"
                text = "OK "
            Case "9"
                text = "Not Active"
            Case "8"
                text = "Request Reset"
            Case "7"
                text = "LOCK "
            Case "x"
                text = "### NOTAUS ###"
            Case Else

        End Select

        If Me.Comunication.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            ' BeginInvoke does not block the serial thread. While the form's thread sleeps in
            ' DoFunktion, the line appears only after that sleep ends.
            Me.BeginInvoke(d, New Object(0) {text})


        Else
            Me.Comunication.AppendText(text & vbCrLf)
        End If
    End Sub

    Private Sub btn_Protocoll_Click(sender As Object, e As EventArgs) Handles btn_Protocoll.Click
        ' Replaces the visible log, replies included, with the stored send history.
        Comunication.Text = Protocoll
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Each command button passes the text box as its value. DoFunktion drops the command
        ' silently if that text is not numeric.
        DoFunktion("StepperSetSpeed", SendText.Text)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        DoFunktion("StepperSetStyle", SendText.Text)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        DoFunktion("StepperSetDegrees", SendText.Text)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        DoFunktion("StepperSetDirection", SendText.Text)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        DoFunktion("StepperDo", SendText.Text)
    End Sub

    Private Sub btnC_Click(sender As Object, e As EventArgs) Handles btnC.Click
        Comunication.Text = ""
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        DoFunktion("MotorSetSpeed", SendText.Text)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        DoFunktion("MotorSetDirection", SendText.Text)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        DoFunktion("ServoSetDegrees", SendText.Text)
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        DoFunktion("PinDo", SendText.Text)
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        DoFunktion("ServoSetSpeed", SendText.Text)
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        DoFunktion("setservoattach", SendText.Text)
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        DoFunktion("MotorSetRamp", SendText.Text)
    End Sub

    ''' <summary>
    ''' Not called in the code shown. Unlike DoFunktion, it also lowercases the value, never tries
    ''' to reopen the port, has no playsound branch and leaves the text box untouched.
    ''' </summary>
    Private Sub DoFunktion_Neu(Funktion As String, Value As String)
        ' Funktion is built before the empty value becomes "0". An empty value therefore still
        ' passes the numeric check, and "name/" is sent with nothing after the slash.
        Funktion = LCase(Funktion & "/" & LCase(Value))
        If Trim(Value) = "" Then Value = "0"

        If InStr(Funktion, "getmagnetstate") > 0 Then
            Funktion += "0"
            If SP.IsOpen Then SP.Write(Funktion)
            Threading.Thread.Sleep(500)
        Else
            If IsNumeric(Value) Then
                If SP.IsOpen Then
                    SP.Write(Funktion)
                Else
                    Funktion = "NOT CONNECTED"
                End If
                Try

                    Comunication.AppendText("Send: " & Funktion & vbCrLf)
                    Protocoll = Protocoll & "Send: " & Funktion & vbCrLf
                    Threading.Thread.Sleep(500)
                Catch
                End Try
            Else
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' The main command path shared by every button and timer. It tries the playsound branch, then
    ''' the unlogged getmagnetstate poll, then the numeric-value commands, which reopen the port if
    ''' needed, log, sleep 500 ms and clear the text box.
    ''' </summary>
    Public Sub DoFunktion(Funktion As String, Value As String)
        ' For example, ("MotorSetSpeed", "200") becomes "motorsetspeed/200", and an empty value
        ' gives "motorsetspeed/".
        Funktion = LCase(Funktion & "/" & Value)
        If Trim(Value) = "" Then Value = "0"

        ' Checked before the numeric test so that a file name can serve as the value.
        ' WaitToComplete blocks the form until the sound has finished.
        If InStr(Funktion, "playsound") > 0 Then
            If File.Exists(Application.StartupPath & "\" & Value.Trim) Then
                My.Computer.Audio.Play(Application.StartupPath & "\" & Value.Trim, AudioPlayMode.WaitToComplete)
                Exit Sub
            Else
                Comunication.AppendText("Soundfile not exist: " & Value & vbCrLf)
                Protocoll = Protocoll & "Soundfile not exist: " & Value & vbCrLf
                Exit Sub
            End If
        End If

        ' The poll gets a trailing 0 and is neither checked nor logged. For example, an empty text
        ' box sends "getmagnetstate/0", and "5" sends "getmagnetstate/50".
        If InStr(Funktion, "getmagnetstate") > 0 Then
            Funktion += "0"
            If SP.IsOpen Then SP.Write(Funktion)
            ' The sleep gives the status reply time to update the Magnet flags before
            ' MagnetTimer_Tick paints them.
            Threading.Thread.Sleep(500)
        Else
            ' A non-numeric value such as "abc" returns here with nothing sent and nothing logged.
            If IsNumeric(Value) Then
                ' If the port cannot be reopened, NOT CONNECTED is logged in place of the command.
                If Not SP.IsOpen Then
                    Try
                        SP.Open()
                    Catch
                    End Try

                End If
                If SP.IsOpen Then SP.Write(Funktion) Else Funktion = "NOT CONNECTED"

                Comunication.AppendText("Send: " & Funktion & vbCrLf)
                Protocoll = Protocoll & "Send: " & Funktion & vbCrLf
                Threading.Thread.Sleep(500)
                ' Clearing the box means the next button press or timer poll sends an empty value
                ' unless text is typed again.
                SendText.Text = ""
            Else
                Exit Sub
            End If
        End If
    End Sub
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        DoFunktion("MotorOffMagnet", SendText.Text)
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        DoFunktion("getversionnumber", SendText.Text)
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        DoFunktion("getmodellname", SendText.Text)
    End Sub

    ''' <summary>
    ''' The text box gives the poll interval in milliseconds, for example "250". Zero or less gives
    ''' 1000, and non-numeric text leaves the current interval unchanged.
    ''' </summary>
    Private Sub chkGetMagnetState_CheckedChanged(sender As Object, e As EventArgs) Handles chkGetMagnetState.CheckedChanged
        If IsNumeric(SendText.Text) Then
            If SendText.Text > 0 Then
                MagnetTimer.Interval = SendText.Text
            Else
                MagnetTimer.Interval = 1000
            End If
        End If
        MagnetTimer.Enabled = chkGetMagnetState.Checked
    End Sub

    ''' <summary>
    ''' Set for the length of a tick, so a tick that starts while another is still running returns
    ''' at once.
    ''' </summary>
    Dim blockmagnet As Boolean
    ''' <summary>
    ''' The reply handler sets the Magnet flags without waiting for the UI thread, so a reply that
    ''' comes in during DoFunktion's sleep is painted by this tick.
    ''' </summary>
    Private Sub MagnetTimer_Tick(sender As Object, e As EventArgs) Handles MagnetTimer.Tick
        If blockmagnet Then Exit Sub
        blockmagnet = True
        DoFunktion("getmagnetstate", SendText.Text)

        ' GreenYellow marks a flag that is set and red one that is clear.
        If MagnetChecked1 Then
            picMagnet1.BackColor = Color.GreenYellow
        Else
            picMagnet1.BackColor = Color.Red
        End If
        If MagnetChecked2 Then
            picMagnet2.BackColor = Color.GreenYellow
        Else
            picMagnet2.BackColor = Color.Red
        End If

        If MagnetInit1 Then
            picMagnetInit1.BackColor = Color.GreenYellow
        Else
            picMagnetInit1.BackColor = Color.Red
        End If
        If MagnetInit2 Then
            picMagnetInit2.BackColor = Color.GreenYellow
        Else
            picMagnetInit2.BackColor = Color.Red
        End If
        blockmagnet = False
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' Sends whatever is in the text box. The two Init boxes send 1 or 2, and the automatic
        ' check sends 3.
        DoFunktion("resetmagnet", SendText.Text)
    End Sub

    Private Sub picMagnetInit2_Click(sender As Object, e As EventArgs) Handles picMagnetInit2.Click
        ' The integer is converted to the text "2" before it is sent.
        SendText.Text = 2
        DoFunktion("resetmagnet", SendText.Text)
    End Sub

    Private Sub picMagnetInit1_Click(sender As Object, e As EventArgs) Handles picMagnetInit1.Click
        SendText.Text = 1
        DoFunktion("resetmagnet", SendText.Text)
    End Sub

    Private Sub Abbrecchen_Click(sender As Object, e As EventArgs) Handles Abbrecchen.Click
        ' Closing raises FormClosing, which stops the timers and closes the port.
        Me.Close()
    End Sub

    Private Sub NotausReset_Click(sender As Object, e As EventArgs) Handles NotausReset.Click
        ' Available for resetting the state that opens the "### NOTAUS ###" message.
        DoFunktion("reset", SendText.Text)
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        DoFunktion("getpowerstate", SendText.Text)
    End Sub

    ''' <summary>
    ''' Cycles the button's caption through 30 → 120 → 255 → 30 and sends the new value as the motor
    ''' speed. The caption is compared as a number.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Do While True
            If Button18.Text = 30 Then
                Button18.Text = 120
                Exit Do
            End If
            If Button18.Text = 120 Then
                Button18.Text = 255
                Exit Do
            End If
            If Button18.Text = 255 Then
                Button18.Text = 30
                Exit Do
            End If
        Loop
        SendText.Text = Button18.Text
        DoFunktion("MotorSetSpeed", SendText.Text)
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        ' Toggles the ramp between 1 and 10; any other caption becomes 1.
        If Button19.Text = "1" Then
            Button19.Text = "10"
        Else
            Button19.Text = "1"
        End If
        SendText.Text = Button19.Text
        DoFunktion("MotorSetRamp", SendText.Text)
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        ' Toggles the direction between 1 and 2.
        If Button20.Text = "1" Then
            Button20.Text = "2"
        Else
            Button20.Text = "1"
        End If

        SendText.Text = Button20.Text
        DoFunktion("MotorSetDirection", SendText.Text)
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        ' Cycles 1 → 2 → 0 → 1.
        Do While True
            If Button21.Text = 1 Then
                Button21.Text = 2
                Exit Do
            End If
            If Button21.Text = 2 Then
                Button21.Text = 0
                Exit Do
            End If
            If Button21.Text = 0 Then
                Button21.Text = 1
                Exit Do
            End If
        Loop
        SendText.Text = Button21.Text
        DoFunktion("MotorOffMagnet", SendText.Text)
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        ' Cycles the servo speed through 0 → 30 → 50 → 0.
        Do While True
            If Button22.Text = 0 Then
                Button22.Text = 30
                Exit Do
            End If
            If Button22.Text = 30 Then
                Button22.Text = 50
                Exit Do
            End If
            If Button22.Text = 50 Then
                Button22.Text = 0
                Exit Do
            End If
        Loop
        SendText.Text = Button22.Text
        DoFunktion("ServoSetSpeed", SendText.Text)
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        ' Cycles the servo angle through 15 → 90 → 160 → 15.
        Do While True
            If Button23.Text = 15 Then
                Button23.Text = 90
                Exit Do
            End If
            If Button23.Text = 90 Then
                Button23.Text = 160
                Exit Do
            End If
            If Button23.Text = 160 Then
                Button23.Text = 15
                Exit Do
            End If
        Loop
        SendText.Text = Button23.Text
        DoFunktion("ServoSetDegrees", SendText.Text)
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        ' Toggles between 1 and 0; any caption other than 1 becomes 1.
        If Button24.Text = 1 Then
            Button24.Text = 0
        Else
            Button24.Text = 1
        End If
        SendText.Text = Button24.Text
        DoFunktion("setservoattach", SendText.Text)
    End Sub

    Private Sub chk_Attend_PinA1_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Attend_PinA1.CheckedChanged
        ' Saved at once, so the choice is restored at the next Load.
        My.Settings.Check_PinA1 = chk_Attend_PinA1.Checked
        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Runs only while chk_GetPowerState is checked, because that checkbox also enables the timer.
    ''' </summary>
    Private Sub PinA1_Timer_Tick(sender As Object, e As EventArgs) Handles PinA1_Timer.Tick

        If chk_GetPowerState.Checked Then
            DoFunktion("getpowerstate", SendText.Text)
            ' Answer is assigned in the reply handler during DoFunktion's sleep, so it already
            ' holds this poll's reply. A reply containing x counts as 0 and shows red; for example
            ' 612 shows green and 480 red.
            If InStr(Answer, "x") Then Answer = 0
            If Not IsNumeric(Answer) Then Answer = 0
            If Answer > 500 Then
                picPinA1.BackColor = Color.Green
            Else
                picPinA1.BackColor = Color.Red
            End If
        End If
    End Sub

    Private Sub chk_GetPowerState_CheckedChanged(sender As Object, e As EventArgs) Handles chk_GetPowerState.CheckedChanged
        ' Same interval rule as the magnet poll, but non-positive values give 500 ms.
        If IsNumeric(SendText.Text) Then
            If SendText.Text > 0 Then
                PinA1_Timer.Interval = SendText.Text
            Else
                PinA1_Timer.Interval = 500
            End If
        End If
        PinA1_Timer.Enabled = chk_GetPowerState.Checked
    End Sub

    ''' <summary>
    ''' Runs a fixed test sequence: magnet reset 3, version, model, then ramp, speed, both
    ''' directions, stop, and servo speed with three angles, then PinDo. Each step pauses in Wait,
    ''' which ends early once a later reply chunk arrives.
    ''' </summary>
    Private Sub btn_Auto_Check_Click(sender As Object, e As EventArgs) Handles btn_Auto_Check.Click
        SendText.Text = 3
        DoFunktion("resetmagnet", SendText.Text)
        Wait(1000)
        Answer = ""
        DoFunktion("getversionnumber", SendText.Text)
        Wait(1000)
        DoFunktion("getmodellname", SendText.Text)
        Wait(1000)

        SendText.Text = 10
        DoFunktion("MotorSetRamp", SendText.Text)
        Wait(5000)
        SendText.Text = 200
        DoFunktion("MotorSetSpeed", SendText.Text)
        Wait(5000)

        SendText.Text = 2
        DoFunktion("MotorSetDirection", SendText.Text) : Wait(5000)
        SendText.Text = 1
        DoFunktion("MotorSetDirection", SendText.Text)
        Wait(5000)
        SendText.Text = 0
        DoFunktion("MotorSetSpeed", SendText.Text)
        Wait(5000)

        SendText.Text = 35
        DoFunktion("ServoSetSpeed", SendText.Text)
        Wait(5000)
        SendText.Text = 15
        DoFunktion("ServoSetDegrees", SendText.Text)
        Wait(5000)
        SendText.Text = 160
        DoFunktion("ServoSetDegrees", SendText.Text)
        Wait(5000)
        SendText.Text = 15
        DoFunktion("ServoSetDegrees", SendText.Text)
        Wait(5000)

        ' The previous call cleared the text box, so this sends "pindo/" with an empty value.
        DoFunktion("PinDo", SendText.Text)
        Wait(5000)

        ' The text box is empty here, so the two CheckedChanged handlers keep their current
        ' intervals and only enable the timers.
        If chk_Attend_PinA1.Checked Then
            chk_GetPowerState.Checked = True
        End If
        chkGetMagnetState.Checked = True
    End Sub
    ''' <summary>
    ''' Waits up to ms milliseconds while keeping the form responsive. A reply that arrived during
    ''' DoFunktion's sleep is cleared at the start, so only a chunk received after that ends the
    ''' wait early.
    ''' </summary>
    Private Sub Wait(ms As Integer)
        Answer = ""
        Dim StartTime As DateTime = DateTime.Now
        Dim VergangeneZeit As Long = DateTime.Now.Subtract(StartTime).TotalMilliseconds
        Do While VergangeneZeit < ms
            VergangeneZeit = DateTime.Now.Subtract(StartTime).TotalMilliseconds
            ' DoEvents lets clicks and timer ticks run during the wait, so other commands can
            ' interleave with the automatic sequence.
            Application.DoEvents()
            If Answer <> "" Then Exit Do
        Loop
    End Sub

    Private Sub btnPlaySound_Click(sender As Object, e As EventArgs) Handles btnPlaySound.Click
        ' The file is looked up in the application's startup folder. If it is missing, a message
        ' is logged instead.
        DoFunktion("playsound", "RF_beenden.wav")
    End Sub

End Class
