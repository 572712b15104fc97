' Stand-in for the USB DMX interface (FTDI, 250000 baud 8N2) and the fixtures on its DMX line.
' It opens one end of a pty pair (socat) and serves the frames that PribeTix writes on the
' other end. A pty carries no break, so frames are told apart by their content:
'   DMX  0, then 512 channels (513 bytes)
'   AFS  33, 80, ... (12 bytes): fixture scan probe, answered with an ATS reply (14 bytes)
'   AFR  33, 82, ... (length + 2 bytes): remote packet, answered with an ATR reply
' Only IDs it holds answer; others get silence. Each fixture keeps a value 0..9999 shown on its
' display: as four digit codes in 7-segment mode, as a drawn 128x64 image in LCD mode.
' + and - (key bits 1 and 0) step the value on each press (wrapping 9999 <-> 0), MENU (bit 3)
' switches 7-segment/LCD, ENTER (bit 2) is only reported.
'
' Usage: mono PribeTixDevice.exe PTY_PATH ID:PRODUCT:VERSION ...   (numbers decimal or 0x hex)
'   e.g. mono PribeTixDevice.exe /tmp/x/ttyDEV 3:4660:0x0123 7:4661:0x0100
' Output, one line each, flushed:
'   LISTENING <pty path> FIXTURES <id>,<id>,...
'   DMX <channel 1-512> = <value>          each channel that changed
'   AFS <id>                                a scan probe answered
'   KEYS <id> = <bits> [MINUS] [PLUS] [ENTER] [MENU]   each change of the key bits
'   IDENTIFY <id> = <0|1>                   each change of AFR flags bit 0
'   VALUE <id> = <value>                    MODE <id> = <7SEG|LCD>
'   BAD <what>                              a frame that failed its checks, JUNK <n> dropped bytes
'   CLOSED                                  the pty went away; the program ends

Module Device

    Class Fixture
        Public ID, Product, Version, Value, Keys, Quarter As Integer
        Public Lcd, Identify As Boolean
    End Class

    ReadOnly Fixtures As New SortedDictionary(Of Integer, Fixture)
    ReadOnly Dmx(511) As Byte
    Dim Port As FileStream
    Dim Junk As Integer

    Function Main(args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: PribeTixDevice.exe PTY_PATH ID:PRODUCT:VERSION ...")
            Return 2
        End If
        For Each spec As String In args.Skip(1)
            Dim p As String() = spec.Split(":"c)
            Dim f As Fixture = Nothing
            Try
                If p.Length = 3 Then f = New Fixture With {.ID = Num(p(0)), .Product = Num(p(1)), .Version = Num(p(2))}
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
            End Try
            If f Is Nothing OrElse f.ID < 1 OrElse f.ID > 250 OrElse f.Product < 0 OrElse f.Product > 65535 OrElse f.Version < 0 OrElse f.Version > 65535 Then
                Console.Error.WriteLine("bad fixture (ID:PRODUCT:VERSION, ID 1-250, others 0-65535): " & spec)
                Return 2
            End If
            Fixtures(f.ID) = f
        Next

        Port = New FileStream(args(0), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        Say("LISTENING " & args(0) & " FIXTURES " & String.Join(",", Fixtures.Keys))

        Dim pending As New List(Of Byte)
        Dim chunk(4095) As Byte
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Dim lastByte As Long = 0
        Do
            Dim n As Integer
            Try
                n = Port.Read(chunk, 0, chunk.Length)
            Catch ex As IOException
                n = 0
            End Try
            If n <= 0 Then Exit Do
            ' The program writes each frame in one go: a piece left over from more than 10 ms ago
            ' can only be the rest of a frame that went wrong.
            If pending.Count > 0 AndAlso clock.ElapsedMilliseconds - lastByte > 10 Then
                Junk += pending.Count
                pending.Clear()
            End If
            lastByte = clock.ElapsedMilliseconds
            pending.AddRange(chunk.Take(n))
            Parse(pending)
        Loop
        Say("CLOSED")
        Return 0
    End Function

    Function Num(text As String) As Integer
        text = text.Trim()
        If text.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then Return Convert.ToInt32(text.Substring(2), 16)
        Return Integer.Parse(text)
    End Function

    Sub Say(line As String)
        Console.Out.WriteLine(line)
        Console.Out.Flush()
    End Sub

    ''' <summary>Takes every complete frame off the front of the pending bytes.</summary>
    Sub Parse(buf As List(Of Byte))
        Do While buf.Count > 0
            Dim total As Integer
            If buf(0) = 0 Then
                total = 513
            ElseIf buf(0) = 33 Then
                If buf.Count < 4 Then Exit Do
                Dim len As Integer = buf(2) Or (CInt(buf(3)) << 8)
                If buf(1) = 80 AndAlso len = 10 Then
                    total = 12
                ElseIf buf(1) = 82 AndAlso len >= 14 AndAlso len <= 14 + 255 Then
                    total = len + 2
                Else
                    total = 0
                End If
            End If
            If total = 0 Then
                Junk += 1
                buf.RemoveAt(0)
                Continue Do
            End If
            If buf.Count < total Then Exit Do
            Dim frame As Byte() = buf.GetRange(0, total).ToArray()
            buf.RemoveRange(0, total)
            If Junk > 0 Then Say("JUNK " & Junk) : Junk = 0
            If frame(0) = 0 Then
                HandleDmx(frame)
            ElseIf Sum(frame, 4, total - 3) <> (frame(total - 2) Or (CInt(frame(total - 1)) << 8)) Then
                Say("BAD " & If(frame(1) = 80, "AFS", "AFR") & " checksum")
            Else
                Dim reply As Byte() = If(frame(1) = 80, HandleAfs(frame), HandleAfr(frame))
                If reply IsNot Nothing Then
                    Port.Write(reply, 0, reply.Length)
                    Port.Flush()
                End If
            End If
        Loop
        If Junk > 0 AndAlso buf.Count = 0 Then Say("JUNK " & Junk) : Junk = 0
    End Sub

    ''' <summary>16-bit sum of the bytes from first to last, both included.</summary>
    Function Sum(b As Byte(), first As Integer, last As Integer) As Integer
        Dim s As Integer = 0
        For i As Integer = first To last
            s += b(i)
        Next
        Return s And &HFFFF
    End Function

    Sub HandleDmx(frame As Byte())
        For ch As Integer = 0 To 511
            If frame(ch + 1) <> Dmx(ch) Then
                Dmx(ch) = frame(ch + 1)
                Say("DMX " & (ch + 1) & " = " & Dmx(ch))
            End If
        Next
    End Sub

    Function Find(frame As Byte()) As Fixture
        Dim f As Fixture = Nothing
        Fixtures.TryGetValue(frame(4) Or (CInt(frame(5)) << 8), f)
        Return f
    End Function

    ''' <summary>ATS reply: 0, 33, 81, length 11, ID, product, version, flags, sum of 5..11.</summary>
    Function HandleAfs(frame As Byte()) As Byte()
        Dim f As Fixture = Find(frame)
        If f Is Nothing Then Return Nothing
        Say("AFS " & f.ID)
        Dim r As Byte() = {0, 33, 81, 11, 0, CByte(f.ID), 0,
                           CByte(f.Product And 255), CByte(f.Product >> 8 And 255),
                           CByte(f.Version And 255), CByte(f.Version >> 8 And 255), 0, 0, 0}
        Dim s As Integer = Sum(r, 5, 11)
        r(12) = CByte(s And 255) : r(13) = CByte(s >> 8)
        Return r
    End Function

    ''' <summary>Applies keys and flags, then builds the ATR reply (layout of ATR_OFFSET).</summary>
    Function HandleAfr(frame As Byte()) As Byte()
        Dim f As Fixture = Find(frame)
        If f Is Nothing Then Return Nothing
        Dim keys As Integer = frame(8)
        If keys <> f.Keys Then
            Dim names As String = ""
            For bit As Integer = 0 To 3
                If (keys >> bit And 1) = 1 Then names &= " " & {"MINUS", "PLUS", "ENTER", "MENU"}(bit)
            Next
            Say("KEYS " & f.ID & " = " & keys & names)
            Dim pressed As Integer = keys And Not f.Keys
            f.Keys = keys
            If (pressed And 2) <> 0 Then f.Value = (f.Value + 1) Mod 10000 : Say("VALUE " & f.ID & " = " & f.Value)
            If (pressed And 1) <> 0 Then f.Value = (f.Value + 9999) Mod 10000 : Say("VALUE " & f.ID & " = " & f.Value)
            If (pressed And 8) <> 0 Then
                f.Lcd = Not f.Lcd
                f.Quarter = 0
                Say("MODE " & f.ID & " = " & If(f.Lcd, "LCD", "7SEG"))
            End If
        End If
        Dim identify As Boolean = (frame(9) And 1) <> 0
        If identify <> f.Identify Then
            f.Identify = identify
            Say("IDENTIFY " & f.ID & " = " & If(identify, 1, 0))
        End If

        ' 18 header bytes, no exchange data, 4 digits, light, index, [256 image bytes], sum.
        Dim r(18 + 4 + 2 + If(f.Lcd, 256, 0) + 2 - 1) As Byte
        Dim len As Integer = r.Length - 3
        r(0) = 0 : r(1) = 33 : r(2) = 83
        r(3) = CByte(len And 255) : r(4) = CByte(len >> 8)
        r(5) = CByte(f.ID) : r(6) = 0
        r(7) = CByte(f.Product And 255) : r(8) = CByte(f.Product >> 8 And 255)
        r(9) = CByte(f.Version And 255) : r(10) = CByte(f.Version >> 8 And 255)
        r(11) = CByte(f.ID) : r(12) = 0                 ' DMX address: the ID
        r(13) = CByte(If(f.Lcd, 3, 0))                  ' b0 LCD mode, b1 new image quarter
        r(14) = 18 : r(15) = 0 : r(16) = 0 : r(17) = 0  ' exchange offset, length, type, flags
        Dim digits As String = f.Value.ToString("0000")
        For i As Integer = 0 To 3
            r(18 + i) = CByte(AscW(digits(3 - i)) - 48) ' rightmost digit first
        Next
        If f.Lcd Then
            f.Quarter = f.Quarter Mod 4 + 1
            r(22) = 1
            r(23) = CByte(f.Quarter)
            Array.Copy(DrawValue(f.Value), (f.Quarter - 1) * 256, r, 24, 256)
        End If
        Dim s As Integer = Sum(r, 5, len)
        r(len + 1) = CByte(s And 255) : r(len + 2) = CByte(s >> 8)
        Return r
    End Function

    ''' <summary>
    ''' The 128x64 LCD image of a value: four big 7-segment digits, 26x48 pixels each. 1024
    ''' bytes, 8 rows of 128 columns, bit 0 the top pixel of each column byte.
    ''' </summary>
    Function DrawValue(value As Integer) As Byte()
        Const W As Integer = 26, H As Integer = 48, T As Integer = 6, Gap As Integer = 6
        Dim segments As String() = {"abcdef", "bc", "abdeg", "abcdg", "bcfg", "acdfg", "acdefg", "abc", "abcdefg", "abcdfg"}
        Dim img(1023) As Byte
        Dim digits As String = value.ToString("0000")
        For i As Integer = 0 To 3
            Dim x0 As Integer = 3 + i * (W + Gap), y0 As Integer = 8
            For Each seg As Char In segments(AscW(digits(i)) - 48)
                Dim x1, y1, x2, y2 As Integer ' rectangle, both corners included
                Select Case seg
                    Case "a"c : x1 = 0 : y1 = 0 : x2 = W - 1 : y2 = T - 1
                    Case "b"c : x1 = W - T : y1 = 0 : x2 = W - 1 : y2 = H \ 2
                    Case "c"c : x1 = W - T : y1 = H \ 2 : x2 = W - 1 : y2 = H - 1
                    Case "d"c : x1 = 0 : y1 = H - T : x2 = W - 1 : y2 = H - 1
                    Case "e"c : x1 = 0 : y1 = H \ 2 : x2 = T - 1 : y2 = H - 1
                    Case "f"c : x1 = 0 : y1 = 0 : x2 = T - 1 : y2 = H \ 2
                    Case Else : x1 = 0 : y1 = (H - T) \ 2 : x2 = W - 1 : y2 = (H + T) \ 2 - 1
                End Select
                For y As Integer = y0 + y1 To y0 + y2
                    For x As Integer = x0 + x1 To x0 + x2
                        img((y \ 8) * 128 + x) = CByte(img((y \ 8) * 128 + x) Or (1 << (y Mod 8)))
                    Next
                Next
            Next
        Next
        Return img
    End Function

End Module
