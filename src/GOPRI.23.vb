Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The page frame, drawn when WAKUSEN = 1.
    ''' </summary>
    Private Sub PrintArea(ByVal g As System.Drawing.Graphics)
    End Sub

    ''' <summary>
    ''' The date stamp, set by the A group of controls.
    ''' </summary>
    Private Sub DateTime(ByVal g As System.Drawing.Graphics)
    End Sub

    ''' <summary>
    ''' The common parts of the 模式図 on page 1.
    ''' </summary>
    Private Sub VIEW(ByVal g As System.Drawing.Graphics)
    End Sub

    ''' <summary>
    ''' The 模式図 of a confined aquifer.
    ''' </summary>
    Private Sub HIATU(ByVal g As System.Drawing.Graphics)
    End Sub

    ''' <summary>
    ''' The 模式図 of an unconfined aquifer.
    ''' </summary>
    Private Sub FUATU(ByVal g As System.Drawing.Graphics)
    End Sub

    ''' <summary>
    ''' The frame of the drawdown table.
    ''' </summary>
    Private Sub SUIIHYOU(ByVal g As System.Drawing.Graphics)
    End Sub

    ''' <summary>
    ''' The drawdown section laid out by GraphicsCALCSUII.
    ''' </summary>
    Private Sub SUII(ByVal g As System.Drawing.Graphics)
    End Sub

    ''' <summary>
    ''' The figure file GRAPPATH at PLANX, PLANY.
    ''' </summary>
    Private Sub VIEW1(ByVal g As System.Drawing.Graphics)
    End Sub

    ''' <summary>
    ''' The virtual-well circle.
    ''' </summary>
    Private Sub WELLRADIUS(ByVal g As System.Drawing.Graphics)
    End Sub

    ''' <summary>
    ''' The well figure below 必要な水位低下が得られる.
    ''' </summary>
    Private Sub WELLVIEW(ByVal g As System.Drawing.Graphics)
    End Sub

    ''' <summary>
    ''' Re-applies the page and frame settings and refreshes the preview.
    ''' </summary>
    Private Sub PageSet()
    End Sub

End Class
