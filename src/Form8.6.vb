' Part of form8 that turns a tone text value into a two-character command code and wires keyboard,
' timer and scrollbar events to other handlers of the form. Pressing Ctrl runs Command16's click
' handler, and each Timer2 tick runs Command13's click handler while auto_reciev_mode is 1. Both
' scrollbars pass their position on only once a scroll ends.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class form8
	Inherits System.Windows.Forms.Form
   
    ''' <summary>
    ''' Writes its result through the ByRef sat_847tone_cmd. It scans a 39-entry table of text/code
    ''' pairs and takes the code paired with the first entry equal to SAT_TONE_CTL.
    ''' </summary>
    Private Sub tone_cmd_set(ByRef SAT_TONE_CTL As String, ByRef sat_847tone_cmd As String)
        Dim i As Short
        Dim tone As Object
        tone = New Object() {New Object() {"67.0", "3F"}, New Object() {"69.3", "39"}, New Object() {"71.9", "1F"}, New Object() {"74.4", "3E"}, New Object() {"77.0", "0F"}, New Object() {"79.7", "3D"}, New Object() {"82.5", "1E"}, New Object() {"85.4", "3C"}, New Object() {"88.5", "0E"}, New Object() {"91.5", "3B"}, New Object() {"94.8", "1D"}, New Object() {"97.4", "3A"}, New Object() {"100.0", "0D"}, New Object() {"103.5", "1C"}, New Object() {"107.2", "0C"}, New Object() {"110.9", "1B"}, New Object() {"114.8", "0B"}, New Object() {"118.8", "1A"}, New Object() {"123.0", "0A"}, New Object() {"127.3", "19"}, New Object() {"131.8", "09"}, New Object() {"136.5", "18"}, New Object() {"141.3", "08"}, New Object() {"146.2", "17"}, New Object() {"151.4", "07"}, New Object() {"156.7", "16"}, New Object() {"162.2", "06"}, New Object() {"167.9", "15"}, New Object() {"173.8", "05"}, New Object() {"179.9", "14"}, New Object() {"186.2", "04"}, New Object() {"192.8", "13"}, New Object() {"203.5", "03"}, New Object() {"210.7", "12"}, New Object() {"218.1", "02"}, New Object() {"225.7", "11"}, New Object() {"233.6", "01"}, New Object() {"241.8", "10"}, New Object() {"250.3", "00"}}

        ' Preset so an unmatched input still yields a code: "123.0" gives "0A", but "67" (not
        ' "67.0") matches nothing and gives "0E", the same code as "88.5".
        sat_847tone_cmd = "0E"
        For i = 0 To 38
            ' Match is exact text equality, so the input needs the table's one-decimal form.
            If tone(i)(0) = SAT_TONE_CTL Then
                sat_847tone_cmd = tone(i)(1)
                Exit For
            End If
        Next i
    End Sub

    Private Sub form8_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        Select Case KeyCode
            ' A Ctrl press acts as a click on Command16.
            Case Keys.ControlKey  'Check for CTRL key
                Command16_Click(Command16, New System.EventArgs())
        End Select
    End Sub

    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
        ' Runs Command13's handler on every tick while the mode stays 1, and disables the button
        ' so it cannot also be clicked by hand.
        If auto_reciev_mode = 1 Then
            Command13_Click(Command13, New System.EventArgs())
            Command13.Enabled = False
        End If
    End Sub
    Private Sub HScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll1.Scroll
        Select Case eventArgs.Type
            ' Intermediate drag positions are ignored, so HScroll1_Change gets only the final
            ' value.
            Case System.Windows.Forms.ScrollEventType.EndScroll
                HScroll1_Change(eventArgs.NewValue)
            Case Else
        End Select
    End Sub
    Private Sub HScroll2_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll2.Scroll
        Select Case eventArgs.Type
            ' Same rule as HScroll1: only the final position reaches HScroll2_Change.
            Case System.Windows.Forms.ScrollEventType.EndScroll
                HScroll2_Change(eventArgs.NewValue)
            Case Else
        End Select
    End Sub
End Class
