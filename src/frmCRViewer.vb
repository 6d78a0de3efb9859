''' <summary>
''' Shows a label report before it is printed.
''' </summary>
Public Class frmCRViewer
End Class
