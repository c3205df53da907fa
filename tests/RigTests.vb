Option Strict Off
Option Explicit On
Imports System.Collections.Generic
Imports System.Linq
' The rig windows driving the stand-in radio (stubs/Radio) over a socat pseudo-terminal pair.
Public Class RigTests

    ' The stand-in radio on the far end of a socat pair; port n of the MSComm stand-in is the near end.
    Private Class RadioLink
        Implements IDisposable
        ''' <summary>
        ''' A fresh temporary directory for each link holds the two pseudo-terminal links, so
        ''' several links never share paths; Dispose deletes it with everything in it.
        ''' </summary>
        Private ReadOnly dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "rig" & Guid.NewGuid().ToString("N"))
        Private ReadOnly socat As Process
        Private ReadOnly radio As Process
        ''' <summary>
        ''' Filled from the radio's standard output on a thread-pool thread by the
        ''' OutputDataReceived handler, so every read and write takes a lock on it.
        ''' </summary>
        Private ReadOnly said As New List(Of String)

        ''' <summary>
        ''' Order matters: socat must have made both links before the radio opens its end, and the
        ''' COM variable is set only once the radio has printed READY. civ_ad goes on the radio's
        ''' command line as its last argument and is empty unless a CI-V address is wanted.
        ''' </summary>
        Sub New(ByVal proto As String, ByVal com As Integer, Optional ByVal civ_ad As String = "")
            IO.Directory.CreateDirectory(dir)
            ' raw,echo=0 passes bytes unchanged in both directions without echoing them back;
            ' link= gives each end a fixed path under dir.
            socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & dir & "/com pty,raw,echo=0,link=" & dir & "/radio") With {.UseShellExecute = False})
            Dim t As Date = Now.AddSeconds(5)
            ' AndAlso binds tighter than OrElse, so the loop ends once both links exist or after 5
            ' s; on a timeout it goes on, and the later waits for radio output are what fail.
            Do Until IO.File.Exists(dir & "/radio") AndAlso IO.File.Exists(dir & "/com") OrElse Now > t
                Threading.Thread.Sleep(20)
            Loop
            ' The radio program is started under mono with three arguments: the protocol, the path
            ' of its end of the pair and the optional address.
            Dim psi As New ProcessStartInfo("mono", IO.Path.Combine(ProgramDir, "Radio.exe") & " " & proto & " " & dir & "/radio " & civ_ad)
            psi.UseShellExecute = False
            ' Standard input is redirected so that Knob can type commands to the radio.
            psi.RedirectStandardInput = True
            psi.RedirectStandardOutput = True
            radio = Process.Start(psi)
            AddHandler radio.OutputDataReceived, Sub(s, e)
                                                     ' A null Data marks the end of the stream and is not
                                                     ' stored.
                                                     If e.Data Is Nothing Then Exit Sub
                                                     SyncLock said
                                                         said.Add(e.Data)
                                                     End SyncLock
                                                 End Sub
            ' Reading has to start before the first WaitFor, or no line would ever reach said.
            radio.BeginOutputReadLine()
            WaitFor("READY")
            ' COM plus the port number now names the near link; it is set last, so a window that
            ' opens the port finds the radio already listening.
            Environment.SetEnvironmentVariable("COM" & com, dir & "/com")
        End Sub

        ' Lines the radio has printed so far; a mark for the later calls.
        ReadOnly Property Count As Integer
            Get
                SyncLock said
                    Return said.Count
                End SyncLock
            End Get
        End Property

        ' The last line from the mark on that contains text, waiting (with the message loop turning)
        ' until it has come the given number of times.
        Function WaitFor(ByVal text As String, Optional ByVal from As Integer = 0, Optional ByVal times As Integer = 1) As String
            Dim t As Date = Now.AddSeconds(6)
            Do
                SyncLock said
                    ' from skips the lines before a mark taken with Count, so only output caused
                    ' by the following action is matched; times asks for that many matching lines,
                    ' for example two refusals.
                    Dim hits As List(Of String) = said.Skip(from).Where(Function(l) l.Contains(text)).ToList()
                    ' The newest hit present at that moment is returned, not necessarily the
                    ' newest the radio will ever print.
                    If hits.Count >= times Then Return hits.Last()
                End SyncLock
                ' After 6 s the result is an empty string rather than an exception, which is why
                ' callers assert that it is not "".
                If Now > t Then Return ""
                ' The pause runs outside the lock, so the output handler can add lines and the
                ' windows' timers can fire meanwhile.
                DoEventsFor(30)
            Loop
        End Function

        ' The lines from the mark on.
        Function Lines(ByVal from As Integer) As List(Of String)
            SyncLock said
                Return said.Skip(from).ToList()
            End SyncLock
        End Function

        ' The frequency of the last "FREQ <vfo>" frame from the mark on.
        Function Freq(ByVal vfo As String, ByVal from As Integer) As Double
            Dim l As String = WaitFor("FREQ " & vfo & " ", from)
            Assert.NotEqual("", l)
            ' The frequency is the last space-separated token of the line, and Val parses it with
            ' a dot as separator: a line ending in "145.90000" gives 145.9.
            Return Val(l.Substring(l.LastIndexOf(" "c) + 1))
        End Function

        ''' <summary>
        ''' The radio acknowledges each command by printing "KNOB" and the command in upper case;
        ''' waiting for that keeps the test from running ahead of the radio. The search starts at
        ''' zero, so a command repeated word for word is matched by its first acknowledgement.
        ''' </summary>
        Sub Knob(ByVal l As String)
            radio.StandardInput.WriteLine(l)
            Assert.NotEqual("", WaitFor("KNOB " & l.ToUpperInvariant()))
        End Sub

        Sub Dispose() Implements IDisposable.Dispose
            ' The radio goes first, then socat; an error from either, such as a process that has
            ' already exited, is swallowed so that both are tried.
            For Each p As Process In {radio, socat}
                Try
                    p.Kill()
                    p.WaitForExit(2000)
                Catch
                End Try
            Next
            IO.Directory.Delete(dir, True)
        End Sub
    End Class

    ' The main window with its tracking stopped, so DOPPLER stays as a test sets it.
    Private Function Main(ByVal sat_info As String) As ixdevik.Form1
        ' The ini is reset and the ISS record written before the form starts, so the form reads
        ' this record.
        ResetIni()
        SetINIValue(sat_info, "ISS", "SAT-INFO", IniPath)
        Dim f As ixdevik.Form1 = StartForm1()
        f.Timer1.Enabled = False
        ' The rig windows load the record of the satellite named here.
        SEL_EISEI = "ISS"
        Return f
    End Function

    ' Turns the message loop until cond holds (6 s at most); whether it does.
    Private Function Until(ByVal cond As Func(Of Boolean)) As Boolean
        Dim t As Date = Now.AddSeconds(6)
        Do Until cond() OrElse Now > t
            DoEventsFor(20)
        Loop
        ' cond is evaluated once more, so the result reflects the state at the end even after a
        ' timeout.
        Return cond()
    End Function

    Private Function Pixel(ByVal p As PictureBox, ByVal x As Integer) As Integer
        ' Reads one pixel at column x on the middle row; Image must be a Bitmap for the cast, and
        ' ToArgb makes it comparable with Color.Lime.ToArgb().
        Return CType(p.Image, Bitmap).GetPixel(x, p.Image.Height \ 2).ToArgb()
    End Function

    ' Inverting transponder, tracked from the downlink: the receiver stays on the downlink base and
    ' the uplink is base - downlink/DOPPLER, back through DOPPLER.
    <Fact>
    Public Sub FT847_start_track_read_and_stop_over_CAT()
        Dim f As ixdevik.Form1 = Main("435.800:435.100:2:145.900:1::1:,:0,0:0:")
        Dim f8 As ixdevik.form8 = ixdevik.My.MyProject.Forms.form8
        Using r As New RadioLink("ft847", 1)
            Try
                ' A fixed factor makes the expected frequencies computable in the test.
                DOPPLER = 1.00001
                f.Command12_Click(Nothing, Nothing)
                Assert.True(f8.Visible)
                ' Load is called by hand after Command12 has shown the window.
                f8.form8_Load(Nothing, EventArgs.Empty)
                f8.Command2_Click(Nothing, Nothing)
                Assert.Equal("FT847CAT運用終了", f8.Command2.Text)
                ' Each of these waits starts at line zero, so it checks that the frame arrived,
                ' not the order of the frames.
                Assert.NotEqual("", r.WaitFor("00 00 00 00 00  CAT ON"))
                Assert.NotEqual("", r.WaitFor("00 00 00 00 4E  SAT ON"))
                Assert.NotEqual("", r.WaitFor("MODE SAT-RX USB"))
                Assert.NotEqual("", r.WaitFor("MODE SAT-TX LSB"))

                ' A tick: the meters are polled and both frequencies sent.
                r.Knob("S 16")
                Dim m As Integer = r.Count
                ' Worked number: 145.9 / 1.00001 ≈ 145.898541, 435.1 + 145.9 − that ≈ 435.101459,
                ' divided by 1.00001 gives about 435.097108.
                Dim up As Double = (435.1 + 145.9 - 145.9 / DOPPLER) / DOPPLER
                ' The frame may be up to 20 Hz below the computed value and up to 10 Hz above it.
                Assert.InRange(r.Freq("SAT-TX", m), up - 0.00002, up + 0.00001)
                ' The receiver frame carries the downlink base exactly, with no Doppler applied.
                Assert.Equal(145.9, r.Freq("SAT-RX", m))
                Assert.NotEqual("", r.WaitFor("POLL RX S16", m))
                Assert.InRange(Val(f8.Label1.Text), up - 0.00001, up + 0.00001)
                Assert.Equal("145.90000", f8.Label2.Text)
                ' The meter is drawn on a tick after the poll, so the test waits for the pixel
                ' instead of reading it once.
                Assert.True(Until(Function() Pixel(f8.Picture1, 2) = Color.Lime.ToArgb()))

                ' Receiver by hand: the operator tunes, Command13 reads it back as the new base.
                f8.Command11_Click(Nothing, Nothing)
                ' The radio's receiver is moved to 145.95 before the read, so the read returns a
                ' value different from the old base.
                r.Knob("SAT-RX 145.95")
                m = r.Count
                f8.Command13.PerformClick()
                Assert.NotEqual("", r.WaitFor("READ SAT-RX 145.95000 USB", m))
                ' With the new base: 145.95 / 1.00001 ≈ 145.948540, giving (435.1 + 145.9 −
                ' 145.948540) / 1.00001 ≈ 435.047109; the uplink falls as the downlink rises.
                up = (435.1 + 145.9 - 145.95 / DOPPLER) / DOPPLER
                m = r.Count
                Assert.InRange(r.Freq("SAT-TX", m), up - 0.00002, up + 0.00001)
                Assert.Equal("145.95000", f8.Label2.Text)

                ' Stop: PTT, tone, SAT and CAT off; the offsets go into [SAT-INFO].
                f8.HScroll1.Value = 10
                f8.HScroll2.Value = -4
                m = r.Count
                f8.Command2_Click(Nothing, Nothing)
                For Each l As String In {"PTT OFF", "CTCSS SAT-TX OFF", "SAT OFF", "CAT OFF"}
                    Assert.NotEqual("", r.WaitFor(l, m))
                Next
                Assert.False(f8.MSComm1.PortOpen)
                ' The offsets are written back with a leading space when not negative: 10 becomes
                ' " 10" and -4 stays "-4"; the last field is written as " 0".
                Assert.Equal("435.800:435.100:2:145.900:1::1:,: 10,-4: 0:", GetINIValue("ISS", "SAT-INFO", IniPath))
            Finally
                ' Command1 closes the window and Timer1 is turned back on, so the shared main form
                ' is left running for the next test.
                f8.Command1_Click(Nothing, Nothing)
                f.Timer1.Enabled = True
            End Try
        End Using
    End Sub

    ' A change of the selected satellite while the CAT runs: the window reloads on its tick and sends
    ' the new satellite's frequencies with its own offsets (-20 and 10 steps), not the last one's.
    <Fact>
    Public Sub FT847_satellite_change_brings_its_own_offsets()
        Dim f As ixdevik.Form1 = Main("435.800:435.100:2:145.900:1::1:,:60,-40:0:")
        ' AO-7 gets its own record with offsets -20 and 10, distinct from the ISS record's 60 and
        ' -40, so the frames show whose offsets were used.
        SetINIValue("0:432.150:2:145.950:1::1:,:-20,10:0:", "AO-7", "SAT-INFO", IniPath)
        Dim f8 As ixdevik.form8 = ixdevik.My.MyProject.Forms.form8
        Using r As New RadioLink("ft847", 1)
            Try
                DOPPLER = 1.00001
                f.Command12_Click(Nothing, Nothing)
                f8.form8_Load(Nothing, EventArgs.Empty)
                f8.Command2_Click(Nothing, Nothing)
                Assert.NotEqual("", r.WaitFor("MODE SAT-TX LSB"))
                ' Both check boxes are ticked before the change and cleared again in Finally.
                ClickOn(f8.Check2)
                ClickOn(f8.Check3)

                SEL_EISEI = "AO-7"
                ' The change of SEL_EISEI is picked up only on the window's tick, shown by Label4.
                Assert.True(Until(Function() f8.Label4.Text = "AO-7"))
                ' The extra wait lets the reload's frames go out before the mark is taken, so only
                ' frames sent after the reload are read.
                DoEventsFor(300)
                Dim m As Integer = r.Count
                ' 145.95 / 1.00001 ≈ 145.948540; (432.15 + 145.95 − 145.948540) / 1.00001 ≈
                ' 432.147139; the -20 steps of 50 Hz take off 0.001, giving about 432.146139.
                Dim up As Double = (432.15 + 145.95 - 145.95 / DOPPLER) / DOPPLER - 0.001
                Assert.InRange(r.Freq("SAT-TX", m), up - 0.00002, up + 0.00001)
                ' The downlink base 145.95 plus 10 steps of 50 Hz gives 145.9505.
                Assert.InRange(r.Freq("SAT-RX", m), 145.9505 - 0.00002, 145.9505 + 0.00001)
                ' The uplink offset is shown in Hz: -20 × 50 = -1000.
                Assert.Equal("-1000", f8.Label29.Text)
            Finally
                f8.Check2.CheckState = CheckState.Unchecked
                f8.Check3.CheckState = CheckState.Unchecked
                f8.Command1_Click(Nothing, Nothing)
                ' ISS is selected again so that later tests start from it.
                SEL_EISEI = "ISS"
                f.Timer1.Enabled = True
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' FT736 through Form20: start, one tick with the meter polled, and a stop that stores the
    ''' offsets.
    ''' </summary>
    <Fact>
    Public Sub FT736_start_track_meter_and_stop_over_CAT()
        Dim f As ixdevik.Form1 = Main("435.800:435.100:2:145.900:1::1:,:0,0:0:")
        ' Stays Nothing until the window is open, so Finally can tell whether there is a window to
        ' close.
        Dim f20 As ixdevik.Form20 = Nothing
        Using r As New RadioLink("ft736", 4)
            Try
                ' With a factor below one: 145.9 / 0.99998 ≈ 145.902918, so the uplink is (435.1 +
                ' 145.9 − 145.902918) / 0.99998 ≈ 435.105784.
                DOPPLER = 0.99998
                f.Command23_Click(Nothing, Nothing)
                ' The default instance is taken after Command23 has opened it.
                f20 = ixdevik.My.MyProject.Forms.Form20
                Assert.True(f20.Visible)
                f20.Command2_Click(Nothing, Nothing)
                Assert.Equal("FT736CAT運用終了", f20.Command2.Text)
                Assert.NotEqual("", r.WaitFor("00 00 00 00 00  CAT ON"))
                Assert.NotEqual("", r.WaitFor("00 00 00 00 0E  SAT ON"))
                Assert.NotEqual("", r.WaitFor("MODE SAT-RX USB"))
                Assert.NotEqual("", r.WaitFor("MODE SAT-TX LSB"))

                r.Knob("S 20")
                Dim m As Integer = r.Count
                Dim up As Double = (435.1 + 145.9 - 145.9 / DOPPLER) / DOPPLER
                Assert.InRange(r.Freq("SAT-TX", m), up - 0.00002, up + 0.00001)
                Assert.Equal(145.9, r.Freq("SAT-RX", m))
                Assert.NotEqual("", r.WaitFor("POLL S20", m))
                Assert.True(Until(Function() Pixel(f20.Picture1, 2) = Color.Lime.ToArgb()))
                Assert.Equal("145.90000", f20.Label2.Text)

                f20.HScroll1.Value = -7
                m = r.Count
                f20.Command2_Click(Nothing, Nothing)
                For Each l As String In {"PTT OFF", "SAT OFF", "CAT OFF"}
                    Assert.NotEqual("", r.WaitFor(l, m))
                Next
                Assert.False(f20.MSComm1.PortOpen)
                ' Only the first offset was moved; the second stays at 0 and is written as " 0".
                Assert.Equal("435.800:435.100:2:145.900:1::1:,:-7, 0: 0:", GetINIValue("ISS", "SAT-INFO", IniPath))
            Finally
                If f20 IsNot Nothing Then f20.Command1_Click(Nothing, Nothing)
                f.Timer1.Enabled = True
            End Try
        End Using
    End Sub

    ' IC-910 at CI-V address 62 (as set in [IC910] CAT): downlink on the main band, uplink on the sub
    ' band; the channel name comes from [IC910_CH] through Form19.
    <Fact>
    Public Sub IC910_start_track_refusal_and_stop_over_CI_V()
        Dim f As ixdevik.Form1 = Main("435.800:435.100:2:145.900:1::1:,:0,0:0:")
        SetINIValue("JAS-2", "CH05", "IC910_CH", IniPath)
        Dim f18 As ixdevik.Form18 = Nothing
        ' The radio answers at address 62, the same address given to the window just below.
        Using r As New RadioLink("civ", 2, "62")
            Try
                ' Frames are addressed through this global; Finally sets it back to "60".
                IC910CAT_RXAD = "62"
                DOPPLER = 1.00001
                f.Command19_Click(Nothing, Nothing)
                f18 = ixdevik.My.MyProject.Forms.Form18
                Assert.Equal("JAS-2", f18.Label37.Text)
                ' PerformClick goes through the button's Click event rather than calling the
                ' handler directly.
                f18.Command2.PerformClick()
                Assert.Equal("IC910CAT運用終了", f18.Command2.Text)
                For Each l As String In {"FE FE 62 E0 07 D0 FD  SELECT MAIN", "FE FE 62 E0 06 01 FD  MODE MAIN USB", "FE FE 62 E0 07 D1 FD  SELECT SUB", "FE FE 62 E0 06 00 FD  MODE SUB LSB"}
                    Assert.NotEqual("", r.WaitFor(l))
                Next

                r.Knob("S 120")
                Dim m As Integer = r.Count
                Dim up As Double = (435.1 + 145.9 - 145.9 / DOPPLER) / DOPPLER
                Assert.InRange(r.Freq("SUB", m), up - 0.00002, up + 0.00001)
                Assert.Equal(145.9, r.Freq("MAIN", m))
                Assert.NotEqual("", r.WaitFor("POLL S120", m))
                Assert.True(Until(Function() Pixel(f18.Picture1, 2) = Color.Lime.ToArgb()))
                Assert.Equal("正常", f18.Label15.Text)

                ' A downlink outside the bands: the radio refuses both frames, the window asks for a check.
                SetINIValue("0:435.100:2:147.000:1::1:,:0,0:0:", "ISS", "SAT-INFO", IniPath)
                ' Reloading the form makes it send the new record's frequencies while the CAT is
                ' still running.
                f18.Form18_Load(Nothing, EventArgs.Empty)
                m = r.Count
                ' times 2 waits for the second refusal of the main-band frame after the mark.
                Assert.NotEqual("", r.WaitFor("FREQ MAIN 147.00000 REFUSED", m, 2))
                Assert.True(Until(Function() f18.Label36.Text = "メイン／サブの周波数確認してください"))

                f18.HScroll1.Value = 3
                f18.Command2.PerformClick()
                Assert.False(f18.MSComm1.PortOpen)
                ' The stored record keeps the new frequencies and gains the offset 3.
                Assert.Equal("0:435.100:2:147.000:1::1:,: 3, 0: 0:", GetINIValue("ISS", "SAT-INFO", IniPath))
            Finally
                IC910CAT_RXAD = "60"
                ' Closed with Close, not through Command1.
                If f18 IsNot Nothing Then f18.Close()
                f.Timer1.Enabled = True
            End Try
        End Using
    End Sub

    ' TS-2000: the radio's VFOs hold another satellite, memory 1 this one; the record carries offsets
    ' of 10 and -4 steps (50 Hz each) and the satellite a 88.5 Hz tone.
    <Fact>
    Public Sub TS2000_connect_finds_the_channel_tracks_reads_and_disconnects()
        Dim f As ixdevik.Form1 = Main("435.800:435.100:2:145.900:1::1:,:10,-4:0:")
        Dim f15 As ixdevik.Form15 = Nothing
        Using r As New RadioLink("ts2000", 3)
            Try
                ' The VFOs are set to another frequency, memory 1 to this satellite's downlink and
                ' uplink, and the S and PO meters to known values, all before the window connects.
                For Each l As String In {"A 29.4", "B 29.4", "MEM 1 145.9 435.1", "S 16", "PO 50"}
                    r.Knob(l)
                Next
                SAT_TONE_CTL = "88.5"
                DOPPLER = 0.99999
                f.Command21_Click(Nothing, Nothing)
                f15 = ixdevik.My.MyProject.Forms.Form15
                f15.Command2_Click(Nothing, Nothing)
                Assert.Equal("TS2000   運用終了", f15.Command2.Text)
                Dim m As Integer = r.Count
                ' Each frame is looked for from line zero; together they show the channel found in
                ' memory, the power, the modes, both VFOs and the tone.
                For Each l As String In {"SA1010001;  SAT ON", "CH0;  CHANNEL MEMORY 1 145.90000 435.10000", "PC050;  POWER 050", "MD2;  MODE A USB", "FA00145900000;  FREQ A", "MD1;  MODE B LSB", "FB00435100000;  FREQ B", "TN08;  TONE 08", "TO1;  TONE ON"}
                    Assert.NotEqual("", r.WaitFor(l))
                Next

                ' A tick with the offsets from the record: uplink +500 Hz, downlink -200 Hz.
                m = r.Count
                ' 145.9 / 0.99999 ≈ 145.901459; (435.1 + 145.9 − 145.901459) / 0.99999 ≈
                ' 435.102892, plus 10 × 50 Hz gives about 435.103392.
                Dim up As Double = (435.1 + 145.9 - 145.9 / DOPPLER) / DOPPLER + 0.0005
                Assert.InRange(r.Freq("B", m), up - 0.00001, up + 0.00001)
                ' The downlink base minus 4 × 50 Hz, with no Doppler applied.
                Assert.Equal(145.8998, r.Freq("A", m))
                Assert.True(Until(Function() Pixel(f15.Picture1, 2) = Color.Lime.ToArgb() AndAlso Pixel(f15.Picture2, 2) = Color.Red.ToArgb()))

                ' Receiver by hand: FA; reads the operator's tuning back as the downlink base.
                f15.Command11_Click(Nothing, Nothing)
                r.Knob("A 145.95")
                f15.Command13.PerformClick()
                ' The 145.95 read back, shifted by the -200 Hz offset, shows as 145.94980.
                Assert.True(Until(Function() f15.Label2.Text = "145.94980"))

                f15.HScroll1.Value = 6
                m = r.Count
                f15.Command2_Click(Nothing, Nothing)
                For Each l As String In {"TO0;  TONE OFF", "RX;  PTT OFF", "SA0000000;  SAT OFF"}
                    Assert.NotEqual("", r.WaitFor(l, m))
                Next
                Assert.False(f15.MSComm1.PortOpen)
                ' Only the first offset changes, to 6; the -4 is kept.
                Assert.Equal("435.800:435.100:2:145.900:1::1:,: 6,-4: 0:", GetINIValue("ISS", "SAT-INFO", IniPath))
                ' Not connected: the read button stays as it was.
                f15.Command13.PerformClick()
                Assert.True(f15.Command13.Enabled)
            Finally
                SAT_TONE_CTL = "なし"
                If f15 IsNot Nothing Then f15.Command1_Click(Nothing, Nothing)
                f.Timer1.Enabled = True
            End Try
        End Using
    End Sub

    ' The CW keyer: a memory goes out once as "KY " and 24 characters with %C and %S filled in, even
    ' after the window has reloaded; the speed goes out as KS and three digits.
    <Fact>
    Public Sub TS2000_CW_keyer_sends_memories_and_speed()
        Dim f As ixdevik.Form1 = Main("435.800:435.100:2:145.900:1::1:,:0,0:0:")
        ' Memory 3 holds both placeholders, so the sent text shows each one filled in.
        SetINIValue("%C 5NN %S", "CW_MESSAGE03", "CW", IniPath)
        Dim f15 As ixdevik.Form15 = Nothing
        Using r As New RadioLink("ts2000", 3)
            Try
                r.Knob("A 145.9")
                r.Knob("B 435.1")
                f.Command21_Click(Nothing, Nothing)
                f15 = ixdevik.My.MyProject.Forms.Form15
                f15.Command2_Click(Nothing, Nothing)
                ' The message in the ini is loaded into the global array by the time the CAT is
                ' connected.
                Assert.Equal("%C 5NN %S", CW_MESSAGE(3))
                Dim m As Integer = r.Count
                f15.Command20.PerformClick()
                ' The first speed frame carries 030.
                Assert.NotEqual("", r.WaitFor("KS030;  KEY SPEED 030", m))

                ' Reloading the window must not make a memory go out twice.
                f15.Form15_Load(Nothing, EventArgs.Empty)
                f15.Text1.Text = "ja1abc"
                f15.Combo3.Text = "599"
                m = r.Count
                f15._Command21_3.PerformClick()
                ' %C is replaced by the callsign in upper case and %S by the report, and the text
                ' is padded to 24 characters.
                Assert.NotEqual("", r.WaitFor("KY " & "JA1ABC 5NN 599".PadRight(24) & ";  CW JA1ABC 5NN 599", m))
                DoEventsFor(300)
                ' After a pause, exactly one CW line has come after the mark.
                Assert.Equal(1, r.Lines(m).Where(Function(l) l.Contains("CW ")).Count())

                f15.Slider1.Value = 25
                ' Raise fires the slider's protected OnKeyUp, which sends the new speed and stores
                ' it in the ini.
                Raise(f15.Slider1, "OnKeyUp", New KeyEventArgs(Keys.Left))
                ' The search still starts at the mark before the memory was sent; only the 025
                ' frame matches here.
                Assert.NotEqual("", r.WaitFor("KS025;  KEY SPEED 025", m))
                Assert.Equal("25", GetINIValue("SPEED", "CW", IniPath))
            Finally
                If f15 IsNot Nothing Then f15.Command1_Click(Nothing, Nothing)
                f.Timer1.Enabled = True
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub TS2000_window_position_is_saved_in_twips_as_it_is_read()
        Dim f As ixdevik.Form1 = Main("435.800:435.100:2:145.900:1::1:,:0,0:0:")
        f.Command21_Click(Nothing, Nothing)
        Dim f15 As ixdevik.Form15 = ixdevik.My.MyProject.Forms.Form15
        Try
            f15.Top = 120
            f15.Left = 340
            ' Saves the current position; Top is then cleared, and the reload has to read 120 and
            ' 340 back exactly.
            f15.MENU_15_ITI_Click(Nothing, Nothing)
            f15.Top = 0
            f15.Form15_Load(Nothing, EventArgs.Empty)
            Assert.Equal(120, f15.Top)
            Assert.Equal(340, f15.Left)
        Finally
            f15.Command1_Click(Nothing, Nothing)
            f.Timer1.Enabled = True
        End Try
    End Sub

    <Fact>
    Public Sub Form22_edits_the_CW_messages_in_the_ini()
        ResetIni()
        SetINIValue("CQ SAT DE %C", "CW_MESSAGE00", "CW", IniPath)
        Dim f22 As ixdevik.Form22 = ixdevik.My.MyProject.Forms.Form22
        f22.Show()
        Try
            ' The form fills its boxes from the ini when shown.
            Assert.Equal("CQ SAT DE %C", f22.Text1(0).Text)
            f22.Text1(9).Text = "TU 73"
            f22.Command1.PerformClick()
            Assert.Equal("TU 73", GetINIValue("CW_MESSAGE09", "CW", IniPath))
            ' Saving message 9 leaves message 0 in the ini as it was.
            Assert.Equal("CQ SAT DE %C", GetINIValue("CW_MESSAGE00", "CW", IniPath))
            ' The global array is updated along with the ini.
            Assert.Equal("TU 73", CW_MESSAGE(9))
        Finally
            f22.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Form19_edits_the_IC910_channel_names_in_the_ini()
        ResetIni()
        SetINIValue("FO-29", "CH03", "IC910_CH", IniPath)
        Dim f19 As ixdevik.Form19 = ixdevik.My.MyProject.Forms.Form19
        f19.Show()
        Try
            Assert.Equal("FO-29", f19.Text1(3).Text)
            f19.Text1(3).Text = "AO-7"
            f19.Command1.PerformClick()
            Assert.Equal("AO-7", GetINIValue("CH03", "IC910_CH", IniPath))
            ' The channel-name array is updated along with the ini.
            Assert.Equal("AO-7", ic910_ch_name(3))
        Finally
            f19.Close()
        End Try
    End Sub

    ' Fixed transponder (FM both ways): uplink base*(2-DOPPLER), downlink base*DOPPLER.
    ' Non-inverting L band (CW): receiver on the downlink base, uplink (down/DOPPLER + up - down)/DOPPLER,
    ' sent with the 1200 MHz first byte C and the tens digit.
    <Fact>
    Public Sub FT736_frames_follow_the_transponder_rules()
        ' This record's mode fields give FM on both links, as the two mode frames below confirm.
        Dim f As ixdevik.Form1 = Main("0:435.100:4:145.900:4::0:,:0,0:0:")
        Dim f20 As ixdevik.Form20 = Nothing
        Using r As New RadioLink("ft736", 4)
            Try
                DOPPLER = 1.00002
                f.Command23_Click(Nothing, Nothing)
                f20 = ixdevik.My.MyProject.Forms.Form20
                f20.Command2_Click(Nothing, Nothing)
                Dim m As Integer = r.Count
                ' With DOPPLER 1.00002: 435.1 × 0.99998 ≈ 435.091298 for the uplink and 145.9 ×
                ' 1.00002 ≈ 145.902918 for the downlink.
                Assert.InRange(r.Freq("SAT-TX", m), 435.1 * (2 - DOPPLER) - 0.00002, 435.1 * (2 - DOPPLER) + 0.00001)
                Assert.InRange(r.Freq("SAT-RX", m), 145.9 * DOPPLER - 0.00002, 145.9 * DOPPLER + 0.00001)
                Assert.NotEqual("", r.WaitFor("08 00 00 00 17  MODE SAT-RX FM"))
                Assert.NotEqual("", r.WaitFor("08 00 00 00 27  MODE SAT-TX FM"))

                ' The record is replaced and the window reloaded while connected, so the new
                ' frames follow the mark taken just before.
                SetINIValue("0:1269.500:3:435.900:3::2:,:0,0:0:", "ISS", "SAT-INFO", IniPath)
                m = r.Count
                f20.Form20_Load(Nothing, EventArgs.Empty)
                ' 435.9 / 1.00002 ≈ 435.891282; adding 1269.5 − 435.9 gives 1269.491282; dividing
                ' by 1.00002 gives about 1269.465892.
                Dim up As Double = (435.9 / DOPPLER + 1269.5 - 435.9) / DOPPLER
                Assert.InRange(r.Freq("SAT-TX", m), up - 0.00002, up + 0.00001)
                Assert.StartsWith("C6 ", r.WaitFor("FREQ SAT-TX", m))
                Assert.Equal(435.9, r.Freq("SAT-RX", m))
                Assert.NotEqual("", r.WaitFor("02 00 00 00 17  MODE SAT-RX CW", m))
                Assert.NotEqual("", r.WaitFor("02 00 00 00 27  MODE SAT-TX CW", m))
                ' The CAT is stopped before Finally closes the window.
                f20.Command2_Click(Nothing, Nothing)
            Finally
                If f20 IsNot Nothing Then f20.Command1_Click(Nothing, Nothing)
                f.Timer1.Enabled = True
            End Try
        End Using
    End Sub
End Class
