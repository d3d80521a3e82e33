' Stand-in for the robotics control board on the serial port (SerialPort.vb hands it what is
' written). It keeps the emergency stop and the magnet flags and answers each command as the form
' expects, with no line end.
Friend Class Board

    Private Notaus As Boolean
    Private Magnets As Integer

    Public Function Answer(Command As String) As String
        Dim Name As String = Command.Split("/"c)(0)
        If Command = "x" Then Notaus = True : Return "x"
        Select Case Name
            Case "reset"
                Notaus = False
                Return "1"
            Case "getpowerstate"
                Return If(Notaus, "x", "612")
            Case "getversionnumber"
                Return "Version 1.0"
            Case "getmodellname"
                Return "Stand-in board"
            Case "getmagnetstate"
                Dim Magnet1 As String = If((Magnets And 1) <> 0, "1", "0")
                Dim Magnet2 As String = If((Magnets And 2) <> 0, "1", "0")
                Return "ms:" & Magnet1 & Magnet2 & Magnet1 & Magnet2
        End Select
        If Notaus Then Return "7"
        If Name = "resetmagnet" Then Magnets = Val(Command.Substring(Name.Length + 1))
        Return "1"
    End Function
End Class
