' Stand-in for System.dll's System.IO.Ports.SerialPort, built where the program does not run on
' Windows: Mono's port can't reach the board here. Only the members that the main form uses. The
' board stand-in (Board.vb) is plugged in at the port named by the environment variable BOARD_PORT;
' every other port has nothing on it.
Imports System.ComponentModel

Namespace Global.System.IO.Ports

    Public Class SerialDataReceivedEventArgs
        Inherits EventArgs
    End Class

    Public Class SerialPort
        Inherits Component

        Public Event DataReceived(sender As Object, e As SerialDataReceivedEventArgs)

        Public Property PortName As String = "COM1"
        Public Property BaudRate As Integer = 9600
        Public Property DataBits As Integer = 8
        Public Property Parity As Parity
        Public Property StopBits As StopBits = StopBits.One
        Public Property Handshake As Handshake
        Public Property Encoding As Text.Encoding = Text.Encoding.ASCII
        Public ReadOnly Property IsOpen As Boolean

        Private ReadOnly Board As New CyneDex.Board
        Private Received As String = ""

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub Open()
            If PortName <> Environment.GetEnvironmentVariable("BOARD_PORT") Then
                Throw New IOException("The port '" & PortName & "' does not exist.")
            End If
            _IsOpen = True
        End Sub

        Public Sub Close()
            _IsOpen = False
        End Sub

        ''' <summary>
        ''' The board answers at once; its reply arrives on another thread, as the real port's does.
        ''' </summary>
        Public Sub Write(text As String)
            If Not IsOpen Then Throw New InvalidOperationException("The port is closed.")
            Dim Reply As String = Board.Answer(text)
            Threading.ThreadPool.QueueUserWorkItem(
                Sub()
                    SyncLock Board
                        Received &= Reply
                    End SyncLock
                    If IsOpen Then RaiseEvent DataReceived(Me, New SerialDataReceivedEventArgs)
                End Sub)
        End Sub

        Public Function ReadExisting() As String
            SyncLock Board
                ReadExisting = Received
                Received = ""
            End SyncLock
        End Function
    End Class
End Namespace
