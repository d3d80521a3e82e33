<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Message_FRM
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
        Me.Timer_Farbverlauf = New System.Windows.Forms.Timer(Me.components)
        Me.Message1 = New System.Windows.Forms.Label()
        Me.Message2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Timer_Farbverlauf
        '
        Me.Timer_Farbverlauf.Interval = 10
        '
        'Message1
        '
        Me.Message1.AutoSize = True
        Me.Message1.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Message1.ForeColor = System.Drawing.Color.White
        Me.Message1.Location = New System.Drawing.Point(177, 100)
        Me.Message1.Name = "Message1"
        Me.Message1.Size = New System.Drawing.Size(281, 70)
        Me.Message1.TabIndex = 0
        Me.Message1.Text = "Message1"
        Me.Message1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Message1.UseCompatibleTextRendering = True
        '
        'Message2
        '
        Me.Message2.AutoSize = True
        Me.Message2.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Message2.ForeColor = System.Drawing.Color.White
        Me.Message2.Location = New System.Drawing.Point(238, 229)
        Me.Message2.Name = "Message2"
        Me.Message2.Size = New System.Drawing.Size(285, 63)
        Me.Message2.TabIndex = 1
        Me.Message2.Text = "Message2"
        '
        'Message_FRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(675, 520)
        Me.Controls.Add(Me.Message2)
        Me.Controls.Add(Me.Message1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Message_FRM"
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer_Farbverlauf As System.Windows.Forms.Timer
    Friend WithEvents Message1 As System.Windows.Forms.Label
    Friend WithEvents Message2 As System.Windows.Forms.Label
End Class
