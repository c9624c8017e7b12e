''' <summary>
''' A ListView with double buffering switched on to reduce flicker.
''' </summary>
Public Class ffListView : Inherits System.Windows.Forms.ListView
    Public Sub New()
        Me.DoubleBuffered = True
    End Sub
End Class
