' Loads five station records from the KYOKU-INFO section of zenteto.ini into the module's kyoku_
' arrays and KYOKU_W_L, and mirrors each value into Form10's controls. KYOKU_INFO_GET first resets
' the arrays. It then handles each entry the same way: it cuts fields off the front of one
' comma-separated string in a fixed order, so each step relies on the step before it having
' removed its own field. A missing entry falls back to one built-in line. The last step for each
' station checks an option button and enables or disables that station's map controls from the
' flag and map-check values just parsed.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module Module1

	'******* 旧設定管理

	Public Sub KYOKU_INFO_GET()


		' Reads entries KYOKU1 to KYOKU5 under key KYOKU-INFO in zenteto.ini beside the program. They
		' go into slots 0 to 4 of the kyoku_ arrays and into the matching Form10 controls. Each
		' entry is one comma-separated line of eleven fields: call sign, longitude, latitude,
		' altitude, elevation mask, time offset, enabled flag, map check, map file, map longitude,
		' map latitude.
		Dim i As Short
		' k holds the key name and [GetType] the section name passed to GetINIValue; the brackets
		' let the local use the name of the GetType keyword.
		Dim k As String
		Dim [GetType] As String
		' a holds the 1-based position of the next comma as returned by InStr, or 0 when none is
		' left. For the last field it holds the length of the remaining text instead.
		Dim a As Short

		Dim VALUE As String

		' The reset covers slots 0 to 5, but only slots 0 to 4 are filled below, so slot 5 always
		' keeps these values. Because the reset runs first, an empty field leaves its slot at the
		' reset value rather than at a value from an earlier call. kyoku_map_ck is not reset here;
		' both branches of its step set slots 0 to 4.
		For i = 0 To 5
			kyoku_call_sign(i) = ""
			kyoku_keido(i) = 999
			kyoku_ido(i) = 999
			kyoku_kaibatu(i) = 0
			kyoku_jisa(i) = 9
			KYOKU_W_L(i) = 0

			kyoku_map(i) = "" '{}.frm å≥ç¿ïWã@î\í«â¡
			kyoku_map_keido(i) = 999
			kyoku_map_ido(i) = 99
		Next 


		k = "KYOKU1"
		[GetType] = "KYOKU-INFO"

		' The arguments are the key, then the section, then the full path of zenteto.ini in the
		' program's own folder.
		VALUE = GetINIValue(k, [GetType], My.Application.Info.DirectoryPath & "\zenteto.ini")

		' Traced through the steps below, the fallback line gives call sign JA3, longitude 135.05,
		' latitude 34.7, an empty altitude, mask 20, offset 9, flag 0, map check " 1" read as 1,
		' map file japan95.bmp, map longitude 135 and map latitude 35. That result checks Option1
		' and enables the map controls.
		If VALUE = "ERROR" Then
			VALUE = "JA3,135.05,34.7,,20,9,0, 1,japan95.bmp,135,35"
		End If

        '**** åƒÇ—èoÇµãÊï™
		a = InStr(VALUE, ",")
		' a = 1 means the string starts with a comma, so the field is empty. a = 0 means no comma
		' is left. In both cases the box is cleared and kyoku_call_sign(0) keeps the "" from the
		' reset.
		If a > 1 Then
            Form10.Text1.Text = Mid(VALUE, 1, a - 1)
            kyoku_call_sign(0) = Form10.Text1.Text
        Else
            Form10.Text1.Text = ""
        End If

        ' When a is 0, Mid(VALUE, 1) returns the whole string, so nothing is consumed and the same
        ' text is offered to the next field. For example, a lone "JA3" clears every box up to the
        ' offset. The offset step then takes "JA3" (Val gives 0), and the last step also sees
        ' "JA3" with Len 3, so map latitude becomes 0.
        VALUE = Mid(VALUE, a + 1)

        '**** åoìx 
        a = InStr(VALUE, ",")
		If a > 1 Then
            Form10.Text2.Text = Mid(VALUE, 1, a - 1)
            ' The array gets Val of the box text. Val reads the leading number with a period as
            ' the decimal sign and stops at the first character it cannot use, so "135.05E" gives
            ' 135.05 and text with no leading number gives 0.
            kyoku_keido(0) = VB.Val(Form10.Text2.Text)
        Else
            Form10.Text2.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

		
		'**** à‹ìx
		a = InStr(VALUE, ",")
		If a > 1 Then
            Form10.Text3.Text = Mid(VALUE, 1, a - 1)
            kyoku_ido(0) = VB.Val(Form10.Text3.Text)
        Else
            Form10.Text3.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '**** çÇìx 
        a = InStr(VALUE, ",")
		' Altitude only goes into Text4; no array slot receives it, so other code can only get it
		' from the box.
		If a > 1 Then
            Form10.Text4.Text = Mid(VALUE, 1, a - 1)
        Else
            Form10.Text4.Text = ""
        End If

		VALUE = Mid(VALUE, a + 1)
		
		
		'**** äJîjäpìx
		a = InStr(VALUE, ",")
		' An empty mask field leaves kyoku_kaibatu(0) at its reset 0 while the box is cleared.
		If a > 1 Then
            Form10.Text5.Text = Mid(VALUE, 1, a - 1)
            kyoku_kaibatu(0) = VB.Val(Form10.Text5.Text)
        Else
            Form10.Text5.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)
		
		'**** é©âÆäpìx
		a = InStr(VALUE, ",")
        ' Unlike the other fields, the offset has no empty check. With no comma after it, the
        ' whole rest is taken. An empty field gives Val("") = 0, which replaces the reset offset 9
        ' with 0.
        Form10.Combo1.Text = Split(VALUE, ",")(0)
        ' The combo box shows the raw field text and the array gets its Val. With the default
        ' line, "9" gives 9, the same as the reset.
        kyoku_jisa(0) = VB.Val(Form10.Combo1.Text)

		' This uses the a found just before the Split, so the offset field is consumed like the
		' others, and with no comma left the whole rest stays for the next step.
		VALUE = Mid(VALUE, a + 1)
		
		'****   ê¨îsÉtÉâÉO
        a = InStr(VALUE, ",")
		If a > 1 Then
            ' The flag has no box of its own; it shows only through the option buttons set at the
            ' end of this station's block.
            KYOKU_W_L(0) = VB.Val(Mid(VALUE, 1, a - 1))
        Else
            KYOKU_W_L(0) = 0
        End If

        VALUE = Mid(VALUE, a + 1)
		
		'****   ë¸çûﬂ∏×– CHECK
		a = InStr(VALUE, ",")
        If a > 1 Then
            ' Val skips spaces, so the default line's " 1" becomes 1. An empty field gives 0,
            ' which unchecks Check1 below.
            kyoku_map_ck(0) = VB.Val(Mid(VALUE, 1, a - 1))
        Else
            kyoku_map_ck(0) = 0
        End If '{}.frm å≥ç¿ïWã@î\í«â¡
		
		' CShort turns the stored value into a CheckState: 0 is unchecked, 1 checked and 2
		' indeterminate. Other values are not members of CheckState.
		Form10.Check1.CheckState = CShort(kyoku_map_ck(0)) '{}.frm å≥ç¿ïWã@î\í«â¡

        VALUE = Mid(VALUE, a + 1)

		'****   ë¸çûﬂ∏×–
        a = InStr(VALUE, ",")
		If a > 1 Then
            ' The map file name is kept as text without Val, so it reaches kyoku_map(0) and
            ' Label31 exactly as written.
            kyoku_map(0) = Mid(VALUE, 1, a - 1)
            Form10.Label31.Text = kyoku_map(0) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            kyoku_map(0) = ""
            Form10.Label31.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '****   ÉåÉbÉyãCìx 
        a = InStr(VALUE, ",")
		If a > 1 Then
            kyoku_map_keido(0) = VB.Val(Mid(VALUE, 1, a - 1))
            ' Under Option Strict Off the number is turned back into text, so Text26 shows the Val
            ' result (for example "135" for "135abc") rather than the field as written.
            Form10.Text26.Text = kyoku_map_keido(0) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            kyoku_map_keido(0) = 999
            Form10.Text26.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

		'****   ÉåÉbÉyà‹ìx 
		a = Len(VALUE)
		' The map latitude is the last field, so there is no comma search here; any non-empty rest
		' is passed to Val. Extra trailing fields do no harm: for "35,7", Val stops at the comma
		' and gives 35.
		If a > 0 Then
            kyoku_map_ido(0) = VB.Val(VALUE) '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text27.Text = kyoku_map_ido(0) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            ' An empty map latitude falls back to 99, while the map longitude falls back to 999;
            ' both match the loop's reset values.
            kyoku_map_ido(0) = 99 '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text27.Text = ""
        End If

		' A flag of 0 (also an empty or non-numeric field) checks Option1 and lets Check1 be used.
		' Any other value checks Option2 and disables Check1 and all map controls.
		If KYOKU_W_L(0) = 0 Then
            Form10.Option1.Checked = True
            Form10.Option2.Checked = False

            Form10.Check1.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡

            ' Only exactly 1 enables Label31, File1, Text26 and Text27. A stored 2 shows an
            ' indeterminate Check1 but leaves these controls disabled.
            If kyoku_map_ck(0) = 1 Then
                Form10.Label31.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.File1.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text26.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text27.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
            Else
                Form10.Label31.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.File1.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text26.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text27.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            End If

		Else
            ' Option1 and Option2 are both set explicitly in each branch, so the result does not
            ' depend on how the form was left before the call.
            Form10.Option1.Checked = False
            Form10.Option2.Checked = True

            Form10.Label31.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.File1.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡

            Form10.Check1.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text26.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text27.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
		End If
		
		
		' Station 2 repeats the station 1 steps for slot 1 using Text10 call sign, Text7
		' longitude, Text8 latitude, Text9 altitude, Text6 mask, Combo2, Check2, Label32, File2,
		' Text28, Text29 and Option3/Option4. The box numbers do not follow field order.
		k = "KYOKU2"
		[GetType] = "KYOKU-INFO"
		
		' Each entry is read on its own, so a missing KYOKU2 gets the same built-in line as a
		' missing KYOKU1 and slot 1 then copies the default values.
		VALUE = GetINIValue(k, [GetType], My.Application.Info.DirectoryPath & "\zenteto.ini")
		If VALUE = "ERROR" Then
			VALUE = "JA3,135.05,34.7,,20,9,0, 1,japan95.bmp,135,35"
		End If
		'**** åƒÇ—èoÇµãÊï™
		a = InStr(VALUE, ",")
        ' An empty or missing call sign leaves kyoku_call_sign(1) at "" and clears Text10.
        If a > 1 Then
            Form10.Text10.Text = Mid(VALUE, 1, a - 1)
            kyoku_call_sign(1) = Form10.Text10.Text
        Else
            Form10.Text10.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)
		
		
		'**** åoìx 
		a = InStr(VALUE, ",")
		If a > 1 Then
            Form10.Text7.Text = Mid(VALUE, 1, a - 1)
            kyoku_keido(1) = VB.Val(Form10.Text7.Text)
        Else
            Form10.Text7.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

		'**** à‹ìx
		a = InStr(VALUE, ",")
		If a > 1 Then
            Form10.Text8.Text = Mid(VALUE, 1, a - 1)
            kyoku_ido(1) = VB.Val(Form10.Text8.Text)
        Else
            Form10.Text8.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

		'**** çÇìx 
		a = InStr(VALUE, ",")
        ' As for station 1, altitude reaches only the box (Text9) and is not stored.
        If a > 1 Then
            Form10.Text9.Text = Mid(VALUE, 1, a - 1)
        Else
            Form10.Text9.Text = ""
        End If

		VALUE = Mid(VALUE, a + 1)
		
		'**** äJîjäpìx
		a = InStr(VALUE, ",")
		If a > 1 Then
            Form10.Text6.Text = Mid(VALUE, 1, a - 1)
            kyoku_kaibatu(1) = VB.Val(Form10.Text6.Text)
        Else
            Form10.Text6.Text = ""
        End If

		VALUE = Mid(VALUE, a + 1)
		
		'**** é©âÆäpìx
		a = InStr(VALUE, ",")
        ' As for station 1, the offset has no empty check.
        Form10.Combo2.Text = Split(VALUE, ",")(0)
		' The offset goes into kyoku_jisa(1) even when Combo2's text is empty, giving 0.
		kyoku_jisa(1) = VB.Val(Form10.Combo2.Text)
		
        VALUE = Mid(VALUE, a + 1)

		
		'****   ê¨îsÉtÉâÉO
        a = InStr(VALUE, ",")
        If a > 1 Then
            KYOKU_W_L(1) = VB.Val(Mid(VALUE, 1, a - 1))
        Else
            KYOKU_W_L(1) = 0
        End If

        VALUE = Mid(VALUE, a + 1)
		
		
		'****   ë¸çûﬂ∏×– Check
		a = InStr(VALUE, ",")
        If a > 1 Then
            kyoku_map_ck(1) = VB.Val(Mid(VALUE, 1, a - 1))
        Else
            kyoku_map_ck(1) = 0
        End If '{}.frm å≥ç¿ïWã@î\í«â¡
		
		' The same CheckState rule applies to Check2: only 0, 1 and 2 are CheckState values.
		Form10.Check2.CheckState = CShort(kyoku_map_ck(1)) '{}.frm å≥ç¿ïWã@î\í«â¡

        VALUE = Mid(VALUE, a + 1)

		'****   ë¸çûﬂ∏×–
        a = InStr(VALUE, ",")
		If a > 1 Then
            kyoku_map(1) = Mid(VALUE, 1, a - 1)
            Form10.Label32.Text = kyoku_map(1) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            kyoku_map(1) = ""
            Form10.Label32.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '****   ÉåÉbÉyãCìx 
        a = InStr(VALUE, ",")
        If a > 1 Then
            kyoku_map_keido(1) = VB.Val(Mid(VALUE, 1, a - 1))
            ' Text28 gets the converted number, so it shows the Val result rather than the field
            ' as written.
            Form10.Text28.Text = kyoku_map_keido(1) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            kyoku_map_keido(1) = 999
            Form10.Text28.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

		'****   ÉåÉbÉyà‹ìx 
        a = Len(VALUE)
        ' Whatever text remains after the map longitude is the map latitude, even if it still
        ' contains commas.
        If a > 0 Then
            kyoku_map_ido(1) = VB.Val(VALUE) '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text29.Text = kyoku_map_ido(1) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            kyoku_map_ido(1) = 99 '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text29.Text = ""
        End If
		
		' Flag 0 selects Option3; any other value selects Option4 and locks all of station 2's map
		' controls.
		If KYOKU_W_L(1) = 0 Then
            Form10.Option3.Checked = True
            Form10.Option4.Checked = False

            Form10.Check2.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡

            ' Only a map check of exactly 1 makes Label32, File2, Text28 and Text29 editable.
            If kyoku_map_ck(1) = 1 Then
                Form10.Label32.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.File2.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text28.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text29.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
            Else
                Form10.Label32.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.File2.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text28.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text29.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            End If

		Else
            Form10.Option3.Checked = False
            Form10.Option4.Checked = True

            Form10.Label32.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.File2.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡


			Form10.Check2.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text28.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text29.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
		End If
		
		
		
		' Station 3 fills slot 2 using Text15, Text12, Text13, Text14, Text11, Combo3, Check3,
		' Label33, File3, Text30, Text31 and Option5/Option6, in the same field order.
		k = "KYOKU3"
		[GetType] = "KYOKU-INFO"
		
		VALUE = GetINIValue(k, [GetType], My.Application.Info.DirectoryPath & "\zenteto.ini")
		If VALUE = "ERROR" Then
			VALUE = "JA3,135.05,34.7,,20,9,0, 1,japan95.bmp,135,35"
		End If
        '**** åƒÇ—èoÇµãÊï™
        a = InStr(VALUE, ",")
        ' a > 1 rules out both a leading comma (empty field) and no comma at all.
        If a > 1 Then
            Form10.Text15.Text = Mid(VALUE, 1, a - 1)
            kyoku_call_sign(2) = Form10.Text15.Text
        Else
            Form10.Text15.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)
		
        '**** åoìx 
        a = InStr(VALUE, ",")
        If a > 1 Then
            Form10.Text12.Text = Mid(VALUE, 1, a - 1)
            kyoku_keido(2) = VB.Val(Form10.Text12.Text)
        Else
            Form10.Text12.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)
		
        '**** à‹ìx
        a = InStr(VALUE, ",")
        If a > 1 Then
            Form10.Text13.Text = Mid(VALUE, 1, a - 1)
            kyoku_ido(2) = VB.Val(Form10.Text13.Text)
        Else
            Form10.Text13.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)
        '**** çÇìx 
        a = InStr(VALUE, ",")
        ' Text14 takes the altitude for station 3 and nothing else stores it.
        If a > 1 Then
            Form10.Text14.Text = Mid(VALUE, 1, a - 1)
        Else
            Form10.Text14.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)
		
		'**** äJîjäpìx
        a = InStr(VALUE, ",")
        If a > 1 Then
            Form10.Text11.Text = Mid(VALUE, 1, a - 1)
            kyoku_kaibatu(2) = VB.Val(Form10.Text11.Text)
        Else
            Form10.Text11.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '**** é©âÆäpìx
        a = InStr(VALUE, ",")
        ' As for the other stations, the offset takes the text up to the next comma or the whole
        ' rest, with no empty check.
        Form10.Combo3.Text = Split(VALUE, ",")(0)
        kyoku_jisa(2) = VB.Val(Form10.Combo3.Text)

        ' When no comma followed the offset, a is 0 and VALUE is left whole for the flag step.
        VALUE = Mid(VALUE, a + 1)
        '****   ê¨îsÉtÉâÉO
        a = InStr(VALUE, ",")
        If a > 1 Then
            KYOKU_W_L(2) = VB.Val(Mid(VALUE, 1, a - 1))
        Else
            KYOKU_W_L(2) = 0
        End If

        VALUE = Mid(VALUE, a + 1)

        '****   ë¸çûﬂ∏×– 
        a = InStr(VALUE, ",")
        If a > 1 Then
            kyoku_map_ck(2) = VB.Val(Mid(VALUE, 1, a - 1))
        Else
            kyoku_map_ck(2) = 0
        End If '{}.frm å≥ç¿ïWã@î\í«â¡

        ' Check3 gets the stored value as a CheckState.
        Form10.Check3.CheckState = CShort(kyoku_map_ck(2)) '{}.frm å≥ç¿ïWã@î\í«â¡

        VALUE = Mid(VALUE, a + 1)
        '****   ë¸çûﬂ∏×– 
        a = InStr(VALUE, ",")
        If a > 1 Then
            kyoku_map(2) = Mid(VALUE, 1, a - 1)
            Form10.Label33.Text = kyoku_map(2) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            kyoku_map(2) = ""
            Form10.Label33.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '****   ÉåÉbÉyãCìx 
        a = InStr(VALUE, ",")
        If a > 1 Then
            ' Station 3's map longitude is stored in slot 2; an empty field keeps the reset 999.
            kyoku_map_keido(2) = VB.Val(Mid(VALUE, 1, a - 1))
            Form10.Text30.Text = kyoku_map_keido(2) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            kyoku_map_keido(2) = 999
            Form10.Text30.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '****   ÉåÉbÉyà‹ìx 
        a = Len(VALUE)
        If a > 0 Then
            ' A non-empty remainder is always converted, so text without a leading number stores 0
            ' rather than the 99 fallback.
            kyoku_map_ido(2) = VB.Val(VALUE) '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text31.Text = kyoku_map_ido(2) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            kyoku_map_ido(2) = 99 '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text31.Text = ""
        End If


        ' Option5 for flag 0 and Option6 otherwise; Check3 is enabled only in the first case.
        If KYOKU_W_L(2) = 0 Then
            Form10.Option5.Checked = True
            Form10.Option6.Checked = False

            Form10.Check3.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡

            ' The four station 3 map controls follow the map check only when the flag is 0.
            If kyoku_map_ck(2) = 1 Then
                Form10.Label33.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.File3.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text30.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text31.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
            Else
                Form10.Label33.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.File3.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text30.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text31.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            End If
        Else
            Form10.Option5.Checked = False
            Form10.Option6.Checked = True

            Form10.Label33.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.File3.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡

            Form10.Check3.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text30.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text31.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
        End If

        ' Station 4 fills slot 3 using Text20, Text17, Text18, Text19, Text16, Combo4, Check4,
        ' Label34, File4, Text32, Text33 and Option7/Option8.
        k = "KYOKU4"
		[GetType] = "KYOKU-INFO"
		
		VALUE = GetINIValue(k, [GetType], My.Application.Info.DirectoryPath & "\zenteto.ini")
		If VALUE = "ERROR" Then
			VALUE = "JA3,135.05,34.7,,20,9,0, 1,japan95.bmp,135,35"
		End If
        '**** åƒÇ—èoÇµãÊï™
        a = InStr(VALUE, ",")
        ' The call sign is copied from the box into kyoku_call_sign(3) after the box is set.
        If a > 1 Then
            Form10.Text20.Text = Mid(VALUE, 1, a - 1)
            kyoku_call_sign(3) = Form10.Text20.Text
        Else
            Form10.Text20.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '**** åoìx 
        a = InStr(VALUE, ",")
        If a > 1 Then
            Form10.Text17.Text = Mid(VALUE, 1, a - 1)
            kyoku_keido(3) = VB.Val(Form10.Text17.Text)
        Else
            Form10.Text17.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '**** à‹ìx
        a = InStr(VALUE, ",")
        If a > 1 Then
            Form10.Text18.Text = Mid(VALUE, 1, a - 1)
            kyoku_ido(3) = VB.Val(Form10.Text18.Text)
        Else
            Form10.Text18.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)
		'**** çÇìx 
        a = InStr(VALUE, ",")
        ' Text19 takes station 4's altitude without storing it in an array.
        If a > 1 Then
            Form10.Text19.Text = Mid(VALUE, 1, a - 1)
        Else
            Form10.Text19.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)
		
		'**** äJîjäpìx
        a = InStr(VALUE, ",")
        If a > 1 Then
            Form10.Text16.Text = Mid(VALUE, 1, a - 1)
            kyoku_kaibatu(3) = VB.Val(Form10.Text16.Text)
        Else
            Form10.Text16.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '**** é©âÆäpìx
        a = InStr(VALUE, ",")
        ' Split returns at least one element even for an empty string, so indexing (0) here always
        ' has an element to read.
        Form10.Combo4.Text = Split(VALUE, ",")(0)
        kyoku_jisa(3) = VB.Val(Form10.Combo4.Text)

        VALUE = Mid(VALUE, a + 1)
        '****   ê¨îsÉtÉâÉO
        a = InStr(VALUE, ",")
        If a > 1 Then
            KYOKU_W_L(3) = VB.Val(Mid(VALUE, 1, a - 1))
        Else
            KYOKU_W_L(3) = 0
        End If

        VALUE = Mid(VALUE, a + 1)

        '****   ë¸çûﬂ∏×– 
        a = InStr(VALUE, ",")
        If a > 1 Then
            kyoku_map_ck(3) = VB.Val(Mid(VALUE, 1, a - 1))
        Else
            kyoku_map_ck(3) = 0
        End If '{}.frm å≥ç¿ïWã@î\í«â¡

        ' The map check is written to Check4 before the flag step decides whether Check4 is
        ' enabled.
        Form10.Check4.CheckState = CShort(kyoku_map_ck(3)) '{}.frm å≥ç¿ïWã@î\í«â¡

        VALUE = Mid(VALUE, a + 1)
        '****   ë¸çûﬂ∏×– 
        a = InStr(VALUE, ",")
        If a > 1 Then
            kyoku_map(3) = Mid(VALUE, 1, a - 1)
            Form10.Label34.Text = kyoku_map(3) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            kyoku_map(3) = ""
            Form10.Label34.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '****   ÉåÉbÉyãCìx 
        a = InStr(VALUE, ",")
        If a > 1 Then
            ' Val of the map longitude field goes to kyoku_map_keido(3) and, as text, to Text32.
            kyoku_map_keido(3) = VB.Val(Mid(VALUE, 1, a - 1))
            Form10.Text32.Text = kyoku_map_keido(3) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            kyoku_map_keido(3) = 999
            Form10.Text32.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '****   ÉåÉbÉyà‹ìx 
        a = Len(VALUE)
        If a > 0 Then
            ' The last field of KYOKU4 is read as a number from everything left in VALUE.
            kyoku_map_ido(3) = VB.Val(VALUE) '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text33.Text = kyoku_map_ido(3) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            kyoku_map_ido(3) = 99 '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text33.Text = ""
        End If


        ' Flag 0 checks Option7 and enables Check4; otherwise Option8 is checked and every station
        ' 4 map control is disabled.
        If KYOKU_W_L(3) = 0 Then
            Form10.Option7.Checked = True
            Form10.Option8.Checked = False

            Form10.Check4.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡

            If kyoku_map_ck(3) = 1 Then
                Form10.Label34.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.File4.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text32.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text33.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
            Else
                Form10.Label34.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.File4.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text32.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text33.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            End If
        Else
            Form10.Option7.Checked = False
            Form10.Option8.Checked = True

            Form10.Label34.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.File4.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡

            Form10.Check4.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text32.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text33.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
        End If

        ' Station 5 fills slot 4, the last slot read, using Text25, Text22, Text23, Text24,
        ' Text21, Combo5, Check5, Label35, File5, Text34, Text35 and Option9/Option10.
        k = "KYOKU5"
		[GetType] = "KYOKU-INFO"
		
		VALUE = GetINIValue(k, [GetType], My.Application.Info.DirectoryPath & "\zenteto.ini")
		If VALUE = "ERROR" Then
			VALUE = "JA3,135.05,34.7,,20,9,0, 1,japan95.bmp,135,35"
		End If
        '**** åƒÇ—èoÇµãÊï™
        a = InStr(VALUE, ",")
        ' The same empty-field and missing-comma rules as the other stations apply to station 5's
        ' call sign.
        If a > 1 Then
            Form10.Text25.Text = Mid(VALUE, 1, a - 1)
            kyoku_call_sign(4) = Form10.Text25.Text
        Else
            Form10.Text25.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '**** åoìx 
        a = InStr(VALUE, ",")
        If a > 1 Then
            Form10.Text22.Text = Mid(VALUE, 1, a - 1)
            kyoku_keido(4) = VB.Val(Form10.Text22.Text)
        Else
            Form10.Text22.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '**** à‹ìx
        a = InStr(VALUE, ",")
        If a > 1 Then
            Form10.Text23.Text = Mid(VALUE, 1, a - 1)
            kyoku_ido(4) = VB.Val(Form10.Text23.Text)
        Else
            Form10.Text23.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)
        '**** çÇìx 
        a = InStr(VALUE, ",")
        ' Text24 is the only place station 5's altitude goes.
        If a > 1 Then
            Form10.Text24.Text = Mid(VALUE, 1, a - 1)
        Else
            Form10.Text24.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '**** äJîjäpìx
        a = InStr(VALUE, ",")
        If a > 1 Then
            Form10.Text21.Text = Mid(VALUE, 1, a - 1)
            kyoku_kaibatu(4) = VB.Val(Form10.Text21.Text)
        Else
            Form10.Text21.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '**** é©âÆäpìx
        a = InStr(VALUE, ",")
        ' Combo5 receives the offset text as it stands, so a value not in its list still appears
        ' as its text.
        Form10.Combo5.Text = Split(VALUE, ",")(0)
        kyoku_jisa(4) = VB.Val(Form10.Combo5.Text)

        ' From here the flag, map check, map file and map position follow in that order, so none
        ' of these steps can be moved without shifting which field each one reads.
        VALUE = Mid(VALUE, a + 1)
        '****   ê¨îsÉtÉâÉO
        a = InStr(VALUE, ",")
        If a > 1 Then
            KYOKU_W_L(4) = VB.Val(Mid(VALUE, 1, a - 1))
        Else
            KYOKU_W_L(4) = 0
        End If

        VALUE = Mid(VALUE, a + 1)
        '****   ë¸çûﬂ∏×– 
        a = InStr(VALUE, ",")
        If a > 1 Then
            kyoku_map_ck(4) = VB.Val(Mid(VALUE, 1, a - 1))
        Else
            kyoku_map_ck(4) = 0
        End If '{}.frm å≥ç¿ïWã@î\í«â¡

        ' Check5's state comes from kyoku_map_ck(4) through the same CheckState conversion.
        Form10.Check5.CheckState = CShort(kyoku_map_ck(4)) '{}.frm å≥ç¿ïWã@î\í«â¡

        VALUE = Mid(VALUE, a + 1)
        '****   ë¸çûﬂ∏×– 
        a = InStr(VALUE, ",")
        If a > 1 Then
            kyoku_map(4) = Mid(VALUE, 1, a - 1)
            Form10.Label35.Text = kyoku_map(4) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            kyoku_map(4) = ""
            Form10.Label35.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '****   ÉåÉbÉyãCìx 
        a = InStr(VALUE, ",")
        If a > 1 Then
            ' An empty map longitude leaves 999 in kyoku_map_keido(4) and clears Text34.
            kyoku_map_keido(4) = VB.Val(Mid(VALUE, 1, a - 1))
            Form10.Text34.Text = kyoku_map_keido(4) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            kyoku_map_keido(4) = 999
            Form10.Text34.Text = ""
        End If

        VALUE = Mid(VALUE, a + 1)

        '****   ÉåÉbÉyà‹ìx 
        a = Len(VALUE)
        If a > 0 Then
            ' Station 5's map latitude is the remaining text converted by Val, or 99 when nothing
            ' is left.
            kyoku_map_ido(4) = VB.Val(VALUE) '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text35.Text = kyoku_map_ido(4) '{}.frm å≥ç¿ïWã@î\í«â¡
        Else
            kyoku_map_ido(4) = 99 '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text35.Text = ""
        End If


        ' Flag 0 checks Option9 and enables Check5; any other value checks Option10 and disables
        ' all of station 5's map controls.
        If KYOKU_W_L(4) = 0 Then
            Form10.Option9.Checked = True
            Form10.Option10.Checked = False

            Form10.Check5.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡

            ' Label35, File5, Text34 and Text35 are enabled only when the map check is exactly 1
            ' and the flag is 0.
            If kyoku_map_ck(4) = 1 Then
                Form10.Label35.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.File5.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text34.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text35.Enabled = True '{}.frm å≥ç¿ïWã@î\í«â¡
            Else
                Form10.Label35.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.File5.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text34.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
                Form10.Text35.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            End If
        Else
            Form10.Option9.Checked = False
            Form10.Option10.Checked = True

            Form10.Label35.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.File5.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡

            Form10.Check5.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text34.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
            Form10.Text35.Enabled = False '{}.frm å≥ç¿ïWã@î\í«â¡
        End If


    End Sub

End Module
