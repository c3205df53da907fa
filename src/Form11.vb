' Builds a seven-day, minute-by-minute visibility chart and pass list for the selected satellite
' between two stations. On load it paints a day/night background and a grid into Picture1. Timer1
' or Command2 then runs week_tbl_set, which for each day row calls w_kasi_jikan. That routine
' steps svdate through 1440 minutes, runs the two orbit calls, draws one stroke per minute and
' records visible minutes. w_time_list_set then scans that day's tables for runs of visible
' minutes and adds one List1 line per pass through w_aos_set and w_eos_set. A minute counts as
' visible only when dblEel and sv_Adbleel are both at least zero.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Windows.Forms
Friend Class Form11
	Inherits System.Windows.Forms.Form
	
	'    ' 名称   : 衛星見え見え                                                  ';
	'    ' 機能   : ２局間の週間可視情報                                             ';
	
	Private Declare Function GetTickCount Lib "KERNEL32" () As Integer
	
	''' <summary>
	''' Per-day tables indexed by day row 0–6 and minute 1–1440. w_kasi_tbl holds 1 for a visible
	''' minute; the others keep azimuth and elevation in radians and the raw l value. w_tbl_clear
	''' zeroes a row when its minute 1 is processed.
	''' </summary>
	Private w_kasi_tbl(7, 1440) As Double
	Private w_houi_tbl(7, 1440) As Double
	Private w_gyoukaku_tbl(7, 1440) As Double
	Private w_ma_tbl(7, 1440) As Double
	Private w_SQA_tbl(7, 1440) As Double
	''' <summary>
	''' AOS minute of the pass being listed, kept so w_eos_set can work out the pass length.
	''' </summary>
	Private w_sv_i_aos As Short '衛星見え見えフォーム　該当EISEI set
	''' <summary>
	''' Minute index of the highest elevation seen so far in the current pass.
	''' </summary>
	Private w_sv_i As Short '衛星見え見えフォーム　該当EISEI set
	Private w_nowdate As Date
	''' <summary>
	''' Days added to today for the next row; Load and Timer1_Tick reset it to 0, and week_tbl_set
	''' adds 1 per row.
	''' </summary>
	Private day_cnt As Short
	''' <summary>
	''' Satellite and call sign of the last computation; Timer1_Tick recomputes only when either
	''' differs from the current selection.
	''' </summary>
	Private bk_eisei As String
	Private BK_AITE_CALL As String
	''' <summary>
	''' Passed to kidou_keisan_aite every minute; sv_Adbleel &gt;= 0 is the second condition for a
	''' visible minute.
	''' </summary>
	Dim sv_Adbleaz As Double
	Dim sv_Adbleel As Double
	
	
	Private Sub Form11_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
		' svdate is stepped minute by minute during the week computation, so closing sets it back
		' to the current time.
		svdate = VB.Now
		
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		svdate = VB.Now
        ' Leaves the process at the priority class used outside the computation loops.
        SetPriorityClass(GetCurrentProcess(), 128)
        Me.Close()
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' day_cnt and List1 are not reset here, so a repeat run computes the seven days after the
		' last row and appends to the list.
		Call week_tbl_set()
	End Sub
	
	Private Sub week_tbl_set()
		
		Label10.Text = SEL_EISEI
		' Saving the inputs lets Timer1_Tick skip recomputation until the selection changes.
		bk_eisei = SEL_EISEI
		BK_AITE_CALL = kyoku_call_sign(KYOKU_TBL_INX)
        ' Row i is drawn and listed for the date today + day_cnt, with a separator line after each
        ' day's passes.
        For i As Short = 0 To 6
            Call w_kasi_jikan(SEL_EISEI, i)
            List1.Items.Add("-------------------------------------------------------------------------------")
            day_cnt = day_cnt + 1

        Next i
	End Sub
	
	Private Sub w_kasi_jikan(ByRef EISEI_NAME As String, ByRef inx As Short)
		
		Dim dblJD As Double
		' now_time_sw stays 0 while svdate holds computed times and returns to 1 once svdate is
		' back to now.
		now_time_sw = 0
		
		svdate = VB.Now
		dblJD = svdate.ToOADate
		
		' Int drops the time of day, so the row starts at midnight of today + day_cnt; STRJISA
		' hours are added to svdate only, while w_nowdate keeps the plain date for the list.
		dblJD = Int(dblJD)
		dblJD = dblJD + day_cnt
		Dim w_date As Date
		w_date = Date.FromOADate(dblJD)
		svdate = Date.FromOADate(dblJD)
		w_nowdate = Date.FromOADate(dblJD)
		
		svdate = DateAdd(Microsoft.VisualBasic.DateInterval.Hour, CDbl(STRJISA), svdate)
        ' Priority class 256 is used only for the 1440-step loop and set back to 128 after it.
        SetPriorityClass(GetCurrentProcess(), 256)

        ' Minute i covers svdate + (i - 1) minutes; both orbit routines must run before
        ' w_kasi_tbl_set reads their results.
        For i As Short = 1 To 1440
            Call kidou_keisan(EISEI_NAME)
            Call kidou_keisan_aite(SEL_EISEI, kyoku_keido(KYOKU_TBL_INX), kyoku_ido(KYOKU_TBL_INX), kyoku_kaibatu(KYOKU_TBL_INX), kyoku_jisa(KYOKU_TBL_INX), sv_Adbleaz, sv_Adbleel)

            Call w_kasi_tbl_set(EISEI_NAME, i, inx)
            svdate = DateAdd(Microsoft.VisualBasic.DateInterval.Minute, 1, svdate)
        Next i

		' The pass list is built only after all 1440 minutes of this row are in the tables.
		Call w_time_list_set(SEL_EISEI, inx)
		Select Case inx
			Case 0
                ' Mid from position 3 drops the first two characters of the date string for the
                ' row label.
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
        SetPriorityClass(GetCurrentProcess(), 128)

        svdate = VB.Now
        now_time_sw = 1
        Call Picture1.Refresh()
	End Sub
	
	Private Sub w_time_list_set(ByRef SEL_EISEI As String, ByRef inx As Short)
		
		Dim rec As String
		Dim SW_ As Short
		Dim i As Short
		
		SW_ = 0
		' SW_ is 1 while inside a run of visible minutes; w_sv_i restarts for each day.
		w_sv_i = 0
		
		For i = 1 To 1440
			If w_kasi_tbl(inx, i) = 1 Then
				If SW_ = 0 Then
					'*** AOS
					Call w_aos_set(rec, inx, i)
					' A pass that starts at minute 1440 is opened and closed on the same minute.
					SW_ = 1
					If i = 1440 Then
						Call w_eos_set(rec, inx, i) ' LOS
					Else
					End If 
				Else
					' A pass still visible at minute 1440 is closed there. Otherwise the peak
					' index moves when elevation is equal or higher, so a later equal peak wins.
					If i = 1440 Then
						Call w_eos_set(rec, inx, i) ' LOS
					Else
						'*** EL MAX
						If w_gyoukaku_tbl(inx, w_sv_i) <= w_gyoukaku_tbl(inx, i) Then
							w_sv_i = i
						Else
						End If 
					End If 
				End If 
			Else
				If SW_ = 1 Then
					' Because i is ByRef, the decrement in w_eos_set moves this loop's counter
					' back one; the invisible minute is then seen again with SW_ = 0 and passes
					' through unchanged.
					Call w_eos_set(rec, inx, i)
					SW_ = 0
				Else
				End If 
			End If 
		Next i
	End Sub
	
	Private Sub w_aos_set(ByRef rec As String, ByRef inx As Short, ByRef i As Short)
		
		Dim SEC_ As Short
		Dim MIN_ As Short
		' The peak starts at the AOS minute, so a one-minute pass reports its only minute as the
		' peak.
		w_sv_i_aos = i
		w_sv_i = i
		
		' Sample i is minute i - 1, so i = 136 prints as 02:15.
		MIN_ = Int((i - 1) / 60)
		SEC_ = (i - 1) - Int((i - 1) / 60) * 60
        ' Name padded or cut to 7 characters, date, hh:mm, azimuth in degrees, then l scaled to
        ' 0–256, e.g. l = 90 gives 064.0.
        rec = rec & Mid(SEL_EISEI & "       ", 1, 7) & _
            w_nowdate.ToString("yyyy/MM/dd") & _
            "  " & _
            VB6.Format(MIN_, "00:", vbSunday, vbFirstJan1) & _
            VB6.Format(SEC_, "00", vbSunday, vbFirstJan1) & _
            "  " & _
        VB6.Format(w_houi_tbl(inx, i) * 180 / dblpi, "000.0", vbSunday, vbFirstJan1) & _
        "  " & _
        VB6.Format(w_ma_tbl(inx, i) * 256 / 360, "000.0", vbSunday, vbFirstJan1) & _
        "     "

	End Sub
	
	Private Sub w_eos_set(ByRef rec As String, ByRef inx As Short, ByRef i As Short)
		
		Dim SEC_ As Short
		Dim MIN_ As Short
		Dim rec_a As String
		Dim L_MIN_ As Short
        Dim L_SEC_ As Short
		
		''LOS = EOS
		If i = 1440 Then
		Else
			' Called on the first invisible minute, so stepping back one makes LOS the last
			' visible minute; at 1440 that minute is itself visible.
			i = i - 1
		End If 
		rec_a = ""
		'*** EL MAX
		MIN_ = Int((w_sv_i - 1) / 60)
		SEC_ = (w_sv_i - 1) - Int((w_sv_i - 1) / 60) * 60
		
		' Peak part: time, azimuth and elevation in degrees, and the 256-scale l value taken at
		' w_sv_i.
		rec_a = rec_a & VB6.Format(MIN_, "00:", vbSunday, vbFirstJan1) & VB6.Format(SEC_, "00", vbSunday, vbFirstJan1) & _
		    "  " & _
		    VB6.Format(w_houi_tbl(inx, w_sv_i) * 180 / dblpi, "000.0", vbSunday, vbFirstJan1) & _
		    "  " & _
		    VB6.Format(w_gyoukaku_tbl(inx, w_sv_i) * 180 / dblpi, "00.0", vbSunday, vbFirstJan1) & _
		    "  " & _
		    VB6.Format(w_ma_tbl(inx, w_sv_i) * 256 / 360, "000.0", vbSunday, vbFirstJan1)

		'*** LOS
		L_MIN_ = Int((i - 1) / 60)
		L_SEC_ = (i - 1) - Int((i - 1) / 60) * 60
		
        ' Length in minutes counts both ends, e.g. AOS at 136 and LOS at 150 gives 015.
        rec = rec & rec_a & "     " & VB6.Format(L_MIN_, "00:", vbSunday, vbFirstJan1) & VB6.Format(L_SEC_, "00", vbSunday, vbFirstJan1) & _
        "  " & _
        VB6.Format(w_houi_tbl(inx, i) * 180 / dblpi, "000.0", vbSunday, vbFirstJan1) & _
        "  " & _
        VB6.Format(w_ma_tbl(inx, i) * 256 / 360, "000.0", vbSunday, vbFirstJan1) & _
        "  " & _
        VB6.Format((i - w_sv_i_aos) + 1, "000", vbSunday, vbFirstJan1)
		
		List1.Items.Add(rec) '***ＲＥＣを一件分ListBoxにコピー
		' rec is cleared so the next AOS starts a fresh line.
		rec = ""
	End Sub
	
	Private Sub w_kasi_tbl_set(ByRef EISEI_NAME As String, ByRef i As Short, ByRef inx As Short)
		
		'描画の初期設定、Labelの色、衛星の見える範囲の色、衛星のMAの色の設定
		Dim f_gr As System.Drawing.Graphics
		
		f_gr = AutoGraphics(Picture1)
		
		Dim X0, y0, x1, y1 As Single
		Dim h, w As Double
		Dim k, m As Double
        Dim d As Double
        Dim dx As Double
		
		h = 0 'ピクチャーのスタート（左上)
		w = Picture1.Width 'ピクチャーの終端（左上)
		' Each day row is k = Height/7 tall, and strokes fill its middle third from m to 2m, e.g.
		' Height 210 gives day 2 spanning y 70 to 80. Each minute is Width/1440 wide.
		d = ((Picture1.Height) / 21)
		
		m = (Picture1.Height) / 21
		k = (Picture1.Height) / 7
		dx = (w - h) / 1440
		
		Dim red_pen As System.Drawing.Pen
		Dim blue_pen As System.Drawing.Pen
		Dim yellow_pen As System.Drawing.Pen
		Dim green_pen As System.Drawing.Pen
		Dim orange_pen As System.Drawing.Pen
        Dim sw As Boolean
        ' The squint-angle colouring applies only to AO-40 while ao40_infget_sw is 1 and r_cd is
        ' 0; SQ_ANGLE is called first so SQA is current.
        sw = (EISEI_NAME = "AO-40" And ao40_infget_sw = 1 And r_cd = 0)
        If sw = True Then
            Label14.Visible = True
            Label14.BackColor = System.Drawing.ColorTranslator.FromOle(AO40_SQA_IRO)

            Call SQ_ANGLE(ao40_alat, ao40_alon)
            If dblEel >= 0 And sv_Adbleel >= 0 Then
                ' Visible minutes with SQA between 0 and AO40_SQA_VALUE get AO40_SQA_IRO, other
                ' visible minutes GRP_FOR_IRO, and invisible ones GRP_BK_IRO.
                If (SQA >= 0) And (SQA <= Val(AO40_SQA_VALUE)) Then
                    blue_pen = New System.Drawing.Pen(System.Drawing.ColorTranslator.FromOle(AO40_SQA_IRO))
                    X0 = h + dx * (i - 1)
                    y0 = m + inx * k
                    x1 = h + dx * i
                    y1 = m + inx * k + m

                    f_gr.DrawLine(blue_pen, X0, y0, x1, y1)

                    blue_pen.Dispose()
                Else
                    orange_pen = New System.Drawing.Pen(System.Drawing.ColorTranslator.FromOle(GRP_FOR_IRO))
                    X0 = h + dx * (i - 1)
                    y0 = m + inx * k
                    x1 = h + dx * i
                    y1 = m + inx * k + m

                    f_gr.DrawLine(orange_pen, X0, y0, x1, y1)

                    orange_pen.Dispose()
                End If
            Else
                green_pen = New System.Drawing.Pen(System.Drawing.ColorTranslator.FromOle(GRP_BK_IRO))
                X0 = h + dx * (i - 1)
                y0 = m + inx * k
                x1 = h + dx * i
                y1 = m + inx * k + m

                f_gr.DrawLine(green_pen, X0, y0, x1, y1)

                green_pen.Dispose()
            End If
        Else
            Label14.Visible = False
            ' Other satellites use only the visibility test: GRP_FOR_IRO when both elevations are
            ' non-negative, GRP_BK_IRO otherwise.
            If dblEel >= 0 And sv_Adbleel >= 0 Then

                yellow_pen = New System.Drawing.Pen(System.Drawing.ColorTranslator.FromOle(GRP_FOR_IRO), 1)
                X0 = h + dx * (i - 1)
                y0 = m + inx * k
                x1 = h + dx * i
                y1 = m + inx * k + m

                f_gr.DrawLine(yellow_pen, X0, y0, x1, y1)
                yellow_pen.Dispose()
            Else
                red_pen = New System.Drawing.Pen(System.Drawing.ColorTranslator.FromOle(GRP_BK_IRO))
                X0 = h + dx * (i - 1)
                y0 = m + inx * k
                x1 = h + dx * i
                y1 = m + inx * k + m

                f_gr.DrawLine(red_pen, X0, y0, x1, y1)

                red_pen.Dispose()

            End If
        End If
        sw = (EISEI_NAME = "AO-40")
        If sw = True Then
            Label17.Visible = True
            If dblEel >= 0 And sv_Adbleel >= 0 Then
                ' For AO-40, a visible minute whose l on the 256 scale lies within ST_MA..ED_MA
                ' gets an extra AO40_MA_IRO stroke in the lower half of the band.
                If l / 360 * 256 >= CDbl(ST_MA) And l / 360 * 256 <= CDbl(ED_MA) Then
                    red_pen = New System.Drawing.Pen(System.Drawing.ColorTranslator.FromOle(AO40_MA_IRO))
                    X0 = h + dx * (i - 1)
                    y0 = m + inx * k + m / 2
                    x1 = h + dx * i
                    y1 = m + inx * k + m
                    f_gr.DrawLine(red_pen, X0, y0, x1, y1)

                    red_pen.Dispose()
                Else

                End If
            End If
        Else
            Label17.Visible = False
        End If
        ' Recording runs after drawing and uses the same dblEel and sv_Adbleel values.
        Call w_tbl_set(inx, i)
    End Sub
	
	Private Sub w_tbl_set(ByRef inx As Short, ByRef i As Short)
        ' Clearing at minute 1 means invisible minutes keep zeros, because only visible minutes
        ' are written below.
        If i = 1 Then
            Call w_tbl_clear(inx)
        End If

        Dim sw As Boolean
        sw = (dblEel >= 0 And sv_Adbleel >= 0)
        If sw = True Then
            w_kasi_tbl(inx, i) = 1
            w_houi_tbl(inx, i) = dblEaz
            w_gyoukaku_tbl(inx, i) = dblEel
            w_ma_tbl(inx, i) = l
        End If
	End Sub
	
	Private Sub w_tbl_clear(ByRef inx As Short)
        ' Only minutes 1–1440 of the row are cleared, matching the range w_time_list_set scans.
        For i As Short = 1 To 1440
            w_kasi_tbl(inx, i) = 0
            w_houi_tbl(inx, i) = 0
            w_gyoukaku_tbl(inx, i) = 0
            w_ma_tbl(inx, i) = 0
        Next i
	End Sub
	
	Private Sub Form11_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.AppStarting
		
		' With day_cnt at 0 the first recomputation starts the rows from today.
		day_cnt = 0
		bk_eisei = ""
		BK_AITE_CALL = ""
		Timer1.Interval = 500
        SetPriorityClass(GetCurrentProcess(), 128)
        Label13.BackColor = System.Drawing.ColorTranslator.FromOle(GRP_FOR_IRO)
        Label17.BackColor = System.Drawing.ColorTranslator.FromOle(AO40_MA_IRO)
		Label16.Text = kyoku_call_sign(KYOKU_TBL_INX) 
		Dim DateSw As Short
		DateSw = 0
		' SUN_TBL is filled for the current day before the background uses it; the grid is drawn
		' last so it stays on top.
		Call sun_in_out_calc(VB.Now, DateSw)
		
		Call SUN_LINE_DISP()
		Call keisen_set()
	End Sub
	
	Private Sub SUN_LINE_DISP()
		
		Dim f_gr As System.Drawing.Graphics
		
		f_gr = AutoGraphics(Picture1)
		
		Dim green_pen As System.Drawing.Pen
		Dim blue_pen As System.Drawing.Pen
		Dim X0, X1 As Single
		Dim Y0, Y1 As Single
		Dim h, w As Double
		Dim k, m As Double
		Dim x As Single
		
		h = 0 'ピクチャーのスタート（左上)
		w = Picture1.Width 'ピクチャーの終端（左上)
		
		k = (w - h) / 1440
		
        SetPriorityClass(GetCurrentProcess(), 256)

        ' Each column spans the full height, so all seven rows share the same day/night pattern.
        For x = 0 To 1440
            If SUN_TBL(x) = 1 Then
                green_pen = New System.Drawing.Pen(System.Drawing.ColorTranslator.FromOle(HIRU_COLOR))
                ' Pen width equals the column spacing, so adjacent columns leave no gaps.
                green_pen.Width = k
                X0 = h + k * x
                Y0 = 0
                X1 = h + k * x
                Y1 = Picture1.Height
                f_gr.DrawLine(green_pen, X0, Y0, X1, Y1)
                green_pen.Dispose()

            Else
                blue_pen = New System.Drawing.Pen(System.Drawing.ColorTranslator.FromOle(YORU_COLOR))
                blue_pen.Width = k
                X0 = h + k * x
                Y0 = 0
                X1 = h + k * x
                Y1 = VB6.PixelsToTwipsY(Picture1.Height)
                f_gr.DrawLine(blue_pen, X0, Y0, X1, Y1)
                blue_pen.Dispose()
            End If
        Next x

        SetPriorityClass(GetCurrentProcess(), 128)

    End Sub
	Private Sub keisen_set()
		
		Dim f_gr As System.Drawing.Graphics
		f_gr = AutoGraphics(Picture1)
        Dim j As Short
		Dim X0, y0, x1, y1 As Single
		Dim cl_pen As System.Drawing.Pen
		Dim pk_pen As System.Drawing.Pen
        Dim yl_pen As System.Drawing.Pen
        Dim blue_pen, red_pen As System.Drawing.Pen

		Dim h, w As Double
		Dim k, m As Double
		Dim dx As Double
		
		h = 0 'ピクチャーのスタート（左上)
		w = Picture1.Width 'ピクチャーの終端（左上)
        Dim l As Double
		l = Picture1.Height / 21
		m = Picture1.Height / 21
		k = Picture1.Height / 7
		' 25 vertical lines mark the hours across the 1440-minute width.
		dx = (w - h) / 24
		
        yl_pen = New System.Drawing.Pen(System.Drawing.Color.White)
		yl_pen.Width = 1
		X0 = 0
		y0 = 0
		x1 = 0
		y1 = Picture1.Height
		f_gr.DrawLine(yl_pen, X0, y0, x1, y1)
		yl_pen.Dispose()
		
        red_pen = New System.Drawing.Pen(System.Drawing.Color.White)
		red_pen.Width = 1
		X0 = 0
		y0 = 0
		x1 = Picture1.Width
		y1 = 0
		f_gr.DrawLine(red_pen, X0, y0, x1, y1)
		red_pen.Dispose()
		
        blue_pen = New System.Drawing.Pen(System.Drawing.Color.White)
		blue_pen.Width = 1
		X0 = 0
        y0 = Picture1.Height - 1
        x1 = Picture1.Width
        y1 = Picture1.Height - 1
		f_gr.DrawLine(blue_pen, X0, y0, x1, y1)
		blue_pen.Dispose()
		
		cl_pen = New System.Drawing.Pen(System.Drawing.Color.White)
		For j = 0 To 24
			cl_pen.Width = 1
			X0 = h + dx * j
			y0 = 0
			x1 = h + dx * j
			y1 = Picture1.Height
			f_gr.DrawLine(cl_pen, X0, y0, x1, y1)
		Next j
		cl_pen.Dispose()
		
		pk_pen = New System.Drawing.Pen(System.Drawing.Color.White)
		' Horizontal lines at k, 2k … 7k separate the seven day rows.
		For j = 0 To 6
            pk_pen.Width = 1
			X0 = 0
            y0 = k + k * j
			x1 = Picture1.Width
      		y1 = k + k * j
			f_gr.DrawLine(pk_pen, X0, y0, x1, y1)
		Next j
		pk_pen.Dispose()
	End Sub
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		
		' Checked every tick; nothing is recomputed while satellite and call sign match the last
		' run.
		If SEL_EISEI = bk_eisei And BK_AITE_CALL = kyoku_call_sign(KYOKU_TBL_INX) Then
			Exit Sub
		Else
			List1.Items.Clear()
			' Resetting day_cnt starts the rows again from today.
			day_cnt = 0
			Label16.Text = kyoku_call_sign(KYOKU_TBL_INX)
            Me.Cursor = Cursors.AppStarting

            Call week_tbl_set()

            Me.Cursor = Cursors.Default
            
            ' After the first recomputation the check runs every 2000 ms instead of 500 ms.
            Timer1.Interval = 2000
		End If 
	End Sub
End Class
