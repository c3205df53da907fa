Option Strict Off
Option Explicit On
Partial Friend Class Form10
    Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' TextChanged also fires when code assigns Text, not only when the user types, so filling
    ''' these boxes from code sets alt_sw too. Any box added to the group needs its own handler like
    ''' these.
    ''' </summary>
    Private Sub Text12_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text12.TextChanged
        ' The flag is set without looking at the old or new text, so clearing the box to an empty
        ' string also sets alt_sw to 1.
        alt_sw = 1
    End Sub
	
    ''' <summary>
    ''' The Handles clause ties this method to Text13's event, which needs Text13 to be a WithEvents
    ''' field; renaming the control without updating this clause stops edits in that box from
    ''' setting the flag.
    ''' </summary>
    Private Sub Text13_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text13.TextChanged
        alt_sw = 1
    End Sub
	
    Private Sub Text15_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text15.TextChanged
        alt_sw = 1
    End Sub
	
    ''' <summary>
    ''' Writing 1 again is harmless, so a burst of keystrokes in Text16 has the same effect as a
    ''' single one.
    ''' </summary>
    Private Sub Text16_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text16.TextChanged
        alt_sw = 1
    End Sub
	
    Private Sub Text17_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text17.TextChanged
        alt_sw = 1
    End Sub
	
    Private Sub Text18_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text18.TextChanged
        alt_sw = 1
    End Sub
	
    ''' <summary>
    ''' Every handler here does the same thing, so an edit to any one of the listed boxes counts as
    ''' manual input.
    ''' </summary>
    Private Sub Text2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text2.TextChanged
        ' None of these handlers ever writes 0 to alt_sw, so once any listed box changes, the flag
        ' stays 1 until something outside this group resets it.
        alt_sw = 1
    End Sub
	
    Private Sub Text20_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text20.TextChanged
        alt_sw = 1
    End Sub
	
    Private Sub Text21_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text21.TextChanged
        alt_sw = 1
    End Sub
	
    Private Sub Text22_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text22.TextChanged
        alt_sw = 1
    End Sub
	
    Private Sub Text23_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text23.TextChanged
        alt_sw = 1
    End Sub
	
    ''' <summary>
    ''' eventSender and eventArgs are ignored, so the flag records only that some listed box
    ''' changed, not which one or what it now holds.
    ''' </summary>
    Private Sub Text25_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text25.TextChanged
        alt_sw = 1
    End Sub
	
    Private Sub Text3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text3.TextChanged
        alt_sw = 1
    End Sub
	
    Private Sub Text5_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text5.TextChanged
        alt_sw = 1
    End Sub
	
    Private Sub Text6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text6.TextChanged
        alt_sw = 1
    End Sub
	
    Private Sub Text7_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text7.TextChanged
        alt_sw = 1
    End Sub
	
    Private Sub Text8_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text8.TextChanged
        ' A box without a matching Handles clause can change its text without touching alt_sw.
        alt_sw = 1
    End Sub
End Class
