' Handles mouse and timer events for the main form's world map, time strip and day label. A press
' on the map converts the pixel position to map units and runs three separate hit tests in turn:
' satellites, stations and stars. Each test acts on the first entry that matches. A station hit
' fills Form13 and hands off to form13_show. A press on the time strip turns the clicked position
' into a minute offset from now and recalculates through day_up, hour12_up, KASOKU_up and
' remove_time. Shared module flags carry state between handlers, such as P2_M_UP_SW from map press
' to release, and remove_time_sw from a strip press to the strip tooltip.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Left margin of Picture3 in pixels; the time strip runs from here to Picture3.Width.
	''' </summary>
	Private Const pic3_st_const As Single = 64

	''' <summary>
	''' Press on the world map: up to three actions can fire on one click, because hit_sw is reset
	''' before each table is scanned.
	''' </summary>
	Private Sub PICTURE2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture2.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim IG As System.Drawing.Graphics
		IG = AutoGraphics(Picture2)
		Dim I, hit_sw As Short
		Dim MAP_X, MAP_Y As Single
		Dim FONT0 As System.Drawing.Font
		Dim BRUSH1 As System.Drawing.SolidBrush
		Dim POS1X, POS1Y As Single
		' Maps 402 pixels to 0..720 horizontally and 205 pixels to 180 down to -180 vertically, so
		' map units are twice degrees.
		MAP_X = VB6.FromPixelsUserX(eventArgs.X, 0, 720, 402)
		MAP_Y = VB6.FromPixelsUserY(eventArgs.Y, 180, -360, 205)
		hit_sw = 0
		I = 0
hantei: 
		Call tbl_pic2_check(I, hit_sw, MAP_X, MAP_Y)
		If hit_sw = 2 Then GoTo seigyo
		I = I + 1
		If I <= 7 Then GoTo hantei
		
		If hit_sw = 2 Then
seigyo: 
			SV_CUR_X = MAP_X
			SV_CUR_Y = MAP_Y
			If I >= 0 And I <= 6 Then
				Call EISEI_URL_READ(TBL_EISEI_NAME(I))
			ElseIf I = 7 Then 
				' Cleared again by PICTURE2_MouseUp.
				P2_M_UP_SW = 1
				FONT0 = New System.Drawing.Font("ＭＳ 明朝", 9, System.Drawing.FontStyle.Regular)
				BRUSH1 = New System.Drawing.SolidBrush(System.Drawing.Color.Blue)
				POS1X = SV_CUR_X
				POS1Y = SV_CUR_Y + 20
				IG.DrawString(call_sign & ":" & VB6.Format(mido, "緯度：###.00"), FONT0, BRUSH1, POS1X, POS1Y)
				POS1X = SV_CUR_X + 83
				POS1Y = SV_CUR_Y
				IG.DrawString(VB6.Format(mkeido, "経度：###.00"), FONT0, BRUSH1, POS1X, POS1Y)
				LOCAL_MAP_SW = 1
				Form12_Picture1_ScaleTop = LOCAL_IDO + 15
				Form12_Picture1_Top_ido = LOCAL_IDO + 15
				Form12_Picture1_ScaleLeft = LOCAL_KEIDO - 15
				Form12_Picture1_Left_keido = LOCAL_KEIDO - 15
				Form12.Command2.Visible = False
				Form12.Command3.Visible = True
				Form12.Command2.Enabled = False
				Form12.Command3.Enabled = True
				
				Form12.Label1.Text = EISEI_TBL(EISEI_TBL_INX, 0)
				Form12.Label2.Text = EISEI_TBL(EISEI_TBL_INX, 1)
				Form12.Label3.Text = EISEI_TBL(EISEI_TBL_INX, 2)
				Form12.Label4.Text = EISEI_TBL(EISEI_TBL_INX, 3)
				Form12.Label5.Text = EISEI_TBL(EISEI_TBL_INX, 4)
				Form12.Label17.Text = EISEI_TBL(EISEI_TBL_INX, 5)
				Form12.Label18.Text = EISEI_TBL(EISEI_TBL_INX, 6)
				SAT_INFO_GET()
				
				Form12.Show()
			End If
		End If
		hit_sw = 0
		I = 0
' Same first-hit scan over station entries 0 to 4.
hantei2: 
		Call kyoku_tbl_pic2_check(I, hit_sw, MAP_X, MAP_Y)
		If hit_sw = 2 Then GoTo seigyo2
		I = I + 1
		If I <= 4 Then GoTo hantei2
		
		If hit_sw = 2 Then
seigyo2: 
			AITE_SW = 1 'Ａ点、Ｂ点表示する。
			KYOKU_TBL_INX = I
			Frame7.Text = kyoku_call_sign(I)
			' Computes the orbit for the selected station's longitude, latitude, elevation and
			' time offset; results land in sv_Adbleaz and sv_Adbleel.
			Call kidou_keisan_aite(SEL_EISEI, kyoku_keido(I), kyoku_ido(I), kyoku_kaibatu(I), kyoku_jisa(I), sv_Adbleaz, sv_Adbleel)
			Frame7.Visible = True
			
			Form13.Label1.Text = EISEI_TBL(EISEI_TBL_INX, 0)
			Form13.Label2.Text = EISEI_TBL(EISEI_TBL_INX, 1)
			Form13.Label3.Text = EISEI_TBL(EISEI_TBL_INX, 2)
			Form13.Label4.Text = EISEI_TBL(EISEI_TBL_INX, 3)
			Form13.Label5.Text = EISEI_TBL(EISEI_TBL_INX, 4)
			Form13.Label8.Text = EISEI_TBL(EISEI_TBL_INX, 5)
			Form13.Label9.Text = EISEI_TBL(EISEI_TBL_INX, 6)
			
			Call form13_show(I)
		End If
		hit_sw = 0
		I = 0
' Star entries 0 to 2 are tested, but only entry 2 has an action.
hanteistar: 
		Call star_tbl_pic2_check(I, hit_sw, MAP_X, MAP_Y)
		If hit_sw = 2 Then GoTo star_chk2
		I = I + 1
		If I <= 2 Then GoTo hanteistar
		
		If hit_sw = 2 Then
star_chk2: 
			If I = 0 Then
			ElseIf I = 1 Then 
			ElseIf I = 2 Then 
				kasei_return_time_sw = 1
				' Return time is now plus star_kyori*2/300000 seconds, and a warning time is set
				' 180 s earlier; for star_kyori 90,000,000 this gives 600 s and 420 s.
				kasei_return_time = DateAdd(DateInterval.Second, star_kyori(I) * 2 / 300000 - 180, Now)
				kasei_return_time_up = DateAdd(DateInterval.Second, star_kyori(I) * 2 / 300000, Now)
				Label67.Enabled = True
				Label67.ForeColor = System.Drawing.Color.Blue
				' The difference of OLE dates is a fraction of a day, shown as minutes and seconds
				' left.
				Label67.Text = VB6.Format(System.DateTime.FromOADate(kasei_return_time_up.ToOADate - Now.ToOADate), "残りnn分ss秒")
			End If
		End If
	End Sub
	''' <summary>
	''' Opens Form13 on the station's local map: sets its scale window, loads the map image and
	''' marks the station with two circles.
	''' </summary>
	Private Sub form13_show(ByRef i As Short)
		Dim IG As System.Drawing.Graphics
		IG = AutoGraphics(Form13.Picture1)
		Dim COPY_LEFT_MOJISU, COPY_TOP_MOJISU As Single
		Dim FL_NUM As Short
		Dim FL_LIST As String
		Dim LOCAL_KEIDO2_AITE As Double
		Dim POS1X0, POS1Y0 As Single
		
		LOCAL_MAP_SW2 = 1
		' Negative longitudes are moved into 0..360, so -10 becomes 350.
		If kyoku_map_keido(i) < 0 Then
			LOCAL_KEIDO2 = kyoku_map_keido(i) + 360
		Else
			LOCAL_KEIDO2 = kyoku_map_keido(i)
		End If
		
		aite_inx = i
		Form13_Picture1_ScaleTop = kyoku_map_ido(i) + 15
		Form13_Picture1_Top_ido = kyoku_map_ido(i) + 15
		Form13_Picture1_ScaleLeft = LOCAL_KEIDO2 - 15
		Form13_Picture1_Left_keido = LOCAL_KEIDO2 - 15
		
		LOCAL_MAP_NAME2 = kyoku_map(i)
		FL_LIST = Dir(LOCAL_MAP_NAME2)
		' Dir returns the file name when it exists; an empty map name means no background image,
		' and any other missing file stops with a message.
		If Len(FL_LIST) > 1 Then
			'画像セット
		ElseIf LOCAL_MAP_NAME2 = "" Then 
		Else
			MsgBox(LOCAL_MAP_NAME2 & "の地図データのファイルが見つかりません")
			Exit Sub
		End If
		If LOCAL_MAP_NAME2 = "" Then
		Else
			Form13.Picture1.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/" & LOCAL_MAP_NAME2)
		End If
		If kyoku_keido(i) < 0 Then
			LOCAL_KEIDO2_AITE = kyoku_keido(i) + 360
		Else
			LOCAL_KEIDO2_AITE = kyoku_keido(i)
		End If
		' The 3-unit white circle is offset by half its size so it is centred on the station; the
		' 2-unit cyan circle inside it is offset by 1.
		Call form13_cnv_position(CSng(LOCAL_KEIDO2_AITE - 1.5), CSng(kyoku_ido(i) - 1.5), POS1X0, POS1Y0)
		IG.DrawEllipse(System.Drawing.Pens.White, POS1X0, POS1Y0, 3.0!, 3.0!)
		POS1X0 = LOCAL_KEIDO2_AITE - 1
		POS1Y0 = kyoku_ido(i) - 1
		Call form13_cnv_position(CSng(LOCAL_KEIDO2_AITE - 1), CSng(kyoku_ido(i) - 1), POS1X0, POS1Y0)
		IG.DrawEllipse(System.Drawing.Pens.Cyan, POS1X0, POS1Y0, 2.0!, 2.0!)
		' kyoku_map_ck decides whether the prepared form is shown or closed.
		If kyoku_map_ck(i) = 1 Then
			Form13.Show()
		Else
			Form13.Close()
		End If
	End Sub
	''' <summary>
	''' Releasing the map button ends the press state set in the satellite entry 7 branch.
	''' </summary>
	Private Sub PICTURE2_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture2.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim MAP_X, MAP_Y As Single
		MAP_X = VB6.FromPixelsUserX(eventArgs.X, 0, 720, 402)
		MAP_Y = VB6.FromPixelsUserY(eventArgs.Y, 180, -360, 205)
		P2_M_UP_SW = 0
	End Sub
	''' <summary>
	''' Sets hit_sw to 1 if the station's X is within ±5 units of the click, adds 1 if Y is too, so
	''' 2 means a hit; empty call signs and entries with KYOKU_W_L = 1 never hit.
	''' </summary>
	Private Sub kyoku_tbl_pic2_check(ByRef i As Short, ByRef hit_sw As Short, ByRef X As Single, ByRef Y As Single)
		Dim xx1, xx0, xx2, yy0, yy1, yy2 As Single
		hit_sw = 0
		If kyoku_call_sign(i) = "" Then
			Exit Sub
		End If
		If KYOKU_W_L(i) = 1 Then Exit Sub '衛星が表示されないのに
		' Latitude is doubled into map units, e.g. 35 degrees gives 70.
		yy1 = kyoku_ido(i) / 30 * 60
		If START_TIZU = "1" Then
			If kyoku_keido(i) < 0 Then
				xx1 = (360 + kyoku_keido(i)) / 30 * 60
			Else
				xx1 = kyoku_keido(i) / 30 * 60
			End If
		Else
			' For maps other than START_TIZU "1" the map is shifted by 20 degrees: -30 gives
			' (380-30)*2 = 700 and 139.7 gives 279.4+40 = 319.4.
			If kyoku_keido(i) < -20 Then
				xx1 = (380 + kyoku_keido(i)) / 30 * 60
			Else
				xx1 = kyoku_keido(i) / 30 * 60 + 40
			End If
		End If
		xx2 = (X + 5)
		' The left edge of the window is clamped to 0 and the bottom edge to -180 so it stays on
		' the map.
		If X - 5 < 0 Then
			xx0 = 0
		Else
			xx0 = X - 5
		End If
		
		hit_sw = 0
		If xx2 >= xx1 And xx0 <= xx1 Then
			hit_sw = 1
		End If
		
		
		'y座標　１２０    衛生
		yy2 = (Y + 5)
		If Y - 5 < -180 Then
			yy0 = -180
		Else
			yy0 = Y - 5
		End If
		If yy2 >= yy1 And yy0 <= yy1 Then
			hit_sw = hit_sw + 1
		End If
	End Sub
	''' <summary>
	''' Same ±5 window test as the station check, against the satellite positions in TBL_E_XX and
	''' TBL_E_YY; a click at (100, 30) hits an entry at (103, 27).
	''' </summary>
	Private Sub tbl_pic2_check(ByRef i As Short, ByRef hit_sw As Short, ByRef X As Single, ByRef Y As Single)
		Dim xx1, xx0, xx2, yy0, yy1, yy2 As Single
		xx2 = (X + 5)
		If START_TIZU = "1" Then
			If X - 5 < 0 Then
				xx0 = 0
			Else
				xx0 = X - 5
			End If
		Else
			If X - 5 < -20 Then
				xx0 = 0
			Else
				xx0 = X - 5
			End If
		End If
		
		hit_sw = 0
		If xx2 >= TBL_E_XX(i) And xx0 <= TBL_E_XX(i) Then
			hit_sw = 1
		End If
		
		'y座標　１２０    衛生
		yy2 = (Y + 5)
		If Y - 5 < -180 Then
			yy0 = -180
		Else
			yy0 = Y - 5
		End If
		If yy2 >= TBL_E_YY(i) And yy0 <= TBL_E_YY(i) Then
			hit_sw = hit_sw + 1
		End If
	End Sub
	''' <summary>
	''' Reads the SAT-URL key from the section named after the satellite in zenteto.ini beside the
	''' executable; a result of "ERROR" is treated as not registered.
	''' </summary>
	Private Sub EISEI_URL_READ(ByRef JINKOU_EISEI As String)
		SAT_URL = GetINIValue(JINKOU_EISEI, "SAT-URL", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If SAT_URL = "ERROR" Then
			SAT_URL = ""
		End If
		If SAT_URL = "" Then
			MsgBox("人工衛星のＵＲＬが登録されていません")
		Else
			Call URL_READ(SAT_URL)
		End If
	End Sub
	Private Sub Picture4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Picture4.Click
		Form7.Show()
	End Sub


	''' <summary>
	''' Tooltip for the day label: with SHIFT_SW on, the left and right halves of the label stand
	''' for two consecutive days.
	''' </summary>
	Private Sub LABEL18_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label18.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		If day_cnt = 0 And SHIFT_SW = 0 Then
			ToolTip1.SetToolTip(Label18, "本日")
		ElseIf day_cnt = 0 And SHIFT_SW = 1 Then 
			' The width is taken in a scale of 5100 units per 340 pixels (15 per pixel), so the
			' label width is compared with X in twips.
			If X <= (VB6.FromPixelsUserWidth(Label18.Width, 5100, 340) / 2) Then
				' If sv_day is still the day of L10_SVDATE, the halves are today and tomorrow;
				' otherwise they are yesterday and today.
				If sv_day = VB.DateAndTime.Day(L10_SVDATE) Then
					ToolTip1.SetToolTip(Label18, "本日")
				Else
					ToolTip1.SetToolTip(Label18, "前日")
				End If
			Else
				If sv_day = VB.DateAndTime.Day(L10_SVDATE) Then
					ToolTip1.SetToolTip(Label18, "翌日")
				Else
					ToolTip1.SetToolTip(Label18, "本日")
				End If
			End If
		Else
			If SHIFT_SW = 0 Then
				ToolTip1.SetToolTip(Label18, VB6.Format(day_cnt, "#0日後"))
			Else
				If X <= (VB6.FromPixelsUserWidth(Label18.Width, 5100, 340) / 2) Then
					ToolTip1.SetToolTip(Label18, VB6.Format(day_cnt, "#0日後"))
				Else
					ToolTip1.SetToolTip(Label18, VB6.Format(day_cnt + 1, "#0日後"))
				End If
			End If
		End If
	End Sub
	
	
	''' <summary>
	''' Same tooltip rules as LABEL18_MouseMove, with a fixed halfway point of 3480 twips; silent
	''' after a strip press has set remove_time_sw.
	''' </summary>
	Private Sub picture3_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture3.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		If remove_time_sw = 1 Then
			Exit Sub
		End If
		
		If day_cnt = 0 And SHIFT_SW = 0 Then
			ToolTip1.SetToolTip(Picture3, "本日")
		ElseIf day_cnt = 0 And SHIFT_SW = 1 Then 
			If X <= 3480 Then
				If sv_day = VB.DateAndTime.Day(L10_SVDATE) Then
					ToolTip1.SetToolTip(Picture3, "本日")
				Else
					ToolTip1.SetToolTip(Picture3, "前日")
				End If
			Else
				If sv_day = VB.DateAndTime.Day(L10_SVDATE) Then
					ToolTip1.SetToolTip(Picture3, "翌日")
				Else
					ToolTip1.SetToolTip(Picture3, "本日")
				End If
			End If
		Else
			If SHIFT_SW = 0 Then
				ToolTip1.SetToolTip(Picture3, VB6.Format(day_cnt, "#0日後"))
			Else
				If X <= 3480 Then
					ToolTip1.SetToolTip(Picture3, VB6.Format(day_cnt, "#0日後"))
				Else
					ToolTip1.SetToolTip(Picture3, VB6.Format(day_cnt + 1, "#0日後"))
				End If
			End If
		End If
	End Sub
	Private Sub PICTURE3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture3.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		' X is kept in pixels, unlike Y, because PICTURE3_DBL_CLICK compares it with pixel widths.
		Dim X As Single = eventArgs.X
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		If schedule_sw = 1 Then Exit Sub
		
		P3_M_X = X
		Call PICTURE3_DBL_CLICK()
	End Sub
	''' <summary>
	''' Turns a press on the time strip into an offset in minutes from now; refused while KASOKU_CNT
	''' counts.
	''' </summary>
	Private Sub PICTURE3_DBL_CLICK()
		Dim LOCAL_TIME As Double
		If KASOKU_CNT > 0 Then
			MsgBox("加速処理中の為、時間変更できません")
		Else
			LOCAL_TIME = Now.ToOADate
			' Keeps only the fraction of the day and scales it to minutes since midnight.
			LOCAL_TIME = (LOCAL_TIME - Int(LOCAL_TIME)) * 1440
			If P3_M_X >= pic3_st_const And P3_M_X <= Picture3.Width Then
				remove_time_sw = 1
				If SHIFT_SW = 0 Then
					' The strip spans 1440 minutes. With width 784, a press at 424 gives
					' 360/(720/1440) = 720 minutes; at 09:00 (540) the offset is 180. SHIFT_SW
					' adds 720 more.
					remove_time_value = (P3_M_X - pic3_st_const) / ((Picture3.Width - pic3_st_const) / 1440) - LOCAL_TIME
				Else
					remove_time_value = (P3_M_X - pic3_st_const) / ((Picture3.Width - pic3_st_const) / 1440) - LOCAL_TIME + 720
				End If
				Command4.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
				ToolTip1.SetToolTip(Picture3, "時間変更時点の軌道を計算する")
				svdate = Now()
				' Order matters: svdate is set first so the recalculations that follow use the
				' press moment, and L10_SVDATE is copied from it afterward for the tooltips.
				Call day_up()
				Call hour12_up()
				Call KASOKU_up()
				Call remove_time()
				Label21.Text = CStr(svdate)
				L10_SVDATE = svdate
				Line10.Left = P3_M_X
				Line10.Top = Picture3.Top
				Line10.Height = Picture3.Height
				Line10.Visible = True
				NOW_TIME_LINE()
			End If
		End If
	End Sub
	''' <summary>
	''' Periodic tick: advances the acceleration counter only once it is running, recalculates sun,
	''' moon and satellites, and toggles BLINK_SW between 0 and 1 each tick.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Dim dd As String
		'衛星描画
		If KASOKU_CNT > 0 Then KASOKU_CNT = KASOKU_CNT + 1
		'太陽、月の発信、南中、終了を計算し表示。
		sun_moon_calc()
		Call eisei_grp_proc()
		' 軌道式更新時の点滅指示実行
		If kidoukousin_sw = 1 Then
			Call ki_kousin_blink()
		End If
		If BLINK_SW = 0 Then
			BLINK_SW = 1
		Else
			BLINK_SW = 0
		End If
		Call music_set()
	End Sub
	
	''' <summary>
	''' Plays sound only while Check2 is ticked and at least one of the seven satellite music flags
	''' is set; otherwise it stops SoundFileName.
	''' </summary>
	Private Sub music_set()
		If Check2.CheckState = 1 Then
			If e1_music = 0 And e2_music = 0 And e3_music = 0 And e4_music = 0 And e5_music = 0 And e6_music = 0 And e7_music = 0 Then
				Call StopSound(SoundFileName)
				music_sw = 1
			Else
				Call music_play()
			End If
		Else
			Call StopSound(SoundFileName)
		End If
	End Sub
End Class
