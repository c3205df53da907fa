Option Strict Off
Option Explicit On
Friend Class Form17

    Private Sub Form17_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Starts with the timer off and the bar empty, so the bar moves only once Timer1 is
        ' enabled or ProgressBar_CNTUP is called.
        Timer1.Enabled = False
        ProgressBar1.Value = ProgressBar1.Minimum
    End Sub
    Public Sub ProgressBar_CNTUP()

        ' Steps by 8 but never past Maximum. For example, with Maximum 100 and Value 96, 104 would
        ' overflow, so Value becomes 100 and the timer stops.
        If ProgressBar1.Maximum < ProgressBar1.Value + 8 Then
            ProgressBar1.Value = ProgressBar1.Maximum
            Timer1.Enabled = False
        Else
            ProgressBar1.Value = ProgressBar1.Value + 8
        End If

    End Sub

    ''' <summary>
    ''' Uses the same step-and-clamp logic as ProgressBar_CNTUP, but it runs on each timer tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        If ProgressBar1.Maximum < ProgressBar1.Value + 8 Then
            ProgressBar1.Value = ProgressBar1.Maximum
            Timer1.Enabled = False
        Else
            ProgressBar1.Value = ProgressBar1.Value + 8
        End If
    End Sub

End Class
