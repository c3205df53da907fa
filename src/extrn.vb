Option Strict Off
Option Explicit On

''' <summary>
''' Declares an empty Windows Forms form that is visible only within its assembly.
''' </summary>
Friend Class extrn
	Inherits System.Windows.Forms.Form
End Class
