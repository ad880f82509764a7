' Stand-in for the MSComm serial-port ActiveX control (AxMSCommLib.AxMSComm). Port N is the device
' path in the environment variable COM<N> (e.g. a socat pseudo-terminal); it is opened as files,
' because Mono's SerialPort cannot open a pseudo-terminal, and read on a background thread into
' the buffer that Input hands out.
Imports System.IO
Imports System.Text
Imports System.Threading

Namespace AxMSCommLib

    Public Class AxMSComm
        Inherits System.Windows.Forms.Control

        Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)
        Private ReadOnly mBuffer As New StringBuilder
        Private mOpen As Boolean
        Private mPath As String
        Private mOut As FileStream
        Private mReader As Thread

        Public Property CommPort As Short = 1
        ''' <summary>Kept as given ("9600,n,8,1"); a pseudo-terminal has no line speed.</summary>
        Public Property Settings As String = "9600,n,8,1"

        ''' <summary>
        ''' Opening throws when COM&lt;CommPort&gt; names no device, as the control does for a missing port.
        ''' The files stay open once opened, and closing drops what arrives, so a reader blocked in a
        ''' read never takes the bytes of a later opening.
        ''' </summary>
        Public Property PortOpen As Boolean
            Get
                Return mOpen
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Not mOpen Then
                    Dim path As String = Environment.GetEnvironmentVariable("COM" & CommPort)
                    If String.IsNullOrEmpty(path) Then Throw New IOException("COM" & CommPort & " is not set")
                    If mReader Is Nothing OrElse Not mReader.IsAlive OrElse path <> mPath Then
                        Dim input As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
                        mOut = New FileStream(path, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
                        mPath = path
                        mReader = New Thread(Sub() ReadLoop(input)) With {.IsBackground = True}
                        mReader.Start()
                    End If
                End If
                SyncLock mBuffer
                    mBuffer.Length = 0
                    mOpen = value
                End SyncLock
            End Set
        End Property

        Private Sub ReadLoop(ByVal input As FileStream)
            Dim bytes(255) As Byte
            Try
                Do
                    Dim n As Integer = input.Read(bytes, 0, bytes.Length)
                    If n <= 0 Then Exit Do
                    SyncLock mBuffer
                        If mOpen Then mBuffer.Append(Latin1.GetString(bytes, 0, n))
                    End SyncLock
                Loop
            Catch ex As IOException
            Catch ex As ObjectDisposedException
            End Try
        End Sub

        ''' <summary>What has arrived since the last read; reading empties the buffer.</summary>
        Public ReadOnly Property Input As String
            Get
                SyncLock mBuffer
                    Dim text As String = mBuffer.ToString()
                    mBuffer.Length = 0
                    Return text
                End SyncLock
            End Get
        End Property

        ''' <summary>Writes each character as one byte (0x00..0xFF).</summary>
        Public WriteOnly Property Output As String
            Set(ByVal value As String)
                If Not mOpen Then Throw New InvalidOperationException("Port is closed")
                Dim bytes As Byte() = Latin1.GetBytes(value)
                mOut.Write(bytes, 0, bytes.Length)
                mOut.Flush()
            End Set
        End Property

    End Class

End Namespace
