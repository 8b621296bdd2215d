' Stands in for System.IO.Ports.SerialPort (the serial cash drawer's port). Mono's own class sets the modem lines on
' Open, which a pseudo-terminal or file refuses, so no stand-in device could be reached. Here the port name is a path:
' Write sends the text's bytes to the file or device it names (a relative name such as COM1 is a file in the current
' folder), and the drawer opens on the bytes it receives, as a serial drawer does.
Imports System.ComponentModel

Namespace System.IO.Ports
    Public Class SerialPort
        Inherits Component

        Public Property PortName As String = "COM1"
        Public Property BaudRate As Integer = 9600
        Private _stream As FileStream

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub New(ByVal portName As String, ByVal baudRate As Integer)
            Me.PortName = portName
            Me.BaudRate = baudRate
        End Sub

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return _stream IsNot Nothing
            End Get
        End Property

        Public Sub Open()
            If IsOpen Then Throw New InvalidOperationException("The port is already open.")
            _stream = New FileStream(PortName, FileMode.OpenOrCreate, FileAccess.Write)
            If _stream.CanSeek Then _stream.Seek(0, SeekOrigin.End)
        End Sub

        Public Sub Write(ByVal value As String)
            If Not IsOpen Then Throw New InvalidOperationException("The port is closed.")
            Dim bytes As Byte() = Global.System.Text.Encoding.ASCII.GetBytes(value)
            _stream.Write(bytes, 0, bytes.Length)
            _stream.Flush()
        End Sub

        Public Sub Close()
            If _stream IsNot Nothing Then _stream.Dispose()
            _stream = Nothing
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
