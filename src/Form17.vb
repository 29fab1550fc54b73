''' <summary>
''' Shows the application's assembly version in Label1702 when the form loads.
''' </summary>
Public Class Form17

    Private Sub Form17_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1702.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

End Class
