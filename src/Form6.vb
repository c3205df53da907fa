' Builds a seven-day pass schedule for the selected satellite. For each day it steps the orbit
' calculation minute by minute from local midnight, paints one bar segment per minute into a week
' chart, and records azimuth, elevation and MA for visible minutes in per-day tables. A second
' scan of each day's table turns runs of visible minutes into AOS, elevation-maximum and LOS lines
' in List1, which print_1week_proc pages onto the printer. The orbit routines exchange data
' through shared values such as svdate, dblEel, dblEaz and l, so svdate must be set before each
' kidou_keisan call and the results read right after it. Loading the form draws a daylight
' background and a grid, and a timer rebuilds the week whenever the selected satellite changes.
Option Strict Off
Option Explicit On


Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class Form6
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rows 0 to 6 hold the seven days and columns 1 to 1440 hold the minutes of each day. A 1 in
    ''' w_kasi_tbl marks a minute with elevation at or above zero, and the azimuth, elevation and MA
    ''' tables hold values only for those minutes.
    ''' </summary>
    Dim w_kasi_tbl(7, 1440) As Double   '1週間分の可視範囲 (AO40用)
    Dim w_houi_tbl(7, 1440) As Double   '1週間分の方位  (AO40用)
    Dim w_gyoukaku_tbl(7, 1440) As Double   '1週間分の仰角  (AO40用)
    Dim w_ma_tbl(7, 1440) As Double     '1週間分のMA  (AO40用)
    Dim w_SQA_tbl(7, 1440) As Double     '1週間分のSQA  (AO40用)

    ''' <summary>
    ''' AOS minute index of the open pass, used for the pass duration in w_eos_set.
    ''' </summary>
    Dim w_sv_i_aos As Short
    ''' <summary>
    ''' Minute index of the highest elevation seen so far in the open pass.
    ''' </summary>
    Dim w_sv_i As Short
    Dim w_nowdate As Date
    ''' <summary>
    ''' Day offset added to today's date; week_tbl_set raises it once per day and Timer1_Tick resets
    ''' it to zero before a rebuild.
    ''' </summary>
    Dim day_cnt As Short
    ''' <summary>
    ''' Satellite name used for the last rebuild; Timer1_Tick compares it with SEL_EISEI to decide
    ''' whether to rebuild.
    ''' </summary>
    Dim bk_eisei As String


    Private Sub Command3_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Command3.Click
        Call print_1week_proc()
    End Sub

    Private Sub Form6_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub Command1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Command1.Click
        ' svdate is set back to the current time, as w_kasi_jikan also does after each sweep.
        svdate = Now
        Me.Close()

    End Sub

    Private Sub Command2_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Command2.Click

        ' Appends to List1 without clearing it and continues from the current day_cnt.
        Call week_tbl_set() '1週間分のスケジュールテーブル設定


    End Sub

    '1週間分のスケジュールテーブル設定
    Private Sub week_tbl_set()
        Dim dd_inx As Short

        Label10.Text = SEL_EISEI '人工衛星の名前
        bk_eisei = SEL_EISEI '選択されている人工衛星名
        ' Each pass fills one chart row and one block of List1 lines followed by the separator,
        ' then advances day_cnt so the next day starts 24 hours later.
        For dd_inx = 0 To 6
            Call w_kasi_jikan(SEL_EISEI, dd_inx) '(人工衛星の名前, 日付インデックス)
            List1.Items.Add("---------------------------------------------------------------------------------------------------")

            day_cnt = day_cnt + 1
        Next dd_inx
    End Sub

    '24時間上の軌道を計算
    '可視範囲(AO40用)をテーブルセットする
    '時間処理が早いようにArray参照でのプログラム
    Private Sub w_kasi_jikan(ByRef EISEI_NAME As String, ByRef inx As Short)

        Dim i As Short
        ' now_time_sw is held at 0 during the sweep and set back to 1 at the end, along with
        ' svdate returning to Now.
        now_time_sw = 0
        svdate = Now
        Dim w_date As Date
        Dim dbl_a As Double

        ' Truncating the OLE date to its integer part gives local midnight of today, and adding
        ' day_cnt moves to the wanted day; day_cnt 2 gives midnight two days ahead.
        dbl_a = svdate.ToOADate
        dbl_a = Int(dbl_a)
        dbl_a = dbl_a + day_cnt
        w_date = Date.FromOADate(dbl_a)
        svdate = Date.FromOADate(dbl_a)
        w_nowdate = Date.FromOADate(dbl_a)
        ' The sweep clock is shifted by STRJISA hours, while w_nowdate keeps the unshifted date
        ' for the list text.
        svdate = DateAdd(DateInterval.Hour, CDbl(STRJISA), svdate)

        ' Minute i lies i - 1 minutes after the start, so i = 1 is 00:00 and i = 1440 is 23:59.
        ' kidou_keisan must run first because the drawing and the table store read its results.
        For i = 1 To 1440
            Call kidou_keisan(EISEI_NAME)
            Call w_kasi_tbl_set(EISEI_NAME, i, inx)
            svdate = DateAdd(DateInterval.Minute, 1, svdate)
        Next i

        Picture1.Refresh()

        ' Runs only after all 1440 minutes are stored, because pass detection scans the whole day
        ' row.
        Call w_time_list_set(SEL_EISEI, inx)

        Select Case inx
            Case 0
                ' The label for each day row shows the date text without its first two characters.
                Label3.Text = Mid(CStr(w_date), 3)
            Case 1
                Label4.Text = Mid(CStr(w_date), 3)
            Case 2
                Label5.Text = Mid(CStr(w_date), 3)
            Case 3
                Label6.Text = Mid(CStr(w_date), 3)
            Case 4
                Label7.Text = Mid(CStr(w_date), 3)
            Case 5
                Label8.Text = Mid(CStr(w_date), 3)
            Case 6
                Label9.Text = Mid(CStr(w_date), 3)

        End Select

        svdate = Now
        now_time_sw = 1

    End Sub

    Private Sub w_time_list_set(ByRef SEL_EISEI As String, ByRef inx As Short)
        Dim i As Short
        Dim rec As String
        Dim aos_sw As Short
        ' aos_sw is 1 while a pass is open and 0 otherwise.
        aos_sw = 0
        w_sv_i = 0
        '可視範囲のリストを作成

        For i = 1 To 1440
            ' Trace for visible minutes 606 to 649: minute 606 opens the pass, 607 to 649 update
            ' the maximum, and 650 closes it, with w_eos_set reporting 649 as LOS.
            If w_kasi_tbl(inx, i) = 1 Then  '可視範囲内か
                If aos_sw = 0 Then  'AOSか
                    Call w_aos_set(rec, inx, i)
                    aos_sw = 1
                    ' A pass that starts on the last minute is closed at once so it is not lost at
                    ' the end of the day.
                    If i = 1440 Then
                        Call w_eos_set(rec, inx, i)
                    Else

                    End If
                Else
                    ' A pass still visible at minute 1440 is closed there, so a pass crossing
                    ' midnight is split at the day boundary.
                    If i = 1440 Then
                        Call w_eos_set(rec, inx, i)
                    Else
                        'エルマックスの整列が必要
                        If w_gyoukaku_tbl(inx, w_sv_i) <= w_gyoukaku_tbl(inx, i) Then
                            w_sv_i = i
                        Else
                            '何もしない
                        End If

                    End If
                End If
            Else    '可視範囲外
                If aos_sw = 1 Then  'EOSか
                    ' i is passed ByRef, so the decrement inside w_eos_set moves this loop counter
                    ' back one. Minute i is then seen again with aos_sw at 0 and does nothing.
                    Call w_eos_set(rec, inx, i)
                    aos_sw = 0

                Else    '何もしない
                End If
            End If
        Next i

    End Sub

    'AOSの時間・方位・MAを編集
    Private Sub w_aos_set(ByRef rec As String, ByRef inx As Short, ByRef i As Short)
        Dim w_h As Short
        Dim w_m As Short

        ' Both indices start at the AOS minute so the elevation-maximum search in w_time_list_set
        ' begins there.
        w_sv_i_aos = i
        w_sv_i = i
        ' Sample i is minute i - 1: i = 606 gives 10:05, and i = 1440 gives 23:59.
        w_h = Int((i - 1) / 60)
        w_m = (i - 1) - (Int((i - 1) / 60) * 60)

        ' Name padded or cut to 7 characters, then the date as yyyy/MM/dd,
        ' time, azimuth from radians to degrees, and MA rescaled from 360 to 256 units (90 gives
        ' 064.0). rec stays open until w_eos_set appends to it.
        rec = rec & Mid(SEL_EISEI & "       ", 1, 7) & w_nowdate.ToString("yyyy/MM/dd") & "  " & VB6.Format(w_h, "00:") & VB6.Format(w_m, "00") & "  " & VB6.Format(w_houi_tbl(inx, i) * 180 / dblPI, "000.0") & "  " & VB6.Format(w_ma_tbl(inx, i) * 256 / 360, "000.0") & "     "
    End Sub

    'EL MAXとLOSを編集してリストに追加
    Private Sub w_eos_set(ByRef rec As String, ByRef inx As Short, ByRef i As Short)
        Dim w_aos_msg As String
        Dim w_h As Short
        Dim w_m As Short

        ' When the pass is ended by the first invisible minute, stepping back one makes LOS the
        ' last visible minute. At 1440 the pass is still visible, so that minute itself is LOS.
        If i = 1440 Then
        Else
            i = i - 1
        End If

        w_aos_msg = ""
        ' The El max time, azimuth, elevation in degrees and MA in 256 units are all taken from
        ' minute w_sv_i.
        w_h = Int((w_sv_i - 1) / 60)
        w_m = (w_sv_i - 1) - (Int((w_sv_i - 1) / 60) * 60)
        w_aos_msg = w_aos_msg & VB6.Format(w_h, "00:") & VB6.Format(w_m, "00") & "  " & VB6.Format(w_houi_tbl(inx, w_sv_i) * 180 / dblPI, "000.0") & "  " & _
                                                                            VB6.Format(w_gyoukaku_tbl(inx, w_sv_i) * 180 / dblPI, "00.0") & "  " & VB6.Format(w_ma_tbl(inx, w_sv_i) * 256 / 360, "000.0")

        w_h = Int((i - 1) / 60)
        w_m = (i - 1) - (Int((i - 1) / 60) * 60)
        ' The last field is the pass length in minutes, counting both ends: AOS 606 and LOS 649
        ' give 649 - 606 + 1 = 044.
        rec = rec & w_aos_msg & "     " & VB6.Format(w_h, "00:") & VB6.Format(w_m, "00") & "  " & VB6.Format(w_houi_tbl(inx, i) * 180 / dblPI, "000.0") & _
                                      "  " & VB6.Format(w_ma_tbl(inx, i) * 256 / 360, "000.0") & "  " & VB6.Format((i - w_sv_i_aos) + 1, "000")
        List1.Items.Add(rec)
        ' rec is cleared so the next w_aos_set starts a fresh line.
        rec = ""

    End Sub

    '可視範囲を描く
    Private Sub w_kasi_tbl_set(ByRef EISEI_NAME As String, ByRef i As Short, ByRef inx As Short)

        Dim g As System.Drawing.Graphics = AutoGraphics(Picture1)
        Dim d_X As Double
        Dim d_Y As Double

        Dim a_st_X As Double
        Dim a_st_Y As Double
        Dim a_end_X As Double
        Dim a_end_Y As Double

        ' Each day row is Height/7 tall, and the bar sits in its middle third, from Height/21 to
        ' 2*Height/21 below the row top. Each minute gets Width/1440 across, so with a 1440-wide
        ' picture minute 606 spans x 605 to 606.
        a_st_X = 0
        d_X = Picture1.Width
        a_end_Y = Picture1.Height / 21
        a_st_Y = Picture1.Height / 21
        d_Y = Picture1.Height / 7
        a_end_X = (d_X - a_st_X) / 1440

        ' SQA coloring is used only for AO-40 when ao40_infget_sw is 1 and r_cd is 0. Visible
        ' minutes are then colored by whether SQA lies between 0 and AO40_SQA_VALUE, and invisible
        ' minutes get the background color.
        If EISEI_NAME = "AO-40" And ao40_infget_sw = 1 And r_cd = 0 Then
            Label14.Visible = True
            Label14.BackColor = ColorTranslator.FromOle(AO40_SQA_IRO)
            ' SQA is read right after this call, for the current minute.
            Call SQ_ANGLE(ao40_alat, ao40_alon)
            If dblEel >= 0 Then
                If SQA >= 0 And SQA <= Val(AO40_SQA_VALUE) Then
                    Dim pn As New Pen(ColorTranslator.FromOle(AO40_SQA_IRO), 10)
                    Dim X1 As Single = a_st_X + (a_end_X * (i - 1))
                    Dim Y1 As Single = a_st_Y + (inx * d_Y)
                    Dim X2 As Single = a_st_X + (a_end_X * i)
                    Dim Y2 As Single = a_st_Y + (inx * d_Y) + a_end_Y
                    g.DrawLine(pn, X1, Y1, X2, Y2)
                    pn.Dispose()

                Else
                    Dim pn As New Pen(ColorTranslator.FromOle(GRP_FOR_IRO), 10)
                    Dim X1 As Single = a_st_X + (a_end_X * (i - 1))
                    Dim Y1 As Single = a_st_Y + (inx * d_Y)
                    Dim X2 As Single = a_st_X + (a_end_X * i)
                    Dim Y2 As Single = a_st_Y + (inx * d_Y) + a_end_Y
                    g.DrawLine(pn, X1, Y1, X2, Y2)
                    pn.Dispose()
                End If
            Else
                Dim pn As New Pen(ColorTranslator.FromOle(GRP_BK_IRO), 10)
                Dim X1 As Single = a_st_X + (a_end_X * (i - 1))
                Dim Y1 As Single = a_st_Y + (inx * d_Y)
                Dim X2 As Single = a_st_X + (a_end_X * i)
                Dim Y2 As Single = a_st_Y + (inx * d_Y) + a_end_Y
                g.DrawLine(pn, X1, Y1, X2, Y2)
                pn.Dispose()
            End If

        Else
            Label14.Visible = False
            ' Without SQA coloring, visible minutes get the foreground color and all other minutes
            ' the background color.
            If dblEel >= 0 Then
                Dim pn As New Pen(ColorTranslator.FromOle(GRP_FOR_IRO), 10)
                Dim X1 As Single = a_st_X + (a_end_X * (i - 1))
                Dim Y1 As Single = a_st_Y + (inx * d_Y)
                Dim X2 As Single = a_st_X + (a_end_X * i)
                Dim Y2 As Single = a_st_Y + (inx * d_Y) + a_end_Y
                g.DrawLine(pn, X1, Y1, X2, Y2)
                pn.Dispose()
            Else
                Dim pn As New Pen(ColorTranslator.FromOle(GRP_BK_IRO), 10)
                Dim X1 As Single = a_st_X + (a_end_X * (i - 1))
                Dim Y1 As Single = a_st_Y + (inx * d_Y)
                Dim X2 As Single = a_st_X + (a_end_X * i)
                Dim Y2 As Single = a_st_Y + (inx * d_Y) + a_end_Y
                g.DrawLine(pn, X1, Y1, X2, Y2)
                pn.Dispose()
            End If
        End If

        ' For AO-40, an extra segment in the lower half of the bar marks visible minutes whose MA,
        ' rescaled from 360 to 256 units, lies in ST_MA to ED_MA; l = 90 gives 64.
        If EISEI_NAME = "AO-40" Then
            Label15.Visible = True
            If dblEel >= 0 Then
                If (l / 360) * 256 >= ST_MA And (l / 360) * 256 <= ED_MA Then
                    Dim pn As New Pen(ColorTranslator.FromOle(AO40_MA_IRO), 10)
                    Dim X1 As Single = a_st_X + (a_end_X * (i - 1))
                    Dim Y1 As Single = a_st_Y + (inx * d_Y) + a_end_Y / 2
                    Dim X2 As Single = a_st_X + (a_end_X * i)
                    Dim Y2 As Single = a_st_Y + (inx * d_Y) + a_end_Y
                    g.DrawLine(pn, X1, Y1, X2, Y2)
                    pn.Dispose()
                Else
                End If
            End If
        Else
            Label15.Visible = False
        End If

        ' Storing comes after drawing and uses the same dblEel, dblEaz and l values.
        Call w_tbl_set(inx, i)

    End Sub

    '方位をテーブルにセット
    Private Sub w_tbl_set(ByRef inx As Short, ByRef i As Short)
        ' The first minute of each sweep clears the day row, so values from an earlier rebuild are
        ' gone before any minute is stored.
        If i = 1 Then
            Call w_tbl_clear(inx)
        Else
        End If


        ' Invisible minutes are not written and keep the zeros from w_tbl_clear, which
        ' w_time_list_set reads as outside the visible range.
        If dblEel >= 0 Then
            w_kasi_tbl(inx, i) = 1
            w_houi_tbl(inx, i) = dblEaz
            w_gyoukaku_tbl(inx, i) = dblEel
            w_ma_tbl(inx, i) = l
        Else

        End If


    End Sub

    Private Sub w_tbl_clear(ByRef inx As Short)
        Dim i As Short

        ' Only columns 1 to 1440 are cleared, matching the minutes the sweep writes.
        For i = 1 To 1440
            w_kasi_tbl(inx, i) = 0
            w_houi_tbl(inx, i) = 0
            w_gyoukaku_tbl(inx, i) = 0
            w_ma_tbl(inx, i) = 0
        Next i
    End Sub

	Private Sub Form6_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        ' The waiting cursor stays until the first timer-driven rebuild sets it back to Default.
        Me.Cursor = Cursors.AppStarting
        day_cnt = 0
        ' An empty bk_eisei makes the first timer tick see a change and build the week for the
        ' selected name.
        bk_eisei = ""
        ' A short first interval starts that rebuild soon after the form opens; Timer1_Tick later
        ' lengthens it to 2000.
        Timer1.Interval = 500

        Label13.BackColor = ColorTranslator.FromOle(GRP_FOR_IRO)
        Label15.BackColor = ColorTranslator.FromOle(AO40_MA_IRO)

        ' The background and grid are drawn in this order so the white grid lines lie over the
        ' daylight bands.
        Call sun_in_out_calc(Now, 0)  '太陽のINPUT_OUT TIMEを計算
        Call SUN_LINE_DISP()      '太陽の当施を描く
        Call keisen_set()       '罫線を描く

    End Sub

    Private Sub SUN_LINE_DISP()

        Dim g As System.Drawing.Graphics = AutoGraphics(Picture1)
        Dim BRUSH_HIRU As New System.Drawing.SolidBrush(ColorTranslator.FromOle(HIRU_COLOR))
        Dim BRUSH_YORU As New System.Drawing.SolidBrush(ColorTranslator.FromOle(YORU_COLOR))

        Dim DAY_WIDTH As Short
        Dim DAY_ST_X As Integer
        Dim st_X As Short
        Dim ed_X As Short

        Dim MAX_TIME As Integer
        Dim w_ave As Double

        DAY_ST_X = 0
        ' w_ave is pixels per minute. The whole picture is first painted in the night color, and
        ' daylight runs are painted over it.
        MAX_TIME = Picture1.Width
        w_ave = (MAX_TIME - DAY_ST_X) / 1440
        DAY_WIDTH = Picture1.Width - DAY_ST_X
        g.FillRectangle(BRUSH_YORU, DAY_ST_X, 0, DAY_WIDTH, Picture1.Height)

        Dim i As Short
        i = 0
        ' hiru_c_set advances i to the end of each daylight run, or to 1440 when none remain, so
        ' the loop always ends. If SUN_TBL is 1 on 360 to 1079 and 0 at 1080, one band is drawn
        ' from 360 to 1080, 720 minutes wide.
        Do While i < 1440
            st_X = -1
            ed_X = -1
            Call hiru_c_set(i, st_X, ed_X)
            ' st_X stays -1 when no further run exists, and then nothing is drawn.
            If st_X >= 0 Then
                DAY_ST_X = st_X * w_ave
                DAY_WIDTH = (ed_X - st_X) * w_ave
                g.FillRectangle(BRUSH_HIRU, DAY_ST_X, 0, DAY_WIDTH, Picture1.Height)
            End If
        Loop

        panel1.Refresh()

        BRUSH_HIRU.Dispose()
        BRUSH_YORU.Dispose()

    End Sub

    ''' <summary>
    ''' Finds the next run of SUN_TBL equal to 1 starting at tbl_inx; st_x and ed_x must come in as
    ''' -1. ed_x becomes the first later index that is 0, or 1440 if the run reaches the end, and
    ''' tbl_inx moves to ed_x so the caller's next search starts there.
    ''' </summary>
    Public Sub hiru_c_set(ByRef tbl_inx As Short, ByRef st_x As Short, ByRef ed_x As Short)
        Dim i As Short
        Dim j As Short

        For i = tbl_inx To 1440
            If SUN_TBL(i) = 1 Then
                If st_x = -1 Then
                    st_x = i
                    ed_x = i
                    tbl_inx = st_x + 1
                    For j = tbl_inx To 1440
                        If SUN_TBL(j) = 0 Then
                            ed_x = j
                            tbl_inx = j
                            Exit Sub
                        End If
                    Next j
                    ed_x = 1440
                    tbl_inx = 1440
                End If
            End If
        Next i

        ' Reached when no run starts at or after tbl_inx, or when a run reached 1440; the index is
        ' pinned at 1440 so the caller's loop stops.
        If i > 1440 Then
            tbl_inx = 1440
        End If

    End Sub

    Private Sub keisen_set()
        Dim g As System.Drawing.Graphics = AutoGraphics(Picture1)
        Dim i As Short

        Dim DAY_WIDTH As Double
        Dim DAY_START As Double
        Dim DAY_HEIGHT As Double

        Dim DAY_ST_X As Single
        Dim DAY_ST_Y As Single
        Dim DAY_ED_X As Single
        Dim DAY_ED_Y As Single

        DAY_START = 0
        DAY_WIDTH = Picture1.Width
        DAY_HEIGHT = Picture1.Height / 7
        ' Hour columns are one twenty-fourth of the width and day rows one seventh of the height.
        ' The loops draw 25 vertical lines, including both edges, and 6 row dividers; a 700-high
        ' picture gets dividers at 100 through 600.
        DAY_WIDTH = (DAY_WIDTH - DAY_START) / 24

        Dim MyPen As New Pen(Color.White, 2)

        DAY_ST_X = 0
        DAY_ST_Y = 0
        DAY_ED_X = 0
        DAY_ED_Y = Picture1.Height
        g.DrawLine(MyPen, DAY_ST_X, DAY_ST_Y, DAY_ED_X, DAY_ED_Y)

        DAY_ST_X = 0
        DAY_ST_Y = 0
        DAY_ED_X = Picture1.Width
        DAY_ED_Y = 0
        g.DrawLine(MyPen, DAY_ST_X, DAY_ST_Y, DAY_ED_X, DAY_ED_Y)

        DAY_ST_X = 0
        DAY_ST_Y = Picture1.Height - 0
        DAY_ED_X = Picture1.Width
        DAY_ED_Y = Picture1.Height - 0
        g.DrawLine(MyPen, DAY_ST_X, DAY_ST_Y, DAY_ED_X, DAY_ED_Y)

        For i = 0 To 24
            DAY_ST_X = DAY_START + (DAY_WIDTH * i)
            DAY_ST_Y = 0

            DAY_ED_X = DAY_START + (DAY_WIDTH * i)
            DAY_ED_Y = Picture1.Height


            g.DrawLine(MyPen, DAY_ST_X, DAY_ST_Y, DAY_ED_X, DAY_ED_Y)
        Next i

        For i = 0 To 5
            DAY_ST_X = 0
            DAY_ST_Y = DAY_HEIGHT + (DAY_HEIGHT * i)

            DAY_ED_X = Picture1.Width
            DAY_ED_Y = DAY_HEIGHT + (DAY_HEIGHT * i)
            g.DrawLine(MyPen, DAY_ST_X, DAY_ST_Y, DAY_ED_X, DAY_ED_Y)
        Next i

        MyPen.Dispose()

    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Timer1.Tick

        ' Rebuilds only when the selected satellite has changed since the last build, so other
        ' ticks do nothing.
        If SEL_EISEI = bk_eisei Then
            Exit Sub
        Else
            ' The list and day_cnt are reset so the new week starts today and replaces the old
            ' lines.
            List1.Items.Clear()

            day_cnt = 0
            Me.Cursor = Cursors.AppStarting
            Call week_tbl_set()
            Me.Cursor = Cursors.Default
            Timer1.Interval = 2000
        End If

    End Sub

    Private Sub print_1week_proc()
        Dim Y_String As String
        Dim Y As Single
        Dim LocY As Single
        Dim StartX As Single
        Dim StartY As Single
        Dim EndX As Single
        Dim EndY As Single
        Dim FontSize As Short
        Dim wc As Short
        Dim lp_max As Short

        ' The new Printer is replaced by the entry in Printers that has the same device name.
        myPrn2 = New Printer
        Dim myPrinter2 As Printer
        Dim PP2 As String = myPrn2.DeviceName
        For Each myPrinter2 In Printers
            If PP2 = myPrinter2.DeviceName Then
                myPrn2 = myPrinter2 '該当するプリンタをセットする
            End If
        Next
        myPrn2.PaperSize = 9
        myPrn2.Orientation = 1
        myPrn2.FontName = "ＭＳ 明朝"
        myPrn2.FontSize = 9
        myPrn2.FontBold = True
        myPrn2.DrawStyle = 0


        lp_max = 0
        ' Each pass of this loop prints one page: headings, the Label1 line, a rule, then up to 58
        ' list lines on rows 7 to 64, with lp_max counting the lines already printed. An empty
        ' list prints no page.
        Do While lp_max <= List1.Items.Count - 1

            FontSize = 20
            LocY = 18
            Y = 1
            Y_String = "週間スケジュール一覧表"

            Call Locate(LocY, Y, Y_String, FontSize)
            FontSize = 12

            Y = 75
            LocY = 3
            Y_String = "作成日　" & Today.ToString("yyyy/MM/dd")
            Call Locate(Y, LocY, Y_String, FontSize)

            FontSize = 9
            Y = 18
            LocY = 5
            Y_String = "－－－－ＡＯＳ－－－－"
            Call Locate(Y, LocY, Y_String, FontSize)

            Y = 39
            LocY = 5
            Y_String = "－－－－ＥＬ　ＭＡＸ－－－－"
            Call Locate(Y, LocY, Y_String, FontSize)

            Y = 66
            LocY = 5
            Y_String = "－－－－ＬＯＳ－－－－"
            Call Locate(Y, LocY, Y_String, FontSize)

            FontSize = 9
            Y = 1
            LocY = 6
            Call Locate(Y, LocY, Label1.Text, FontSize)

            StartX = 7
            StartY = 1
            EndX = 7
            EndY = 100

            Call draw_line(StartX, StartY, EndX, EndY, 1)

            FontSize = 10


            ' A full page of 58 lines is taken only when more than 58 lines remain; 130 lines
            ' print as 58, 58 and 14.
            If List1.Items.Count - 1 > lp_max + 57 Then
                For wc = 0 To 57
                    Y = 1
                    LocY = wc + 7
                    Y_String = VB6.GetItemString(List1, lp_max)
                    Call Locate(Y, LocY, Y_String, FontSize)
                    lp_max = lp_max + 1
                Next wc
            Else
                For wc = 0 To List1.Items.Count - 1 - lp_max
                    Y = 1
                    LocY = wc + 7
                    Y_String = VB6.GetItemString(List1, lp_max)
                    Call Locate(Y, LocY, Y_String, FontSize)
                    lp_max = lp_max + 1
                Next wc
            End If

            ' NewPage follows every page, and EndDoc then sends the job.
            myPrn2.NewPage()
        Loop

        myPrn2.EndDoc()

    End Sub

End Class
