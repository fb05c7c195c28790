' Sends one UTF-8 string per connection over a local named pipe and, on the receiving side, raises
' an event for each string. PipeClient.Send connects, starts an asynchronous write and leaves
' closing the pipe to the write callback. PipeServer.Listen opens a single-instance inbound pipe
' under a stored name. Each connection's callback reads once, raises PipeMessage, closes that pipe
' and opens a fresh one with the same name to wait again.
Imports System.Security.Cryptography
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Threading

#Region "MelvaTra 6 Classes"

Namespace PipesClientTest

    Class PipeClient

        ''' <summary>
        ''' Connect blocks for up to TimeOut milliseconds. A timeout is swallowed, so nothing is
        ''' sent when no server is listening, and the caller gets no signal.
        ''' </summary>
        Public Sub Send(ByVal SendStr As String, ByVal PipeName As String, Optional ByVal TimeOut As Int32 = 1000)
            Try

                Dim clientAsyncPipe As New System.IO.Pipes.NamedPipeClientStream(".", PipeName, IO.Pipes.PipeDirection.Out, IO.Pipes.PipeOptions.Asynchronous)
                clientAsyncPipe.Connect(TimeOut)
                Dim byteMessage As Byte() = System.Text.Encoding.UTF8.GetBytes(SendStr)
                clientAsyncPipe.BeginWrite(byteMessage, 0, byteMessage.Length, AddressOf AsyncSend, clientAsyncPipe)

            Catch ex As TimeoutException
            End Try
        End Sub

        ''' <summary>
        ''' Completes the write started in Send, then flushes and closes the pipe, ignoring any
        ''' failure.
        ''' </summary>
        Private Sub AsyncSend(ByVal iar As IAsyncResult)
            Try
                Dim clientAsyncPipe As System.IO.Pipes.NamedPipeClientStream = iar.AsyncState

                clientAsyncPipe.EndWrite(iar)
                clientAsyncPipe.Flush()
                clientAsyncPipe.Close()
                clientAsyncPipe.Dispose()
            Catch ex As Exception
                ' Error
            End Try
        End Sub

    End Class

End Namespace

Class PipeServer

    Public Event PipeMessage As DelegateMessage
    Private _pipeName As String

    Public Sub Listen(ByVal PipeName As String)

        Try
            _pipeName = PipeName
            ' At most one server instance may exist for the name, which is why the callback closes
            ' this pipe before creating the next one.
            Dim serverAsyncPipe As New System.IO.Pipes.NamedPipeServerStream(PipeName, IO.Pipes.PipeDirection.In, 1, IO.Pipes.PipeTransmissionMode.Byte, IO.Pipes.PipeOptions.Asynchronous)
            serverAsyncPipe.BeginWaitForConnection(AddressOf WaitForConnectionCallBack, serverAsyncPipe)
        Catch ex As Exception
            ' Error
        End Try

    End Sub

    Private Sub WaitForConnectionCallBack(ByVal iar As IAsyncResult)
        Try
            ' Get the pipe
            Dim serverAsyncPipe As System.IO.Pipes.NamedPipeServerStream = iar.AsyncState

            ' End waiting for the connection
            serverAsyncPipe.EndWaitForConnection(iar)

            ' Read data
            Dim buffer As Byte() = New Byte(254) {}

            ' A single Read of at most 255 bytes, so a longer message is cut to its first 255
            ' bytes or fewer.
            Dim bytesRead As Integer = serverAsyncPipe.Read(buffer, 0, 255)
            Dim fullMessage As String = System.Text.Encoding.UTF8.GetString(buffer, 0, bytesRead)

            RaiseEvent PipeMessage(fullMessage)

            serverAsyncPipe.Close()
            serverAsyncPipe = Nothing

            ' Begin waiting for the next connection
            serverAsyncPipe = New IO.Pipes.NamedPipeServerStream(_pipeName, IO.Pipes.PipeDirection.In, 1, IO.Pipes.PipeTransmissionMode.Byte, IO.Pipes.PipeOptions.Asynchronous)
            serverAsyncPipe.BeginWaitForConnection(AddressOf WaitForConnectionCallBack, serverAsyncPipe)

        Catch ex As Exception
            ' Error
        End Try
    End Sub

End Class

#End Region
