Partial Public Class Form12
    Inherits System.Windows.Forms.Form

#Region "非定常状態の計算"
    ''' <summary>
    ''' The unsteady twin of FORM12TEIZYOU: the drawdown at each check point.
    ''' </summary>
    Private Sub FORM12HITEIZYOU()
    End Sub
#End Region
End Class
