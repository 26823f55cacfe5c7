' Stand-in for the far end of a KKL cable and the car's control units, run by socat on a
' pseudo-terminal: Ecu.exe <KLINE file> <address> [<address> ...]
' It writes back every byte it reads (the K-line echo), follows the K-line levels that
' stubs/kline.c appends to the KLINE file, decodes each 5-baud address frame and, when the address
' is one of its own and the parity bit makes the count of 1 bits odd, answers with the sync byte
' 0x55. Each decoded address goes to standard error.
Imports System.IO

Module Ecu
    Const BitTime As Integer = 200          'ms, 5 baud
    Const FrameBits As Integer = 11         'start bit, 8 data bits, parity bit, stop bit
    Const AnswerDelay As Integer = 300      'ms after the frame

    ReadOnly Output As Stream = Console.OpenStandardOutput()
    ReadOnly Levels As New List(Of KeyValuePair(Of Long, Integer))

    Sub Main(args As String())
        Dim addresses = args.Skip(1).Select(Function(a) CInt(a)).ToList()
        Dim echo As New Threading.Thread(AddressOf EchoInput) With {.IsBackground = True}
        echo.Start()

        Dim kline As New FileStream(args(0), FileMode.OpenOrCreate, FileAccess.Read, FileShare.ReadWrite Or FileShare.Delete)
        kline.Seek(0, SeekOrigin.End)
        Dim reader As New StreamReader(kline)
        Dim pending As String = ""
        Dim frameEnd As Long = 0
        Do
            pending &= reader.ReadToEnd()
            Dim lineEnd = pending.LastIndexOf(vbLf)
            If lineEnd >= 0 Then
                For Each line In pending.Substring(0, lineEnd).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim fields = line.Split(" "c)
                    Levels.Add(New KeyValuePair(Of Long, Integer)(CLng(fields(0)), CInt(fields(1))))
                Next
                pending = pending.Substring(lineEnd + 1)
            End If

            Dim start = FallingEdgeFrom(frameEnd)
            If start >= 0 AndAlso Now() >= start + FrameBits * BitTime Then
                Dim address As Integer = 0
                For bit As Integer = 0 To 7
                    address = address Or (LevelAt(start + (bit + 1) * BitTime + BitTime \ 2) << bit)
                Next
                Dim parity = LevelAt(start + 9 * BitTime + BitTime \ 2)
                frameEnd = start + FrameBits * BitTime
                Console.Error.WriteLine(address)
                If addresses.Contains(address) AndAlso (Convert.ToString(address, 2).Count(Function(c) c = "1"c) + parity) Mod 2 = 1 Then
                    Threading.Thread.Sleep(CInt(Math.Max(0, frameEnd + AnswerDelay - Now())))
                    Write(&H55)
                End If
            End If
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Function Now() As Long
        Return DateTimeOffset.UtcNow.ToUnixTimeMilliseconds()
    End Function

    'The idle K-line is high (1).
    Function LevelAt(time As Long) As Integer
        Dim level As Integer = 1
        For Each change In Levels
            If change.Key > time Then Exit For
            level = change.Value
        Next
        Return level
    End Function

    'Time of the first change to 0 (the file holds changes only) at or after the given time, or -1.
    Function FallingEdgeFrom(time As Long) As Long
        For Each change In Levels
            If change.Key >= time AndAlso change.Value = 0 Then Return change.Key
        Next
        Return -1
    End Function

    Sub Write(value As Byte)
        SyncLock Output
            Output.WriteByte(value)
            Output.Flush()
        End SyncLock
    End Sub

    Sub EchoInput()
        Dim input = Console.OpenStandardInput()
        Do
            Dim value = input.ReadByte()
            If value < 0 Then Exit Do
            Write(CByte(value))
        Loop
    End Sub
End Module
