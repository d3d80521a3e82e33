<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Renrotor_Serial_StepByStep
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ComPortInfo_lbl = New System.Windows.Forms.Label()
        Me.SP = New System.IO.Ports.SerialPort(Me.components)
        Me.SendText = New System.Windows.Forms.TextBox()
        Me.Send = New System.Windows.Forms.Button()
        Me.Comunication = New System.Windows.Forms.TextBox()
        Me.btn_Protocoll = New System.Windows.Forms.Button()
        Me.grpStepper = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnC = New System.Windows.Forms.Button()
        Me.grpDCMotor = New System.Windows.Forms.GroupBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.grpServo = New System.Windows.Forms.GroupBox()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.grpPin = New System.Windows.Forms.GroupBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.NotausReset = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.picPinA1 = New System.Windows.Forms.PictureBox()
        Me.picMagnetInit2 = New System.Windows.Forms.PictureBox()
        Me.picMagnetInit1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picMagnet2 = New System.Windows.Forms.PictureBox()
        Me.picMagnet1 = New System.Windows.Forms.PictureBox()
        Me.MagnetTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chk_GetPowerState = New System.Windows.Forms.CheckBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.chkGetMagnetState = New System.Windows.Forms.CheckBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Abbrecchen = New System.Windows.Forms.Button()
        Me.lbl_Value = New System.Windows.Forms.Label()
        Me.chk_Attend_PinA1 = New System.Windows.Forms.CheckBox()
        Me.PinA1_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.btn_Auto_Check = New System.Windows.Forms.Button()
        Me.btnPlaySound = New System.Windows.Forms.Button()
        Me.grpStepper.SuspendLayout()
        Me.grpDCMotor.SuspendLayout()
        Me.grpServo.SuspendLayout()
        Me.grpPin.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picPinA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMagnetInit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMagnetInit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMagnet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMagnet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComPortInfo_lbl
        '
        Me.ComPortInfo_lbl.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComPortInfo_lbl.ForeColor = System.Drawing.Color.Yellow
        Me.ComPortInfo_lbl.Location = New System.Drawing.Point(18, 14)
        Me.ComPortInfo_lbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ComPortInfo_lbl.Name = "ComPortInfo_lbl"
        Me.ComPortInfo_lbl.Size = New System.Drawing.Size(462, 35)
        Me.ComPortInfo_lbl.TabIndex = 3
        Me.ComPortInfo_lbl.Text = "ComPortInfo"
        Me.ComPortInfo_lbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SP
        '
        '
        'SendText
        '
        Me.SendText.Location = New System.Drawing.Point(310, 54)
        Me.SendText.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SendText.Name = "SendText"
        Me.SendText.Size = New System.Drawing.Size(78, 26)
        Me.SendText.TabIndex = 5
        '
        'Send
        '
        Me.Send.Location = New System.Drawing.Point(399, 55)
        Me.Send.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Send.Name = "Send"
        Me.Send.Size = New System.Drawing.Size(69, 35)
        Me.Send.TabIndex = 6
        Me.Send.Text = "Send"
        Me.Send.UseVisualStyleBackColor = True
        '
        'Comunication
        '
        Me.Comunication.Location = New System.Drawing.Point(62, 152)
        Me.Comunication.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Comunication.Multiline = True
        Me.Comunication.Name = "Comunication"
        Me.Comunication.Size = New System.Drawing.Size(404, 267)
        Me.Comunication.TabIndex = 7
        '
        'btn_Protocoll
        '
        Me.btn_Protocoll.Location = New System.Drawing.Point(356, 108)
        Me.btn_Protocoll.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_Protocoll.Name = "btn_Protocoll"
        Me.btn_Protocoll.Size = New System.Drawing.Size(112, 35)
        Me.btn_Protocoll.TabIndex = 10
        Me.btn_Protocoll.Text = "Protocoll"
        Me.btn_Protocoll.UseVisualStyleBackColor = True
        '
        'grpStepper
        '
        Me.grpStepper.Controls.Add(Me.Button5)
        Me.grpStepper.Controls.Add(Me.Button4)
        Me.grpStepper.Controls.Add(Me.Button3)
        Me.grpStepper.Controls.Add(Me.Button2)
        Me.grpStepper.Controls.Add(Me.Button1)
        Me.grpStepper.Location = New System.Drawing.Point(506, 60)
        Me.grpStepper.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpStepper.Name = "grpStepper"
        Me.grpStepper.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpStepper.Size = New System.Drawing.Size(177, 269)
        Me.grpStepper.TabIndex = 11
        Me.grpStepper.TabStop = False
        Me.grpStepper.Text = "Stepper-Motor"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(9, 208)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(153, 35)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Do"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(9, 163)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(153, 35)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Set Direction"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(9, 118)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(153, 35)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Set Degrees"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(9, 74)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(153, 35)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Set Style"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(9, 29)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(153, 35)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Set Speed"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnC
        '
        Me.btnC.Location = New System.Drawing.Point(308, 103)
        Me.btnC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnC.Name = "btnC"
        Me.btnC.Size = New System.Drawing.Size(34, 40)
        Me.btnC.TabIndex = 12
        Me.btnC.Text = "C"
        Me.btnC.UseVisualStyleBackColor = True
        '
        'grpDCMotor
        '
        Me.grpDCMotor.Controls.Add(Me.Button21)
        Me.grpDCMotor.Controls.Add(Me.Button20)
        Me.grpDCMotor.Controls.Add(Me.Button19)
        Me.grpDCMotor.Controls.Add(Me.Button18)
        Me.grpDCMotor.Controls.Add(Me.Button10)
        Me.grpDCMotor.Controls.Add(Me.Button12)
        Me.grpDCMotor.Controls.Add(Me.Button7)
        Me.grpDCMotor.Controls.Add(Me.Button6)
        Me.grpDCMotor.Location = New System.Drawing.Point(720, 62)
        Me.grpDCMotor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpDCMotor.Name = "grpDCMotor"
        Me.grpDCMotor.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpDCMotor.Size = New System.Drawing.Size(318, 212)
        Me.grpDCMotor.TabIndex = 13
        Me.grpDCMotor.TabStop = False
        Me.grpDCMotor.Text = "DC-Motor"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(0, 162)
        Me.Button21.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(84, 35)
        Me.Button21.TabIndex = 10
        Me.Button21.Text = "0"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(0, 117)
        Me.Button20.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(84, 35)
        Me.Button20.TabIndex = 9
        Me.Button20.Text = "1"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(0, 72)
        Me.Button19.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(84, 35)
        Me.Button19.TabIndex = 8
        Me.Button19.Text = "10"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(0, 29)
        Me.Button18.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(84, 35)
        Me.Button18.TabIndex = 7
        Me.Button18.Text = "255"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(81, 160)
        Me.Button10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(232, 35)
        Me.Button10.TabIndex = 6
        Me.Button10.Text = "Set Motor Off Magnet (0-1-2-3)"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(78, 71)
        Me.Button12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(232, 35)
        Me.Button12.TabIndex = 5
        Me.Button12.Text = "Set Ramp (1-100)"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(78, 115)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(232, 35)
        Me.Button7.TabIndex = 4
        Me.Button7.Text = "Set Direction (1-2-3)"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(78, 28)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(232, 35)
        Me.Button6.TabIndex = 1
        Me.Button6.Text = "Set Speed (0-255)"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'grpServo
        '
        Me.grpServo.Controls.Add(Me.Button24)
        Me.grpServo.Controls.Add(Me.Button23)
        Me.grpServo.Controls.Add(Me.Button22)
        Me.grpServo.Controls.Add(Me.Button16)
        Me.grpServo.Controls.Add(Me.Button8)
        Me.grpServo.Controls.Add(Me.Button9)
        Me.grpServo.Location = New System.Drawing.Point(795, 283)
        Me.grpServo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpServo.Name = "grpServo"
        Me.grpServo.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpServo.Size = New System.Drawing.Size(272, 160)
        Me.grpServo.TabIndex = 14
        Me.grpServo.TabStop = False
        Me.grpServo.Text = "Servo"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(0, 114)
        Me.Button24.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(84, 35)
        Me.Button24.TabIndex = 10
        Me.Button24.Text = "0"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(0, 69)
        Me.Button23.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(84, 35)
        Me.Button23.TabIndex = 9
        Me.Button23.Text = "15"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(0, 29)
        Me.Button22.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(84, 35)
        Me.Button22.TabIndex = 8
        Me.Button22.Text = "0"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(76, 115)
        Me.Button16.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(186, 35)
        Me.Button16.TabIndex = 5
        Me.Button16.Text = "Set Attach (0-1)"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(76, 29)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(186, 35)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "Set Speed (0-200)"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(76, 74)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(186, 35)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "Set Degrees (15-75)"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'grpPin
        '
        Me.grpPin.Controls.Add(Me.Button17)
        Me.grpPin.Controls.Add(Me.NotausReset)
        Me.grpPin.Controls.Add(Me.Button11)
        Me.grpPin.Location = New System.Drawing.Point(795, 452)
        Me.grpPin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpPin.Name = "grpPin"
        Me.grpPin.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpPin.Size = New System.Drawing.Size(243, 142)
        Me.grpPin.TabIndex = 15
        Me.grpPin.TabStop = False
        Me.grpPin.Text = "PIN"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(9, 98)
        Me.Button17.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(214, 34)
        Me.Button17.TabIndex = 8
        Me.Button17.Text = "GetPowerState (12V)"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'NotausReset
        '
        Me.NotausReset.Location = New System.Drawing.Point(9, 63)
        Me.NotausReset.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NotausReset.Name = "NotausReset"
        Me.NotausReset.Size = New System.Drawing.Size(214, 34)
        Me.NotausReset.TabIndex = 7
        Me.NotausReset.Text = "NotausReset"
        Me.NotausReset.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(9, 25)
        Me.Button11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(214, 35)
        Me.Button11.TabIndex = 6
        Me.Button11.Text = "Do"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.picPinA1)
        Me.GroupBox1.Controls.Add(Me.picMagnetInit2)
        Me.GroupBox1.Controls.Add(Me.picMagnetInit1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.picMagnet2)
        Me.GroupBox1.Controls.Add(Me.picMagnet1)
        Me.GroupBox1.Location = New System.Drawing.Point(62, 431)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(406, 163)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        '
        'picPinA1
        '
        Me.picPinA1.Location = New System.Drawing.Point(14, 129)
        Me.picPinA1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picPinA1.Name = "picPinA1"
        Me.picPinA1.Size = New System.Drawing.Size(384, 25)
        Me.picPinA1.TabIndex = 20
        Me.picPinA1.TabStop = False
        '
        'picMagnetInit2
        '
        Me.picMagnetInit2.BackColor = System.Drawing.Color.White
        Me.picMagnetInit2.Location = New System.Drawing.Point(219, 83)
        Me.picMagnetInit2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picMagnetInit2.Name = "picMagnetInit2"
        Me.picMagnetInit2.Size = New System.Drawing.Size(178, 37)
        Me.picMagnetInit2.TabIndex = 5
        Me.picMagnetInit2.TabStop = False
        '
        'picMagnetInit1
        '
        Me.picMagnetInit1.BackColor = System.Drawing.Color.White
        Me.picMagnetInit1.Location = New System.Drawing.Point(9, 83)
        Me.picMagnetInit1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picMagnetInit1.Name = "picMagnetInit1"
        Me.picMagnetInit1.Size = New System.Drawing.Size(178, 37)
        Me.picMagnetInit1.TabIndex = 4
        Me.picMagnetInit1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(214, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Magnet 2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 12)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Magnet 1"
        '
        'picMagnet2
        '
        Me.picMagnet2.BackColor = System.Drawing.Color.White
        Me.picMagnet2.Location = New System.Drawing.Point(219, 37)
        Me.picMagnet2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picMagnet2.Name = "picMagnet2"
        Me.picMagnet2.Size = New System.Drawing.Size(178, 37)
        Me.picMagnet2.TabIndex = 1
        Me.picMagnet2.TabStop = False
        '
        'picMagnet1
        '
        Me.picMagnet1.BackColor = System.Drawing.Color.White
        Me.picMagnet1.Location = New System.Drawing.Point(9, 37)
        Me.picMagnet1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picMagnet1.Name = "picMagnet1"
        Me.picMagnet1.Size = New System.Drawing.Size(178, 37)
        Me.picMagnet1.TabIndex = 0
        Me.picMagnet1.TabStop = False
        '
        'MagnetTimer
        '
        Me.MagnetTimer.Interval = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chk_GetPowerState)
        Me.GroupBox2.Controls.Add(Me.Button15)
        Me.GroupBox2.Controls.Add(Me.chkGetMagnetState)
        Me.GroupBox2.Controls.Add(Me.Button14)
        Me.GroupBox2.Controls.Add(Me.Button13)
        Me.GroupBox2.Location = New System.Drawing.Point(510, 352)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(261, 242)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sonstiges"
        '
        'chk_GetPowerState
        '
        Me.chk_GetPowerState.Location = New System.Drawing.Point(4, 123)
        Me.chk_GetPowerState.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chk_GetPowerState.Name = "chk_GetPowerState"
        Me.chk_GetPowerState.Size = New System.Drawing.Size(248, 37)
        Me.chk_GetPowerState.TabIndex = 20
        Me.chk_GetPowerState.Text = "GetPowerState"
        Me.chk_GetPowerState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_GetPowerState.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(4, 197)
        Me.Button15.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(243, 35)
        Me.Button15.TabIndex = 19
        Me.Button15.Text = "ResetMagnet (0-1-2-3)"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'chkGetMagnetState
        '
        Me.chkGetMagnetState.Location = New System.Drawing.Point(4, 155)
        Me.chkGetMagnetState.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkGetMagnetState.Name = "chkGetMagnetState"
        Me.chkGetMagnetState.Size = New System.Drawing.Size(248, 37)
        Me.chkGetMagnetState.TabIndex = 18
        Me.chkGetMagnetState.Text = "GetMagnetState"
        Me.chkGetMagnetState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkGetMagnetState.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(9, 71)
        Me.Button14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(243, 35)
        Me.Button14.TabIndex = 6
        Me.Button14.Text = "GetModellName"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(9, 29)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(243, 35)
        Me.Button13.TabIndex = 5
        Me.Button13.Text = "GetVersionNumber"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Abbrecchen
        '
        Me.Abbrecchen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Abbrecchen.ForeColor = System.Drawing.Color.White
        Me.Abbrecchen.Image = My.Resources.Resources.Abbrechen32
        Me.Abbrecchen.Location = New System.Drawing.Point(930, 588)
        Me.Abbrecchen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Abbrecchen.Name = "Abbrecchen"
        Me.Abbrecchen.Size = New System.Drawing.Size(108, 71)
        Me.Abbrecchen.TabIndex = 18
        Me.Abbrecchen.TabStop = False
        '
        'lbl_Value
        '
        Me.lbl_Value.AutoSize = True
        Me.lbl_Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Value.Location = New System.Drawing.Point(226, 51)
        Me.lbl_Value.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Value.Name = "lbl_Value"
        Me.lbl_Value.Size = New System.Drawing.Size(74, 29)
        Me.lbl_Value.TabIndex = 19
        Me.lbl_Value.Text = "Value"
        '
        'chk_Attend_PinA1
        '
        Me.chk_Attend_PinA1.AutoSize = True
        Me.chk_Attend_PinA1.Location = New System.Drawing.Point(62, 603)
        Me.chk_Attend_PinA1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chk_Attend_PinA1.Name = "chk_Attend_PinA1"
        Me.chk_Attend_PinA1.Size = New System.Drawing.Size(309, 24)
        Me.chk_Attend_PinA1.TabIndex = 11
        Me.chk_Attend_PinA1.Text = "Check PinA1 (Spannungsüberprüfung)"
        Me.chk_Attend_PinA1.UseVisualStyleBackColor = True
        '
        'PinA1_Timer
        '
        Me.PinA1_Timer.Interval = 500
        '
        'btn_Auto_Check
        '
        Me.btn_Auto_Check.Location = New System.Drawing.Point(62, 46)
        Me.btn_Auto_Check.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_Auto_Check.Name = "btn_Auto_Check"
        Me.btn_Auto_Check.Size = New System.Drawing.Size(106, 97)
        Me.btn_Auto_Check.TabIndex = 20
        Me.btn_Auto_Check.Text = "Auto-Check"
        Me.btn_Auto_Check.UseVisualStyleBackColor = True
        '
        'btnPlaySound
        '
        Me.btnPlaySound.Location = New System.Drawing.Point(509, 609)
        Me.btnPlaySound.Name = "btnPlaySound"
        Me.btnPlaySound.Size = New System.Drawing.Size(252, 32)
        Me.btnPlaySound.TabIndex = 21
        Me.btnPlaySound.Text = "PlaySound"
        Me.btnPlaySound.UseVisualStyleBackColor = True
        '
        'Renrotor_Serial_StepByStep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(1104, 657)
        Me.Controls.Add(Me.btnPlaySound)
        Me.Controls.Add(Me.btn_Auto_Check)
        Me.Controls.Add(Me.chk_Attend_PinA1)
        Me.Controls.Add(Me.lbl_Value)
        Me.Controls.Add(Me.Abbrecchen)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpPin)
        Me.Controls.Add(Me.grpServo)
        Me.Controls.Add(Me.grpDCMotor)
        Me.Controls.Add(Me.btnC)
        Me.Controls.Add(Me.grpStepper)
        Me.Controls.Add(Me.btn_Protocoll)
        Me.Controls.Add(Me.Comunication)
        Me.Controls.Add(Me.Send)
        Me.Controls.Add(Me.SendText)
        Me.Controls.Add(Me.ComPortInfo_lbl)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Renrotor_Serial_StepByStep"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Renrotor_Direct_Command"
        Me.grpStepper.ResumeLayout(False)
        Me.grpDCMotor.ResumeLayout(False)
        Me.grpServo.ResumeLayout(False)
        Me.grpPin.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picPinA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMagnetInit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMagnetInit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMagnet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMagnet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComPortInfo_lbl As System.Windows.Forms.Label
    Friend WithEvents SP As System.IO.Ports.SerialPort
    Friend WithEvents SendText As System.Windows.Forms.TextBox
    Friend WithEvents Send As System.Windows.Forms.Button
    Friend WithEvents Comunication As System.Windows.Forms.TextBox
    Friend WithEvents btn_Protocoll As System.Windows.Forms.Button
    Friend WithEvents grpStepper As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnC As System.Windows.Forms.Button
    Friend WithEvents grpDCMotor As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents grpServo As System.Windows.Forms.GroupBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents grpPin As System.Windows.Forms.GroupBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents picMagnet2 As System.Windows.Forms.PictureBox
    Friend WithEvents picMagnet1 As System.Windows.Forms.PictureBox
    Friend WithEvents MagnetTimer As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents chkGetMagnetState As System.Windows.Forms.CheckBox
    Friend WithEvents picMagnetInit2 As System.Windows.Forms.PictureBox
    Friend WithEvents picMagnetInit1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Abbrecchen As System.Windows.Forms.Button
    Friend WithEvents lbl_Value As System.Windows.Forms.Label
    Friend WithEvents NotausReset As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents chk_GetPowerState As System.Windows.Forms.CheckBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents chk_Attend_PinA1 As System.Windows.Forms.CheckBox
    Friend WithEvents picPinA1 As System.Windows.Forms.PictureBox
    Friend WithEvents PinA1_Timer As System.Windows.Forms.Timer
    Friend WithEvents btn_Auto_Check As System.Windows.Forms.Button
    Friend WithEvents btnPlaySound As System.Windows.Forms.Button

End Class
