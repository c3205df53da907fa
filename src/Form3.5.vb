' Fills List2 from one of two fixed sets of labels, copies slider values into labels and shared
' variables, and switches List1 between a sorted view and its original order. Each option handler
' first calls group_iro, then lists the non-empty texts of its seven labels in a fixed order.
' Every slider handler sets alt_sw to 1, so other code can tell that a setting changed.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Form3
	Inherits System.Windows.Forms.Form
	
	Public WithEvents Label54 As System.Windows.Forms.Label
	Public WithEvents Label40 As System.Windows.Forms.Label
	
	
	Private Sub Option4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option4.CheckedChanged
		' CheckedChanged fires both for the option being cleared and for the one being set, so
		' acting only when Checked refills List2 once.
		If eventSender.Checked Then

            group_iro()

            ' Clearing first leaves only this group's labels; blank ones are skipped, so List2
            ' ends with zero to seven entries in label order.
            List2.Items.Clear()
            If Label16.Text = "" Then
            Else
                List2.Items.Add(Label16.Text)
            End If

            If Label17.Text = "" Then
            Else
                List2.Items.Add(Label17.Text)
            End If

            If Label18.Text = "" Then
            Else
                List2.Items.Add(Label18.Text)
            End If

            If Label19.Text = "" Then
            Else
                List2.Items.Add(Label19.Text)
            End If

            If Label20.Text = "" Then
            Else
                List2.Items.Add(Label20.Text)
            End If

            If Label64.Text = "" Then
            Else
                List2.Items.Add(Label64.Text)
            End If

            If Label65.Text = "" Then
            Else
                List2.Items.Add(Label65.Text)
            End If

        End If
	End Sub
	
	
	Private Sub Option5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option5.CheckedChanged
		If eventSender.Checked Then
            ' Same steps as Option4, using Label21 to Label25, Label66 and Label67.
            group_iro()
            List2.Items.Clear()

            If Label21.Text = "" Then
            Else
                List2.Items.Add(Label21.Text)
            End If

            If Label22.Text = "" Then
            Else
                List2.Items.Add(Label22.Text)
            End If

            If Label23.Text = "" Then
            Else
                List2.Items.Add(Label23.Text)
            End If

            If Label24.Text = "" Then
            Else
                List2.Items.Add(Label24.Text)
            End If

            If Label25.Text = "" Then
            Else
                List2.Items.Add(Label25.Text)
            End If

            If Label66.Text = "" Then
            Else
                List2.Items.Add(Label66.Text)
            End If

            If Label67.Text = "" Then
            Else
                List2.Items.Add(Label67.Text)
            End If

        End If
	End Sub
	
	
	Private Sub Slider1_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Slider1.ClickEvent
		Label40.Text = CStr(Slider1.Value)
        alt_sw = 1
	End Sub
	
	Private Sub Slider2_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Slider2.ClickEvent
		Label45.Text = CStr(Slider2.Value)
		kiseki_dot = Slider2.Value
		alt_sw = 1
	End Sub
	
	Private Sub Slider3_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Slider3.ClickEvent
		Label54.Text = CStr(Slider3.Value)
		' TIME_LINE receives the slider value as text through CStr.
		TIME_LINE = CStr(Slider3.Value)
		alt_sw = 1
	End Sub
	
	Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
		
		If CheckBox1.Checked Then
			' Setting Sorted to True reorders the existing items in place.
			List1.Sorted = True
		Else
			List1.Sorted = False
			' Sorting has already reordered the items, so the original order is rebuilt from
			' elem_dat.
			List1.Items.Clear()
			
			Dim short1 As Integer
			short1 = 1
			Dim short2 As Short
			' elm_cnt must fit in a Short, or the conversion throws OverflowException.
			short2 = elm_cnt
			inti = short1
			' Takes every third entry from index 1: with elm_cnt = 7 it adds elem_dat(1),
			' elem_dat(4) and elem_dat(7), and below 1 it adds none.
			Do While inti <= short2
				List1.Items.Add((elem_dat(inti)))
				inti = inti + 3
			Loop 
		End If
	End Sub
End Class
