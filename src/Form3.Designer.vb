Partial Class Form3
#Region "Windows Form Designer generated code "
    Inherits System.Windows.Forms.Form
    Public WithEvents List1 As System.Windows.Forms.ListBox
#End Region
End Class
