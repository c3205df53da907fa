' Rewrites the program's four satellite element files so that each satellite whose name is in
' DEGI_EISEI gets two extra copies of its three-line entry, named with DG and TR appended to the
' name. degital_orbit_copy streams each file line by line into a temp file. It asks
' degital_sat_chk whether a line is a listed name, then deletes the original and renames the temp
' file over it. The four files are done in a fixed order, and each pass reuses the form-level file
' numbers intFile and outFile. The file also opens a web page in Internet Explorer, and
' ORBIT_INF_SET stores a field from one element line in zenteto.ini and shows it in Label33.
Imports AxMSCommLib



Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each file goes through the same pass, except that zenteto_solid.elm first drops entries
    ''' already ending in DG or TR, so running this again does not pile up copies there. Example: a
    ''' listed name line X followed by lines A and B becomes nine lines: X, A, B, XDG, A, B, XTR, A,
    ''' B.
    ''' </summary>
    Private Sub degital_orbit_copy()
        ' cnt2 counts lines read and cnt3 counts lines written across all four files, since
        ' neither is reset between them.
        Dim cnt2, cnt3 As Integer, ret_code As Short

        Dim elem_dat1 As String
        Dim elem_dat2 As String
        Dim elem_dat3 As String
        Dim elem_dat4 As String

        ' Errors are ignored from here on, so a missing ZENTETO.ELM or a missing temp file for Kill
        ' does not stop the run.
        On Error Resume Next
        ' FreeFile gives an unused file number, and outFile is taken only after intFile is open,
        ' so the two numbers differ.
        intFile = FreeFile()
        FileOpen(intFile, My.Application.Info.DirectoryPath & "\ZENTETO.ELM", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Kill(My.Application.Info.DirectoryPath & "\ZENTETO.TMP")
        outFile = FreeFile
        FileOpen(outFile, My.Application.Info.DirectoryPath & "\ZENTETO.TMP", OpenMode.Output, OpenAccess.Default, OpenShare.Default, 32000)

        Do While Not EOF(intFile)
            ' Cleared before each record so that the check below sees only an error from this
            ' read.
            Err.Clear()
            elem_dat3 = LineInput(intFile) '0 403 
            ' On a failed read, error trapping is turned back on before leaving the loop, so a
            ' failure in the close, delete or rename below is raised instead of skipped.
            If Err.Number Then
                On Error GoTo 0
                Exit Do
            End If
            cnt2 = cnt2 + 1
            ' The name is trimmed before the lookup, so surrounding spaces do not stop a match;
            ' the two lines after it are kept as read.
            degital_sat_chk(Trim(elem_dat3), ret_code)
            If ret_code = 0 Then
                elem_dat1 = Trim(elem_dat3)
                elem_dat3 = LineInput(intFile) '1 403 
                ' If the file ends right after a listed name line, this read fails and that name
                ' line is not written to the output, which still replaces the original.
                If Err.Number Then
                    On Error GoTo 0
                    Exit Do
                End If
                cnt2 = cnt2 + 1
                elem_dat2 = elem_dat3
                elem_dat3 = LineInput(intFile) '1 403 2
                If Err.Number Then
                    On Error GoTo 0
                    Exit Do
                End If
                cnt2 = cnt2 + 1
                elem_dat4 = elem_dat3

                ' The entry is written three times: unchanged, then with DG appended to the
                ' trimmed name, then with TR appended.
                PrintLine(outFile, elem_dat1)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat2)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat4)
                cnt3 = cnt3 + 1

                PrintLine(outFile, elem_dat1 & "DG")
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat2)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat4)
                cnt3 = cnt3 + 1

                PrintLine(outFile, elem_dat1 & "TR")
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat2)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat4)
                cnt3 = cnt3 + 1

            Else
                ' Any line that is not a listed name is copied as read, untrimmed.
                PrintLine(outFile, elem_dat3)
                cnt3 = cnt3 + 1
            End If
        Loop
        FileClose(intFile)
        FileClose(outFile)
        ' The original is deleted only after both files are closed. Then the temp file takes its
        ' name.
        Kill(My.Application.Info.DirectoryPath & "\ZENTETO.ELM")
        Rename(My.Application.Info.DirectoryPath & "\ZENTETO.TMP", My.Application.Info.DirectoryPath & "\ZENTETO.ELM")
        ' Re-arms error skipping, which an early exit from the loop above may have switched off.
        On Error Resume Next
        intFile = FreeFile()
        ' Same pass on the second file; existing DG and TR entries here are not skipped and go
        ' through the else branch unless their names are themselves in DEGI_EISEI.
        FileOpen(intFile, My.Application.Info.DirectoryPath & "\ZENTETO_NORAD.ELM", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Kill(My.Application.Info.DirectoryPath & "\ZENTETO_NORAD.TMP")
        outFile = FreeFile
        FileOpen(outFile, My.Application.Info.DirectoryPath & "\ZENTETO_NORAD.TMP", OpenMode.Output, OpenAccess.Default, OpenShare.Default, 32000)
        Do While Not EOF(intFile)
            Err.Clear()
            elem_dat3 = LineInput(intFile) '0 403 
            If Err.Number Then
                On Error GoTo 0
                Exit Do
            End If
            cnt2 = cnt2 + 1
            degital_sat_chk(Trim(elem_dat3), ret_code)
            If ret_code = 0 Then
                elem_dat1 = Trim(elem_dat3)
                elem_dat3 = LineInput(intFile) '1 403 
                If Err.Number Then
                    On Error GoTo 0
                    Exit Do
                End If
                cnt2 = cnt2 + 1
                elem_dat2 = elem_dat3
                elem_dat3 = LineInput(intFile) '1 403 2
                If Err.Number Then
                    On Error GoTo 0
                    Exit Do
                End If
                cnt2 = cnt2 + 1
                elem_dat4 = elem_dat3

                PrintLine(outFile, elem_dat1)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat2)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat4)
                cnt3 = cnt3 + 1

                PrintLine(outFile, elem_dat1 & "DG")
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat2)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat4)
                cnt3 = cnt3 + 1

                PrintLine(outFile, elem_dat1 & "TR")
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat2)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat4)
                cnt3 = cnt3 + 1

            Else
                PrintLine(outFile, elem_dat3)
                cnt3 = cnt3 + 1
            End If
        Loop
        FileClose(intFile)
        FileClose(outFile)
        Kill(My.Application.Info.DirectoryPath & "\ZENTETO_NORAD.ELM")
        Rename(My.Application.Info.DirectoryPath & "\ZENTETO_NORAD.TMP", My.Application.Info.DirectoryPath & "\ZENTETO_NORAD.ELM")
        On Error Resume Next
        intFile = FreeFile()
        ' Same pass on the third file.
        FileOpen(intFile, My.Application.Info.DirectoryPath & "\ZENTETO_NORAD_NEW.ELM", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Kill(My.Application.Info.DirectoryPath & "\ZENTETO_NORAD_NEW.TMP")
        outFile = FreeFile
        FileOpen(outFile, My.Application.Info.DirectoryPath & "\ZENTETO_NORAD_NEW.TMP", OpenMode.Output, OpenAccess.Default, OpenShare.Default, 32000)

        Do While Not EOF(intFile)
            Err.Clear()
            elem_dat3 = LineInput(intFile) '0 403 
            If Err.Number Then
                On Error GoTo 0
                Exit Do
            End If
            cnt2 = cnt2 + 1
            degital_sat_chk(Trim(elem_dat3), ret_code)
            If ret_code = 0 Then
                elem_dat1 = Trim(elem_dat3)
                elem_dat3 = LineInput(intFile) '1 403 
                If Err.Number Then
                    On Error GoTo 0
                    Exit Do
                End If
                cnt2 = cnt2 + 1
                elem_dat2 = elem_dat3
                elem_dat3 = LineInput(intFile) '1 403 2
                If Err.Number Then
                    On Error GoTo 0
                    Exit Do
                End If
                cnt2 = cnt2 + 1
                elem_dat4 = elem_dat3

                PrintLine(outFile, elem_dat1)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat2)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat4)
                cnt3 = cnt3 + 1

                PrintLine(outFile, elem_dat1 & "DG")
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat2)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat4)
                cnt3 = cnt3 + 1

                PrintLine(outFile, elem_dat1 & "TR")
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat2)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat4)
                cnt3 = cnt3 + 1


            Else
                PrintLine(outFile, elem_dat3)
                cnt3 = cnt3 + 1
            End If
        Loop
        FileClose(intFile)
        FileClose(outFile)
        Kill(My.Application.Info.DirectoryPath & "\ZENTETO_NORAD_NEW.ELM")
        Rename(My.Application.Info.DirectoryPath & "\ZENTETO_NORAD_NEW.TMP", My.Application.Info.DirectoryPath & "\ZENTETO_NORAD_NEW.ELM")
        On Error Resume Next
        intFile = FreeFile()
        ' The fourth file gets an extra step below that skips copies made by an earlier run.
        FileOpen(intFile, My.Application.Info.DirectoryPath & "\zenteto_solid.elm", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Kill(My.Application.Info.DirectoryPath & "\zenteto_solid.tmp")
        outFile = FreeFile
        FileOpen(outFile, My.Application.Info.DirectoryPath & "\zenteto_solid.tmp", OpenMode.Output, OpenAccess.Default, OpenShare.Default, 32000)
        Do While Not EOF(intFile)
            ' Reads name lines until one does not end in "DG" or "TR". Each such line is dropped
            ' together with the two lines after it.
            Do
                Err.Clear()
                elem_dat3 = LineInput(intFile) '0 403 
                If Err.Number Then
                    On Error GoTo 0
                    ' A failed read jumps straight to solid_end, past the rest of this pass, to
                    ' close and swap the files.
                    GoTo solid_end
                End If
                ' The test looks at the raw line, so a line ending in DG or TR followed by a
                ' trailing space is not treated as a copy.
                If Strings.Right(elem_dat3, 2) = "DG" Or Strings.Right(elem_dat3, 2) = "TR" Then
                    ' These two reads are not checked; any error they raise is cleared at the top
                    ' of the next pass, and at end of file the next read then fails and ends the
                    ' run.
                    elem_dat3 = LineInput(intFile)
                    elem_dat3 = LineInput(intFile)

                Else
                    Exit Do
                End If
            Loop
            ' elem_dat3 now holds the first line not ending in DG or TR, so the copies are rebuilt
            ' from the base entry instead of being carried forward.
            cnt2 = cnt2 + 1
            degital_sat_chk(Trim(elem_dat3), ret_code)
            If ret_code = 0 Then
                elem_dat1 = Trim(elem_dat3)
                elem_dat3 = LineInput(intFile) '1 403 
                If Err.Number Then
                    On Error GoTo 0
                    Exit Do
                End If
                cnt2 = cnt2 + 1
                elem_dat2 = elem_dat3
                elem_dat3 = LineInput(intFile) '1 403 2
                If Err.Number Then
                    On Error GoTo 0
                    Exit Do
                End If
                cnt2 = cnt2 + 1
                elem_dat4 = elem_dat3

                PrintLine(outFile, elem_dat1)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat2)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat4)
                cnt3 = cnt3 + 1

                PrintLine(outFile, elem_dat1 & "DG")
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat2)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat4)
                cnt3 = cnt3 + 1

                PrintLine(outFile, elem_dat1 & "TR")
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat2)
                cnt3 = cnt3 + 1
                PrintLine(outFile, elem_dat4)
                cnt3 = cnt3 + 1


            Else
                PrintLine(outFile, elem_dat3)
                cnt3 = cnt3 + 1
            End If

        Loop
' Reached from a failed read in the inner loop or from leaving the outer loop.
solid_end:
        FileClose(intFile)
        FileClose(outFile)
        Kill(My.Application.Info.DirectoryPath & "\zenteto_solid.elm")
        Rename(My.Application.Info.DirectoryPath & "\zenteto_solid.tmp", My.Application.Info.DirectoryPath & "\zenteto_solid.elm")
    End Sub
    ''' <summary>
    ''' Sets ret_cd to 0 if deg_eisei_name equals any element of DEGI_EISEI, else to -1, by a linear
    ''' scan that stops at the first match.
    ''' </summary>
    Private Sub degital_sat_chk(ByRef deg_eisei_name As String, ByRef ret_cd As Short)
        Dim m As Short

        ret_cd = -1
        ' LBound and UBound keep the scan correct whatever the array's lower bound.
        For m = LBound(DEGI_EISEI) To UBound(DEGI_EISEI)
            If deg_eisei_name = DEGI_EISEI(m) Then
                ret_cd = 0
                Exit Sub
            End If
        Next
    End Sub
    Private Sub version_infget()
    End Sub

    ''' <summary>
    ''' Opens a web page in a visible Internet Explorer window, or shows a message box if that
    ''' fails.
    ''' </summary>
    Sub download_home_page() '7/7/8
        Cursor.Current = Cursors.WaitCursor
        On Error GoTo l1
        ' Late-bound COM creation; any error here or during navigation jumps to l1.
        gobj_IE = CreateObject("InternetExplorer.application")
        gobj_IE.FullScreen = False
        gobj_IE.Toolbar = True
        gobj_IE.MenuBar = False
        gobj_IE.Navigate("http://www.homepage.example/soft/softpage1.htm")
        ' Spins until the page stops loading, so the window is shown only once loading ends, and
        ' the wait cursor stays up meanwhile.
        Do While gobj_IE.Busy
        Loop
        Cursor.Current = Cursors.Default

        gobj_IE.Visible = True
        Exit Sub
l1:
        ' The message says the download page could not be shown and the computer may not be
        ' connected to the internet.
        MsgBox("ダウンロード画面を表示しようとしましたが、インターネットに接続されていない可能性があります。")

    End Sub
    ''' <summary>
    ''' Takes one element line and records characters 19 to 23 of it as ORBIT_INF, together with the
    ''' current time.
    ''' </summary>
    Private Sub ORBIT_INF_SET(ByRef elem_dat3)
        ' Mid is 1-based, so for a line whose characters 19 to 23 are 08123, ORBIT_INF becomes
        ' 08123.
        ORBIT_INF = Mid(elem_dat3, 19, 5)
        KIDOU_YMD = Now
        ' Both values go to section KIDOUKOUSIN of zenteto.ini in the program folder.
        Call SetINIValue(KIDOU_YMD, "YYMMDD", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\zenteto.ini")
        Call SetINIValue(ORBIT_INF, "ORBIT", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\zenteto.ini")
        Label33.Text = KIDOU_YMD & "  ORB" & ORBIT_INF
        ' Val of the first two characters plus 2000: 08123 gives 8, so ORBIT_YY is 2008.
        ORBIT_YY = 2000 + Val(Mid(ORBIT_INF, 1, 2))  '7/22/8
    End Sub
End Class
