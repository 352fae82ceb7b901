''' <summary>
''' Companion window kept 5 px below Form1. Form1's Timer1, Move and ResizeEnd set its Location and
''' Width; toolbar button 7 shows and hides it.
''' </summary>
Public Class Form3

End Class
