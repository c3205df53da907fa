' Stand-in for Microsoft.VisualBasic.Compatibility.VB6 (the VB6 compatibility library, which has
' no runtime copy under Mono): Support.Format with VB6 semantics and the conversions, list and
' array helpers the program calls.
Imports System.Globalization
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    <HideModuleName()>
    Public Module Support

        ' VB6 Format: a date format for a date (or a date string), a number format for a number or
        ' a numeric string, and the value as text otherwise.
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "",
                               Optional ByVal DayOfWeek As FirstDayOfWeek = FirstDayOfWeek.Sunday,
                               Optional ByVal WeekOfYear As FirstWeekOfYear = FirstWeekOfYear.Jan1) As String
            ' DayOfWeek and WeekOfYear are never read in this stub, while the library's Format
            ' uses them for week-based date tokens.
            If Expression Is Nothing OrElse TypeOf Expression Is DBNull Then Return ""
            If Style = "" Then Return CStr(Expression)
            If TypeOf Expression Is Date Then Return FormatDate(CDate(Expression), Style)
            If TypeOf Expression Is String Then
                Dim s As String = CStr(Expression)
                If Not IsNumeric(s) Then
                    If IsDate(s) AndAlso IsDateStyle(Style) Then Return FormatDate(CDate(s), Style)
                    Return s
                End If
            End If
            If IsDateStyle(Style) Then Return FormatDate(Date.FromOADate(CDbl(Expression)), Style)
            Return CDbl(Expression).ToString(Style, CultureInfo.InvariantCulture)
        End Function

        Private Function IsDateStyle(ByVal Style As String) As Boolean
            Dim u As String = Style.ToLowerInvariant()
            Return u.Contains("yy") OrElse u.Contains("dd") OrElse u.Contains("hh") OrElse u.Contains("nn") OrElse u.Contains("ss")
        End Function

        ' VB6 date tokens are case-blind: yyyy/yy year, mm month, dd day, hh hour, nn minute, ss second.
        Private Function FormatDate(ByVal d As Date, ByVal Style As String) As String
            Dim sb As New System.Text.StringBuilder
            Dim i As Integer = 0
            Do While i < Style.Length
                Dim c As Char = Char.ToLowerInvariant(Style(i))
                Dim n As Integer = 1
                Do While i + n < Style.Length AndAlso Char.ToLowerInvariant(Style(i + n)) = c
                    n += 1
                Loop
                Select Case c
                    Case "y"c
                        sb.Append(If(n >= 3, d.Year.ToString("0000"), (d.Year Mod 100).ToString("00")))
                    ' In this stub m is always the month and mmm or longer gives the two-digit
                    ' number, and ddd or longer gives the two-digit day; VB6 Format reads m right
                    ' after h as minutes and gives names for mmm, mmmm, ddd and dddd.
                    Case "m"c
                        sb.Append(If(n >= 2, d.Month.ToString("00"), d.Month.ToString()))
                    Case "d"c
                        sb.Append(If(n >= 2, d.Day.ToString("00"), d.Day.ToString()))
                    Case "h"c
                        sb.Append(If(n >= 2, d.Hour.ToString("00"), d.Hour.ToString()))
                    Case "n"c
                        sb.Append(If(n >= 2, d.Minute.ToString("00"), d.Minute.ToString()))
                    Case "s"c
                        sb.Append(If(n >= 2, d.Second.ToString("00"), d.Second.ToString()))
                    Case Else
                        sb.Append(Style, i, n)
                End Select
                i += n
            Loop
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' These four conversions use a fixed 15 twips per pixel in this stub, which fits only a
        ''' 96-dpi screen, while the library uses the screen's actual resolution.
        ''' </summary>
        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X / 15
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y / 15
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * 15
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * 15
        End Function

        ' Pixels of a control whose scale is ScaleLeft/ScaleTop and ScaleWidth/ScaleHeight over
        ' OriginalWidth/OriginalHeight pixels, in user units.
        Public Function FromPixelsUserX(ByVal X As Double, ByVal ScaleLeft As Double, ByVal ScaleWidth As Double, ByVal OriginalWidthInPixels As Integer) As Double
            Return ScaleLeft + X * ScaleWidth / OriginalWidthInPixels
        End Function

        Public Function FromPixelsUserY(ByVal Y As Double, ByVal ScaleTop As Double, ByVal ScaleHeight As Double, ByVal OriginalHeightInPixels As Integer) As Double
            Return ScaleTop + Y * ScaleHeight / OriginalHeightInPixels
        End Function

        Public Function FromPixelsUserWidth(ByVal Width As Double, ByVal ScaleWidth As Double, ByVal OriginalWidthInPixels As Integer) As Double
            Return Width * ScaleWidth / OriginalWidthInPixels
        End Function

        Public Function CopyArray(ByVal Source As Array) As Array
            If Source Is Nothing Then Return Nothing
            Return CType(Source.Clone(), Array)
        End Function

        ' As VB6's List(n): "" for an index past the items.
        Public Function GetItemString(ByVal LB As ListBox, ByVal Index As Integer) As String
            If Index < 0 OrElse Index >= LB.Items.Count Then Return ""
            Return LB.GetItemText(LB.Items(Index))
        End Function

        Public Function GetItemString(ByVal CB As ComboBox, ByVal Index As Integer) As String
            If Index < 0 OrElse Index >= CB.Items.Count Then Return ""
            Return CB.GetItemText(CB.Items(Index))
        End Function
    End Module

    ' A String *n: always n characters, padded with blanks, cut past n.
    Public Class FixedLengthString
        Private m_Length As Integer
        Private m_Value As String

        Public Sub New(ByVal MaxChars As Integer)
            m_Length = MaxChars
            m_Value = New String(" "c, MaxChars)
        End Sub

        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal v As String)
                If v Is Nothing Then v = ""
                If v.Length >= m_Length Then m_Value = v.Substring(0, m_Length) Else m_Value = v.PadRight(m_Length)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return m_Value
        End Function
    End Class

    ' VB6 FileListBox: the files of Path that match Pattern.
    Public Class FileListBox
        Inherits ListBox

        Private m_Path As String = ""
        Private m_Pattern As String = "*.*"

        Public Property Path() As String
            Get
                Return m_Path
            End Get
            Set(ByVal v As String)
                m_Path = v
                Refill()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return m_Pattern
            End Get
            Set(ByVal v As String)
                m_Pattern = v
                Refill()
            End Set
        End Property

        Public Property FileName() As String
            Get
                If SelectedIndex < 0 Then Return ""
                Return CStr(Items(SelectedIndex))
            End Get
            Set(ByVal v As String)
                SelectedIndex = Items.IndexOf(v)
            End Set
        End Property

        Private Sub Refill()
            Items.Clear()
            If m_Path = "" OrElse Not System.IO.Directory.Exists(m_Path) Then Exit Sub
            Dim names As New System.Collections.Generic.List(Of String)
            For Each p As String In m_Pattern.Split(";"c)
                For Each f As String In System.IO.Directory.GetFiles(m_Path)
                    Dim n As String = System.IO.Path.GetFileName(f)
                    If LCase(n) Like LCase(p.Trim()).Replace("*.*", "*") AndAlso Not names.Contains(n) Then names.Add(n)
                Next
            Next
            names.Sort(StringComparer.OrdinalIgnoreCase)
            Items.AddRange(names.ToArray())
        End Sub
    End Class
End Namespace
