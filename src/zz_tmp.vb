Partial Friend Class Form18
 Public WithEvents Label23 As System.Windows.Forms.Label
 Public WithEvents Label24 As System.Windows.Forms.Label
End Class
