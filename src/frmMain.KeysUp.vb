' Moves keyboard focus one cell up on a ten-by-ten grid of text boxes named TB followed by a row
' digit and a column digit, starting from the control passed in. The single method compares that
' control's name against the hundred cell names in turn and calls Focus on the chosen target. A
' name matching no cell changes nothing. Rows 1 to 9 step to the row above in the same column. Row
' 0 wraps to row 9 of the column to its left, so repeated calls walk every cell backwards in
' column order and wrap from TB00 to TB99.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The sender is typed as Object, so its Name member is resolved by late binding at run time;
    ''' an object without a Name member fails there rather than at compile time.
    ''' </summary>
    Private Sub KeysUp(ByVal sender As Object)
        ' Each comparison below is against an exact two-digit name, so a name such as TB5, or
        ' anything outside TB00 to TB99, falls through every branch and leaves focus where it is.
        Dim MeName = sender.Name

        ' Row 0 has no row above, so each top cell jumps to row 9 one column to the left; counting
        ' cells column by column (index = column × 10 + row), every branch moves one index back,
        ' for example TB03 (index 30) to TB92 (index 29).
        If MeName = "TB00" Then
            ' TB00 is index 0, the first cell, so it wraps to TB99, index 99, the last cell.
            TB99.Focus()
        ElseIf MeName = "TB01" Then
            ' TB01 (index 10) goes to TB90 (index 9), the bottom of column 0.
            TB90.Focus()
        ElseIf MeName = "TB02" Then
            TB91.Focus()
        ElseIf MeName = "TB03" Then
            TB92.Focus()
        ElseIf MeName = "TB04" Then
            TB93.Focus()
        ElseIf MeName = "TB05" Then
            TB94.Focus()
        ElseIf MeName = "TB06" Then
            TB95.Focus()
        ElseIf MeName = "TB07" Then
            TB96.Focus()
        ElseIf MeName = "TB08" Then
            TB97.Focus()
        ElseIf MeName = "TB09" Then
            ' TB09 (index 90) reaches TB98 (index 89); TB99, the bottom of column 9, is reached
            ' only from TB00.
            TB98.Focus()
        ElseIf MeName = "TB10" Then
            ' Rows 1 to 9: same column, row digit minus one.
            TB00.Focus()
        ElseIf MeName = "TB11" Then
            ' TB11 is row 1, column 1; the row above is row 0, which gives TB01.
            TB01.Focus()
        ElseIf MeName = "TB12" Then
            TB02.Focus()
        ElseIf MeName = "TB13" Then
            TB03.Focus()
        ElseIf MeName = "TB14" Then
            TB04.Focus()
        ElseIf MeName = "TB15" Then
            TB05.Focus()
        ElseIf MeName = "TB16" Then
            TB06.Focus()
        ElseIf MeName = "TB17" Then
            TB07.Focus()
        ElseIf MeName = "TB18" Then
            TB08.Focus()
        ElseIf MeName = "TB19" Then
            TB09.Focus()
        ElseIf MeName = "TB20" Then
            TB10.Focus()
        ElseIf MeName = "TB21" Then
            TB11.Focus()
        ElseIf MeName = "TB22" Then
            TB12.Focus()
        ElseIf MeName = "TB23" Then
            TB13.Focus()
        ElseIf MeName = "TB24" Then
            TB14.Focus()
        ElseIf MeName = "TB25" Then
            TB15.Focus()
        ElseIf MeName = "TB26" Then
            TB16.Focus()
        ElseIf MeName = "TB27" Then
            TB17.Focus()
        ElseIf MeName = "TB28" Then
            TB18.Focus()
        ElseIf MeName = "TB29" Then
            TB19.Focus()
        ElseIf MeName = "TB30" Then
            TB20.Focus()
        ElseIf MeName = "TB31" Then
            TB21.Focus()
        ElseIf MeName = "TB32" Then
            TB22.Focus()
        ElseIf MeName = "TB33" Then
            TB23.Focus()
        ElseIf MeName = "TB34" Then
            TB24.Focus()
        ElseIf MeName = "TB35" Then
            TB25.Focus()
        ElseIf MeName = "TB36" Then
            TB26.Focus()
        ElseIf MeName = "TB37" Then
            TB27.Focus()
        ElseIf MeName = "TB38" Then
            TB28.Focus()
        ElseIf MeName = "TB39" Then
            TB29.Focus()
        ElseIf MeName = "TB40" Then
            TB30.Focus()
        ElseIf MeName = "TB41" Then
            TB31.Focus()
        ElseIf MeName = "TB42" Then
            TB32.Focus()
        ElseIf MeName = "TB43" Then
            TB33.Focus()
        ElseIf MeName = "TB44" Then
            TB34.Focus()
        ElseIf MeName = "TB45" Then
            TB35.Focus()
        ElseIf MeName = "TB46" Then
            TB36.Focus()
        ElseIf MeName = "TB47" Then
            TB37.Focus()
        ElseIf MeName = "TB48" Then
            TB38.Focus()
        ElseIf MeName = "TB49" Then
            TB39.Focus()
        ElseIf MeName = "TB50" Then
            TB40.Focus()
        ElseIf MeName = "TB51" Then
            TB41.Focus()
        ElseIf MeName = "TB52" Then
            TB42.Focus()
        ElseIf MeName = "TB53" Then
            TB43.Focus()
        ElseIf MeName = "TB54" Then
            TB44.Focus()
        ElseIf MeName = "TB55" Then
            TB45.Focus()
        ElseIf MeName = "TB56" Then
            TB46.Focus()
        ElseIf MeName = "TB57" Then
            TB47.Focus()
        ElseIf MeName = "TB58" Then
            TB48.Focus()
        ElseIf MeName = "TB59" Then
            TB49.Focus()
        ElseIf MeName = "TB60" Then
            TB50.Focus()
        ElseIf MeName = "TB61" Then
            TB51.Focus()
        ElseIf MeName = "TB62" Then
            TB52.Focus()
        ElseIf MeName = "TB63" Then
            TB53.Focus()
        ElseIf MeName = "TB64" Then
            TB54.Focus()
        ElseIf MeName = "TB65" Then
            TB55.Focus()
        ElseIf MeName = "TB66" Then
            TB56.Focus()
        ElseIf MeName = "TB67" Then
            TB57.Focus()
        ElseIf MeName = "TB68" Then
            TB58.Focus()
        ElseIf MeName = "TB69" Then
            TB59.Focus()
        ElseIf MeName = "TB70" Then
            TB60.Focus()
        ElseIf MeName = "TB71" Then
            TB61.Focus()
        ElseIf MeName = "TB72" Then
            TB62.Focus()
        ElseIf MeName = "TB73" Then
            TB63.Focus()
        ElseIf MeName = "TB74" Then
            TB64.Focus()
        ElseIf MeName = "TB75" Then
            TB65.Focus()
        ElseIf MeName = "TB76" Then
            TB66.Focus()
        ElseIf MeName = "TB77" Then
            TB67.Focus()
        ElseIf MeName = "TB78" Then
            TB68.Focus()
        ElseIf MeName = "TB79" Then
            TB69.Focus()
        ElseIf MeName = "TB80" Then
            TB70.Focus()
        ElseIf MeName = "TB81" Then
            TB71.Focus()
        ElseIf MeName = "TB82" Then
            TB72.Focus()
        ElseIf MeName = "TB83" Then
            TB73.Focus()
        ElseIf MeName = "TB84" Then
            TB74.Focus()
        ElseIf MeName = "TB85" Then
            TB75.Focus()
        ElseIf MeName = "TB86" Then
            TB76.Focus()
        ElseIf MeName = "TB87" Then
            TB77.Focus()
        ElseIf MeName = "TB88" Then
            TB78.Focus()
        ElseIf MeName = "TB89" Then
            ' TB89 is row 8, column 9, so it moves to TB79 in the same column.
            TB79.Focus()
        ElseIf MeName = "TB90" Then
            ' Row 9 follows the same minus-one rule and does not wrap, so TB90 reaches TB80.
            TB80.Focus()
        ElseIf MeName = "TB91" Then
            TB81.Focus()
        ElseIf MeName = "TB92" Then
            TB82.Focus()
        ElseIf MeName = "TB93" Then
            TB83.Focus()
        ElseIf MeName = "TB94" Then
            TB84.Focus()
        ElseIf MeName = "TB95" Then
            TB85.Focus()
        ElseIf MeName = "TB96" Then
            TB86.Focus()
        ElseIf MeName = "TB97" Then
            TB87.Focus()
        ElseIf MeName = "TB98" Then
            TB88.Focus()
        ElseIf MeName = "TB99" Then
            ' TB99 goes to TB89; the only branches that lead into row 9 are the row 0 branches at
            ' the top.
            TB89.Focus()
        End If
    End Sub

End Class
