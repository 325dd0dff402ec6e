' Stand-in for the control panel at the far end of the program's serial link. It runs under mono at
' the far end of a socat pseudo-terminal pair whose near end is the program's COMn (stubs/run-with-panel.sh):
'   mono PanelDevice.exe [device [state file [events file]]]   (defaults PANEL, panel-state.txt, panel-events.txt)
' Frames are 266 bytes both ways (55, command, 01 0A, packet, total, 256 payload bytes, checksum as the
' program's getCheckSum). A wrong checksum is answered with NACK 1. Write classes 81 (5 packets), 83, 85,
' 87, 89, 8B and 8D are stored in the state file and acknowledged; read classes 80-8C are acknowledged
' and answered with A0-A6 from it, 80 with five packets, each after the program's ACK. 40 is
' acknowledged and answered with one 60 record per ACK from the events file, then 61.
'
' State file: one line per packet, "class packet payload": class in hex (81 83 85 87 89 8B 8D), packet
' 1-5 for 81 and 1 for the others, payload as 512 hex digits. Made with valid values when missing, and
' read again for each request, so it may be changed while the panel runs. Of class 89 the panel keeps
' its own firmware version (bytes 11-14) and tell-tale flag (byte 63), which the program sends as 20.
'
' Events file: one event a line, 13 comma-separated fields in the order of the record, numbers decimal
' or &H hex: set/clear (&H55 set, &HAA clear), type (0-4), source, index, sequence, hour, minute,
' second, weekday, month, day, year (two digits), description (at most 20 ASCII characters, no comma).
'   &H55,0,0,1,1,14,30,5,2,6,15,25,Input 1 fire
' The event number and total are the line's place and the number of lines. Blank lines and lines
' starting with # are skipped.
Imports System.IO
Imports System.Text

Module PanelDevice
    Const FrameLength As Integer = 266
    Dim input, output As FileStream
    Dim statePath, eventsPath As String
    Dim state As Dictionary(Of String, Byte())
    Dim pending As New Queue(Of Byte())
    Dim lastSent() As Byte

    Sub Main(ByVal args() As String)
        Dim device As String = If(args.Length > 0, args(0), "PANEL")
        statePath = If(args.Length > 1, args(1), "panel-state.txt")
        eventsPath = If(args.Length > 2, args(2), "panel-events.txt")
        LoadState()
        Process.Start(New ProcessStartInfo("stty", "-F " & device & " raw -echo min 0 time 1") With {.UseShellExecute = False}).WaitForExit()
        input = New FileStream(device, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        output = New FileStream(device, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Dim chunk(4095) As Byte
        Dim buffer As New List(Of Byte)
        ' What was sent while the panel was off is not heard.
        Do While input.Read(chunk, 0, chunk.Length) > 0
        Loop
        Console.WriteLine("Panel on " & device)
        Do
            buffer.AddRange(chunk.Take(input.Read(chunk, 0, chunk.Length)))
            Do
                Do While buffer.Count >= 4 AndAlso (buffer(0) <> &H55 Or buffer(2) <> 1 Or buffer(3) <> 10)
                    buffer.RemoveAt(0)
                Loop
                If buffer.Count < FrameLength Then Exit Do
                Answer(buffer.GetRange(0, FrameLength).ToArray())
                buffer.RemoveRange(0, FrameLength)
            Loop
        Loop
    End Sub

    Sub Answer(ByVal frame() As Byte)
        Dim command As Integer = frame(1)
        Dim key As String = Hex(command Or 1) & " " & frame(4)
        Console.WriteLine("<- {0:X2} packet {1}", command, frame(4))
        If Not CheckSum(frame.Clone()).Skip(262).SequenceEqual(frame.Skip(262)) Then
            Send(MakeFrame(1, 1, 1))
            Exit Sub
        End If
        Select Case command
            Case 0
                If pending.Count > 0 Then SendNext()
            Case 1 To &H3F
                If lastSent IsNot Nothing Then Send(lastSent)
            Case &H40
                pending.Clear()
                Dim lines() As String = If(File.Exists(eventsPath), File.ReadAllLines(eventsPath), New String() {})
                lines = lines.Where(Function(l) l.Trim <> "" And Not l.StartsWith("#")).ToArray()
                For i As Integer = 0 To lines.Length - 1
                    Dim v() As String = lines(i).Split(","c).Select(Function(s) s.Trim).ToArray()
                    Dim p(255) As Byte
                    PutNumber(p, 0, 2, i + 1)
                    PutNumber(p, 2, 2, lines.Length)
                    p(4) = CInt(v(0))
                    p(5) = CInt(v(1))
                    p(6) = CInt(v(2))
                    PutNumber(p, 7, 2, CInt(v(3)))
                    PutNumber(p, 9, 2, CInt(v(4)))
                    For k As Integer = 5 To 11
                        p(k + 6) = CInt(v(k))
                    Next
                    PutText(p, 18, v(12), 20)
                    pending.Enqueue(MakeFrame(&H60, 1, 1, p))
                Next
                pending.Enqueue(MakeFrame(&H61, 1, 1))
                Send(MakeFrame(0, 1, 1))
                SendNext()
            Case &H80, &H82, &H84, &H86, &H88, &H8A, &H8C
                LoadState()
                pending.Clear()
                Dim total As Integer = If(command = &H80, 5, 1)
                For packet As Integer = 1 To total
                    pending.Enqueue(MakeFrame(&HA0 + (command - &H80) \ 2, packet, total, state(Hex(command + 1) & " " & packet)))
                Next
                Send(MakeFrame(0, 1, 1))
                SendNext()
            Case &H81, &H83, &H85, &H87, &H89, &H8B, &H8D
                LoadState()
                If Not state.ContainsKey(key) Then
                    Send(MakeFrame(3, 1, 1))
                    Exit Sub
                End If
                Dim payload() As Byte = frame.Skip(6).Take(256).ToArray()
                If command = &H89 Then
                    Array.Copy(state(key), 11, payload, 11, 4)
                    payload(63) = state(key)(63)
                End If
                state(key) = payload
                SaveState()
                Send(MakeFrame(0, 1, 1))
        End Select
    End Sub

    Sub SendNext()
        lastSent = pending.Dequeue()
        Send(lastSent)
    End Sub

    Sub Send(ByVal frame() As Byte)
        Console.WriteLine("-> {0:X2} packet {1}", frame(1), frame(4))
        output.Write(frame, 0, frame.Length)
        output.Flush()
    End Sub

    Function MakeFrame(ByVal command As Integer, ByVal packet As Integer, ByVal total As Integer, Optional ByVal payload() As Byte = Nothing) As Byte()
        Dim frame() As Byte = {&H55, command, 1, 10, packet, total}
        ReDim Preserve frame(FrameLength - 1)
        If payload IsNot Nothing Then payload.CopyTo(frame, 6)
        Return CheckSum(frame)
    End Function

    ' As the program's getCheckSum: the sum of bytes 0-262 written as base-256 digits from the last byte back.
    Function CheckSum(ByVal frame() As Byte) As Byte()
        Dim sum As Long = 0
        For i As Integer = 0 To frame.Length - 4
            sum += frame(i)
        Next
        Dim k As Integer = 1
        Do
            frame(frame.Length - k) = sum Mod 256
            k += 1
            sum \= 256
            If sum < 256 Then frame(frame.Length - k) = sum
        Loop Until sum < 256
        Return frame
    End Function

    Sub PutNumber(ByVal bytes() As Byte, ByVal offset As Integer, ByVal count As Integer, ByVal value As Long)
        For k As Integer = count - 1 To 0 Step -1
            bytes(offset + k) = value And &HFF
            value >>= 8
        Next
    End Sub

    Sub PutText(ByVal bytes() As Byte, ByVal offset As Integer, ByVal text As String, ByVal width As Integer)
        Encoding.ASCII.GetBytes(text.PadRight(width).Substring(0, width)).CopyTo(bytes, offset)
    End Sub

    Sub LoadState()
        state = New Dictionary(Of String, Byte())
        Dim p(255) As Byte
        For i As Integer = 0 To 2
            PutText(p, 19 * i + 4, "PANEL OUT " & (i + 1), 14)
        Next
        state("81 1") = p
        For packet As Integer = 2 To 5
            p = New Byte(255) {}
            For k As Integer = 0 To 7
                PutNumber(p, 13 * k, 8, -1) ' on and off time FFFFFFFF: pulse not used
                p(13 * k + 8) = &H55
            Next
            state("81 " & packet) = p
        Next
        p = New Byte(255) {}
        For i As Integer = 0 To 4
            PutText(p, 17 * i + 2, "PANEL IN " & (i + 1), 14)
        Next
        state("83 1") = p
        p = New Byte(255) {}
        p(1) = 5
        PutNumber(p, 3, 4, 30)
        state("85 1") = p
        p = New Byte(255) {}
        For i As Integer = 0 To 3
            PutText(p, 18 * i + 3, "PANEL RELAY " & (i + 1), 14)
        Next
        state("87 1") = p
        p = New Byte(255) {}
        Array.Copy(New Byte() {3, 7, 4, 1, 10, 7, 4, 1}, 0, p, 3, 8)
        PutNumber(p, 11, 4, 10100)
        PutNumber(p, 15, 2, 1111)
        PutNumber(p, 17, 2, 2222)
        PutNumber(p, 19, 2, 3333)
        PutText(p, 21, "PANEL STAND-IN", 20)
        PutText(p, 42, "", 20)
        p(63) = &H55
        p(64) = 1
        p(65) = 1
        state("89 1") = p
        p = New Byte(255) {}
        For i As Integer = 0 To 3
            PutText(p, 16 * i + 1, "PANEL ZONE " & (i + 1), 14)
        Next
        state("8B 1") = p
        state("8D 1") = New Byte(255) {}
        If Not File.Exists(statePath) Then
            SaveState()
            Exit Sub
        End If
        For Each line As String In File.ReadAllLines(statePath)
            Dim f() As String = line.Trim.ToUpper.Split(" "c)
            If f.Length = 3 AndAlso state.ContainsKey(f(0) & " " & f(1)) Then
                state(f(0) & " " & f(1)) = Enumerable.Range(0, 256).Select(Function(k) Convert.ToByte(f(2).Substring(2 * k, 2), 16)).ToArray()
            End If
        Next
    End Sub

    Sub SaveState()
        File.WriteAllLines(statePath, state.Select(Function(s) s.Key & " " & BitConverter.ToString(s.Value).Replace("-", "")))
    End Sub
End Module
