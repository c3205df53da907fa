' Shows a world-map picture with markers for three lookup tables and keeps the window's position
' in zenteto.ini. Mouse coordinates are converted to map units and tested against each table with
' the *_pic2_check routines. Hovering sets a tooltip until the cursor moves away. Clicking a
' TBL_EISEI_NAME entry opens its URL or the Form12 local map, clicking a station starts the
' tracking calculation and Form13, and clicking star entry 2 starts a countdown on Form1. Load
' restores the window position and FormClosed saves it.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class Form14
	Inherits System.Windows.Forms.Form
	Dim POS_X As String
	Dim POS_Y As String
	
	Private Sub Form14_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		' KeyData carries modifier bits above the key code; dividing by &H10000 gives Shift=1,
		' Control=2, Alt=4, so 2 means Ctrl alone and Ctrl+F12 closes the form.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		If Shift = 2 And KeyCode = System.Windows.Forms.Keys.F12 Then
			Command1_Click(Command1, New System.EventArgs())
		End If
	End Sub
	
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		' Me.Close raises FormClosed, which also unchecks the menu item and saves the position, so
		' the button and the window's own close box end the same way.
		Form1.menu_gsiza_max_map.Checked = False
		Me.Close()
		
	End Sub
	
	Private Sub Form14_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Form1.menu_gsiza_max_map.Checked = False
		' Str gives a leading space for non-negative numbers (Left 120 becomes " 120");
		' form_pos_ini reads it back with Val, which ignores the space.
		POS_X = Str(Me.Left)
		SetINIValue((POS_X), "WMAP_X", "WIN_POS", My.Application.Info.DirectoryPath & "\zenteto.ini")
		POS_Y = Str(Me.Top)
		SetINIValue((POS_Y), "WMAP_Y", "WIN_POS", My.Application.Info.DirectoryPath & "\zenteto.ini")
	End Sub
	
	
	Private Sub Form14_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' GetINIValue's result "ERROR" is treated as a missing key, so the background falls back
		' to WORD_MAP.BMP; Image.FromFile throws if the file is absent.
		WORD_MAP = GetINIValue("WORD_MAP", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If WORD_MAP = "ERROR" Then
			WORD_MAP = "WORD_MAP.BMP"
		End If
        Me.Picture2.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/" & WORD_MAP)
        Me.Picture1.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/" & "iss91.bmp")
        ' Runs after the images are set; form_pos_ini switches StartPosition to Manual so the
        ' saved Location is honoured.
        Call form_pos_ini()
	End Sub
	
	Private Sub form_pos_ini()
		
		POS_X = GetINIValue("WMAP_X", "WIN_POS", My.Application.Info.DirectoryPath & "\zenteto.ini")
		' A missing key is defaulted to 10 and written back, so the next load finds a value.
		If POS_X = "ERROR" Then
			POS_X = "10"
			SetINIValue((POS_X), "WMAP_X", "WIN_POS", My.Application.Info.DirectoryPath & "\zenteto.ini")
		End If
		POS_Y = GetINIValue("WMAP_Y", "WIN_POS", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If POS_Y = "ERROR" Then
			POS_Y = "10"
			SetINIValue((POS_Y), "WMAP_Y", "WIN_POS", My.Application.Info.DirectoryPath & "\zenteto.ini")
		End If
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Location = New System.Drawing.Point(CInt(Val(POS_X)), CInt(Val(POS_Y)))
		
	End Sub
	
    Private Sub picture2_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture2.MouseMove
        ' Maps 907 pixels to 0..720 across and 457 pixels to 180 down to -180, i.e. two units per
        ' degree; pixel (907, 457) becomes (720, -180).
        Dim X As Single = VB6.FromPixelsUserX(eventArgs.X, 0, 720, 907)
        Dim Y As Single = VB6.FromPixelsUserY(eventArgs.Y, 180, -360, 457)
        Dim work_right, work_lefe, work_up, work_down As Single
        ' Tooltip keep-alive box of ±10 units around the current point; the left edge is clamped
        ' at 0 and the bottom at -180.
        work_right = X + 10
        If X - 10 < 0 Then
            work_lefe = 0
        Else
            work_lefe = X - 10
        End If
        work_up = Y + 10
        If Y - 10 < -180 Then
            work_down = -180
        Else
            work_down = Y - 10
        End If

        Dim tblix As Short
        Dim hit_sw As Short
        ' On a hit the loop exits with tblix at that entry; otherwise hit_sw keeps the last
        ' entry's non-2 result and nothing is shown.
        For tblix = 0 To 7
            Call tbl_pic2_check(tblix, hit_sw, X, Y)
            If hit_sw = 2 Then
                Exit For
            End If
        Next
        If hit_sw = 2 Then
            f14_SV_CUR_X = X
            f14_SV_CUR_Y = Y
            ToolTip1.SetToolTip(Picture2, TBL_EISEI_NAME(tblix))
        End If

        ' f14_SV_CUR_X/Y hold where the last hit happened; once the cursor is more than 10 units
        ' from it, the tooltip is cleared. The check repeats after each table.
        If f14_SV_CUR_X > work_right Or f14_SV_CUR_X < work_lefe Then
            ToolTip1.SetToolTip(Picture2, "")
        End If
        If f14_SV_CUR_Y > work_up Or f14_SV_CUR_Y < work_down Then
            ToolTip1.SetToolTip(Picture2, "")
        End If
        '拠点
        For tblix = 0 To 4
            ' Each group reuses tblix and hit_sw, so a later group's hit overwrites the earlier
            ' tooltip.
            Call kyoku_tbl_pic2_check(tblix, hit_sw, X, Y)
            If hit_sw = 2 Then
                Exit For
            End If
        Next
        If hit_sw = 2 Then
            f14_SV_CUR_X = X
            f14_SV_CUR_Y = Y
            ToolTip1.SetToolTip(Picture2, kyoku_call_sign(tblix))
        End If
        If f14_SV_CUR_X > work_right Or f14_SV_CUR_X < work_lefe Then
            ToolTip1.SetToolTip(Picture2, "")
        End If
        If f14_SV_CUR_Y > work_up Or f14_SV_CUR_Y < work_down Then
            ToolTip1.SetToolTip(Picture2, "")
        End If
        '火星、他

        For tblix = 0 To 2
            Call star_tbl_pic2_check(tblix, hit_sw, X, Y)
            If hit_sw = 2 Then
                Exit For
            End If
        Next
        If hit_sw = 2 Then
            f14_SV_CUR_X = X
            f14_SV_CUR_Y = Y
            ' Round trip is distance × 2 divided by 300,000 km/s for seconds (entry 1) or
            ' 18,000,000 km/min (300,000 × 60) for minutes (entries 0 and 2); 150,000 km gives 1.0
            ' s.
            If tblix = 0 Then
                ToolTip1.SetToolTip(Picture2, star_name(tblix) & "距離：" + VB6.Format(Str(star_kyori(tblix)), "#0") & "km 電波の往復時間:" + VB6.Format(Str(star_kyori(tblix) * 2 / 18000000), "#0.0") & "分")
            ElseIf tblix = 1 Then
                ToolTip1.SetToolTip(Picture2, star_name(tblix) & "距離：" + VB6.Format(Str(star_kyori(tblix)), "#0") & "km 電波の往復時間:" + VB6.Format(Str(star_kyori(tblix) * 2 / 300000), "#0.0") & "秒")
            ElseIf tblix = 2 Then
                ToolTip1.SetToolTip(Picture2, star_name(tblix) & "距離：" + VB6.Format(Str(star_kyori(tblix)), "#0") & "km 電波の往復時間:" + VB6.Format(Str(star_kyori(tblix) * 2 / 18000000), "#0.0") & "分")
            End If

        End If

        If f14_SV_CUR_X > work_right Or f14_SV_CUR_X < work_lefe Then
            ToolTip1.SetToolTip(Picture2, "")
        End If
        If f14_SV_CUR_Y > work_up Or f14_SV_CUR_Y < work_down Then
            ToolTip1.SetToolTip(Picture2, "")
        End If
    End Sub

	Private Sub PICTURE2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture2.MouseDown
		Dim X As Single = VB6.FromPixelsUserX(eventArgs.X, 0, 720, 907)
		Dim Y As Single = VB6.FromPixelsUserY(eventArgs.Y, 180, -360, 457)
		
		Dim label_x, label_y As Single
		Dim tblix, hit_sw As Short
		
		Dim grph As System.Drawing.Graphics
		Dim myFont As System.Drawing.Font
		Dim myBrush As System.Drawing.SolidBrush
		' Font and brush are used only for the entry 7 label below.
		grph = AutoGraphics(Picture2)
		myFont = New System.Drawing.Font("ＭＳ 明朝", 9, FontStyle.Regular)
		myBrush = New System.Drawing.SolidBrush(System.Drawing.Color.Blue)
		
		For tblix = 0 To 7
			Call tbl_pic2_check(tblix, hit_sw, X, Y)
			If hit_sw = 2 Then
				Exit For
			End If
		Next 
		If hit_sw = 2 Then
			f14_SV_CUR_X = X
			f14_SV_CUR_Y = Y
			' Entries 0 to 6 open the URL registered for their name; entry 7 labels the point and
			' opens the Form12 local map.
			If tblix >= 0 And tblix < 7 Then
				Call EISEI_URL_READ(TBL_EISEI_NAME(tblix))
			ElseIf tblix = 7 Then
				' Cleared again in PICTURE2_MouseUp.
				f14_P2_M_UP_SW = 1
				' Labels are placed in pixel coordinates from the event, not map units: the first
				' line sits 10 px right and 5 px up from the cursor.
				label_x = eventArgs.X + 10
				label_y = eventArgs.Y - 5
				grph.DrawString(call_sign & ":" + VB6.Format(mido, "緯度：###.00"), myFont, myBrush, label_x, label_y)
				label_x = eventArgs.X + 55
				label_y = eventArgs.Y + 5
				grph.DrawString(VB6.Format(mkeido, "経度：###.00"), myFont, myBrush, label_x, label_y)
                Picture2.Refresh()

                LOCAL_MAP_SW = 1
                ' Top is latitude + 15 and left is longitude − 15, giving a 30-degree window
                ' centred on LOCAL_IDO/LOCAL_KEIDO.
                Form12_Picture1_ScaleTop = LOCAL_IDO + 15
                Form12_Picture1_Top_ido = LOCAL_IDO + 15
                Form12_Picture1_ScaleLeft = LOCAL_KEIDO - 15
                Form12_Picture1_Left_keido = LOCAL_KEIDO - 15
                Form12.Command2.Visible = False
                Form12.Command3.Visible = True
                Form12.Command2.Enabled = False
                Form12.Command3.Enabled = True
                ' Copies the seven columns of row EISEI_TBL_INX into Form12's labels before
                ' SAT_INFO_GET runs and the form is shown.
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
        ' Unlike the other groups, the station hit is acted on inside the loop; only the first
        ' matching station is used.
        For tblix = 0 To 4
            Call kyoku_tbl_pic2_check(tblix, hit_sw, X, Y)
            If hit_sw = 2 Then
                AITE_SW = 1
                KYOKU_TBL_INX = tblix
                Form1.Frame7.Text = kyoku_call_sign(tblix)
                ' Passes the selected SEL_EISEI and the station's longitude, latitude, kaibatu and
                ' jisa; results come back through sv_Adbleaz and sv_Adbleel.
                kidou_keisan_aite(SEL_EISEI, kyoku_keido(tblix), kyoku_ido(tblix), kyoku_kaibatu(tblix), kyoku_jisa(tblix), sv_Adbleaz, sv_Adbleel)
                Form1.Frame7.Visible = True
                Call form13_show(tblix)
                Exit For
            End If
        Next
        '火星、他
        For tblix = 0 To 2
            Call star_tbl_pic2_check(tblix, hit_sw, X, Y)
            If hit_sw = 2 Then
                Exit For
            End If
        Next
        If hit_sw = 2 Then
            ' Clicks on entries 0 and 1 do nothing; only entry 2 starts a timer.
            If tblix = 0 Then
            ElseIf tblix = 1 Then

            ElseIf tblix = 2 Then
                kasei_return_time_sw = 1
                ' kasei_return_time is 180 s before the full round trip and kasei_return_time_up
                ' is the full round trip; 90,000,000 km gives 600 s, so the first is 420 s from
                ' now.
                kasei_return_time = DateAdd(DateInterval.Second, star_kyori(tblix) * 2 / 300000 - 180, Now)
                kasei_return_time_up = DateAdd(DateInterval.Second, star_kyori(tblix) * 2 / 300000, Now)
                Form1.Label67.Enabled = True
                Form1.Label67.ForeColor = System.Drawing.Color.Blue
                ' The OADate difference in days is turned back into a Date so "nn" and "ss" format
                ' the remaining minutes and seconds, e.g. "残り10分00秒" for 600 s.
                Form1.Label67.Text = VB6.Format(System.Date.FromOADate(kasei_return_time_up.ToOADate - Now.ToOADate), "残りnn分ss秒")

            End If
        End If
    End Sub
    Private Sub form13_show(ByRef i As Short)
        Dim grph As System.Drawing.Graphics
        Dim myBrush As System.Drawing.SolidBrush
        Dim myPen As System.Drawing.Pen

        Dim X, Y As Single
        Dim local_k_rong As Double

        grph = AutoGraphics(Form13.Picture1)
        LOCAL_MAP_SW2 = 1
        ' Negative longitudes are moved into 0..360 so the window arithmetic below stays on one
        ' side of the date line.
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

        ' An empty map name keeps Form13's current background.
        If LOCAL_MAP_NAME2 = "" Then
        Else
            Form13.Picture1.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/" & LOCAL_MAP_NAME2)
        End If
        If kyoku_keido(i) < 0 Then
            local_k_rong = kyoku_keido(i) + 360
        Else
            local_k_rong = kyoku_keido(i)
        End If
        myBrush = New System.Drawing.SolidBrush(System.Drawing.Color.Cyan)
        myPen = New System.Drawing.Pen(System.Drawing.Color.White)
        ' Each axis spans 30 degrees of the picture. Map centre (140, 35) and station (139, 36)
        ' give left 125 and top 50, so X = 14·Width/30 and Y = 14·Height/30.
        X = (local_k_rong - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30
        Y = (Form13_Picture1_Top_ido - kyoku_ido(i)) * Form13.Picture1.Height / 30

        ' Draws a 1-pixel dot at the station's place on Form13's 30-degree map.
        grph.FillEllipse(myBrush, X, Y, 1, 1)
        grph.DrawEllipse(myPen, X, Y, 1, 1)
        myBrush.Dispose()
        myPen.Dispose()

        ' kyoku_map_ck decides whether Form13 is shown; any value other than 1 closes it even
        ' though the dot was drawn.
        If kyoku_map_ck(i) = 1 Then
            Form13.Show()
        Else
            Form13.Close()
        End If
    End Sub
	Private Sub PICTURE2_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture2.MouseUp
		' Releases the flag set when entry 7 was clicked.
		f14_P2_M_UP_SW = 0
	End Sub
	
	'タイムテーブルにポイントした時のチェック
	Private Sub tbl_pic2_check(ByRef i As Short, ByRef hit_sw As Short, ByRef X As Single, ByRef Y As Single)
		' Sets hit_sw to 0, 1 or 2: one point each when TBL_E_XX is within ±5 units horizontally
		' and when TBL_E_YY is within ±5 vertically, so 2 means both. With START_TIZU other than
		' "1" the left edge drops to 0 only when X − 5 is below −20. Cursor (100, 50) and entry
		' (103, 47) score 2.
		Dim right, left, ue, shita As Single
		right = X + 5
		If START_TIZU = "1" Then
			If X - 5 < 0 Then
				left = 0
			Else
				left = X - 5
			End If
		Else
			If X - 5 < -20 Then
				left = 0
			Else
				left = X - 5
			End If
		End If
		
		hit_sw = 0
		If right >= TBL_E_XX(i) And left <= TBL_E_XX(i) Then
			hit_sw = 1
		End If
		ue = Y + 5
		If Y - 5 < -180 Then
			shita = -180
		Else
			shita = Y - 5
		End If
		
		If ue >= TBL_E_YY(i) And shita <= TBL_E_YY(i) Then
			hit_sw = hit_sw + 1
			
		End If
	End Sub
	
	'タイムテーブルにポイントした時のチェック
	Private Sub star_tbl_pic2_check(ByRef i As Short, ByRef hit_sw As Short, ByRef X As Single, ByRef Y As Single)
		' Same ±5 box test as tbl_pic2_check, against TBL_star_XX and TBL_star_YY.
		Dim right, left, ue, shita As Single
		right = X + 5
		If START_TIZU = "1" Then
			If X - 5 < 0 Then
				left = 0
			Else
				left = X - 5
			End If
		Else
			If X - 5 < -20 Then
				left = 0
			Else
				left = X - 5
			End If
		End If
		
		hit_sw = 0
		If right >= TBL_star_XX(i) And left <= TBL_star_XX(i) Then
			hit_sw = 1
		End If
		ue = Y + 5
		If Y - 5 < -180 Then
			shita = -180
		Else
			shita = Y - 5
		End If
		
		If ue >= TBL_star_YY(i) And shita <= TBL_star_YY(i) Then
			hit_sw = hit_sw + 1
			
		End If
	End Sub
	
	
	'拠点にポイントした時のチェック
	Private Sub kyoku_tbl_pic2_check(ByRef i As Short, ByRef hit_sw As Short, ByRef X As Single, ByRef Y As Single)
		' Computes the station's map position from degrees. It leaves hit_sw at 0 for an empty
		' call sign or KYOKU_W_L = 1.
		Dim right, left, ue, shita As Single
		Dim wk_Y, wk_X As Single
		hit_sw = 0
		If kyoku_call_sign(i) = "" Then
			Exit Sub
		End If
		If KYOKU_W_L(i) = 1 Then
			Exit Sub
		End If
		' Latitude × 2 matches the vertical scale, so 45° becomes 90.
		wk_Y = (kyoku_ido(i) / 30) * 60
		If START_TIZU = "1" Then
			' With START_TIZU "1" longitude wraps into 0..360 before doubling (−75 → 570).
			' Otherwise both branches shift by 20 degrees, or 40 units: −30 → 700 and 0 → 40.
			If kyoku_keido(i) < 0 Then
				wk_X = ((360 + kyoku_keido(i)) / 30) * 60
			Else
				wk_X = (kyoku_keido(i) / 30) * 60
			End If
		Else
			If kyoku_keido(i) < -20 Then
				wk_X = ((380 + kyoku_keido(i)) / 30) * 60
			Else
				wk_X = (kyoku_keido(i) / 30) * 60 + 40
			End If
		End If
        right = X + 5
		' Here the left edge is always clamped at 0, whatever START_TIZU is.
		If X - 5 < 0 Then
			left = 0
		Else
			left = X - 5
		End If
		
		hit_sw = 0
		If right >= wk_X And left <= wk_X Then
			hit_sw = 1
        End If
        ue = Y + 5
		If Y - 5 < -180 Then
			shita = -180
		Else
			shita = Y - 5
		End If
		
		If ue >= wk_Y And shita <= wk_Y Then
			hit_sw = hit_sw + 1
		End If
	End Sub
	
	''' <summary>
	''' Looks up the name as a key in the SAT-URL section; a missing or empty value shows a message
	''' instead of calling URL_READ.
	''' </summary>
	Private Sub EISEI_URL_READ(ByRef JINKOU_EISEI As String)
		
		SAT_URL = GetINIValue(JINKOU_EISEI, "SAT-URL", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If SAT_URL = "ERROR" Then
			SAT_URL = ""
		End If
		If SAT_URL = "" Then
			MsgBox("人工衛星のＵＲＬが登録されていません")
		Else
			URL_READ(SAT_URL)
		End If
		
	End Sub
End Class
