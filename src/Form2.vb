''' <summary>
''' The small value display: mask shows the opacity percent in Label1 beside the pointer while
''' the pointer runs along the screen's top edge. Form1_Load sets its look.
''' </summary>
Public Class Form2

End Class
