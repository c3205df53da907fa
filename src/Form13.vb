' Shows a map picture whose mouse position is converted to map units, shows tooltips for table
' entries near the cursor, and selects an entry from the kyoku tables on click. MouseMove and
' MouseDown both run the same two scans: indexes 0 to 7 through tbl_pic1_check, then indexes 0 to
' 4 through kyoku_tbl_pic1_check. Each check sets hit_sw to 2 only when both axes fall inside a
' window around the cursor. SV_CUR_X and SV_CUR_Y hold the last hit position between MouseMove
' calls, so the tooltip stays until the cursor moves away.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class Form13
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to 1 by MouseDown on index 7 and cleared by MouseUp.
    ''' </summary>
    Dim P1_M_UP_SW As Short
    ''' <summary>
    ''' This and sv_Adbleel are passed as the last two arguments of kidou_keisan_aite when a station
    ''' is clicked.
    ''' </summary>
    Dim sv_Adbleaz As Double
    Dim sv_Adbleel As Double

    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
        ' CheckState is copied as a number: 0 unchecked, 1 checked, 2 indeterminate.
        SYASEN_SW2 = Check1.CheckState
    End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        LOCAL_MAP_SW2 = 0
		Me.Close()
	End Sub

	Private Sub Form13_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' An empty LOCAL_MAP_NAME2 leaves the designer background in place. Both paths are
        ' relative to the application folder, and Image.FromFile throws if the file is missing.
        If LOCAL_MAP_NAME2 = "" Then
        Else
            Picture1.BackgroundImage = Image.FromFile((My.Application.Info.DirectoryPath & "/" & LOCAL_MAP_NAME2))
        End If

		Picture2.Image = Image.FromFile((My.Application.Info.DirectoryPath & "/iss91.bmp"))
	End Sub

	Private Sub LABEL1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
		' Each label tooltip pairs the label text with one SAT_INFO_DISP entry. Labels 1 to 5 use
		' 0 to 4, Label8 uses 5 and Label9 uses 6.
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

	Private Sub LABEL8_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label8.MouseMove
        ToolTip1.SetToolTip(Label8, Label8.Text & ":" & SAT_INFO_DISP(5))
    End Sub

	Private Sub LABEL9_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label9.MouseMove
        ToolTip1.SetToolTip(Label9, Label9.Text & ":" & SAT_INFO_DISP(6))
    End Sub
	
	Private Sub picture1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseMove
		' The picture spans 30 units from Form13_Picture1_Left_keido. A 600-pixel-wide picture
		' puts pixel 300 about 15 units right of that origin. The -30 height makes Y fall as the
		' pointer moves down.
		Dim X As Single = VB6.FromPixelsUserX(eventArgs.X, Form13_Picture1_Left_keido, 30, Picture1.Width)
        Dim Y As Single = VB6.FromPixelsUserY(eventArgs.Y, Form13_Picture1_Top_ido, -30, Picture1.Height)
        Dim X1 As Single
        Dim Y1 As Single
		Dim X2 As Single
		Dim Y2 As Single
		Dim EISEI_NO As Short
		Dim kyoku_no As Short
		Dim hit_sw As Short

        ' This ±0.7 window is wider than the ±0.5 hit test. For X = 10.2 it is 9.5 to 10.9, with
        ' the low end clamped at 0 and Y's low end at -90.
        X1 = X + 0.7
        If X - 0.7 < 0 Then
            X2 = 0
        Else
            X2 = X - 0.7
        End If

		Y1 = Y + 0.7

        If Y - 0.7 < -90 Then
            Y2 = -90
        Else
			Y2 = Y - 0.7
		End If

		hit_sw = 0
		EISEI_NO = 0
		' The scan stops at the first index with both axes matched. With no hit, EISEI_NO ends at
		' 8 but is not used.
		Do 
			Call tbl_pic1_check(EISEI_NO, hit_sw, X, Y)
			If hit_sw = 2 Then Exit Do
			EISEI_NO = EISEI_NO + 1
		Loop Until EISEI_NO > 7
		
		If hit_sw = 2 Then
			SV_CUR_X = X
			SV_CUR_Y = Y
            ToolTip1.SetToolTip(Picture1, TBL_EISEI_NAME(EISEI_NO))
        End If

		' The tooltip is cleared once the last saved hit lies outside the ±0.7 window around the
		' cursor.
		If SV_CUR_X > X1 Or SV_CUR_X < X2 Then
            ToolTip1.SetToolTip(Picture1, "")
        End If

        If SV_CUR_Y > Y1 Or SV_CUR_Y < Y2 Then
            ToolTip1.SetToolTip(Picture1, "")
        End If
		
		' Stations are scanned after satellites, so a station hit replaces the satellite tooltip
		' set above.
		hit_sw = 0
		kyoku_no = 0
		Do 
			Call kyoku_tbl_pic1_check(kyoku_no, hit_sw, X, Y)
			If hit_sw = 2 Then Exit Do
			kyoku_no = kyoku_no + 1
		Loop Until kyoku_no > 4
		
        If hit_sw = 2 Then
            SV_CUR_X = X
            SV_CUR_Y = Y
            ToolTip1.SetToolTip(Picture1, kyoku_call_sign(kyoku_no))
        End If

        If SV_CUR_X > X1 Or SV_CUR_X < X2 Then
            ToolTip1.SetToolTip(Picture1, "")
        End If

        If SV_CUR_Y > Y1 Or SV_CUR_Y < Y2 Then
            ToolTip1.SetToolTip(Picture1, "")
        End If

	End Sub
	
	Private Sub PICTURE1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseDown
        Dim g As Graphics = AutoGraphics(Picture1)

        ' The Finally block disposes the Graphics from AutoGraphics even if the calculation
        ' throws.
        Try

            Dim X As Single = VB6.FromPixelsUserX(eventArgs.X, Form13_Picture1_Left_keido, 30, Picture1.Width)
            Dim Y As Single = VB6.FromPixelsUserY(eventArgs.Y, Form13_Picture1_Top_ido, -30, Picture1.Height)

            Dim EISEI_NO As Short
            Dim kyoku_no As Short
            Dim hit_sw As Short

            hit_sw = 0
            EISEI_NO = 0
            Do
                Call tbl_pic1_check(EISEI_NO, hit_sw, X, Y)
                If hit_sw = 2 Then Exit Do
                EISEI_NO = EISEI_NO + 1
            Loop Until EISEI_NO > 7

            If hit_sw = 2 Then
                SV_CUR_X = X
                SV_CUR_Y = Y


                ' Only index 7 draws call_sign, mido and mkeido as text near the click point. The
                ' text goes straight onto the control's Graphics and is not kept.
                If EISEI_NO = 7 Then
                    P1_M_UP_SW = 1

                    Using old_font As Font = New Font("MS UI Gothic", 9)
                        g.DrawString(call_sign & ":" & VB6.Format(mido, "緯度：###.00"), old_font, Brushes.Blue, eventArgs.X, eventArgs.Y + 5)
                        g.DrawString(VB6.Format(mkeido, "経度：###.00"), old_font, Brushes.Blue, eventArgs.X + 5.5, eventArgs.Y + 8)
                    End Using
                End If

            End If

            hit_sw = 0
            kyoku_no = 0
            Do

                Call kyoku_tbl_pic1_check(kyoku_no, hit_sw, X, Y)

                ' The first matching station is selected. The kyoku table entries at that index go
                ' to kidou_keisan_aite, and Form1's Frame7 is titled and shown.
                If hit_sw = 2 Then
                    AITE_SW = 1
                    KYOKU_TBL_INX = kyoku_no
                    Form1.Frame7.Text = kyoku_call_sign(kyoku_no)
                    Call kidou_keisan_aite(SEL_EISEI, kyoku_keido(kyoku_no), kyoku_ido(kyoku_no), kyoku_kaibatu(kyoku_no), kyoku_jisa(kyoku_no), sv_Adbleaz, sv_Adbleel)
                    Form1.Frame7.Visible = True
                    Exit Do
                End If

                kyoku_no = kyoku_no + 1
            Loop Until kyoku_no > 4


        Finally
            If g IsNot Nothing Then g.Dispose()

        End Try
	End Sub

    Private Sub PICTURE1_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseUp
        ' This is the only place P1_M_UP_SW is reset.
        P1_M_UP_SW = 0

	End Sub
	
	''' <summary>
	''' A station matches when its kyoku table point lies within ±0.5 of the cursor. hit_sw gains 1
	''' per matched axis, so 2 means a hit. An empty call sign returns at once with hit_sw 0.
	''' </summary>
	Private Sub kyoku_tbl_pic1_check(ByRef i As Short, ByRef hit_sw As Short, ByRef X As Single, ByRef Y As Single)
		Dim kido As Single
		Dim keido As Single
        Dim K1 As Single
        Dim I1 As Single
		Dim KX2 As Single
        Dim IX2 As Single

        hit_sw = 0
		If kyoku_call_sign(i) = "" Then Exit Sub

        kido = kyoku_ido(i)

        ' Negative kyoku_keido values are shifted by 360, so -10 becomes 350 and can be compared
        ' with the cursor's X.
        If kyoku_keido(i) < 0 Then
            keido = 360 + kyoku_keido(i)
        Else
            keido = kyoku_keido(i)
        End If


        K1 = X + 0.5

        If X - 0.5 < 0 Then
            KX2 = 0
        Else
            KX2 = X - 0.5
        End If

        hit_sw = 0

        If K1 >= keido And KX2 <= keido Then
            hit_sw = 1
        End If

        I1 = Y + 0.5

        If Y - 0.5 < -90 Then
            IX2 = -90
        Else
            IX2 = Y - 0.5
        End If

        If I1 >= kido And IX2 <= kido Then
            hit_sw = hit_sw + 1
        End If

    End Sub

    ''' <summary>
    ''' Satellite table values are halved before comparison. TBL_E_XX = 40 gives 20, and a cursor at
    ''' X = 20.3 has a 19.8 to 20.8 window, so that axis matches.
    ''' </summary>
    Private Sub tbl_pic1_check(ByRef i As Short, ByRef hit_sw As Short, ByRef X As Single, ByRef Y As Single)
        Dim X1 As Single
        Dim X2 As Single
        Dim Y1 As Single
        Dim Y2 As Single

		X1 = X + 0.5

        ' This uses <= where the station check uses <. The result is the same, because both set
        ' the lower bound to 0.
        If X - 0.5 <= 0 Then
            X2 = 0
        Else
            X2 = X - 0.5
        End If


        hit_sw = 0
        If X1 >= TBL_E_XX(i) / 2 And X2 <= TBL_E_XX(i) / 2 Then
            hit_sw = 1
        End If

        Y1 = Y + 0.5

        If Y - 0.5 <= -90 Then
            Y2 = -90
        Else
            Y2 = Y - 0.5
        End If


        If Y1 >= TBL_E_YY(i) / 2 And Y2 <= TBL_E_YY(i) / 2 Then
            hit_sw = hit_sw + 1
        End If

	End Sub
End Class
