' Draws an optional page number and an optional footer line onto a Graphics surface, each placed
' and decorated according to the form's controls. Both routines follow the same path: read a user
' offset into a class-level pair (BXXX/BYYY or CXXX/CYYY), pick an anchor point from a position
' combo box using PAPERSIZEWIDTH and the margin fields XXTOP, XXBOTTOM, YYTOP and YYHEIGHT, draw
' the text, then optionally underline or box it using the measured string size. They depend on
' class fields not set here, such as the fonts, string formats, page counters and margins, so
' those must hold values before either routine is called.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------------------------------------
    'ページナンバー
    '--------------------------------------------------------------------------------------
    Private Sub PageNomber(ByVal PN As Graphics)
        With PN
            ' Holds one x,y pair for each position case: indexes 0-1 for the default, 2-3 top
            ' right, 4-5 top left, 6-7 bottom right and 8-9 bottom left. Each case fills only its
            ' own pair, and because the elements are Integer, fractional results are rounded when
            ' assigned.
            Dim BPN(9) As Integer
            ' The offset goes into class fields rather than locals, so it remains set after the
            ' call; clearing the checkbox resets it to zero instead of keeping an earlier value.
            ' CInt rounds a fraction to the nearest even integer (2.5 becomes 2) and throws on
            ' text that is not numeric.
            If CheckBoxBS.Checked = True Then
                BXXX = CInt(NumericUpDownBX.Text)
                BYYY = CInt(NumericUpDownBY.Text)
            Else
                BXXX = 0
                BYYY = 0
            End If

            ' Starts empty, so a decoration text that matches none of the three cases below is
            ' drawn as an empty string.
            Dim STRINGBX As String = ""

            ' When page numbering is off nothing is drawn, but the offset above has still been
            ' read.
            If CheckBoxB.Checked = True Then     'ページナンバーを行うか
                ' An empty position selection uses the same coordinates as the top-right case.
                Select Case ComboBoxB2.Text
                    Case "" 'ページナンバー位置
                        ' The anchor is the right end of the text: PAPERSIZEWIDTH minus XXBOTTOM,
                        ' shifted by the user offset.
                        BPN(0) = PAPERSIZEWIDTH - XXBOTTOM + BXXX
                        ' Places the number two text-heights above YYTOP, plus 10. With YYTOP 100
                        ' and a measured height of 20, this gives 100 - 40 + 10 = 70.
                        BPN(1) = YYTOP - .MeasureString(BPNON, FONTB).Height * 2 + 10 + BYYY
                        ' Empty and "No.  XX" both produce the "No. " prefix. "XX/TT" joins BPNON
                        ' and BPNOM, and only this default case puts spaces around the slash.
                        Select Case ComboBoxB1.Text 'ページナンバーの装飾
                            Case ""
                                STRINGBX = "No. " & BPNON
                            Case "No.  XX"
                                STRINGBX = "No. " & BPNON
                            Case "XX/TT"
                                STRINGBX = BPNON & " / " & BPNOM
                        End Select
                        ' Every right-anchored case uses stringFormat02. The underline and box
                        ' below run from x minus the measured width to x, so they cover text that
                        ' ends at the anchor.
                        .DrawString(STRINGBX, FONTB, Brushes.Black, BPN(0), BPN(1), stringFormat02)
                        ' The underline lies on the bottom edge of the measured text box, at y
                        ' plus its height.
                        If CheckBoxBU.Checked = True Then
                            .DrawLine(Pens.Black, BPN(0) - .MeasureString(STRINGBX, FONTB).Width, BPN(1) + .MeasureString(STRINGBX, FONTB).Height, BPN(0), BPN(1) + .MeasureString(STRINGBX, FONTB).Height)
                        End If
                        If CheckBoxBB.Checked = True Then
                            .DrawRectangle(Pens.Black, BPN(0) - .MeasureString(STRINGBX, FONTB).Width, BPN(1), .MeasureString(STRINGBX, FONTB).Width, .MeasureString(STRINGBX, FONTB).Height)
                        End If
                    Case "右上" 'ページナンバー位置
                        BPN(2) = PAPERSIZEWIDTH - XXBOTTOM + BXXX
                        BPN(3) = YYTOP - .MeasureString(BPNON, FONTB).Height * 2 + 10 + BYYY
                        Select Case ComboBoxB1.Text 'ページナンバーの装飾
                            Case ""
                                STRINGBX = "No. " & BPNON
                            Case "No.  XX"
                                STRINGBX = "No. " & BPNON
                            Case "XX/TT"
                                STRINGBX = BPNON & "/" & BPNOM
                        End Select
                        .DrawString(STRINGBX, FONTB, Brushes.Black, BPN(2), BPN(3), stringFormat02)
                        If CheckBoxBU.Checked = True Then
                            .DrawLine(Pens.Black, BPN(2) - .MeasureString(STRINGBX, FONTB).Width, BPN(3) + .MeasureString(STRINGBX, FONTB).Height, BPN(2), BPN(3) + .MeasureString(STRINGBX, FONTB).Height)
                        End If
                        If CheckBoxBB.Checked = True Then
                            .DrawRectangle(Pens.Black, BPN(2) - .MeasureString(STRINGBX, FONTB).Width, BPN(3), .MeasureString(STRINGBX, FONTB).Width, .MeasureString(STRINGBX, FONTB).Height)
                        End If
                    ' Left cases anchor at XXTOP and use stringFormat03, so the underline and box
                    ' extend rightward from x by the measured width.
                    Case "左上" 'ページナンバー位置
                        BPN(4) = XXTOP + BXXX
                        BPN(5) = YYTOP - .MeasureString(BPNON, FONTB).Height * 2 + 10 + BYYY
                        Select Case ComboBoxB1.Text 'ページナンバーの装飾
                            Case ""
                                STRINGBX = "No. " & BPNON
                            Case "No.  XX"
                                STRINGBX = "No. " & BPNON
                            Case "XX/TT"
                                STRINGBX = BPNON & "/" & BPNOM
                        End Select
                        .DrawString(STRINGBX, FONTB, Brushes.Black, BPN(4), BPN(5), stringFormat03)
                        If CheckBoxBU.Checked = True Then
                            .DrawLine(Pens.Black, BPN(4), BPN(5) + .MeasureString(STRINGBX, FONTB).Height, BPN(4) + .MeasureString(STRINGBX, FONTB).Width, BPN(5) + .MeasureString(STRINGBX, FONTB).Height)
                        End If
                        If CheckBoxBB.Checked = True Then
                            .DrawRectangle(Pens.Black, BPN(4), BPN(5), .MeasureString(STRINGBX, FONTB).Width, .MeasureString(STRINGBX, FONTB).Height)
                        End If
                    Case "右下" 'ページナンバー位置
                        BPN(6) = PAPERSIZEWIDTH - XXBOTTOM + BXXX
                        ' Bottom cases mirror the top rule below the content area: YYTOP +
                        ' YYHEIGHT, plus two text-heights, minus 10. With 100, 900 and a height of
                        ' 20, that is 1000 + 40 - 10 = 1030.
                        BPN(7) = YYTOP + YYHEIGHT + .MeasureString(BPNON, FONTB).Height * 2 - 10 + BYYY
                        Select Case ComboBoxB1.Text 'ページナンバーの装飾
                            Case ""
                                STRINGBX = "No. " & BPNON
                            Case "No.  XX"
                                STRINGBX = "No. " & BPNON
                            Case "XX/TT"
                                STRINGBX = BPNON & "/" & BPNOM
                        End Select
                        .DrawString(STRINGBX, FONTB, Brushes.Black, BPN(6), BPN(7), stringFormat02)
                        If CheckBoxBU.Checked = True Then
                            .DrawLine(Pens.Black, BPN(6) - .MeasureString(STRINGBX, FONTB).Width, BPN(7) + .MeasureString(STRINGBX, FONTB).Height, BPN(6), BPN(7) + .MeasureString(STRINGBX, FONTB).Height)
                        End If
                        If CheckBoxBB.Checked = True Then
                            .DrawRectangle(Pens.Black, BPN(6) - .MeasureString(STRINGBX, FONTB).Width, BPN(7), .MeasureString(STRINGBX, FONTB).Width, .MeasureString(STRINGBX, FONTB).Height)
                        End If
                    Case "左下" 'ページナンバー位置
                        BPN(8) = XXTOP + BXXX
                        BPN(9) = YYTOP + YYHEIGHT + .MeasureString(BPNON, FONTB).Height * 2 - 10 + BYYY
                        Select Case ComboBoxB1.Text 'ページナンバーの装飾
                            Case ""
                                STRINGBX = "No. " & BPNON
                            Case "No.  XX"
                                STRINGBX = "No. " & BPNON
                            Case "XX/TT"
                                STRINGBX = BPNON & "/" & BPNOM
                        End Select
                        .DrawString(STRINGBX, FONTB, Brushes.Black, BPN(8), BPN(9), stringFormat03)
                        If CheckBoxBU.Checked = True Then
                            .DrawLine(Pens.Black, BPN(8), BPN(9) + .MeasureString(STRINGBX, FONTB).Height, BPN(8) + .MeasureString(STRINGBX, FONTB).Width, BPN(9) + .MeasureString(STRINGBX, FONTB).Height)
                        End If
                        If CheckBoxBB.Checked = True Then
                            .DrawRectangle(Pens.Black, BPN(8), BPN(9), .MeasureString(STRINGBX, FONTB).Width, .MeasureString(STRINGBX, FONTB).Height)
                        End If
                End Select
            End If
        End With
    End Sub

    '--------------------------------------------------------------------------------------
    'ページフッター
    '--------------------------------------------------------------------------------------
    Private Sub PageFootor(ByVal PF As Graphics)
        With PF
            Dim PFO(9) As Integer
            ' Offsets are handled the same way as for the page number, but in the separate CXXX
            ' and CYYY fields, so the two elements move independently.
            If CheckBoxCS.Checked = True Then
                CXXX = CInt(NumericUpDownCX.Text)
                CYYY = CInt(NumericUpDownCY.Text)
            Else
                CXXX = 0
                CYYY = 0
            End If

            ' The footer text comes directly from the text box, so the measured size that drives
            ' the underline and box follows whatever was typed.
            Dim STRINGCX As String = TextBoxC.Text

            If CheckBoxC.Checked = True Then     'フッダーを行うか
                Select Case ComboBoxC.Text
                    ' An empty selection uses the centred layout, the same as the 中央 case.
                    Case "" 'ページフッター位置
                        ' Half the page width is a Double, and storing it in the Integer array
                        ' rounds it, so 827 / 2 = 413.5 becomes 414.
                        PFO(0) = PAPERSIZEWIDTH / 2 + CXXX
                        ' All footer positions share one vertical rule: 10 units below YYTOP +
                        ' YYHEIGHT, plus the user offset.
                        PFO(1) = YYTOP + YYHEIGHT + 10 + CYYY
                        .DrawString(STRINGCX, FONTC, Brushes.Black, PFO(0), PFO(1), stringFormat01)
                        If CheckBoxCU.Checked = True Then
                            ' Centred cases use stringFormat01 and centre the underline and box by
                            ' spanning half the measured width on each side of x.
                            .DrawLine(Pens.Black, PFO(0) - .MeasureString(STRINGCX, FONTC).Width / 2, PFO(1) + .MeasureString(STRINGCX, FONTC).Height, PFO(0) + .MeasureString(STRINGCX, FONTC).Width / 2, PFO(1) + .MeasureString(STRINGCX, FONTC).Height)
                        End If
                        If CheckBoxCB.Checked = True Then
                            .DrawRectangle(Pens.Black, PFO(0) - .MeasureString(STRINGCX, FONTC).Width / 2, PFO(1), .MeasureString(STRINGCX, FONTC).Width, .MeasureString(STRINGCX, FONTC).Height)
                        End If
                    Case "右端" 'ページフッター位置
                        ' The right edge uses the same x as the right-hand page-number positions,
                        ' so with zero offsets the two line up.
                        PFO(2) = PAPERSIZEWIDTH - XXBOTTOM + CXXX
                        PFO(3) = YYTOP + YYHEIGHT + 10 + CYYY
                        .DrawString(STRINGCX, FONTC, Brushes.Black, PFO(2), PFO(3), stringFormat02)
                        If CheckBoxCU.Checked = True Then
                            .DrawLine(Pens.Black, PFO(2) - .MeasureString(STRINGCX, FONTC).Width, PFO(3) + .MeasureString(STRINGCX, FONTC).Height, PFO(2), PFO(3) + .MeasureString(STRINGCX, FONTC).Height)
                        End If
                        If CheckBoxCB.Checked = True Then
                            .DrawRectangle(Pens.Black, PFO(2) - .MeasureString(STRINGCX, FONTC).Width, PFO(3), .MeasureString(STRINGCX, FONTC).Width, .MeasureString(STRINGCX, FONTC).Height)
                        End If
                    Case "中央" 'ページフッター位置
                        PFO(4) = PAPERSIZEWIDTH / 2 + CXXX
                        PFO(5) = YYTOP + YYHEIGHT + 10 + CYYY
                        .DrawString(STRINGCX, FONTC, Brushes.Black, PFO(4), PFO(5), stringFormat01)
                        If CheckBoxCU.Checked = True Then
                            .DrawLine(Pens.Black, PFO(4) - .MeasureString(STRINGCX, FONTC).Width / 2, PFO(5) + .MeasureString(STRINGCX, FONTC).Height, PFO(4) + .MeasureString(STRINGCX, FONTC).Width / 2, PFO(5) + .MeasureString(STRINGCX, FONTC).Height)
                        End If
                        If CheckBoxCB.Checked = True Then
                            .DrawRectangle(Pens.Black, PFO(4) - .MeasureString(STRINGCX, FONTC).Width / 2, PFO(5), .MeasureString(STRINGCX, FONTC).Width, .MeasureString(STRINGCX, FONTC).Height)
                        End If
                    Case "左端" 'ページフッター位置
                        PFO(6) = XXTOP + CXXX
                        PFO(7) = YYTOP + YYHEIGHT + 10 + CYYY
                        ' The left edge uses XXTOP and stringFormat03, and its decorations grow
                        ' rightward from x like the left page-number cases.
                        .DrawString(STRINGCX, FONTC, Brushes.Black, PFO(6), PFO(7), stringFormat03)
                        If CheckBoxCU.Checked = True Then
                            .DrawLine(Pens.Black, PFO(6), PFO(7) + .MeasureString(STRINGCX, FONTC).Height, PFO(6) + .MeasureString(STRINGCX, FONTC).Width, PFO(7) + .MeasureString(STRINGCX, FONTC).Height)
                        End If
                        If CheckBoxCB.Checked = True Then
                            .DrawRectangle(Pens.Black, PFO(6), PFO(7), .MeasureString(STRINGCX, FONTC).Width, .MeasureString(STRINGCX, FONTC).Height)
                        End If
                End Select
            End If
        End With
    End Sub

End Class
