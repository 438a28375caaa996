Imports System.IO.Ports

''' <summary>
''' Serial relay that opens a door or gate (port automation). One shared instance: callers set the
''' line, open the port, write the pulse bytes and close the port again. The text results are
''' shown on the setup screen's test label.
''' </summary>
Public Class Communication

#Region "Locals"
    Private Shared m_Instance As Communication
    Private comPort As New SerialPort
    Private iBaudRate As Integer = 9600
    Private iDataBits As Integer = 8
#End Region

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Instance() As Communication
        Get
            If m_Instance Is Nothing Then
                m_Instance = New Communication
            End If
            Return m_Instance
        End Get
    End Property

    ''' <summary>
    ''' Line settings used by the next openCOM; no parity and one stop bit.
    ''' </summary>
    Public Sub Communication_Set(ByVal iBaud As Integer, ByVal iBits As Integer)
        iBaudRate = iBaud
        iDataBits = iBits
    End Sub

    Public ReadOnly Property serialIsOpen() As Boolean
        Get
            Return comPort.IsOpen
        End Get
    End Property

    Public Function openCOM(ByVal sPort As String) As String
        Try
            If comPort.IsOpen Then comPort.Close()
            comPort.PortName = sPort
            comPort.BaudRate = iBaudRate
            comPort.DataBits = iDataBits
            comPort.Parity = Parity.None
            comPort.StopBits = StopBits.One
            comPort.Open()
            Return "Port " & sPort & " er åpnet"
        Catch ex As Exception
            HandleError(ex.Message, 0, "Communication.openCOM()", 0, False)
            Return "Kunne ikke åpne port " & sPort & ": " & ex.Message
        End Try
    End Function

    Public Function serialWrite(ByVal bytes As Byte(), ByVal iOffset As Integer, ByVal iCount As Integer) As String
        Try
            comPort.Write(bytes, iOffset, iCount)
            Return CStr(iCount) & " byte sendt til " & comPort.PortName
        Catch ex As Exception
            HandleError(ex.Message, 0, "Communication.serialWrite()", 0, False)
            Return "Kunne ikke sende til " & comPort.PortName & ": " & ex.Message
        End Try
    End Function

    Public Function CloseCOM() As String
        Try
            If comPort.IsOpen Then comPort.Close()
            Return "Port " & comPort.PortName & " er lukket"
        Catch ex As Exception
            HandleError(ex.Message, 0, "Communication.CloseCOM()", 0, False)
            Return "Kunne ikke lukke " & comPort.PortName & ": " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Names of the serial ports on this machine.
    ''' </summary>
    Public Function selectCOM() As String()
        Return SerialPort.GetPortNames()
    End Function

End Class
