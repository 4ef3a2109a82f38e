' Stand-in for System.IO.Ports.SerialPort, compiled in only where the build is not on Windows:
' Mono's port raises no DataReceived and can't open a pseudo-terminal with DTR and RTS set.
' It is the cable with a radio on its far end. The radio keeps its 1024 bytes of memory (4 pages
' of 256) in a file named after the port in the current directory; with no file it is a blank
' radio. Each Write is one frame, and its answer is handed back through DataReceived, raised on
' one background thread, one answer at a time. The radio gives its identity once for each
' session that the opening frame starts; a later 0x02 in that session gets no answer.
Imports System.Collections.Concurrent
Imports System.ComponentModel
Imports System.Threading

Namespace Global.System.IO.Ports

    Public Class SerialPort
        Inherits Component

        Private Shared ReadOnly Identity As Byte() = {&H50, &H33, &H31, &H30, &H37, &HF4, &H0, &H0}
        Private Shared ReadOnly EndBlock As Byte() = {&H0, &H0, &HF4, &H37, &H30, &H31, &H33, &H50}
        Private memory As Byte()
        Private answers As BlockingCollection(Of Byte())
        Private ReadOnly received As New List(Of Byte)
        Private identified As Boolean

        Public Event DataReceived As SerialDataReceivedEventHandler

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property PortName As String = "COM1"
        Public Property DtrEnable As Boolean
        Public Property RtsEnable As Boolean
        Public Property StopBits As StopBits = StopBits.One
        Public Property DiscardNull As Boolean

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return answers IsNot Nothing
            End Get
        End Property

        Public Sub Open()
            Try
                memory = File.ReadAllBytes(PortName)
            Catch ex As FileNotFoundException
                memory = Enumerable.Repeat(CByte(&HFF), 1024).ToArray()
                EndBlock.CopyTo(memory, 3 * 256 + &HD0)
            Catch ex As UnauthorizedAccessException
                Throw New IOException(ex.Message, ex)
            End Try
            received.Clear()
            identified = False
            Dim queue As New BlockingCollection(Of Byte())
            answers = queue
            Dim delivery As New Thread(
                Sub()
                    For Each answer As Byte() In queue.GetConsumingEnumerable()
                        If queue.IsAddingCompleted Then Exit For
                        SyncLock received
                            received.AddRange(answer)
                        End SyncLock
                        RaiseEvent DataReceived(Me, Nothing)
                    Next
                End Sub)
            delivery.IsBackground = True
            delivery.Start()
        End Sub

        Public Sub Close()
            If answers IsNot Nothing Then
                answers.CompleteAdding()
                answers = Nothing
            End If
        End Sub

        Public Sub Write(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer)
            If answers Is Nothing Then Throw New InvalidOperationException("The port is closed.")
            Dim frame As Byte() = buffer.Skip(offset).Take(count).ToArray()
            Dim answer As Byte() = Nothing
            Select Case count
                Case 8
                    If frame(0) = &H2 AndAlso Text.Encoding.ASCII.GetString(frame, 1, 7) = "PROGRAM" Then
                        identified = False
                        answer = {&H6}
                    End If
                Case 1
                    If frame(0) = &H2 AndAlso Not identified Then
                        identified = True
                        answer = Identity
                    ElseIf frame(0) = &H6 Then
                        answer = {&H6}
                    End If
                Case 4
                    If frame(0) = &H52 AndAlso frame(1) < 4 Then
                        answer = New Byte() {&H57, frame(1), frame(2), &H8}.Concat(memory.Skip(frame(1) * 256 + frame(2)).Take(8)).ToArray()
                    End If
                Case 12
                    If frame(0) = &H57 AndAlso frame(1) < 4 Then
                        Array.Copy(frame, 4, memory, frame(1) * 256 + frame(2), 8)
                        File.WriteAllBytes(PortName, memory)
                        answer = {&H6}
                    End If
            End Select
            If answer IsNot Nothing Then answers.Add(answer)
        End Sub

        Public Sub DiscardInBuffer()
            SyncLock received
                received.Clear()
            End SyncLock
        End Sub

        Public Function Read(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer) As Integer
            SyncLock received
                If DiscardNull Then received.RemoveAll(Function(b) b = 0)
                Dim n As Integer = Math.Min(count, received.Count)
                received.CopyTo(0, buffer, offset, n)
                received.RemoveRange(0, n)
                Return n
            End SyncLock
        End Function

    End Class

End Namespace
