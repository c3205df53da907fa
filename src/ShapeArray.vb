Option Strict Off
Option Explicit On
'図形のコントロール配列（VB6 からの変換で宣言されたもの）
Friend Class LineShapeArray
    Inherits System.Collections.Generic.List(Of Microsoft.VisualBasic.PowerPacks.LineShape)
End Class

''' <summary>
''' This holds RectangleShape controls by index, as LineShapeArray does for lines, and adds nothing
''' to List.
''' </summary>
Friend Class RectangleShapeArray
    Inherits System.Collections.Generic.List(Of Microsoft.VisualBasic.PowerPacks.RectangleShape)
End Class
