' Stand-in for the serial-port class of the maker's library ShinkoComm_V100, which is not to be
' had here. It holds the port settings the program gives it, opens and closes the "port", and
' carries each frame to the controller stand-in (Controller.vb) in place of the line.
Option Strict Off
Option Explicit On

Namespace ShinkoComm_V100

    Public Class shkComm

        Public Property Port As String = "COM1"
        Public Property BaudRate As Integer = 9600
        ''' <summary>NONE 0, ODD 1, EVEN 2, as System.IO.Ports.Parity.</summary>
        Public Property Parity As Integer = 2
        Public Property DataBit As Integer = 7
        Public Property StopBit As Integer = 1
        ''' <summary>Milliseconds to wait for a reply.</summary>
        Public Property TimeOut As Integer = 1000
        Public Property Sendwait As Integer
        Public Property ComMsgCheck As Boolean

        Private m_Open As Boolean
        Private ReadOnly m_In As New System.Collections.Generic.List(Of Byte)

        ''' <summary>Setting it lets the window handle its pending messages while a frame is under way.</summary>
        Public WriteOnly Property EventsCheck As Boolean
            Set(value As Boolean)
                If value Then System.Windows.Forms.Application.DoEvents()
            End Set
        End Property

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return m_Open
            End Get
        End Property

        ''' <summary>Opens the port; a second call leaves it open.</summary>
        Public Sub PortOpen()
            m_Open = True
        End Sub

        ''' <summary>Closes the port; safe when it is already closed.</summary>
        Public Sub PortClose()
            m_Open = False
            m_In.Clear()
        End Sub

        ''' <summary>Sends a frame's bytes down the line; the controller's answer, if any, arrives at once.</summary>
        Public Sub Send(ByVal frame As Byte())
            Dim answer As Byte() = Controller.Instance.Answer(frame, Me)
            If answer IsNot Nothing Then m_In.AddRange(answer)
        End Sub

        ''' <summary>The bytes that have arrived since the last call.</summary>
        Public Function Receive() As Byte()
            Dim got As Byte() = m_In.ToArray()
            m_In.Clear()
            Return got
        End Function

    End Class

End Namespace
