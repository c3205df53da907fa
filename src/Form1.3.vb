' Plays a list of sound files in a loop, shows the current track's number and sets tooltips naming
' the neighbouring tracks, and opens zenteto.csv for reading and for writing. Each call to
' music_play starts the track at music_inx when music_sw is 1, then checks that track's status and
' moves to the next track once it reports STOPPED, so tracks advance only on a later call.
' music_play and music_name_disp share music_rec, music_cnt, music_inx and SoundFileName, and
' music_name_disp runs after each track change so the display matches the playing track.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents _Line13_5 As System.Windows.Forms.Label
    Public WithEvents _Line13_0 As System.Windows.Forms.Label
    Public WithEvents _Line13_1 As System.Windows.Forms.Label
    Public WithEvents _Line13_10 As System.Windows.Forms.Label
    Public WithEvents _Line13_11 As System.Windows.Forms.Label
    Public WithEvents _Line13_12 As System.Windows.Forms.Label
    Public WithEvents _Line13_13 As System.Windows.Forms.Label
    Public WithEvents _Line13_14 As System.Windows.Forms.Label
    Public WithEvents _Line13_15 As System.Windows.Forms.Label
    Public WithEvents _Line13_2 As System.Windows.Forms.Label
    Public WithEvents _Line13_3 As System.Windows.Forms.Label
    Public WithEvents _Line13_4 As System.Windows.Forms.Label
    Public WithEvents _Line13_6 As System.Windows.Forms.Label
    Public WithEvents _Line13_7 As System.Windows.Forms.Label
    Public WithEvents _Line13_8 As System.Windows.Forms.Label
    Public WithEvents _Line13_9 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents Line3 As System.Windows.Forms.Label
    Public WithEvents Line4 As System.Windows.Forms.Label
    Public WithEvents Line5 As System.Windows.Forms.Label
    Public WithEvents Line6 As System.Windows.Forms.Label
    Public WithEvents Line7 As System.Windows.Forms.Label
    Public WithEvents Line8 As System.Windows.Forms.Label
    Public WithEvents Line9 As System.Windows.Forms.Label
    Public WithEvents Label68 As System.Windows.Forms.Label
    Public WithEvents Line10 As System.Windows.Forms.Label
    Public WithEvents Line11 As System.Windows.Forms.Label
    Public WithEvents Line12 As System.Windows.Forms.Label
    Public WithEvents Line14 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents Label57 As System.Windows.Forms.Label
    Public WithEvents Label58 As System.Windows.Forms.Label
    Public WithEvents Label59 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents Label42 As System.Windows.Forms.Label
    Public WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label43 As System.Windows.Forms.Label
    Public WithEvents Label47 As System.Windows.Forms.Label
    Public WithEvents Picture5 As System.Windows.Forms.PictureBox
    Private WithEvents Shape11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents Shape7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents Shape8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents Shape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer

    Private Sub music_play()

        Dim media_info As String

        ' An empty playlist leaves playback and the display untouched.
        If music_cnt = 0 Then Exit Sub

        SoundFileName = music_rec(music_inx)
        ' music_sw works as a one-shot start request; clearing it means later calls only check the
        ' status and do not restart the same track.
        If music_sw = 1 Then
            Call PlaySound(SoundFileName)
            Call music_name_disp()
            music_sw = 0
        End If
        media_info = GetSoundStatus(SoundFileName)

        ' Any status other than "STOPPED" leaves the current track playing and changes nothing.
        Select Case media_info
            Case "STOPPED"
                Call StopSound(SoundFileName)

                music_inx = music_inx + 1

                ' The index wraps to loop the list, e.g. with music_cnt = 3 and music_inx = 2 the
                ' increment gives 3, which is reset to 0.
                If music_inx >= music_cnt Then
                    music_inx = 0
                End If

                SoundFileName = music_rec(music_inx)

                Call PlaySound(SoundFileName)

                Call music_name_disp()

        End Select

    End Sub

    Private Sub music_name_disp()

        Dim i As Short

        ' The label shows a 1-based position, so index 0 is displayed as "1"; the "#0" format
        ' always prints at least one digit.
        i = music_inx + 1

        Label45.Text = VB6.Format(i, "#0")

        ToolTip1.SetToolTip(Label45, SoundFileName)

        i = music_inx + 1
        ' Next-track tooltip for Command16 with wrap-around, e.g. music_cnt = 4 and music_inx = 3
        ' gives 4, which becomes 0.
        If i >= music_cnt Then
            i = 0
        End If

        ToolTip1.SetToolTip(Command16, music_rec(i))

        ' Previous-track tooltip for Command15 wraps backwards, e.g. music_inx = 0 with music_cnt
        ' = 4 points at index 3.
        If music_inx = 0 Then
            i = music_cnt - 1
        Else
            i = music_inx - 1
        End If

        ToolTip1.SetToolTip(Command15, music_rec(i))

    End Sub

    Private Sub data_set()

        Dim i As Short,
        cx, db_cnt As Short
        Dim data_set1() As String


        db_cnt = Form2.GetCntCSV("zenteto.csv")

        ' A count below 1 returns before the file is opened.
        If db_cnt < 1 Then
            Exit Sub
        End If

        ' The array spans 0 to db_cnt; reads fill slots 1 to db_cnt, leaving slot 0 unused.
        ReDim data_set1(db_cnt)

        FileOpen(1, "zenteto.csv", OpenMode.Input) ' オープン
        Do Until EOF(1)  ' ファイルの最後でないかを調べる 
            ' Each pass of the outer loop reads db_cnt comma-separated fields as one record,
            ' overwriting the previous record's values.
            For cx = 1 To db_cnt
                Input(1, data_set1(cx))
            Next cx

            ' Counts the records read.
            i = i + 1
        Loop
        FileClose(1)  ' オープンしたファイルすべてを閉じる 



    End Sub

    Private Sub data_save()

        Dim i As Short
        Dim ct1 As Short

        ' Opening in Output mode creates the file or truncates an existing zenteto.csv, so its old
        ' contents are gone before anything is written.
        FileOpen(2, "zenteto.csv", OpenMode.Output) ' オープン

        For ct1 = 0 To i - 1

        Next ct1

        FileClose(2)  ' オープンしたファイルすべてを閉じる 

    End Sub

End Class
