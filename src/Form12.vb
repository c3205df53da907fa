Option Strict Off
Option Explicit On

Friend Class Form12
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' These hold the map coordinates of the pointer at the last tooltip hit, and
	''' picture1_MouseMove clears the tooltip once the pointer is more than 0.7 away from them on
	''' either axis.
	''' </summary>
	Dim sv_cur_keido As Single
	Dim sv_cur_ido As Single

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' Command2 and Command3 swap places, so only the button that flips LOCAL_MAP_SW to the
		' other value is shown and enabled.
		LOCAL_MAP_SW = 1
		Command2.Visible = False
		Command3.Visible = True
		Command2.Enabled = False
		Command3.Enabled = True
	End Sub

	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		LOCAL_MAP_SW = 0
		Command3.Visible = False
		Command2.Visible = True
		Command3.Enabled = False
		Command2.Enabled = True
	End Sub

	Private Sub Form12_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' Closing resets both flags to 0, so a later opening starts with no local map selected and
		' no button held on Picture1.
		LOCAL_MAP_SW = 0
		P1_M_UP_SW = 0
	End Sub

	Private Sub Form12_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The map image is loaded only when LOCAL_MAP_NAME is set and that file exists in the
		' program folder; otherwise the designed background stays.
		If LOCAL_MAP_NAME <> "" And System.IO.File.Exists(My.Application.Info.DirectoryPath & "/" & LOCAL_MAP_NAME) Then
			Picture1.BackgroundImage = Image.FromFile((My.Application.Info.DirectoryPath & "/" & LOCAL_MAP_NAME))
		End If

		If System.IO.File.Exists(My.Application.Info.DirectoryPath & "/iss91.bmp") Then
			Picture2.Image = Image.FromFile((My.Application.Info.DirectoryPath & "/iss91.bmp"))
		End If
	End Sub

	Private Sub LABEL1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
		' The tooltip is set again on every move, so it follows the label's current text; Label1
		' to Label5 use SAT_INFO_DISP entries 0 to 4, and Label17 and Label18 use 5 and 6.
		ToolTip1.SetToolTip(Label1, Label1.Text & ":" & SAT_INFO_DISP(0))
	End Sub

	Private Sub LABEL2_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseMove
		ToolTip1.SetToolTip(Label2, Label2.Text & ":" & SAT_INFO_DISP(1))
	End Sub

	Private Sub LABEL3_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseMove
		ToolTip1.SetToolTip(Label3, Label3.Text & ":" & SAT_INFO_DISP(2))
	End Sub

	Private Sub LABEL4_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseMove
		ToolTip1.SetToolTip(Label4, Label4.Text & ":" & SAT_INFO_DISP(3))
	End Sub

	Private Sub LABEL5_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseMove
		ToolTip1.SetToolTip(Label5, Label5.Text & ":" & SAT_INFO_DISP(4))
	End Sub

	Private Sub LABEL17_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label17.MouseMove
		ToolTip1.SetToolTip(Label17, Label17.Text & ":" & SAT_INFO_DISP(5))
	End Sub

	Private Sub LABEL18_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label18.MouseMove
		ToolTip1.SetToolTip(Label18, Label18.Text & ":" & SAT_INFO_DISP(6))
	End Sub

	Private Sub picture1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseMove
		' Pixels are turned into map units, 30 units across the box from
		' Form12_Picture1_Left_keido and 30 units downward from Form12_Picture1_Top_ido; e.g. a
		' left of 120 with a 300-pixel-wide box maps X = 150 to 135.
		Dim X As Single = Microsoft.VisualBasic.Compatibility.VB6.FromPixelsUserX(eventArgs.X, Form12_Picture1_Left_keido, 30, Picture1.Width)
		Dim Y As Single = Microsoft.VisualBasic.Compatibility.VB6.FromPixelsUserY(eventArgs.Y, Form12_Picture1_Top_ido, -30, Picture1.Height)
		Dim EISEI_NO As Short
		Dim kyoku_no As Short
		Dim hit_sw As Short

		hit_sw = 0
		EISEI_NO = 0
		' Slots 0 to 7 are tried in turn, and the loop stops at the first slot within 0.5 on both
		' axes (hit_sw 2); with no hit, EISEI_NO ends at 8 and is not used.
		Do
			Call tbl_pic1_check(EISEI_NO, hit_sw, X, Y)
			If hit_sw = 2 Then Exit Do
			EISEI_NO = EISEI_NO + 1
		Loop Until EISEI_NO > 7

		If hit_sw = 2 Then
			sv_cur_keido = X
			sv_cur_ido = Y
			ToolTip1.SetToolTip(Picture1, TBL_EISEI_NAME(EISEI_NO))
		End If

		' Stations 0 to 4 are tried the same way after the satellites, so when both match, the
		' station's call sign is the tooltip that stays.
		hit_sw = 0
		kyoku_no = 0
		Do
			Call kyoku_tbl_pic1_check(kyoku_no, hit_sw, X, Y)
			If hit_sw = 2 Then Exit Do
			kyoku_no = kyoku_no + 1
		Loop Until kyoku_no > 4

		If hit_sw = 2 Then
			sv_cur_keido = X
			sv_cur_ido = Y
			ToolTip1.SetToolTip(Picture1, kyoku_call_sign(kyoku_no))
		End If

		' On a fresh hit both differences are 0 and the tooltip just set stays; it is only cleared
		' after the pointer has moved more than 0.7 units from that point.
		If Math.Abs(sv_cur_keido - X) > 0.7 Or Math.Abs(sv_cur_ido - Y) > 0.7 Then
			ToolTip1.SetToolTip(Picture1, "")
		End If
	End Sub

	Private Sub PICTURE1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseDown
		Dim X As Single = Microsoft.VisualBasic.Compatibility.VB6.FromPixelsUserX(eventArgs.X, Form12_Picture1_Left_keido, 30, Picture1.Width)
		Dim Y As Single = Microsoft.VisualBasic.Compatibility.VB6.FromPixelsUserY(eventArgs.Y, Form12_Picture1_Top_ido, -30, Picture1.Height)
		Dim hit_sw As Short

		' Only slot 7 is tested on a press. On a hit, P1_M_UP_SW stays 1 until MouseUp, and the
		' label with call_sign, mido and mkeido is drawn about 40 to 50 pixels right of the press
		' and 10 to 20 above it.
		Call tbl_pic1_check(7, hit_sw, X, Y)
		If hit_sw = 2 Then
			P1_M_UP_SW = 1
			F12_SV_CUR_X = eventArgs.X
			F12_SV_CUR_Y = eventArgs.Y

			Using g As Graphics = AutoGraphics(Picture1), old_font As Font = New Font("ＭＳ 明朝", 9)
				g.DrawString(call_sign & ":" & Microsoft.VisualBasic.Compatibility.VB6.Format(mido, "緯度：###.00"), old_font, Brushes.Blue, F12_SV_CUR_X + 40, F12_SV_CUR_Y - 20)
				g.DrawString(Microsoft.VisualBasic.Compatibility.VB6.Format(mkeido, "経度：###.00"), old_font, Brushes.Blue, F12_SV_CUR_X + 50, F12_SV_CUR_Y - 10)
			End Using
			Picture1.Refresh()
		End If
	End Sub

	Private Sub PICTURE1_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseUp
		P1_M_UP_SW = 0
	End Sub

	Private Sub kyoku_tbl_pic1_check(ByRef i As Short, ByRef hit_sw As Short, ByRef X As Single, ByRef Y As Single)
		Dim keido As Single

		hit_sw = 0
		' An empty call sign marks an unused station slot and leaves hit_sw at 0.
		If kyoku_call_sign(i) = "" Then Exit Sub

		' Negative longitudes are moved into 0 to 360 before the comparison, e.g. -75 becomes 285.
		If kyoku_keido(i) < 0 Then
			keido = 360 + kyoku_keido(i)
		Else
			keido = kyoku_keido(i)
		End If

		' hit_sw counts matching axes, so 1 means only one axis is within 0.5 and only 2 counts as
		' a hit.
		If Math.Abs(X - keido) <= 0.5 Then hit_sw = 1
		If Math.Abs(Y - kyoku_ido(i)) <= 0.5 Then hit_sw = hit_sw + 1
	End Sub

	Private Sub tbl_pic1_check(ByVal i As Short, ByRef hit_sw As Short, ByRef X As Single, ByRef Y As Single)
		hit_sw = 0
		' The stored positions are halved before the 0.5 tolerance is applied, e.g. TBL_E_XX 270
		' matches any X from 134.5 to 135.5.
		If Math.Abs(X - TBL_E_XX(i) / 2) <= 0.5 Then hit_sw = 1
		If Math.Abs(Y - TBL_E_YY(i) / 2) <= 0.5 Then hit_sw = hit_sw + 1
	End Sub
End Class
