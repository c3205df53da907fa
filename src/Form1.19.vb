' Watches a per-minute table for seven rows, plays a warning sound five minutes before a row turns
' from negative to non-negative, and also builds tray balloon text, restores the window and saves
' its position. Two timers push comma-joined text fields from extrn to other processes over .NET
' Remoting IPC: Timer4 goes through kantctl_data_set and process_send to zentetoPort, and Timer5
' sends directly to zentetoLOG. A failed send shows the exception text in Label62 and stops the
' timer that made it.
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub before_five_minutes_check()
        Dim f_date As Date
        Dim saka As Double                                  '迎い角
        Dim i As Short
        Dim fmin As Short

        If Check3.CheckState = CheckState.Unchecked Then Exit Sub

        ' saka is pi, so the product below converts radians to degrees; the sign test gives the
        ' same result as testing the raw value.
        saka = 4 * Math.Atan(1)
        f_date = L10_SVDATE
        ' fmin is minutes since midnight, shifted by 12 hours when SHIFT_SW is set: 14:30 gives
        ' 870 unshifted and 150 shifted.
        If SHIFT_SW = 0 Then
            fmin = Hour(f_date) * 60 + Minute(f_date)
        Else
            If Hour(f_date) < 12 Then
                fmin = (Hour(f_date) + 12) * 60 + Minute(f_date)
            Else
                fmin = (Hour(f_date) - 12) * 60 + Minute(f_date)
            End If
        End If


        For i = 0 To 6
            ' Columns are 1-based by minute, so fmin+1 is now and fmin+6 is five minutes later;
            ' the sound fires when now is negative and five minutes ahead is zero or more.
            If (gyoukaku_tbl(i, fmin + 1) * 180 / saka) < 0 Then
                ' Keeps fmin+6 within 1440; in the day's last five minutes no crossing is looked
                ' for and the latch is cleared.
                If (fmin + 5) < 24 * 60 Then
                    If (gyoukaku_tbl(i, fmin + 6) * 180 / saka) >= 0 Then
                        ' The latch makes the sound play once per crossing. Any other result
                        ' clears it, so the next crossing sounds again. The array must already
                        ' hold seven elements.
                        If five_minutes_sw(i) = 0 Then
                            five_minutes_sw(i) = 1
                            sound_before_five_minutes()
                        End If
                    Else
                        five_minutes_sw(i) = 0
                    End If
                Else
                    five_minutes_sw(i) = 0
                End If
            Else
                five_minutes_sw(i) = 0
            End If
        Next

    End Sub

    Private Sub sound_before_five_minutes()
        Dim filename As String

        ' Any error from WavePlay, such as sound5.wav missing beside the executable, is ignored.
        On Error Resume Next
        filename = My.Application.Info.DirectoryPath & "\sound5.wav"
        Call WavePlay(filename)
    End Sub

    ''' <summary>
    ''' Appends one line to tray_msg so several entries can be gathered before tray_msg_set shows
    ''' them; i from 0 to 4 adds a group label, other values add none, and EISEI_TBL(i, j) supplies
    ''' the name.
    ''' </summary>
    Private Sub popup_eisei(ByRef i As Short, ByRef j As Short, ByRef tray_msg As String)
        Select Case i
            Case 0
                tray_msg = tray_msg & "GROUP-Aの "
            Case 1
                tray_msg = tray_msg & "GROUP-Bの "
            Case 2
                tray_msg = tray_msg & "GROUP-Cの "
            Case 3
                tray_msg = tray_msg & "GROUP-Dの "
            Case 4
                tray_msg = tray_msg & "GROUP-Eの "
            Case Else
                tray_msg = tray_msg & ""
        End Select
        tray_msg = tray_msg & EISEI_TBL(i, j) & "　が可視範囲に入った。" & vbCrLf
    End Sub

    Private Sub tray_msg_set(ByRef tray_msg As String)
        NotifyIcon1.BalloonTipText = tray_msg
        NotifyIcon1.ShowBalloonTip(10000)

    End Sub

    Private Sub win_check()
        Dim win_hn As Integer
        Dim ret As Integer

        ' Looks this window up by its caption and does nothing if none is found.
        win_hn = FindWindow(vbNullString, Me.Text)
        If win_hn = 0 Then Exit Sub
        ret = IsIconic(win_hn)
        If ret Then
            ret = OpenIcon(win_hn)
            ' HWND_TOPMOST then HWND_NOTOPMOST, with SWP_NOSIZE and SWP_NOMOVE, raises the
            ' restored window above others without leaving it always on top.
            ret = SetWindowPos(win_hn, -1, 0, 0, 0, 0, 3)
            ret = SetWindowPos(win_hn, -2, 0, 0, 0, 0, 3)
        End If
    End Sub

    Private Sub kantctl_data_set()
        Dim send_msg As String

        ' Thirteen fields in fixed order, Text1 to Text11 then Text20 and Text21, joined by
        ' commas.
        send_msg = extrn.Text1.Text & "," _
            & extrn.Text2.Text & "," _
            & extrn.Text3.Text & "," _
            & extrn.Text4.Text & "," _
            & extrn.Text5.Text & "," _
            & extrn.Text6.Text & "," _
            & extrn.Text7.Text & "," _
            & extrn.Text8.Text & "," _
            & extrn.Text9.Text & "," _
            & extrn.Text10.Text & "," _
            & extrn.Text11.Text & "," _
            & extrn.Text20.Text & "," _
            & extrn.Text21.Text

        process_send(send_msg)
    End Sub

    Private Sub process_send(ByVal send_msg As String)
        Dim o As Object
        Dim ipc As IpcService.ServiceClass
        Dim path As String
        ' リモートオブジェクトの URL を組み立てる
        path = "ipc://zentetoPort/" & GetType(IpcService.ServiceClass).Name

        ' GetObject only builds a proxy; an unreachable server shows up as an exception from
        ' RaiseServerEvent, caught below.
        Try
            ' オブジェクトプロキシを取得する
            o = Activator.GetObject(GetType(IpcService.ServiceClass), path)
            ' オブジェクトプロキシはリモートオブジェクトと同じ型にキャスト可能
            ipc = CType(o, IpcService.ServiceClass)
            ipc.RaiseServerEvent(send_msg)
            Label62.Text = ""
        Catch ex As Exception
            Label62.Text = ex.Message
            ' Stopping Timer4 ends periodic sends after the first failure; Label62 keeps the error
            ' until a later success clears it.
            Timer4.Stop()
        End Try
    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Call kantctl_data_set()

    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        Dim send_msg As String
        Dim o As Object
        Dim ipc As IpcService.ServiceClass
        Dim path As String

        ' Ten fields for the log channel, in a different order from kantctl_data_set: Text1, 12,
        ' 13, 15, 16, 2, 3, 5, 4, 6.
        send_msg = extrn.Text1.Text & "," _
            & extrn.Text12.Text & "," _
            & extrn.Text13.Text & "," _
            & extrn.Text15.Text & "," _
            & extrn.Text16.Text & "," _
            & extrn.Text2.Text & "," _
            & extrn.Text3.Text & "," _
            & extrn.Text5.Text & "," _
            & extrn.Text4.Text & "," _
            & extrn.Text6.Text

        Try
            ' リモートオブジェクトの URL を組み立てる
            path = "ipc://zentetoLOG/" & GetType(IpcService.ServiceClass).Name
            ' オブジェクトプロキシを取得する
            o = Activator.GetObject(GetType(IpcService.ServiceClass), path)
            ' オブジェクトプロキシはリモートオブジェクトと同じ型にキャスト可能
            ipc = CType(o, IpcService.ServiceClass)
            ipc.RaiseServerEvent(send_msg)
            Label62.Text = ""
        Catch ex As Exception
            Label62.Text = ex.Message
            ' Only Timer5 is stopped, so a failure here leaves Timer4 running.
            Timer5.Stop()
        End Try

    End Sub
    Private Sub 外部プログラム設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 外部プログラム設定ToolStripMenuItem.Click
        外部prog_set.ShowDialog()

    End Sub

    Private Sub フォームの位置設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles フォームの位置設定ToolStripMenuItem.Click
        Dim lef As String
        Dim tru As String

        ' Str puts a leading space before non-negative numbers, and that text is both kept in
        ' POS_X and POS_Y and written under WIN_POS in zenteto.ini beside the executable.
        POS_X = Str(Me.Left)
        lef = POS_X
        SetINIValue(lef, "ZENTETO_X", "WIN_POS", My.Application.Info.DirectoryPath & "\zenteto.ini")

        POS_Y = Str(Me.Top)
        tru = POS_Y
        SetINIValue(tru, "ZENTETO_Y", "WIN_POS", My.Application.Info.DirectoryPath & "\zenteto.ini")

    End Sub

End Class
