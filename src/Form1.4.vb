' Runs the main form's startup and its button and checkbox handlers. Form1_Load reads settings and
' positions the window, then loads orbital element lines from up to four files into elem_dat. It
' keeps the newest element set for each satellite name, writes the list to a temp file, loads
' per-satellite corrections, starts the timers and opens the saved screen layout. The date and
' shift buttons change shared counters and call jikan_chg, which flags the graphs and lists for
' recalculation. The group buttons move EISEI_TBL_INX and call group_chg. The sound controls cycle
' music_inx and save checkbox states to zenteto.ini.
Imports System.IO.Ports
Imports System.Timers
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System.Threading
Partial Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' An empty PROG_KANTCTL exits before Timer4 is started. A Shell failure is shown in a message
    ''' box, and Timer4 still starts after it.
    ''' </summary>
    Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
        Try
            If PROG_KANTCTL = "" Then
                MsgBox("ＫＡＮＴＣＴＬ２のフルパスで設定されていません")
                Exit Sub
            End If

            Dim retStr As String
            Dim targetName As String
            targetName = PROG_KANTCTL
            ' Quoting the path makes Shell take a path that contains spaces as one program name;
            ' style 1 opens the program in a normal, focused window.
            retStr = """" & targetName & """"
            Shell(retStr, 1)
        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try

        Timer4.Interval = 1000
        Timer4.Start()
    End Sub

    ''' <summary>
    ''' Works like Command6_Click, but for PROG_KLOG and Timer5.
    ''' </summary>
    Private Sub Command22_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command22.Click
        Try
            If PROG_KLOG = "" Then
                MsgBox("ＫＬＯＧのフルパスで設定されていません")
                Exit Sub
            End If

            Shell("""" & PROG_KLOG & """", 1)
        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try

        Timer5.Interval = 1000
        Timer5.Start()
    End Sub

    Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
        ' D1 cycles through 1 to 5, so 5 becomes 6 and wraps to 1; Form1_Load starts D1, D2 and D3
        ' at 1, 2 and 4.
        D1 = D1 + 1
        If D1 > 5 Then D1 = 1
    End Sub

    Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
        D2 = D2 + 1
        If D2 > 5 Then D2 = 1
    End Sub

    Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command9.Click
        D3 = D3 + 1
        If D3 > 5 Then D3 = 1
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        '選択衛星の未来軌道を１周ずつ追加
        BYOUGA_KAISUU = BYOUGA_KAISUU + 1
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        ' Steps backward through the five slots, wrapping -1 to 4, and stops at the first slot
        ' with a name in column 0. From slot 0, with slot 4 empty and slot 3 filled, the index
        ' goes 4 and then 3. If all five slots are empty, five steps bring it back to where it
        ' started.
        For k As Short = 1 To 5
            EISEI_TBL_INX = EISEI_TBL_INX - 1
            If EISEI_TBL_INX < 0 Then EISEI_TBL_INX = 4
            If EISEI_TBL(EISEI_TBL_INX, 0) <> "" Then Exit For
        Next
        Call group_chg()
    End Sub

    Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
        ' Same search as Command3_Click but forward, wrapping 5 to 0.
        For k As Short = 1 To 5
            EISEI_TBL_INX = EISEI_TBL_INX + 1
            If EISEI_TBL_INX > 4 Then EISEI_TBL_INX = 0
            If EISEI_TBL(EISEI_TBL_INX, 0) <> "" Then Exit For
        Next
        Call group_chg()
    End Sub

    '衛星グループの切り替え
    Friend Sub group_chg()
        ' The order matters: the selected name comes from the slot first, then the group display
        ' and table picture are refreshed, then Label12's handler runs, and last jikan_chg flags
        ' the time-based views for recalculation.
        SEL_EISEI = EISEI_TBL(EISEI_TBL_INX, 0)
        Call eisei_group_disp()
        Call TBL_EISEI_PIC2_CLEAR()
        Call Label12_Click(Label12, New System.EventArgs())
        Call jikan_chg()
    End Sub

    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        ' Clears every time offset and speed-up. Command4 turns yellow only here and in
        ' Form1_Load, and the other time buttons reset it to the form colour, so yellow shows that
        ' the view is on the current time.
        day_cnt = 0 : hour12_cnt = 0 : SHIFT_SW = 0 : KASOKU_CNT = 0
        remove_time_sw = 0 : remove_time_value = 0
        Command4.BackColor = Color.Yellow
        Call jikan_chg()
    End Sub

    Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command10.Click
        ' day_cnt has no bound; jikan_chg adds it to Now in days, so day_cnt = 2 shows the day
        ' after tomorrow.
        day_cnt = day_cnt + 1
        Command4.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
        Call jikan_chg()
    End Sub

    Private Sub Command20_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command20.Click
        day_cnt = day_cnt - 1
        Command4.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
        Call jikan_chg()
    End Sub

    Private Sub Command14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command14.Click
        '時間軸を１２時間ずらす（正午から翌日正午まで）
        SHIFT_SW = 1 - SHIFT_SW
        sv_day = VB.Day(Now)
        Call jikan_chg()
    End Sub

    Private Sub Command13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command13.Click
        'タイマーごとに KASOKU_RITU 分ずつ進める
        KASOKU_CNT = 1
        Command4.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
    End Sub

    '日付・時間軸を変えたときは可視時間グラフと一覧を再計算する
    Private Sub jikan_chg()
        ' Sets group_chg_sw and time_list_sw to 1 and kasi_jikan_sw and frst_sw to 0, so the views
        ' are rebuilt from scratch.
        group_chg_sw = 1 : kasi_jikan_sw = 0 : time_list_sw = 1 : frst_sw = 0
        ' The sun times are worked out for Now plus day_cnt days, with the 12-hour shift applied.
        sun_in_out_calc(DateAdd(DateInterval.Day, day_cnt, Now), SHIFT_SW)
        SUN_LINE_DISP()
    End Sub

    Private Sub Command15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command15.Click
        ' The guard is needed because with no tracks the wrap below would set music_inx to -1. The
        ' current sound is stopped before the index changes.
        If music_cnt = 0 Then Exit Sub
        Call StopSound(SoundFileName)
        music_inx = music_inx - 1
        If music_inx < 0 Then music_inx = music_cnt - 1
        music_sw = 1
        Call music_set()
    End Sub

    Private Sub Command16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command16.Click
        If music_cnt = 0 Then Exit Sub
        Call StopSound(SoundFileName)
        music_inx = music_inx + 1
        ' Wraps past the last track back to 0; with music_cnt = 3 the order is 0, 1, 2, 0.
        If music_inx >= music_cnt Then music_inx = 0
        music_sw = 1
        Call music_set()
    End Sub

    Private Sub Command17_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command17.Click
        '運用情報サイト（メニューで選択：1=oscar 2=amsat 3=両方）
        If unyou_oscar_amsat_sw = "1" Or unyou_oscar_amsat_sw = "3" Then
            Call URL_READ("http://www.jamsat.or.jp/")
        End If
        If unyou_oscar_amsat_sw = "2" Or unyou_oscar_amsat_sw = "3" Then
            Call URL_READ("https://www.amsat.org/status/")
        End If
    End Sub

    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
        ' The checkbox state is saved as "1" or "0" in the SOUND section of zenteto.ini, in the
        ' program folder, so it survives restarts.
        koukaon_ck1 = IIf(Check1.CheckState = CheckState.Checked, "1", "0")
        SetINIValue(koukaon_ck1, "KOUKAON_CK1", "SOUND", My.Application.Info.DirectoryPath & "\zenteto.ini")
    End Sub

    Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check2.CheckStateChanged
        music_ck2 = IIf(Check2.CheckState = CheckState.Checked, "1", "0")
        ' music_set runs right away with music_sw set, so the change takes effect without waiting
        ' for a track change.
        SetINIValue(music_ck2, "MUSIC_CK2", "SOUND", My.Application.Info.DirectoryPath & "\zenteto.ini")
        music_sw = 1
        Call music_set()
    End Sub

    Private Sub Check3_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check3.CheckStateChanged
        kouka5_ck3 = IIf(Check3.CheckState = CheckState.Checked, "1", "0")
        SetINIValue(kouka5_ck3, "KOUKA5_CK3", "SOUND", My.Application.Info.DirectoryPath & "\zenteto.ini")
    End Sub

    Private Sub form_pos_ini()

        ' A value of "ERROR" is treated as a missing key. The default 100 is written back so that
        ' later starts find a value.
        POS_X = GetINIValue("ZENTETO_X", "WIN_POS", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If POS_X = "ERROR" Then
            POS_X = "100"
            SetINIValue(POS_X, "ZENTETO_X", "WIN_POS", My.Application.Info.DirectoryPath & "\zenteto.ini")
        End If

        POS_Y = GetINIValue("ZENTETO_Y", "WIN_POS", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If POS_Y = "ERROR" Then
            POS_Y = "100"
            SetINIValue(POS_Y, "ZENTETO_Y", "WIN_POS", My.Application.Info.DirectoryPath & "\zenteto.ini")
        End If

        ' The form's Location is used at startup only when StartPosition is Manual. Val turns text
        ' that is not a number into 0.
        StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Location = New System.Drawing.Point(CInt(Val(POS_X)), CInt(Val(POS_Y)))

    End Sub

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim chan As System.Runtime.Remoting.Channels.IChannel

        chan = New System.Runtime.Remoting.Channels.Ipc.IpcClientChannel()

        System.Runtime.Remoting.Channels.ChannelServices.RegisterChannel(chan, False)
        F12_SIZE_SW = 0

        ' Scale factors for Picture2: a width of 1440 gives p2altx = 2 per unit across 720 units.
        p2altx = Picture2.Width / 720
        p2alty = Picture2.Height / 360
        Form17.Show()
        Form17.ProgressBar_CNTUP()
        Form17.Label1.Text = "初期化の開始"

        star_name(0) = "太陽" : star_name(1) = "月" : star_name(2) = "火星"
        dbe_hannkei = 6377397.155
        Frame7.Visible = False
        Line12.Visible = False
        F12_H_PIX = 396 : F12_V_PIX = 396 : F13_H_PIX = 396 : F13_V_PIX = 396
        DOPPLER = 1
        Form17.ProgressBar_CNTUP()
        Form17.Timer1.Enabled = True
        Form17.Label1.Text = "ＫＳＡＴ．ＩＮＩファイルの読み込み開始"
        ' form_pos_ini and the button-enable checks below run after ini_read.
        ini_read()


        form_pos_ini()
        Form17.Timer1.Enabled = False
        ' Each of Command12, 19, 21 and 23 is enabled only when its matching CAT_ON flag is
        ' nonzero.
        If FT847CAT_ON = 0 Then
            Command12.Enabled = False
        Else
            Command12.Enabled = True
        End If
        If IC910CAT_ON = 0 Then
            Command19.Enabled = False
        Else
            Command19.Enabled = True
        End If
        If TS2000CAT_ON = 0 Then
            Command21.Enabled = False
        Else
            Command21.Enabled = True
        End If
        If FT736CAT_ON = 0 Then
            Command23.Enabled = False
        Else
            Command23.Enabled = True
        End If
        Dim cp As Integer
        Dim result As Integer

        '以下で優先順位を上げる
        cp = GetCurrentProcess
        result = SetPriorityClass(cp, &H80)

        sun_in_out_calc(Now, SHIFT_SW)
        SUN_LINE_DISP()
        Timer1.Enabled = False
        Timer2.Enabled = False
        ao40_infget_sw = 0

        ' 4 × atan(1) gives π to full double precision.
        dblpi = 4 * Atan(1)
        Form17.ProgressBar_CNTUP()
        ' Mode "1" downloads and copies the element files before they are read below.
        If elm_auto_sw = "1" Then
            Form17.Timer1.Enabled = True
            Form17.Label1.Text = "軌道要素の取得開始（インターネット接続中）"

            eisei_info_get_set()
            degital_orbit_copy()
            Form17.Timer1.Enabled = False
            alt_sw = 0

        End If
        ' Mode "2" skips the three downloaded element files and uses only zenteto_solid.elm, which is
        ' read in every mode.
        If elm_auto_sw = "2" Then
            Form17.Label1.Text = "軌道要素の情報設定中"
            inti = 1
        Else
            Form17.Label1.Text = "軌道要素の情報設定中"
            On Error Resume Next
            intFile = FreeFile()
            FileOpen(intFile, My.Application.Info.DirectoryPath & "\ZENTETO.ELM", OpenMode.Input)
            ' inti carries on from one file to the next, so each file is added after the one
            ' before it. If ZENTETO.ELM has 30 lines it fills slots 1 to 30, and the next file
            ' starts at 31.
            inti = 1
            Do While Not EOF(1)
                elem_dat(inti) = LineInput(intFile)
                ' Under On Error Resume Next a file that cannot be opened is passed over. A read
                ' error ends that file's loop and turns error trapping off, and the next block
                ' turns Resume Next back on.
                If Err().Number <> 0 Then On Error GoTo 0 : Exit Do
                inti = inti + 1
            Loop
            FileClose()
            On Error Resume Next
            intFile = FreeFile()
            FileOpen(intFile, My.Application.Info.DirectoryPath & "\ZENTETO_NORAD.ELM", OpenMode.Input)
            Do While Not EOF(1)
                elem_dat(inti) = LineInput(intFile)
                If Err().Number <> 0 Then On Error GoTo 0 : Exit Do
                inti = inti + 1
            Loop
            FileClose()
            Form17.ProgressBar_CNTUP()
            On Error Resume Next
            intFile = FreeFile()
            FileOpen(intFile, My.Application.Info.DirectoryPath & "\ZENTETO_NORAD_NEW.ELM", OpenMode.Input)
            Do While Not EOF(1)
                elem_dat(inti) = LineInput(intFile)
                If Err().Number <> 0 Then On Error GoTo 0 : Exit Do
                inti = inti + 1
            Loop
            FileClose()
        End If

        On Error Resume Next
        intFile = FreeFile()
        FileOpen(intFile, My.Application.Info.DirectoryPath & "\zenteto_solid.elm", OpenMode.Input)
        Dim ii As Integer
        ELM_MATCH_SW = 0
        ' In mode "2", a line whose trimmed text equals SEL_EISEI sets ELM_MATCH_SW to 1. The line
        ' right after it is passed to ORBIT_INF_SET, and the switch then goes to 2, so the lines
        ' that follow are not passed.
        Do While Not EOF(1)
            elem_dat(inti) = LineInput(intFile)
            If Err().Number <> 0 Then On Error GoTo 0 : Exit Do
            If elm_auto_sw = "2" Then
                If Trim(elem_dat(inti)) = SEL_EISEI Then
                    ELM_MATCH_SW = 1
                Else
                    If ELM_MATCH_SW = 1 Then
                        ii = inti
                        ORBIT_INF_SET(elem_dat(ii))
                        ELM_MATCH_SW = 2
                    End If
                End If
            End If
            inti = inti + 1
        Loop
        FileClose()
        On Error GoTo 0
        Form17.Label1.Text = "軌道要素の情報設定完了"
        Form17.ProgressBar_CNTUP()
        ' inti always points to the next free slot, so 90 stored lines leave inti at 91 and
        ' elm_cnt at 90.
        elm_cnt = inti - 1
        orbit_edit()

        EISEI_SONZAI_CHECK()
        svdate = Now
        L10_SVDATE = Now
        ' STRJISA is an hour offset: "-9" moves svdate nine hours earlier.
        svdate = DateAdd(DateInterval.Hour, CDbl(STRJISA), svdate)
        kasi_jikan_sw = 0 : group_chg_sw = 1 : time_list_sw = 1
        D1 = 1 : D2 = 2 : D3 = 4
        TBL_EISEI_PIC2_CLEAR()
        Command4.BackColor = Color.Yellow
        remove_time_sw = 0
        LOCAL_MAP_SW = 0 : LOCAL_MAP_SW2 = 0

        ' The local map opens with its top at LOCAL_IDO + 15 and its left edge at LOCAL_KEIDO -
        ' 15.
        If local_map_auto_sw = 1 Then
            LOCAL_MAP_SW = 1
            Form12_Picture1_ScaleTop = LOCAL_IDO + 15
            Form12_Picture1_Top_ido = LOCAL_IDO + 15
            Form12_Picture1_ScaleLeft = LOCAL_KEIDO - 15
            Form12_Picture1_Left_keido = LOCAL_KEIDO - 15
            Form12.Command2.Visible = False
            Form12.Command3.Visible = True
            Form12.Command2.Enabled = False
            Form12.Command3.Enabled = True
            Form12.Show()

        End If

        ' form8 is shown and then hidden, so it is loaded but stays invisible.
        form8.Show()
        form8.Visible = False
        If VER_ON_OFF = "1" Then version_infget()
        Timer1.Enabled = True
        Timer2.Enabled = True


        Form17.Label1.Text = "初期化の完了"
        Form17.ProgressBar_CNTUP()
        Form17.Close()

        ' The saved gamen_no runs the matching menu handler to set the startup layout. Any other
        ' value leaves the layout unchanged.
        Select Case gamen_no

            Case "0"
                menu_gsiza_max_Click(menu_gsiza_max, New System.EventArgs())

            Case "1"
                menu_gsiza_max_map_Click(menu_gsiza_max_map, New System.EventArgs())

            Case "2"
                menu_gsiza_min_map_Click(menu_gsiza_min_map, New System.EventArgs())

            Case "3"
                menu_gsize_min_rada_Click(menu_gsize_min_rada, New System.EventArgs())

            Case "4"
                menu_gsize_24H_Click(menu_gsize_24H, New System.EventArgs())

            Case "5"
                menu_gsize_24H_rada_Click(menu_gsize_24H_rada, New System.EventArgs())

            Case "6"
                menu_gsiza_min_map_rada_Click(menu_gsiza_min_map_rada, New System.EventArgs())

        End Select
        On Error Resume Next
        Kill("TESTlogtmp.LOG")
        On Error GoTo 0
        ' first_sw is 1 only during this direct call, so Timer3_Tick can tell the startup call
        ' apart from real timer ticks.
        first_sw = 1
        Timer3_Tick(Timer3, New System.EventArgs())
        first_sw = 0
        ' Must run after the element files are loaded, because it reads elem_dat and elm_cnt.
        sat_hosei_set()
        Label18.BackColor = ColorTranslator.FromOle(CInt(TOUJITU_IRO))

    End Sub
    Sub sat_hosei_set()
        Dim sat_hosei_sw As Short
        Dim i As Short
        Dim elm_errmsg As String
        sat_hosei_sw = 0
        For i = 1 To elm_cnt Step 3
            elm_errmsg = GetINIValue(elem_dat(i), "SAT-HOSEI", My.Application.Info.DirectoryPath & "\zenteto.ini")
            If elm_errmsg = "ERROR" Then elm_errmsg = "0"
            sat_hosei_name(sat_hosei_sw) = elem_dat(i)
            sat_hosei_value(sat_hosei_sw) = Val(elm_errmsg)
            sat_hosei_sw = sat_hosei_sw + 1
        Next i
        sat_hosei_cnt = sat_hosei_sw
    End Sub
    ''' <summary>
    ''' For each three-line record, checks every record with the same trimmed name. It compares
    ''' characters 19 to 32 of their first element lines as strings and copies in the two lines with
    ''' the greatest value. If two records named X hold "A…" and "B…", both end up with the "B…"
    ''' lines. Duplicate records are kept, not removed.
    ''' </summary>
    Private Sub orbit_edit()
        Dim ch2 As String
        Dim ii As Short, jj As Short
        On Error Resume Next
        For ii = 1 To elm_cnt Step 3
            ch2 = Mid(elem_dat(ii + 1), 19, 14)

            For jj = 1 To elm_cnt Step 3
                If Trim(elem_dat(ii)) = Trim(elem_dat(jj)) Then
                    If ch2 < Mid(elem_dat(jj + 1), 19, 14) Then
                        elem_dat(ii + 1) = elem_dat(jj + 1)
                        elem_dat(ii + 2) = elem_dat(jj + 2)
                        ch2 = Mid(elem_dat(jj + 1), 19, 14)
                    End If
                End If
            Next jj
        Next ii
        orbit_file_put()
    End Sub
    ''' <summary>
    ''' Deletes any old temp file, ignoring the error when it is absent, then writes all elm_cnt
    ''' lines in order with a 32000-byte record length.
    ''' </summary>
    Private Sub orbit_file_put()
        Dim intFile As Short
        Dim ii As Short
        On Error Resume Next
        Kill(My.Application.Info.DirectoryPath & "\ZENTETO_elm_put.TMP")
        intFile = FreeFile()
        FileOpen(intFile, My.Application.Info.DirectoryPath & "\ZENTETO_elm_put.TMP", OpenMode.Output, , , 32000)
        For ii = 1 To elm_cnt
            PrintLine(intFile, elem_dat(ii))
        Next ii
        FileClose(intFile)

    End Sub

End Class
