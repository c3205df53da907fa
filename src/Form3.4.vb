' Lets the user pick display colours by clicking labels that act as colour swatches, and
' highlights one of five label groups chosen by radio buttons. Each swatch handler passes its
' current colour to ColorDlg through the shared ForColor variable and reads the result back from
' the shared UserColor. It then repaints the swatch, stores the value in a program-wide setting
' and sets alt_sw to 1. The CheckedChanged handlers call group_iro to recolour every group from
' the current button states, then rebuild List2 from the non-empty texts of the selected group's
' labels.
Option Strict Off
Option Explicit On
Partial Friend Class Form3
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Recolours all five groups, each a frame plus seven labels, from the current Checked state of
	''' Option1 to Option5. A checked button's group gets the fixed OLE highlight value and an
	''' unchecked one gets the system control colour. Every block is evaluated on each call, so a
	''' group left highlighted by an earlier selection is reset here. The method takes no parameters
	''' and depends only on control state.
	''' </summary>
	Private Sub group_iro()

		' Group 1 is Frame1 with Label1 to Label5, Label58 and Label59, which are the same seven
		' labels Option1_CheckedChanged copies into List2.
		If Option1.Checked = True Then
			' FromOle reads the integer as an OLE colour, with red in the low byte, then green,
			' then blue, so the literal is in that byte order rather than the order of
			' Color.FromArgb. Changing the highlight means changing every copy of this literal
			' across the five blocks.
			Frame1.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label1.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label2.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label3.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label4.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label5.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label58.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label59.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
		Else
			' SystemColors.Control is the system button-face colour, so the unhighlighted groups
			' follow the Windows colour scheme.
			Frame1.BackColor = System.Drawing.SystemColors.Control
			Label1.BackColor = System.Drawing.SystemColors.Control
			Label2.BackColor = System.Drawing.SystemColors.Control
			Label3.BackColor = System.Drawing.SystemColors.Control
			Label4.BackColor = System.Drawing.SystemColors.Control
			Label5.BackColor = System.Drawing.SystemColors.Control
			Label58.BackColor = System.Drawing.SystemColors.Control
			Label59.BackColor = System.Drawing.SystemColors.Control
		End If

		' Group 2 is Frame2 with Label6 to Label10, Label60 and Label61, which are the labels
		' Option2_CheckedChanged lists.
		If Option2.Checked = True Then
			Frame2.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label6.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label7.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label8.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label9.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label10.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label60.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label61.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
		Else
			Frame2.BackColor = System.Drawing.SystemColors.Control
			Label6.BackColor = System.Drawing.SystemColors.Control
			Label7.BackColor = System.Drawing.SystemColors.Control
			Label8.BackColor = System.Drawing.SystemColors.Control
			Label9.BackColor = System.Drawing.SystemColors.Control
			Label10.BackColor = System.Drawing.SystemColors.Control
			Label60.BackColor = System.Drawing.SystemColors.Control
			Label61.BackColor = System.Drawing.SystemColors.Control
		End If


		' Group 3 is Frame3 with Label11 to Label15, Label62 and Label63.
		If Option3.Checked = True Then
			Frame3.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label11.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label12.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label13.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label14.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label15.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label62.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label63.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
		Else
			Frame3.BackColor = System.Drawing.SystemColors.Control
			Label11.BackColor = System.Drawing.SystemColors.Control
			Label12.BackColor = System.Drawing.SystemColors.Control
			Label13.BackColor = System.Drawing.SystemColors.Control
			Label14.BackColor = System.Drawing.SystemColors.Control
			Label15.BackColor = System.Drawing.SystemColors.Control
			Label62.BackColor = System.Drawing.SystemColors.Control
			Label63.BackColor = System.Drawing.SystemColors.Control
		End If

		' Groups 4 and 5 follow the same pattern: Label16 to Label20 with Label64 and Label65,
		' then Label21 to Label25 with Label66 and Label67.
		If Option4.Checked = True Then
			Frame4.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label16.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label17.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label18.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label19.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label20.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label64.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label65.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
		Else
			Frame4.BackColor = System.Drawing.SystemColors.Control
			Label16.BackColor = System.Drawing.SystemColors.Control
			Label17.BackColor = System.Drawing.SystemColors.Control
			Label18.BackColor = System.Drawing.SystemColors.Control
			Label19.BackColor = System.Drawing.SystemColors.Control
			Label20.BackColor = System.Drawing.SystemColors.Control
			Label64.BackColor = System.Drawing.SystemColors.Control
			Label65.BackColor = System.Drawing.SystemColors.Control
		End If

		If Option5.Checked = True Then
			Frame5.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label21.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label22.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label23.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label24.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label25.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label66.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Label67.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
		Else
			Frame5.BackColor = System.Drawing.SystemColors.Control
			Label21.BackColor = System.Drawing.SystemColors.Control
			Label22.BackColor = System.Drawing.SystemColors.Control
			Label23.BackColor = System.Drawing.SystemColors.Control
			Label24.BackColor = System.Drawing.SystemColors.Control
			Label25.BackColor = System.Drawing.SystemColors.Control
			Label66.BackColor = System.Drawing.SystemColors.Control
			Label67.BackColor = System.Drawing.SystemColors.Control
		End If

	End Sub

	''' <summary>
	''' Every LabelNN_Click below repeats these steps, and their order matters. ForColor must hold
	''' the swatch's colour before ColorDlg runs, and UserColor is read only after ColorDlg returns.
	''' ToOle turns the label's Color into the OLE integer form used for the round trip.
	''' </summary>
	Private Sub Label26_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label26.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label26.BackColor)
		ColorDlg()
		' CInt narrows UserColor to the Integer that FromOle takes; a value outside the Integer
		' range raises an overflow error here, before the setting below is touched.
		Label26.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		' Str writes a leading space before non-negative numbers, so a chosen value of 255 is
		' stored as " 255". Code reading E1_COLOR back gets the text with that space.
		E1_COLOR = Str((UserColor))
		' alt_sw is set after the setting is written, and on every click, whether or not the
		' chosen value differs from the previous one.
		alt_sw = 1

	End Sub

	Private Sub Label27_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label27.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label27.BackColor)

		ColorDlg()
		Label27.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		E2_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label28_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label28.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label28.BackColor)

		ColorDlg()
		Label28.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		E3_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label29_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label29.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label29.BackColor)

		ColorDlg()
		Label29.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		E4_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label30_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label30.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label30.BackColor)

		ColorDlg()
		Label30.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		E5_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	''' <summary>
	''' Label68 and Label69 continue the E1_COLOR to E5_COLOR series as E6_COLOR and E7_COLOR,
	''' despite their label numbers.
	''' </summary>
	Private Sub Label68_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label68.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label68.BackColor)

		ColorDlg()
		Label68.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		E6_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label69_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label69.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label69.BackColor)
		ColorDlg()
		Label69.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		E7_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	''' <summary>
	''' From here on, the swatches write to settings outside the E series, using the same steps as
	''' Label26_Click.
	''' </summary>
	Private Sub Label31_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label31.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label31.BackColor)
		ColorDlg()
		Label31.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		GRP_BK_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label32_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label32.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label32.BackColor)
		ColorDlg()
		Label32.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		GRP_FOR_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label33_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label33.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label33.BackColor)
		ColorDlg()
		Label33.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		SUN_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label34_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label34.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label34.BackColor)

		ColorDlg()
		Label34.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		MOON_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label35_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label35.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label35.BackColor)
		ColorDlg()
		Label35.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		TOUJITU_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label36_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label36.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label36.BackColor)
		ColorDlg()
		Label36.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		TOUJITUGAI_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	''' <summary>
	''' Unlike the other swatches, this one assigns UserColor itself to FORM_BackColor_IRO without
	''' Str, so that setting holds the numeric value rather than text.
	''' </summary>
	Private Sub Label37_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label37.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label37.BackColor)
		ColorDlg()
		Label37.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		FORM_BackColor_IRO = UserColor
		alt_sw = 1

	End Sub

	Private Sub Label38_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label38.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label38.BackColor)

		ColorDlg()
		Label38.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		AO40_SQA_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label41_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label41.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label41.BackColor)

		ColorDlg()
		Label41.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		AO40_MA_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label42_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label42.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label42.BackColor)

		ColorDlg()
		Label42.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		HIRU_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label43_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label43.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label43.BackColor)

		ColorDlg()
		Label43.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		YORU_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label46_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label46.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label46.BackColor)

		ColorDlg()
		Label46.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		KIDOU_BACK_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label47_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label47.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label47.BackColor)
		ColorDlg()
		Label47.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		KIDOU_TIKYUU_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label48_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label48.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label48.BackColor)
		ColorDlg()
		Label48.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		RMT_SEND_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label49_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label49.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label49.BackColor)
		ColorDlg()
		Label49.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		RMT_BECON_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label50_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label50.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label50.BackColor)
		ColorDlg()
		Label50.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		RMT_RECEIVE_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label51_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label51.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label51.BackColor)
		ColorDlg()
		Label51.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		RMT_SAT_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label52_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label52.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label52.BackColor)
		ColorDlg()
		Label52.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		RMT_SAT_FREQ_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label53_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label53.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label53.BackColor)

		ColorDlg()
		Label53.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		KIDOU_EISEI_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub
	''' <summary>
	''' Stores the choice twice: as Str text in jikan1_LINE_color and as the raw number in
	''' jikan1_line_iro. Both must stay in step if this handler changes.
	''' </summary>
	Private Sub Label55_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label55.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label55.BackColor)
		ColorDlg()
		Label55.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		jikan1_LINE_color = Str((UserColor))
		jikan1_line_iro = UserColor
		alt_sw = 1

	End Sub

	Private Sub Label56_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label56.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label56.BackColor)
		ColorDlg()
		Label56.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		RMT_SAT_RIGU_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label57_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label57.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label57.BackColor)
		ColorDlg()
		Label57.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		RMT_SAT_META_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label70_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label70.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label70.BackColor)
		ColorDlg()
		Label70.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		REDA_INFO_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	Private Sub Label71_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label71.Click

		ForColor = System.Drawing.ColorTranslator.ToOle(Label71.BackColor)
		ColorDlg()
		Label71.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(UserColor))
		KASEI_COLOR = Str((UserColor))
		alt_sw = 1

	End Sub

	''' <summary>
	''' CheckedChanged fires whenever Checked changes, to True or to False. The test below skips the
	''' False case, so group_iro and the list rebuild run only for the button being selected.
	''' </summary>
	Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
		' eventSender is typed Object, so reading Checked is a late-bound call that compiles only
		' because Option Strict is Off; a sender without a Checked member would fail at run time.
		If eventSender.Checked Then

			' group_iro reads every button's state, so this call also clears the highlight of the
			' previously selected group.
			Call group_iro()
			' Clearing first leaves only the new group's entries; without it, each selection would
			' append to the previous group's items.
			List2.Items.Clear()
			' The empty Then branches skip blank labels, so List2 gets only non-empty texts, in
			' the fixed order Label1 to Label5, then Label58 and Label59. For example, with Label3
			' and Label59 blank, the list holds five items: Label1, Label2, Label4, Label5,
			' Label58.
			If Label1.Text = "" Then
			Else
				List2.Items.Add((Label1.Text))
			End If
			If Label2.Text = "" Then
			Else
				List2.Items.Add((Label2.Text))
			End If
			If Label3.Text = "" Then
			Else
				List2.Items.Add((Label3.Text))
			End If
			If Label4.Text = "" Then
			Else
				List2.Items.Add((Label4.Text))
			End If
			If Label5.Text = "" Then
			Else
				List2.Items.Add((Label5.Text))
			End If

			' Label58 and Label59 are appended after Label5, so they always come last in the list
			' even though they belong to the same group.
			If Label58.Text = "" Then
			Else
				List2.Items.Add((Label58.Text))
			End If

			If Label59.Text = "" Then
			Else
				List2.Items.Add((Label59.Text))
			End If


		End If
	End Sub

	''' <summary>
	''' Works like Option1_CheckedChanged, but builds the list from group 2: Label6 to Label10, then
	''' Label60 and Label61.
	''' </summary>
	Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
		If eventSender.Checked Then


			Call group_iro()
			' Clearing before adding keeps entries from a previously listed group out of group 2's
			' list.
			List2.Items.Clear()
			If Label6.Text = "" Then
			Else
				List2.Items.Add((Label6.Text))
			End If
			If Label7.Text = "" Then
			Else
				List2.Items.Add((Label7.Text))
			End If
			If Label8.Text = "" Then
			Else
				List2.Items.Add((Label8.Text))
			End If
			If Label9.Text = "" Then
			Else
				List2.Items.Add((Label9.Text))
			End If
			If Label10.Text = "" Then
			Else
				List2.Items.Add((Label10.Text))
			End If

			If Label60.Text = "" Then
			Else
				List2.Items.Add((Label60.Text))
			End If

			If Label61.Text = "" Then
			Else
				List2.Items.Add((Label61.Text))
			End If

		End If
	End Sub

	''' <summary>
	''' Group 3 version: Label11 to Label15, then Label62 and Label63, with blanks skipped. If all
	''' seven labels are empty, the list ends up empty but the highlight still moves to Frame3.
	''' </summary>
	Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option3.CheckedChanged
		If eventSender.Checked Then

			Call group_iro()
			List2.Items.Clear()
			If Label11.Text = "" Then
			Else
				List2.Items.Add((Label11.Text))
			End If
			If Label12.Text = "" Then
			Else
				List2.Items.Add((Label12.Text))
			End If
			If Label13.Text = "" Then
			Else
				List2.Items.Add((Label13.Text))
			End If
			If Label14.Text = "" Then
			Else
				List2.Items.Add((Label14.Text))
			End If
			If Label15.Text = "" Then
			Else
				List2.Items.Add((Label15.Text))
			End If

			If Label62.Text = "" Then
			Else
				List2.Items.Add((Label62.Text))
			End If

			If Label63.Text = "" Then
			Else
				List2.Items.Add((Label63.Text))
			End If

		End If
	End Sub

End Class
