Option Strict Off
Option Explicit On
' Module1: settings in the INI file and the orbit computation.
Public Class ModuleTests

    <Fact>
    Public Sub INI_round_trip_through_SetINIValue_and_GetINIValue()
        Dim ini As String = IO.Path.GetTempPath() & "\ixdevik_test.ini"
        IO.File.Delete(ini.Replace("\", "/"))
        Assert.Equal("ERROR", GetINIValue("KEIDO", "POSITION", ini))
        Assert.True(SetINIValue("139.7", "KEIDO", "POSITION", ini))
        Assert.True(SetINIValue("35.7", "IDO", "POSITION", ini))
        Assert.True(SetINIValue("9", "JISA", "JIKAN", ini))
        Assert.True(SetINIValue("140.1", "KEIDO", "POSITION", ini))
        Assert.Equal("140.1", GetINIValue("KEIDO", "POSITION", ini))
        Assert.Equal("35.7", GetINIValue("IDO", "POSITION", ini))
        Assert.Equal("9", GetINIValue("JISA", "JIKAN", ini))
        Assert.Equal("ERROR", GetINIValue("TAKASA", "POSITION", ini))
    End Sub

    ' ISS elements with the epoch moved to 2019-06-06 02:24 UTC; satellite.js (SGP4) gives
    ' az 243.574, el 28.906 at 04:07 UTC from 139.7E 35.7N 40 m.
    <Fact>
    Public Sub kidou_keisan_agrees_with_an_independent_propagator()
        ' A main window started by another test gets its satellites and selection back.
        Dim keep() As String = elem_dat.Clone(), keep_cnt As Short = elm_cnt, keep_sel As String = SEL_EISEI
        elem_dat(1) = "ZARYA"
        elem_dat(2) = "1 25544U 98067A   19157.10000000  .00003075  00000-0  59442-4 0  9992"
        elem_dat(3) = "2 25544  51.6433  59.2583 0008217  16.4489 347.6017 15.51174618173442"
        elm_cnt = 3
        mkeido = 139.7 : mido = 35.7 : mtakasa = 40
        dblpi = 4 * Math.Atan(1)
        now_time_sw = 0
        SEL_EISEI = ""
        svdate = #6/6/2019 4:07:00 AM#
        kidou_keisan("ZARYA")
        elem_dat = keep : elm_cnt = keep_cnt : SEL_EISEI = keep_sel
        Assert.InRange(dblEaz * 180 / dblpi, 243.574 - 2, 243.574 + 2)
        Assert.InRange(dblEel * 180 / dblpi, 28.906 - 2, 28.906 + 2)
    End Sub
End Class
