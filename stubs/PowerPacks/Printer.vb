' Stand-in for Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6 (the VB6 Printer; a
' printer is a device): it keeps what is printed, text at its place and lines, page by page, and
' at EndDoc appends the pages to the text file named by the environment variable PRINTER_OUT
' (printer_out.txt in the temporary folder when it is not set).
Imports System.Collections.Generic

Namespace Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

    <HideModuleName()>
    Public Module PrinterModule
        Public ReadOnly Property Printers() As Printer()
            Get
                Return New Printer() {New Printer()}
            End Get
        End Property
    End Module

    Public Class Printer
        Private m_Pages As New List(Of List(Of String))

        Public Sub New()
            m_Pages.Add(New List(Of String))
        End Sub

        Public ReadOnly Property DeviceName() As String
            Get
                ' This is a fixed name, whereas the real Printer gives the name of the printer
                ' device it drives.
                Return "PRINTER_OUT"
            End Get
        End Property

        Public Property PaperSize As Short
        Public Property Orientation As Short
        Public Property FontName As String = ""
        Public Property FontSize As Single = 9
        Public Property FontBold As Boolean
        Public Property DrawStyle As Short
        Public Property DrawWidth As Short = 1
        Public Property ScaleMode As Short = 1
        Public Property CurrentX As Single
        Public Property CurrentY As Single

        Private Sub Keep(ByVal rec As String)
            m_Pages(m_Pages.Count - 1).Add(rec)
        End Sub

        Public Sub Print(ByVal ParamArray Args() As Object)
            Dim s As String = ""
            For Each a As Object In Args
                s &= CStr(a)
            Next
            Keep("TEXT " & CurrentX & "," & CurrentY & " " & FontSize & " " & s)
            CurrentY += FontSize * 20
        End Sub

        Public Sub Line(ByVal X1 As Single, ByVal Y1 As Single, ByVal X2 As Single, ByVal Y2 As Single,
                        Optional ByVal Color As Integer = -1, Optional ByVal Box As Boolean = False, Optional ByVal Fill As Boolean = False)
            ' Color, Box and Fill are ignored, so a Box call is kept as one line, whereas the VB6
            ' Printer draws a rectangle from those corners.
            Keep("LINE " & X1 & "," & Y1 & "-" & X2 & "," & Y2 & " " & DrawWidth)
            CurrentX = X2 : CurrentY = Y2
        End Sub

        Public Sub NewPage()
            m_Pages.Add(New List(Of String))
        End Sub

        Public Sub EndDoc()
            Dim path As String = Environ("PRINTER_OUT")
            If path = "" Then path = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "printer_out.txt")
            m_Pages.RemoveAll(Function(p) p.Count = 0)
            Using w As New System.IO.StreamWriter(path, True)
                For i As Integer = 0 To m_Pages.Count - 1
                    w.WriteLine("PAGE " & (i + 1))
                    For Each rec As String In m_Pages(i)
                        w.WriteLine(rec)
                    Next
                Next
            End Using
            m_Pages.Clear()
            m_Pages.Add(New List(Of String))
        End Sub
    End Class
End Namespace
