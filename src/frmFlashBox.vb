''' <summary>
''' A message, or an import's progress counter, that closes by itself when Timer1 ticks or when
''' unload_s is called.
''' </summary>
Public Class frmFlashBox
    Public Sub unload_s()
        Timer1.Enabled = False
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        unload_s()
    End Sub
End Class
