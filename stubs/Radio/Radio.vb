' Stand-in for the satellite transceiver at the far end of the CAT cable: a Yaesu FT-847 or FT-736
' (5-byte frames), an Icom IC-910 (CI-V) or a Kenwood TS-2000 (ASCII commands ending in ';'). It
' opens the radio end of a socat pseudo-terminal pair as a file, keeps the frequencies and modes it
' is sent, answers the reads and meter polls, and prints each frame it gets on standard output.
' Lines on standard input turn its knobs: "<VFO> <MHz>" tunes a VFO (MAIN, SAT-RX, SAT-TX; IC-910:
' MAIN, SUB; TS-2000: A, B), "S <n>" sets the signal level, "PO <n>" the output power, and
' "MEM <n> <A MHz> <B MHz>" stores TS-2000 satellite memory n.
'   Radio ft847|ft736|civ|ts2000 <device> [CI-V address in hex, 60 if none]
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Threading

Module Radio
    Dim proto As String
    Dim port As FileStream
    Dim lk As New Object
    Dim freq As New Dictionary(Of String, Double)
    Dim mode As New Dictionary(Of String, Byte)
    Dim s_level As Integer
    Dim po_level As Integer
    Dim cat_on As Boolean
    Dim ptt As Boolean
    ' The three VFOs of the Yaesu frames, by the high nibble of the opcode.
    ReadOnly vfo_name() As String = {"MAIN", "SAT-RX", "SAT-TX"}
    ' IC-910: its CI-V address and the band (MAIN or SUB) that commands go to.
    Dim civ_ad As Byte = &H60
    Dim band As String = "MAIN"
    ' TS-2000: the last SA setting, the satellite memory in use and the ten memories (A and B).
    Dim sa As String = "0000000"
    Dim mem_ch As Integer
    Dim mem_a(9), mem_b(9) As Double

    Sub Main(ByVal args() As String)
        proto = args(0).ToLowerInvariant()
        If args.Length > 2 Then civ_ad = Convert.ToByte(args(2), 16)
        For Each v As String In {"MAIN", "SAT-RX", "SAT-TX", "SUB", "A", "B"}
            freq(v) = 0
            mode(v) = 0
        Next
        port = New FileStream(args(1), FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        Dim reader As New FileStream(args(1), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim th As New Thread(AddressOf Knobs)
        th.IsBackground = True
        th.Start()
        Say("", "READY " & proto)

        Dim frame As New List(Of Byte)
        Dim buf(255) As Byte
        Do
            Dim n As Integer
            Try
                n = reader.Read(buf, 0, buf.Length)
            Catch ex As IOException
                Exit Do
            End Try
            If n <= 0 Then Exit Do
            For i As Integer = 0 To n - 1
                ' A CI-V frame starts at FE and ends at FD; a Yaesu frame is five bytes.
                If proto = "civ" AndAlso frame.Count = 0 AndAlso buf(i) <> &HFE Then Continue For
                frame.Add(buf(i))
                If If(proto = "civ", buf(i) = &HFD, If(proto = "ts2000", buf(i) = &H3B, frame.Count = 5)) Then
                    SyncLock lk
                        Select Case proto
                            Case "ft847" : Ft847(frame.ToArray())
                            Case "ft736" : Ft736(frame.ToArray())
                            Case "civ" : Civ(frame.ToArray())
                            Case "ts2000" : Ts2000(Text.Encoding.ASCII.GetString(frame.ToArray()))
                        End Select
                    End SyncLock
                    frame.Clear()
                End If
            Next
        Loop
        Say("", "CLOSED")
    End Sub

    ' One line per frame: its bytes in hex, then what the radio made of it.
    Sub Say(ByVal hex As String, ByVal what As String)
        Console.WriteLine((hex & "  " & what).Trim())
    End Sub

    Function HexOf(ByVal b() As Byte) As String
        Return BitConverter.ToString(b).Replace("-", " ")
    End Function

    Sub Answer(ByVal b() As Byte)
        port.Write(b, 0, b.Length)
        port.Flush()
    End Sub

    Function Mhz(ByVal f As Double) As String
        Return f.ToString("0.00000", CultureInfo.InvariantCulture)
    End Function

    Function Bcd(ByVal b As Byte) As Integer
        Return (b >> 4) * 10 + (b And &HF)
    End Function

    Function ToBcd(ByVal n As Long) As Byte
        Return CByte((n \ 10) * 16 + n Mod 10)
    End Function

    Function ModeName(ByVal m As Byte) As String
        Select Case m
            Case &H0 : Return "LSB"
            Case &H1 : Return "USB"
            Case &H2 : Return "CW"
            Case &H3 : Return "CWR"
            Case &H4 : Return "AM"
            Case &H8 : Return "FM"
            Case &H82 : Return "CW-N"
            Case &H83 : Return "CWR-N"
            Case &H84 : Return "AM-N"
            Case &H88 : Return "FM-N"
        End Select
        Return "?" & Hex(m)
    End Function

    ' FT-847: P1-P4 then the opcode; frequencies are 4 packed BCD bytes from 100 MHz down to 10 Hz.
    Sub Ft847(ByVal b() As Byte)
        Dim op As Byte = b(4)
        Dim v As String = vfo_name(Math.Min(op >> 4, 2))
        If Not cat_on AndAlso op <> &H0 Then
            Say(HexOf(b), "IGNORED (CAT OFF)")
            Return
        End If
        Select Case op
            Case &H0 : cat_on = True : Say(HexOf(b), "CAT ON")
            Case &H80 : cat_on = False : Say(HexOf(b), "CAT OFF")
            Case &H4E : Say(HexOf(b), "SAT ON")
            Case &H8E : Say(HexOf(b), "SAT OFF")
            Case &H8 : ptt = True : Say(HexOf(b), "PTT ON")
            Case &H88 : ptt = False : Say(HexOf(b), "PTT OFF")
            Case &H1, &H11, &H21
                freq(v) = Bcd(b(0)) * 10 + Bcd(b(1)) / 10 + Bcd(b(2)) / 1000 + Bcd(b(3)) / 100000
                Say(HexOf(b), "FREQ " & v & " " & Mhz(freq(v)))
            Case &H7, &H17, &H27
                mode(v) = b(0)
                Say(HexOf(b), "MODE " & v & " " & ModeName(b(0)))
            Case &HA, &H1A, &H2A
                Say(HexOf(b), "CTCSS " & v & " " & If(b(0) = &H8A, "OFF", "ON"))
            Case &HB, &H1B, &H2B
                Say(HexOf(b), "TONE " & v & " " & Hex(b(0)).PadLeft(2, "0"c))
            Case &H3, &H13, &H23
                Dim d As Long = CLng(Math.Round(freq(v) * 100000))
                Answer(New Byte() {ToBcd(d \ 1000000), ToBcd((d \ 10000) Mod 100), ToBcd((d \ 100) Mod 100), ToBcd(d Mod 100), mode(v)})
                Say(HexOf(b), "READ " & v & " " & Mhz(freq(v)) & " " & ModeName(mode(v)))
            Case &HE7
                Answer(New Byte() {CByte(s_level And &H1F)})
                Say(HexOf(b), "POLL RX S" & s_level)
            Case &HF7
                ' Bit 7 set: not transmitting; the low five bits are the output power.
                Answer(New Byte() {CByte(If(ptt, po_level And &H1F, &H80))})
                Say(HexOf(b), "POLL TX")
            Case Else
                Say(HexOf(b), "UNKNOWN")
        End Select
    End Sub

    ' FT-736: like the FT-847, but the satellite VFOs are set by 1E/2E, and in the 1200 MHz band the
    ' first byte is C and the tens digit after 120.
    Sub Ft736(ByVal b() As Byte)
        Dim op As Byte = b(4)
        Dim v As String = vfo_name(Math.Min(op >> 4, 2))
        If Not cat_on AndAlso op <> &H0 Then
            Say(HexOf(b), "IGNORED (CAT OFF)")
            Return
        End If
        Select Case op
            Case &H0 : cat_on = True : Say(HexOf(b), "CAT ON")
            Case &H80 : cat_on = False : Say(HexOf(b), "CAT OFF")
            Case &HE : Say(HexOf(b), "SAT ON")
            Case &H8E : Say(HexOf(b), "SAT OFF")
            Case &H8 : ptt = True : Say(HexOf(b), "PTT ON")
            Case &H88 : ptt = False : Say(HexOf(b), "PTT OFF")
            Case &H1, &H1E, &H2E
                Dim tens As Integer = If((b(0) >> 4) = &HC, 120 + (b(0) And &HF), Bcd(b(0)))
                freq(v) = tens * 10 + Bcd(b(1)) / 10 + Bcd(b(2)) / 1000 + Bcd(b(3)) / 100000
                Say(HexOf(b), "FREQ " & v & " " & Mhz(freq(v)))
            Case &H7, &H17, &H27
                mode(v) = b(0)
                Say(HexOf(b), "MODE " & v & " " & ModeName(b(0)))
            Case &HFA
                Say(HexOf(b), "TONE " & Hex(b(0)).PadLeft(2, "0"c))
            Case &HF7
                ' The meter answer is five bytes, each the signal level.
                Dim s As Byte = CByte(s_level And &H1F)
                Answer(New Byte() {s, s, s, s, s})
                Say(HexOf(b), "POLL S" & s_level)
            Case Else
                Say(HexOf(b), "UNKNOWN")
        End Select
    End Sub

    ' IC-910 (CI-V): FE FE <radio> <controller> <command> [data] FD. The radio answers the controller
    ' FE FE <controller> <radio> ... FD: FB done, FA refused, or the data asked for. Frequencies are 5
    ' BCD bytes, 10 Hz/1 Hz first; the bands are 144-146, 430-440 and 1240-1300 MHz.
    Sub Civ(ByVal b() As Byte)
        If b.Length < 6 OrElse b(1) <> &HFE OrElse b(2) <> civ_ad Then
            Say(HexOf(b), "NOT FOR ME")
            Return
        End If
        Dim ctl As Byte = b(3)
        Dim cmd As Byte = b(4)
        Dim n As Integer = b.Length - 6
        Dim ok As Boolean = True
        Dim what As String
        If cmd = &H7 AndAlso n = 1 AndAlso (b(5) = &HD0 OrElse b(5) = &HD1) Then
            band = If(b(5) = &HD0, "MAIN", "SUB")
            what = "SELECT " & band
        ElseIf cmd = &H5 AndAlso n = 5 Then
            Dim f As Double = 0
            For i As Integer = 4 To 0 Step -1
                f = f * 100 + Bcd(b(5 + i))
            Next
            f = f / 1000000
            ok = (f >= 144 AndAlso f <= 146) OrElse (f >= 430 AndAlso f <= 440) OrElse (f >= 1240 AndAlso f <= 1300)
            If ok Then freq(band) = f
            what = "FREQ " & band & " " & Mhz(f)
        ElseIf cmd = &H6 AndAlso (n = 1 OrElse n = 2) Then
            mode(band) = b(5)
            what = "MODE " & band & " " & CivModeName(b(5))
        ElseIf cmd = &H3 AndAlso n = 0 Then
            Dim d As Long = CLng(Math.Round(freq(band) * 1000000))
            CivAnswer(ctl, {&H3, ToBcd(d Mod 100), ToBcd((d \ 100) Mod 100), ToBcd((d \ 10000) Mod 100), ToBcd((d \ 1000000) Mod 100), ToBcd(d \ 100000000)})
            Say(HexOf(b), "READ " & band & " " & Mhz(freq(band)))
            Return
        ElseIf cmd = &H4 AndAlso n = 0 Then
            CivAnswer(ctl, {&H4, mode(band), 1})
            Say(HexOf(b), "READ MODE " & band & " " & CivModeName(mode(band)))
            Return
        ElseIf cmd = &H15 AndAlso n = 1 AndAlso b(5) = &H2 Then
            CivAnswer(ctl, {&H15, &H2, ToBcd(s_level \ 100), ToBcd(s_level Mod 100)})
            Say(HexOf(b), "POLL S" & s_level)
            Return
        ElseIf cmd = &H1A AndAlso n = 2 AndAlso b(5) = &H1 Then
            ' A satellite memory: main frequency and mode, eight bytes of settings, sub frequency and
            ' mode; it holds what the bands are set to now.
            Dim a As New List(Of Byte)({&H1A, &H1, b(6)})
            For Each v As String In {"MAIN", "SUB"}
                Dim d As Long = CLng(Math.Round(freq(v) * 1000000))
                a.AddRange({ToBcd(d Mod 100), ToBcd((d \ 100) Mod 100), ToBcd((d \ 10000) Mod 100), ToBcd((d \ 1000000) Mod 100), ToBcd(d \ 100000000), mode(v)})
                If v = "MAIN" Then a.AddRange(New Byte(7) {})
            Next
            CivAnswer(ctl, a.ToArray())
            Say(HexOf(b), "READ CHANNEL " & Hex(b(6)))
            Return
        Else
            ok = False
            what = "UNKNOWN"
        End If
        CivAnswer(ctl, {CByte(If(ok, &HFB, &HFA))})
        Say(HexOf(b), what & If(ok, "", " REFUSED"))
    End Sub

    Sub CivAnswer(ByVal ctl As Byte, ByVal data() As Byte)
        Dim a As New List(Of Byte)({&HFE, &HFE, ctl, civ_ad})
        a.AddRange(data)
        a.Add(&HFD)
        Answer(a.ToArray())
    End Sub

    Function CivModeName(ByVal m As Byte) As String
        Select Case m
            Case &H0 : Return "LSB"
            Case &H1 : Return "USB"
            Case &H2 : Return "AM"
            Case &H3 : Return "CW"
            Case &H5 : Return "FM"
            Case &H7 : Return "CWR"
        End Select
        Return "?" & Hex(m)
    End Function

    ' TS-2000: two letters, parameters, ';'. Reads (no parameters) are answered in the same form;
    ' settings are not answered; what it cannot take is answered "?;". SA p1-p7: p1 satellite mode,
    ' p4 the band MD goes to (0 A, 1 B), p7 the satellite memories, stepped by CH0 (up) and CH1.
    Sub Ts2000(ByVal c As String)
        Dim cmd As String = Left(c, 2)
        Dim p As String = Mid(c, 3, c.Length - 3)
        Dim v As String = If(sa.Substring(3, 1) = "1", "B", "A")
        Dim what As String
        Select Case If(p = "", cmd & ";", cmd)
            Case "FA;", "FB;"
                TsAnswer(cmd & CLng(Math.Round(freq(Mid(cmd, 2)) * 1000000)).ToString("00000000000"))
                what = "READ " & Mid(cmd, 2)
            Case "FA", "FB"
                If p.Length <> 11 OrElse Not IsNumeric(p) Then GoTo refused
                freq(Mid(cmd, 2)) = CLng(p) / 1000000
                what = "FREQ " & Mid(cmd, 2) & " " & Mhz(freq(Mid(cmd, 2)))
            Case "MD;"
                TsAnswer("MD" & mode(v))
                what = "READ MODE " & v
            Case "MD"
                If p.Length <> 1 OrElse InStr("12345679", p) = 0 Then GoTo refused
                mode(v) = CByte(p)
                what = "MODE " & v & " " & {"", "LSB", "USB", "CW", "FM", "AM", "FSK", "CR", "", "FR"}(mode(v))
            Case "SA;"
                TsAnswer("SA" & sa)
                what = "READ SAT"
            Case "SA"
                If p.Length <> 7 Then GoTo refused
                Dim was_mem As Boolean = sa.Substring(6, 1) = "1"
                sa = p
                what = "SAT " & If(p.Substring(0, 1) = "1", "ON", "OFF") & " " & p
                If Not was_mem AndAlso sa.Substring(6, 1) = "1" Then what &= MemLoad()
            Case "CH"
                If sa.Substring(6, 1) <> "1" OrElse (p <> "0" AndAlso p <> "1") Then GoTo refused
                mem_ch = (mem_ch + If(p = "0", 1, 9)) Mod 10
                what = "CHANNEL" & MemLoad()
            Case "PC;"
                TsAnswer("PC" & po_level.ToString("000"))
                what = "POLL PO" & po_level
            Case "PC"
                If p.Length <> 3 OrElse Not IsNumeric(p) Then GoTo refused
                po_level = CInt(p)
                what = "POWER " & p
            Case "SM"
                If p <> "0" Then GoTo refused
                TsAnswer("SM0" & s_level.ToString("0000"))
                what = "POLL S" & s_level
            Case "TX;", "RX;"
                ptt = cmd = "TX"
                what = "PTT " & If(ptt, "ON", "OFF")
            Case "TN"
                If p.Length <> 2 OrElse Not IsNumeric(p) OrElse CInt(p) < 1 OrElse CInt(p) > 39 Then GoTo refused
                what = "TONE " & p
            Case "TO"
                If p <> "0" AndAlso p <> "1" Then GoTo refused
                what = "TONE " & If(p = "1", "ON", "OFF")
            Case "KS"
                If p.Length <> 3 OrElse Not IsNumeric(p) OrElse CInt(p) < 10 OrElse CInt(p) > 60 Then GoTo refused
                what = "KEY SPEED " & p
            Case "KY"
                If p.Length <> 25 OrElse p.Substring(0, 1) <> " " Then GoTo refused
                what = "CW " & p.Substring(1)
            Case Else
                GoTo refused
        End Select
        Say("", c & "  " & what)
        Return
refused:
        TsAnswer("?")
        Say("", c & "  REFUSED")
    End Sub

    ' Memory mem_ch into A and B.
    Function MemLoad() As String
        freq("A") = mem_a(mem_ch)
        freq("B") = mem_b(mem_ch)
        Return " MEMORY " & mem_ch & " " & Mhz(freq("A")) & " " & Mhz(freq("B"))
    End Function

    Sub TsAnswer(ByVal a As String)
        Answer(Text.Encoding.ASCII.GetBytes(a & ";"))
    End Sub

    ' The operator's hands: tune a VFO, set the signal level or the output power.
    Sub Knobs()
        Do
            Dim l As String = Console.ReadLine()
            If l Is Nothing Then Exit Do
            Dim w() As String = l.Trim().ToUpperInvariant().Split(" "c)
            If w.Length < 2 Then Continue Do
            SyncLock lk
                Select Case w(0)
                    Case "MEM"
                        mem_a(CInt(w(1))) = Double.Parse(w(2), CultureInfo.InvariantCulture)
                        mem_b(CInt(w(1))) = Double.Parse(w(3), CultureInfo.InvariantCulture)
                    Case "S" : s_level = CInt(w(1))
                    Case "PO" : po_level = CInt(w(1))
                    Case Else : freq(w(0)) = Double.Parse(w(1), CultureInfo.InvariantCulture)
                End Select
                Say("", "KNOB " & String.Join(" ", w))
            End SyncLock
        Loop
    End Sub
End Module
