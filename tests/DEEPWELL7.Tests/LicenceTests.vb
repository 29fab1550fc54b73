''' <summary>The program's start: without a licence it shows its licence error and closes.</summary>
Public Class LicenceTests
    <Fact>
    Public Sub StartWithoutLicenceShowsErrorAndCloses()
        Messages.Clear()
        Answer("OK")
        Dim main As New Form1
        Application.Run(main)
        Assert.Contains(Messages, Function(m) m.Contains("Error 001.01"))
        Assert.True(main.IsDisposed)
    End Sub
End Class
