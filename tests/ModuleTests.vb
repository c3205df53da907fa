Option Strict Off
Option Explicit On
' Module1: settings in the INI file and the orbit computation.
Public Class ModuleTests

    <Fact>
    Public Sub INI_round_trip_through_SetINIValue_and_GetINIValue()
        Dim ini As String = IO.Path.GetTempPath() & "\ixdevik_test.ini"
        ' With the file deleted, the first read finds nothing and returns "ERROR".
        IO.File.Delete(ini.Replace("\", "/"))
        Assert.Equal("ERROR", GetINIValue("KEIDO", "POSITION", ini))
        ' SetINIValue takes the value first, then key, section and path, and returns True once
        ' written; GetINIValue takes key, section and path.
        Assert.True(SetINIValue("139.7", "KEIDO", "POSITION", ini))
        Assert.True(SetINIValue("35.7", "IDO", "POSITION", ini))
        Assert.True(SetINIValue("9", "JISA", "JIKAN", ini))
        ' Writing KEIDO again replaces its value, so the read below sees only 140.1.
        Assert.True(SetINIValue("140.1", "KEIDO", "POSITION", ini))
        Assert.Equal("140.1", GetINIValue("KEIDO", "POSITION", ini))
        Assert.Equal("35.7", GetINIValue("IDO", "POSITION", ini))
        Assert.Equal("9", GetINIValue("JISA", "JIKAN", ini))
        ' A key missing from an existing section also reads as "ERROR".
        Assert.Equal("ERROR", GetINIValue("TAKASA", "POSITION", ini))
    End Sub

    ' Az/el from 139.7E 35.7N 40 m. ZARYA: ISS elements with the epoch moved to 2019-06-06 02:24
    ' UTC, az/el from satellite.js (SGP4). The others from python3-sgp4 (WGS72, TEME turned by
    ' GMST) on sets 5-7 days old: the shipped ISS set, and made-up sets at 41.5 and 97.6 degrees.
    <Theory>
    <InlineData("ZARYA", "1 25544U 98067A   19157.10000000  .00003075  00000-0  59442-4 0  9992", "2 25544  51.6433  59.2583 0008217  16.4489 347.6017 15.51174618173442", "2019-06-06 04:07", 243.574, 28.906)>
    <InlineData("ISS", "1 25544U 98067A   19156.50900463  .00003075  00000-0  59442-4 0  9992", "2 25544  51.6433  59.2583 0008217  16.4489 347.6017 15.51174618173442", "2019-06-11 01:21", 158.201, 38.193)>
    <InlineData("SAT-P", "1 99001U 20001A   20100.50000000  .00000100  00000-0  10000-4 0  9996", "2 99001  41.5000 120.0000 0012000  90.0000 270.0000 15.05000000100007", "2020-04-16 11:35", 340.397, 38.994)>
    <InlineData("SAT-R", "1 99002U 20001A   20100.50000000  .00000100  00000-0  10000-4 0  9997", "2 99002  97.6000 200.0000 0236000 300.0000  60.0000 14.78000000200008", "2020-04-16 03:53", 282.947, 32.075)>
    Public Sub kidou_keisan_agrees_with_an_independent_propagator(ByVal name As String, ByVal l1 As String, ByVal l2 As String, ByVal utc As String, ByVal az As Double, ByVal el As Double)
        Dim keep() As String = {elem_dat(1), elem_dat(2), elem_dat(3)}
        Dim n As Short = elm_cnt, sel As String = SEL_EISEI, sw As Short = now_time_sw
        Try
            elem_dat(1) = name
            elem_dat(2) = l1
            elem_dat(3) = l2
            ' With elm_cnt 3 the table holds just this one set, so kidou_keisan finds the name in
            ' elem_dat(1..3).
            elm_cnt = 3
            mkeido = 139.7 : mido = 35.7 : mtakasa = 40
            dblpi = 4 * Math.Atan(1)
            now_time_sw = 0
            SEL_EISEI = ""
            ' svdate is the instant computed, and each case gives it in UTC.
            svdate = CDate(utc)
            kidou_keisan(name)
            ' dblEaz and dblEel are in radians and are turned to degrees before the ±3°
            ' comparison.
            Assert.InRange(dblEaz * 180 / dblpi, az - 3, az + 3)
            Assert.InRange(dblEel * 180 / dblpi, el - 3, el + 3)
        Finally
            elem_dat(1) = keep(0) : elem_dat(2) = keep(1) : elem_dat(3) = keep(2)
            elm_cnt = n : SEL_EISEI = sel : now_time_sw = sw
        End Try
    End Sub

    ' l_hosei reads the eccentricity of the satellite being computed, not of the one before.
    <Fact>
    Public Sub kidou_keisan_of_a_satellite_does_not_depend_on_the_one_computed_before()
        ' StartForm1 loads the shipped element table that both satellites come from.
        StartForm1()
        Dim sel As String = SEL_EISEI, sw As Short = now_time_sw
        SEL_EISEI = ""
        now_time_sw = 0
        svdate = #6/6/2019 4:07:00 AM#
        kidou_keisan("ISS")
        Dim alone As Double = dblEaz
        kidou_keisan("VANGUARD 1")
        ' svdate is set again so that both ISS runs compute the same instant, whatever the
        ' VANGUARD 1 run left in it.
        svdate = #6/6/2019 4:07:00 AM#
        kidou_keisan("ISS")
        SEL_EISEI = sel : now_time_sw = sw
        ' The equality is exact: nothing left over from VANGUARD 1 may change the ISS result at
        ' all.
        Assert.Equal(alone, dblEaz)
    End Sub

    ' Mars for one instant seen with offsets 9 and 0 (the clock 9 hours apart): the same direction.
    <Fact>
    Public Sub Mars_direction_does_not_depend_on_the_time_offset()
        Dim keep() As Double = {mido, mkeido, JISA}, k As Short = KASOKU_CNT
        Try
            mido = 43.06 : mkeido = 141.35 : KASOKU_CNT = 1
            ' 21:00 with JISA 9 and 12:00 with JISA 0 are the same instant, so sun_moon_calc must
            ' give the same Mars azimuth and elevation within 0.5°.
            JISA = 9 : L10_SVDATE = #12/15/2026 9:00:00 PM#
            sun_moon_calc()
            Dim az As Double = ka_houi, el As Double = ka_gyoukaku
            JISA = 0 : L10_SVDATE = #12/15/2026 12:00:00 PM#
            sun_moon_calc()
            Assert.InRange(ka_houi, az - 0.5, az + 0.5)
            Assert.InRange(ka_gyoukaku, el - 0.5, el + 0.5)
        Finally
            ' Observer position, JISA and KASOKU_CNT are shared module state, so they are restored
            ' even when an assertion fails.
            mido = keep(0) : mkeido = keep(1) : JISA = keep(2) : KASOKU_CNT = k
        End Try
    End Sub
End Class
