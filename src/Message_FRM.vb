' Shows two text labels on a form whose background cycles through a colour gradient until the user
' dismisses it. On load, each label's font is enlarged until its text fills a set share of the
' form width, and both labels are then sized and placed. A 10 ms timer moves Farbwert one step per
' tick and turns it into the background colour. A click on the form or on either label, or a key
' press on the form, stops the timer and closes the form.
Imports System.Math

Public Class Message_FRM

    ''' <summary>
    ''' Farbwert is the gradient position, moving between 0 and 1023. Farbverlauf is its step per
    ''' tick, +1 or -1, and keeps its value from one tick to the next.
    ''' </summary>
    Dim Farbwert As Long
    Dim Farbverlauf As Integer


    Private Sub Message_FRM_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.TopMost = True
        Me.Show()
        Me.Refresh()
        Application.DoEvents()

    End Sub

    Private Sub Message_FRM_Click(sender As Object, e As EventArgs) Handles Me.Click
        Timer_Farbverlauf.Enabled = False
        Me.Close()
    End Sub

    Private Sub Message_FRM_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Timer_Farbverlauf.Enabled = False
        Me.Close()
    End Sub

    Private Sub Message_FRM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Fontausdehnung As Size
        Timer_Farbverlauf.Enabled = True
        Timer_Farbverlauf.Interval = 10


        Dim Fontgroesse As Single = 20
        Dim Message As String = Message1.Text.Trim
        ' The font size starts at 20. Each pass measures the text at the current size and then
        ' adds 2, so the final size is 2 points above the last size that was measured.
        While Fontausdehnung.Width < Me.Width * 0.8
            Using Font As New Font("Arial", Fontgroesse)
                Fontausdehnung = TextRenderer.MeasureText(Message, Font)
            End Using
            Fontgroesse += 2
        End While
        Message1.Font = New Font(Message1.Font.Name, Fontgroesse, FontStyle.Bold)


        Message = Message2.Text.Trim
        Fontgroesse = 20
        Fontausdehnung.Width = 0
        While Fontausdehnung.Width < Me.Width * 0.6
            Using Font As New Font("Arial", Fontgroesse)
                Fontausdehnung = TextRenderer.MeasureText(Message, Font)
            End Using
            Fontgroesse += 2
        End While
        Message2.Font = New Font(Message2.Font.Name, Fontgroesse, FontStyle.Bold)


        ' Both labels are as wide as the form, so Left works out to 0. Message1 sits at 10% of the
        ' form height and Message2 at 70%, each 25% tall.
        Message1.Width = Me.Width
        Message1.Height = Me.Height * 0.25
        Message1.Top = Me.Height * 0.1
        Message1.Left = (Me.Width - Message1.Width) / 2

        Message2.Width = Me.Width
        Message2.Height = Me.Height * 0.25
        Message2.Top = Me.Height * 0.7
        Message2.Left = (Me.Width - Message2.Width) / 2
    End Sub

    Private Sub Timer_Farbverlauf_Tick(sender As Object, e As EventArgs) Handles Timer_Farbverlauf.Tick
        Dim FarbIndex As Integer
        Dim Farbe As Color = Color.FromArgb(255, 255, 255)
        Dim Minimum, Maximum As Integer
        Dim Wert As Long

        ' Farbverlauf starts at 0 as a field, so the first tick sets it to +1.
        If Farbverlauf = 0 Then Farbverlauf = 1

        Farbwert = Farbwert + Farbverlauf
        ' The position bounces: reaching 1023 reverses it to -1, and reaching 0 reverses it to +1.
        If Farbwert = 1023 Then Farbverlauf = -1
        If Farbwert = 0 Then Farbverlauf = 1

        If Wert < 0 Then Wert = 0
        Wert = Farbwert
        Maximum = 1023
        Minimum = 0

        ' This works out to 1023 minus Wert. For example, Wert 100 gives 923, which falls in the
        ' last band.
        FarbIndex = Int(1023 * (Wert - Maximum) / (Minimum - Maximum))
        If FarbIndex < 0 Then FarbIndex = 0
        ' There are four 256-wide bands: red to yellow, yellow to green, green to cyan, then cyan
        ' to blue.
        If FarbIndex < 256 Then
            Farbe = Color.FromArgb(255, FarbIndex, 0)
        ElseIf FarbIndex < 512 Then
            FarbIndex = FarbIndex - 256
            Farbe = Color.FromArgb(255 - FarbIndex, 255, 0)
        ElseIf FarbIndex < 768 Then
            FarbIndex = FarbIndex - 512
            Farbe = Color.FromArgb(0, 255, FarbIndex)
        Else
            FarbIndex = FarbIndex - 768
            Farbe = Color.FromArgb(0, 255 - FarbIndex, 255)
        End If

        Me.BackColor = Farbe
        Application.DoEvents()
    End Sub
    Private Sub Message1_Click(sender As Object, e As EventArgs) Handles Message1.Click
        Timer_Farbverlauf.Enabled = False
        Me.Close()
    End Sub

    Private Sub Message2_Click(sender As Object, e As EventArgs) Handles Message2.Click
        Timer_Farbverlauf.Enabled = False
        Me.Close()
    End Sub
End Class
