''' <summary>
''' The program's name and version.
''' </summary>
Public Class frmAbout
    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Builds two lines from the assembly's info: its title, then a Hebrew caption followed by
        ' the full version number.
        Label1.Text = My.Application.Info.Title & vbCrLf & "גרסה " & My.Application.Info.Version.ToString()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.Close()
    End Sub
End Class
