Option Strict Off
Option Explicit On
' The main window: start-up on the shipped data and live tracking.
Public Class Form1Tests

    <Fact>
    Public Sub Start_up_on_the_shipped_data_reaches_the_end_of_Form1_Load()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        Assert.Equal("ISS", f.Label12.Text)
        Assert.Equal("VANGUARD 1", f.Label13.Text)
        Assert.Equal("ISS", SEL_EISEI)
        Assert.Equal(9, elm_cnt)
        Assert.True(f.Timer1.Enabled)
        Assert.True(f.Timer2.Enabled)
    End Sub
End Class
