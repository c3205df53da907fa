' Computes the Moon's position from the module-level time value t_sm by summing sine series. Each
' coefficient table holds rows of amplitude, phase in degrees, and rate in degrees per unit of
' t_sm. Every term adds the amplitude times the sine of (phase plus rate times t_sm). Longitude
' and latitude each start from a main term whose argument is shifted by a short perturbation
' series, then add a longer series. Distance comes from a parallax series, and the routine sets
' the shared dblpi before using it.
Partial Module Module1

    ''' <summary>
    ''' Returns longitude and latitude in degrees and distance in kilometres through its ByRef
    ''' arguments, so t_sm must be set before the call. MKOUUI is built with += rather than
    ''' assigned, so any value the caller passes in becomes part of the latitude.
    ''' </summary>
    Private Sub MOON_POS(ByRef MKOUKEI As Double, ByRef MKOUUI As Double, ByRef mkyori As Double)
        Dim gsum, dsum, ksum As Double
        Dim mdthq, thsanq, qsamq As Object
        Dim i As Integer
        Dim TERMSS, jns As Object
        Dim km, kmm, kmmm As Double

        ' The 62 longitude terms read by the 0 To 61 loop, so that bound must follow the row count
        ' if rows change. Rows are Object arrays, so indexing them is late-bound.
        TERMSS = New Object() {New Object() {1.274, 100.738, 4133.3536}, New Object() {0.6583, 235.7, 8905.3422}, New Object() {0.2136, 269.926, 9543.9773}, _
                    New Object() {0.1865, 177.525, 359.9905}, New Object() {0.1143, 6.546, 9664.0404}, New Object() {0.0588, 214.22, 638.635}, _
                    New Object() {0.0572, 103.21, 3773.363}, New Object() {0.0533, 10.66, 13677.331}, New Object() {0.0459, 238.18, 8545.352}, _
                    New Object() {0.041, 137.43, 4411.998}, New Object() {0.0348, 117.84, 4452.671}, New Object() {0.0305, 312.49, 5131.979}, _
                    New Object() {0.0153, 130.84, 758.698}, New Object() {0.0125, 141.51, 14436.029}, New Object() {0.011, 231.59, 4892.052}, _
                    New Object() {0.0107, 336.44, 13038.696}, New Object() {0.01, 44.89, 14315.966}, New Object() {0.0085, 201.5, 8266.71}, _
                    New Object() {0.0079, 278.2, 4493.34}, New Object() {0.0068, 53.2, 9265.33}, New Object() {0.0052, 197.2, 319.32}, _
                    New Object() {0.005, 295.4, 4812.66}, New Object() {0.0048, 235.0, 19.34}, New Object() {0.004, 13.2, 13317.34}, _
                    New Object() {0.004, 145.6, 18449.32}, New Object() {0.004, 119.5, 1.33}, New Object() {0.0039, 111.3, 17810.68}, _
                    New Object() {0.0037, 349.1, 5410.62}, New Object() {0.0027, 272.5, 9183.99}, New Object() {0.0026, 107.2, 13797.39}, _
                    New Object() {0.0024, 211.9, 988.63}, New Object() {0.0024, 252.8, 9224.66}, New Object() {0.0022, 240.6, 8185.36}, _
                    New Object() {0.0021, 87.5, 9903.97}, New Object() {0.0021, 175.1, 719.98}, New Object() {0.0021, 105.6, 3413.37}, _
                    New Object() {0.002, 55.0, 19.34}, New Object() {0.0018, 4.1, 4013.29}, New Object() {0.0016, 242.2, 18569.38}, _
                    New Object() {0.0012, 339.0, 12678.71}, New Object() {0.0011, 276.5, 19208.02}, New Object() {0.0009, 218, 8586.0}, _
                    New Object() {0.0008, 188, 14037.3}, New Object() {0.0008, 204, 7906.7}, New Object() {0.0007, 140, 4052.0}, _
                    New Object() {0.0007, 275, 4853.3}, New Object() {0.0007, 216, 278.6}, New Object() {0.0006, 128, 1118.7}, _
                    New Object() {0.0005, 247, 22582.7}, New Object() {0.0005, 181, 19088.0}, New Object() {0.0005, 144, 17450.7}, _
                    New Object() {0.0005, 332, 5091.3}, New Object() {0.0004, 313, 398.7}, New Object() {0.0004, 278, 120.1}, _
                    New Object() {0.0004, 71, 9584.7}, New Object() {0.0004, 20, 720.0}, New Object() {0.0003, 83, 3814.0}, _
                    New Object() {0.0003, 66, 3494.7}, New Object() {0.0003, 147, 18089.3}, New Object() {0.0003, 311, 5492.0}, _
                    New Object() {0.0003, 161, 40.7}, New Object() {0.0003, 280, 23221.3}}
        ' These four terms shift the argument of the main longitude term instead of being added to
        ' the longitude directly.
        mdthq = New Object() {New Object() {0.004, 119.5, 1.33}, New Object() {0.002, 55, 19.34}, New Object() {0.0006, 71, 0.2}, _
                    New Object() {0.0006, 54, 19.3}}

        ' The 46 latitude terms, matching the 0 To 45 loop.
        thsanq = New Object() {New Object() {0.2806, 228.235, 9604.0088}, New Object() {0.2777, 138.311, 60.0316}, New Object() {0.1732, 142.427, 4073.322}, _
                    New Object() {0.0554, 194.01, 8965.374}, New Object() {0.0463, 172.55, 698.667}, New Object() {0.0326, 328.96, 13737.362}, _
                    New Object() {0.0172, 3.18, 14375.997}, New Object() {0.0093, 277.4, 8845.31}, New Object() {0.0088, 176.7, 4711.96}, _
                    New Object() {0.0082, 144.9, 3713.33}, New Object() {0.0043, 307.6, 5470.66}, New Object() {0.0042, 103.9, 18509.35}, _
                    New Object() {0.0034, 319.9, 4433.31}, New Object() {0.0025, 196.5, 8605.38}, New Object() {0.0022, 331.4, 13377.37}, _
                    New Object() {0.0021, 170.1, 1058.66}, New Object() {0.0019, 230.7, 9244.02}, New Object() {0.0018, 243.3, 8206.68}, _
                    New Object() {0.0018, 270.8, 5192.01}, New Object() {0.0017, 99.8, 14496.06}, New Object() {0.0016, 135.7, 420.02}, _
                    New Object() {0.0015, 211.1, 9284.69}, New Object() {0.0015, 45.8, 9964.0}, New Object() {0.0014, 219.2, 299.96}, _
                    New Object() {0.0013, 95.8, 4472.03}, New Object() {0.0013, 155.4, 379.35}, New Object() {0.0012, 38.4, 4812.68}, _
                    New Object() {0.0012, 148.2, 4851.36}, New Object() {0.0011, 138.3, 19147.99}, New Object() {0.001, 18.0, 12978.66}, _
                    New Object() {0.0008, 70, 17870.7}, New Object() {0.0008, 326, 9724.1}, New Object() {0.0007, 294, 13098.7}, _
                    New Object() {0.0006, 224, 5590.7}, New Object() {0.0006, 52, 13617.3}, New Object() {0.0005, 280, 8485.3}, _
                    New Object() {0.0005, 239, 4193.4}, New Object() {0.0004, 311, 9483.9}, New Object() {0.0004, 238, 23281.3}, _
                    New Object() {0.0004, 81, 10242.6}, New Object() {0.0004, 13, 9325.4}, New Object() {0.0004, 147, 14097.4}, _
                    New Object() {0.0003, 205, 22642.7}, New Object() {0.0003, 107, 18149.4}, New Object() {0.0003, 146, 3353.3}, _
                    New Object() {0.0003, 234, 19268.0}}

        ' These terms are added inside the argument of the 5.1282 main latitude term, as mdthq is
        ' for longitude.
        qsamq = New Object() {New Object() {0.0267, 234.95, 19.341}, New Object() {0.0043, 322.1, 19.36}, New Object() {0.004, 119.5, 1.33}, _
                    New Object() {0.0026, 55, 19.34}, New Object() {0.0005, 307, 19.4}}

        ' Parallax terms in degrees; the first has rate 0 and phase 90, so it adds the constant
        ' 0.9507 for every t_sm.
        jns = New Object() {New Object() {0.9507, 90, 0}, New Object() {0.0518, 224.98, 4771.989}, New Object() {0.0095, 190.7, 4133.35}, _
                    New Object() {0.0078, 325.7, 8905.34}, New Object() {0.0028, 0, 9543.98}, New Object() {0.0009, 100, 13677.3}, _
                    New Object() {0.0005, 329, 8545.4}, New Object() {0.0004, 194, 3773.4}, New Object() {0.0003, 227, 4412.0}}

        '月の黄経の計算
        dblpi = 4 * Math.Atan(1)

        ' The mean longitude grows linearly with t_sm and can pass 360; it is reduced only after
        ' all terms are added.
        km = 218.3161 + 4812.67881 * t_sm

        ' dsum starts at 0 because VB clears numeric locals on each call.
        For i = 0 To 3
            kmm = mdthq(i)(1) + mdthq(i)(2) * t_sm
            dsum += mdthq(i)(0) * Math.Sin(kmm * dblpi / 180.0)
        Next

        ' The largest longitude term, up to 6.2887 degrees, with its argument shifted by dsum.
        kmmm = 6.2887 * Math.Sin((134.961 + 4771.9886 * t_sm + dsum) * dblpi / 180.0)

        MKOUKEI = km + kmmm

        For i = 0 To 61
            kmm = TERMSS(i)(1) + TERMSS(i)(2) * t_sm
            MKOUKEI += TERMSS(i)(0) * Math.Sin(kmm * dblpi / 180.0)
        Next

        ' Brings the total into [0, 360); for example, 725.5 becomes 5.5 after two subtractions.
        ' Latitude is not reduced, because its size is bounded by the sum of its amplitudes,
        ' roughly 6 degrees.
        Do While MKOUKEI < 0
            MKOUKEI += 360.0
        Loop
        Do While MKOUKEI >= 360
            MKOUKEI -= 360.0
        Loop

        '月の黄緯の計算
        For i = 0 To 4
            ' km is reused here as a scratch angle, because the longitude no longer needs it.
            km = qsamq(i)(1) + qsamq(i)(2) * t_sm
            gsum += qsamq(i)(0) * Math.Sin(km * dblpi / 180.0)
        Next

        ' The main latitude term, at most ±5.1282 degrees.
        km = 5.1282 * Math.Sin((93.273 + 4832.0202 * t_sm + gsum) * dblpi / 180)

        For i = 0 To 45
            kmm = thsanq(i)(1) + thsanq(i)(2) * t_sm
            kmmm = thsanq(i)(0) * Math.Sin(kmm * dblpi / 180.0)
            MKOUUI += kmmm
        Next

        MKOUUI += km

        '月の距離の計算
        For i = 0 To 8
            kmm = jns(i)(1) + jns(i)(2) * t_sm
            kmmm = jns(i)(0) * Math.Sin(kmm * dblpi / 180.0)
            ksum += kmmm
        Next

        ' The parallax sum is in degrees and is converted to radians so that it can divide the
        ' Earth radius directly.
        ksum = ksum * dblpi / 180.0

        ' Distance in kilometres is Earth's equatorial radius divided by the parallax, using the
        ' angle itself in place of its sine. With only the constant term, 0.9507 degrees is about
        ' 0.016593 radians, which gives about 384,400 km.
        mkyori = 6378.14 / ksum
    End Sub

End Module
