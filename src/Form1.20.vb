Option Strict Off
Option Explicit On
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    '描画の消去（VB6のCls：背景の地図は残す）
    Private Sub Picture1_Cls()
        AutoGraphics(Picture1).Clear(Color.Empty)
    End Sub

    Private Sub Picture2_Cls()
        AutoGraphics(Picture2).Clear(Color.Empty)
    End Sub

    Private Sub Picture4_Cls()
        AutoGraphics(Picture4).Clear(Color.Empty)
    End Sub

    Private Sub Picture5_Cls()
        AutoGraphics(Picture5).Clear(Color.Empty)
    End Sub

    Private Sub Form12_Picture1_Cls()
        AutoGraphics(Form12.Picture1).Clear(Color.Empty)
    End Sub

    Private Sub Form13_Picture1_Cls()
        AutoGraphics(Form13.Picture1).Clear(Color.Empty)
    End Sub

    Private Sub Form14_Picture2_Cls()
        AutoGraphics(Form14.Picture2).Clear(Color.Empty)
    End Sub

    '可視時間グラフの昼・夜（SUN_TBL）を描く
    Private Sub SUN_LINE_DISP()
        Dim g As Graphics = AutoGraphics(Picture3)
        ' The 1440 minutes of a day share the width to the right of a 64-pixel margin; with
        ' Picture3.Width 784, w_ave is 0.5, so minute 100 starts at x = 114.
        Dim w_ave As Double = (Picture3.Width - 64) / 1440
        Dim i As Short
        For i = 0 To 1439
            ' A SUN_TBL entry of 1 takes HIRU_COLOR and any other value takes YORU_COLOR, both
            ' read as OLE colour values through FromOle.
            Using b As New SolidBrush(ColorTranslator.FromOle(IIf(SUN_TBL(i) = 1, HIRU_COLOR, YORU_COLOR)))
                ' Each bar is one pixel wider than w_ave so that the fractional start positions
                ' leave no unpainted gap between neighbouring minutes.
                g.FillRectangle(b, CSng(64 + i * w_ave), 0, CSng(w_ave + 1), Picture3.Height)
            End Using
        Next i
    End Sub

    'Picture2上の衛星位置テーブルをクリア
    Private Sub TBL_EISEI_PIC2_CLEAR()
        Dim i As Short
        ' Only slots 0 to 6 are reset, while Form12's mouse handlers also read slot 7, which is
        ' left as it is.
        For i = 0 To 6
            TBL_EISEI_NAME(i) = ""
            TBL_E_XX(i) = -999
            TBL_E_YY(i) = -999
        Next i
    End Sub

    '可視範囲に入った衛星をタスクトレイで知らせる
    Private Sub Timer3_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer3.Tick
        Dim i, j As Short
        Dim tray_msg As String = ""
        Dim bk_svdate As Date = svdate
        ' svdate is moved to the current time shifted by STRJISA hours for the orbit calls below
        ' and is restored after the loop, so the value the rest of the form keeps in svdate is not
        ' changed by a tick.
        svdate = DateAdd(DateInterval.Hour, CDbl(STRJISA), Now)
        For i = 0 To 4
            For j = 0 To 6
                If Trim(EISEI_TBL(i, j)) <> "" Then
                    Call kidou_keisan(EISEI_TBL(i, j))
                    ' A pop-up is raised only on the tick where the elevation crosses from below
                    ' zero to zero or above, judged against the value kept for that slot from the
                    ' previous tick, and only while first_sw is 0; e.g. -0.3 then 0.2 raises it,
                    ' 0.2 then 0.5 does not.
                    If dblEel >= 0 And EISEI_dblEel(i, j) < 0 And first_sw = 0 Then Call popup_eisei(i, j, tray_msg)
                    EISEI_dblEel(i, j) = dblEel
                End If
            Next j
        Next i
        svdate = bk_svdate
        ' The tray is told only when tray_msg is no longer empty after all groups 0 to 4 and slots
        ' 0 to 6 are checked, and KASI_EISEI_DISP_SW is not "0".
        If tray_msg <> "" And KASI_EISEI_DISP_SW <> "0" Then
            Call tray_msg_set(tray_msg)
            Call win_check()
        End If
    End Sub

    Public Sub Command11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command11.Click
        Form6.Show()
    End Sub

    Public Sub Command12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command12.Click
        form8.Show()
    End Sub

    Public Sub Command18_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command18.Click
        Form11.Show()
    End Sub

    Public Sub Command19_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command19.Click
        Form18.Show()
    End Sub

    Public Sub Command21_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command21.Click
        Form15.Show()
    End Sub

    Public Sub Command23_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command23.Click
        Form20.Show()
    End Sub

    Public Sub Command24_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command24.Click
        ' schedule_sw is set before Form21 is shown, and Form21's FormClosed sets it back to 0.
        schedule_sw = 1
        Form21.Show()
    End Sub
End Class
