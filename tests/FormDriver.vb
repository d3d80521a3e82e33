Imports System.Reflection

''' <summary>
''' Drives the main form as its user does: controls found by name, clicks, and the message loop
''' run until the board's reply has come in.
''' </summary>
Module FormDriver

    Function OpenMainForm(BoardPort As String) As CyneDex.Renrotor_Serial_StepByStep
        Environment.SetEnvironmentVariable("BOARD_PORT", BoardPort)
        Dim Form As New CyneDex.Renrotor_Serial_StepByStep
        Form.Show()
        Return Form
    End Function

    Function Find(Form As Form, Name As String) As Control
        Return Form.Controls.Find(Name, True)(0)
    End Function

    Sub Click(Form As Form, Name As String)
        CType(Find(Form, Name), Button).PerformClick()
    End Sub

    ''' <summary>Raises a protected event method, such as OnClick or OnKeyDown, as the user's input does.</summary>
    Sub Raise(Target As Control, Method As String, e As EventArgs)
        GetType(Control).GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {e})
    End Sub

    ''' <summary>A component of the form that is not a control, such as SP or a timer.</summary>
    Function Member(Form As Form, Name As String) As Object
        Return Form.GetType().GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form)
    End Function

    Function LogText(Form As Form) As String
        Return Find(Form, "Comunication").Text
    End Function

    Function WaitFor(Condition As Func(Of Boolean), Optional Seconds As Integer = 5) As Boolean
        Dim Deadline As Date = Now.AddSeconds(Seconds)
        Do Until Condition() OrElse Now > Deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return Condition()
    End Function

    ''' <summary>Lets the last reply come in, then closes every open form.</summary>
    Sub CloseAll()
        WaitFor(Function() False, 1)
        For Each Form As Form In Application.OpenForms.Cast(Of Form).ToList()
            Form.Close()
        Next
    End Sub
End Module
