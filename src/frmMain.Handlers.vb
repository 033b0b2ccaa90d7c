' Event handlers for a 10×10 arithmetic drill form. Button3 clears the answer grid and starts a
' stopwatch. Button2 stops the stopwatch and locks the grid. Button4 then grades each filled cell
' against a row operand, a column operand and the operator in BB20, and saves the time and score.
' Each result goes to three places kept in step: the list box LB1, the in-memory RsltTable, and an
' Access table in .\10by10.mdb named by the '読' column of the NameTable row picked in CB1.
' Choosing a CB1 entry loads or creates that table, and the 履歴/ランク radio buttons rebuild LB1 from
' RsltTable.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '20100216

#Region "Button"
    ''' <summary>
    ''' Stop handler: freezes the elapsed time on the display and locks the answer grid, then makes
    ''' Button1 and Button4 available for grading and saving.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button2.Click
        'ストップウォッチ制御
        If stopWatch.IsRunning Then
            stopWatch.Stop()
            Dim ts As TimeSpan = stopWatch.Elapsed
            ' Each part is padded to two digits, so 1 minute 5 seconds shows "00:01:05"; Button4
            ' later saves characters 4 to 8 of this text.
            TimeD.Text = String.Format("{0:00}:{1:00}:{2:00}", ts.Hours, ts.Minutes, ts.Seconds)
        End If

        ' Only the form's direct child controls are walked; text boxes with TabIndex below 100 are
        ' the answer cells TB00..TB99.
        For Each cControl As Control In Controls
            If TypeOf cControl Is TextBox And cControl.TabIndex < 100 Then
                cControl.Enabled = False
            End If
        Next
        ファイルFToolStripMenuItem.Enabled = True

        Button1.Enabled = True
        Button2.Enabled = False
        Button4.Enabled = True

        AcceptButton = Button1      '20100409 チェックボタンをデフォルトに指定
    End Sub

    ''' <summary>
    ''' Start handler: ClearTextTB empties the form's text, Button2 becomes the only way forward,
    ''' and timing begins from zero.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button3.Click
        ClearTextTB(Me)

        Button1.Enabled = False
        Button2.Enabled = True
        Button4.Enabled = False
        AcceptButton = Button2      '20100409 スタートボタンをデフォルトに指定

        ' Reset first, so that the cleared grid is timed from zero.
        stopWatch.Reset()
        ' Reset has just stopped the watch, so this branch always runs and Elapsed is zero, giving
        ' "00:00:00".
        If Not stopWatch.IsRunning Then
            'ストップウォッチスタート
            stopWatch.Start()
            Dim ts As TimeSpan = stopWatch.Elapsed
            TimeD.Text = String.Format("{0:00}:{1:00}:{2:00}", ts.Hours, ts.Minutes, ts.Seconds)
        End If
    End Sub


    'データの書き込み
    '20100216 結果の報告・知らせ 結果の保存 を コピってきた
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button4.Click
        ' Grades the sheet and saves the result; the database path is relative to the working
        ' directory, the same file CB1_SelectedIndexChanged opens.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=.\10by10.mdb")
        Dim cm As OleDbCommand = cn.CreateCommand
        Dim rightOperand As Integer = 0
        Dim leftOperand As Integer = 0
        Dim answer As Integer = 0
        Dim score As Integer = 0
        Dim resultOp As String = ""

        ' Error 13 (type mismatch), raised when non-numeric text is converted to Integer, resumes
        ' at the next line so one bad cell does not stop grading; any other error jumps to c.
        On Error GoTo c

        ' All four buttons are disabled here and nothing in this method enables them again, so one
        ' sheet is graded and saved once from this handler.
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False

        For Each cControl As Control In Controls
            If TypeOf cControl Is TextBox And cControl.TabIndex < 100 Then

                If cControl.Text <> "" Then

                    ' Filled cells are enabled again after Button2 disabled them, so their marks
                    ' show normally; empty cells stay disabled and never score.
                    cControl.Enabled = True

                    ' The fourth character of the cell name picks the operand from BB00..BB09; for
                    ' TB37 that is BB07.
                    Select Case Mid(cControl.Name, 4, 1)
                        Case "0"
                            leftOperand = BB00.Text
                        Case "1"
                            leftOperand = BB01.Text
                        Case "2"
                            leftOperand = BB02.Text
                        Case "3"
                            leftOperand = BB03.Text
                        Case "4"
                            leftOperand = BB04.Text
                        Case "5"
                            leftOperand = BB05.Text
                        Case "6"
                            leftOperand = BB06.Text
                        Case "7"
                            leftOperand = BB07.Text
                        Case "8"
                            leftOperand = BB08.Text
                        Case "9"
                            leftOperand = BB09.Text
                    End Select

                    ' The third character picks the operand from BB10..BB19; for TB37 that is
                    ' BB13, so under "＋" the cell must hold BB07 + BB13.
                    Select Case Mid(cControl.Name, 3, 1)
                        Case "0"
                            rightOperand = BB10.Text
                        Case "1"
                            rightOperand = BB11.Text
                        Case "2"
                            rightOperand = BB12.Text
                        Case "3"
                            rightOperand = BB13.Text
                        Case "4"
                            rightOperand = BB14.Text
                        Case "5"
                            rightOperand = BB15.Text
                        Case "6"
                            rightOperand = BB16.Text
                        Case "7"
                            rightOperand = BB17.Text
                        Case "8"
                            rightOperand = BB18.Text
                        Case "9"
                            rightOperand = BB19.Text
                    End Select
                    ' No answer is negative, so a cell whose text is not a number matches nothing.
                    answer = -1
                    answer = cControl.Text

                    ' The operator symbols are full-width characters; any other BB20 text matches
                    ' no case and the score stays 0.
                    Select Case BB20.Text
                        Case "＋"
                            If leftOperand + rightOperand = answer Then
                                ' A correct cell is overwritten with a red "○"; a wrong answer
                                ' keeps the typed number.
                                cControl.Text = "○"
                                cControl.ForeColor = Color.Red
                                ' score counts correct cells; Format "000" writes 7 as "007".
                                score = score + 1
                            End If
                        Case "－"
                            If leftOperand - rightOperand = answer Then
                                cControl.Text = "○"
                                cControl.ForeColor = Color.Red
                                score = score + 1
                            End If
                        Case "×"
                            If leftOperand * rightOperand = answer Then
                                cControl.Text = "○"
                                cControl.ForeColor = Color.Red
                                score = score + 1
                            End If
                    End Select
                End If
            End If
        Next


        '結果をListBoxへ出力 20100217
        If BB20.Text = "×" Then
            ' "×" is listed as "＊", the same substitution dRadio_CheckedChanged makes; the
            ' database and RsltTable still store BB20 unchanged.
            resultOp = "＊"
        Else
            resultOp = BB20.Text
        End If
        ' Date.Now becomes text through the current culture; with a yyyy/MM/dd format,
        ' Mid(...,3,8) drops the century and keeps yy/MM/dd. Mid(TimeD.Text,4,5) keeps minutes and
        ' seconds, so "00:12:34" becomes "12:34". Inserting at 0 puts the newest entry on top.
        LB1.Items.Insert(0, resultOp & " " & Mid(Date.Now, 3, 8) & " " & Mid(TimeD.Text, 4, 5) & " " & Format(score, "000"))

        ' CB1 index 0 means no entry, so entry n maps to NameTable row n-1. The table name is
        ' joined into the SQL text, while the values go in as positional parameters in the column
        ' order ID, 演算, 日付, 時間, 点数.
        cm.CommandText = "INSERT INTO " & NameTable.Rows(CB1.SelectedIndex - 1).Item("読") & " VALUES (?, ?, ?, ?, ?)"
        ' ID is the list count after the insert above, so with four earlier results the new row
        ' gets ID 5; dRadio_CheckedChanged finds the newest row by this ID equalling the row
        ' count.
        cm.Parameters.AddWithValue("?", LB1.Items.Count)
        cm.Parameters.AddWithValue("?", BB20.Text)
        cm.Parameters.AddWithValue("?", Mid(Date.Now, 3, 8))
        cm.Parameters.AddWithValue("?", Mid(TimeD.Text, 4, 5))
        cm.Parameters.AddWithValue("?", Format(score, "000"))
        cn.Open()
        cm.ExecuteNonQuery()
        cn.Close()
        cm.Dispose()
        cn.Dispose()

        'データセットに追加 20100216
        Dim NewRow As DataRow = RsltTable.NewRow
        ' RsltTable receives the same values, so the views can be rebuilt without reading the
        ' database again.
        NewRow.Item("ID") = LB1.Items.Count
        NewRow.Item("演算") = BB20.Text
        NewRow.Item("日付") = Mid(Date.Now, 3, 8)
        NewRow.Item("時間") = Mid(TimeD.Text, 4, 5)
        NewRow.Item("点数") = Format(score, "000")
        RsltTable.Rows.Add(NewRow)

        加算.Checked = False
        減算.Checked = False
        乗算.Checked = False

        ' Unchecking and then rechecking the selected view raises CheckedChanged with Checked
        ' true, so LB1 is rebuilt from RsltTable including the new row.
        If ランク.Checked Then
            ランク.Checked = False
            ランク.Checked = True
        ElseIf 履歴.Checked Then
            履歴.Checked = False
            履歴.Checked = True
        End If

        Exit Sub

' Type mismatches resume after the failing line; anything else releases the connection and shows
' the error text, and the buttons stay disabled.
c:      If Err.Number = 13 Then
            Resume Next
        End If
        cn.Dispose()
        MessageBox.Show(Err.Description, "通知")

    End Sub

#End Region

#Region "TextBox"

    Private Sub TB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TB01.TextChanged, TB02.TextChanged, TB03.TextChanged, TB04.TextChanged, TB05.TextChanged, TB06.TextChanged, TB07.TextChanged, TB08.TextChanged, TB09.TextChanged, _
            TB00.TextChanged, TB10.TextChanged, TB11.TextChanged, TB12.TextChanged, TB13.TextChanged, TB14.TextChanged, TB15.TextChanged, TB16.TextChanged, TB17.TextChanged, TB18.TextChanged, TB19.TextChanged, _
            TB20.TextChanged, TB21.TextChanged, TB22.TextChanged, TB23.TextChanged, TB24.TextChanged, TB25.TextChanged, TB26.TextChanged, TB27.TextChanged, TB28.TextChanged, TB29.TextChanged, _
            TB30.TextChanged, TB31.TextChanged, TB32.TextChanged, TB33.TextChanged, TB34.TextChanged, TB35.TextChanged, TB36.TextChanged, TB37.TextChanged, TB38.TextChanged, TB39.TextChanged, _
            TB40.TextChanged, TB41.TextChanged, TB42.TextChanged, TB43.TextChanged, TB44.TextChanged, TB45.TextChanged, TB46.TextChanged, TB47.TextChanged, TB48.TextChanged, TB49.TextChanged, _
            TB50.TextChanged, TB51.TextChanged, TB52.TextChanged, TB53.TextChanged, TB54.TextChanged, TB55.TextChanged, TB56.TextChanged, TB57.TextChanged, TB58.TextChanged, TB59.TextChanged, _
            TB60.TextChanged, TB61.TextChanged, TB62.TextChanged, TB63.TextChanged, TB64.TextChanged, TB65.TextChanged, TB66.TextChanged, TB67.TextChanged, TB68.TextChanged, TB69.TextChanged, _
            TB70.TextChanged, TB71.TextChanged, TB72.TextChanged, TB73.TextChanged, TB74.TextChanged, TB75.TextChanged, TB76.TextChanged, TB77.TextChanged, TB78.TextChanged, TB79.TextChanged, _
            TB80.TextChanged, TB81.TextChanged, TB82.TextChanged, TB83.TextChanged, TB84.TextChanged, TB85.TextChanged, TB86.TextChanged, TB87.TextChanged, TB88.TextChanged, TB89.TextChanged, _
            TB90.TextChanged, TB91.TextChanged, TB92.TextChanged, TB93.TextChanged, TB94.TextChanged, TB95.TextChanged, TB96.TextChanged, TB97.TextChanged, TB98.TextChanged, TB99.TextChanged
        ' Recounts the filled answer cells on every edit and shows the count on ProgressBar1,
        ' reaching 100 when the whole grid is filled.
        Dim inputCount As Integer = 0

        For Each cControl As Control In Controls
            If TypeOf cControl Is TextBox And cControl.TabIndex < 100 AndAlso cControl.Text <> "" Then
                inputCount = inputCount + 1
            End If
        Next
        ProgressBar1.Value = inputCount
    End Sub

    Private Sub TB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
   Handles TB01.KeyDown, TB02.KeyDown, TB03.KeyDown, TB04.KeyDown, TB05.KeyDown, TB06.KeyDown, TB07.KeyDown, TB08.KeyDown, TB09.KeyDown, _
            TB00.KeyDown, TB10.KeyDown, TB11.KeyDown, TB12.KeyDown, TB13.KeyDown, TB14.KeyDown, TB15.KeyDown, TB16.KeyDown, TB17.KeyDown, TB18.KeyDown, TB19.KeyDown, _
            TB20.KeyDown, TB21.KeyDown, TB22.KeyDown, TB23.KeyDown, TB24.KeyDown, TB25.KeyDown, TB26.KeyDown, TB27.KeyDown, TB28.KeyDown, TB29.KeyDown, _
            TB30.KeyDown, TB31.KeyDown, TB32.KeyDown, TB33.KeyDown, TB34.KeyDown, TB35.KeyDown, TB36.KeyDown, TB37.KeyDown, TB38.KeyDown, TB39.KeyDown, _
            TB40.KeyDown, TB41.KeyDown, TB42.KeyDown, TB43.KeyDown, TB44.KeyDown, TB45.KeyDown, TB46.KeyDown, TB47.KeyDown, TB48.KeyDown, TB49.KeyDown, _
            TB50.KeyDown, TB51.KeyDown, TB52.KeyDown, TB53.KeyDown, TB54.KeyDown, TB55.KeyDown, TB56.KeyDown, TB57.KeyDown, TB58.KeyDown, TB59.KeyDown, _
            TB60.KeyDown, TB61.KeyDown, TB62.KeyDown, TB63.KeyDown, TB64.KeyDown, TB65.KeyDown, TB66.KeyDown, TB67.KeyDown, TB68.KeyDown, TB69.KeyDown, _
            TB70.KeyDown, TB71.KeyDown, TB72.KeyDown, TB73.KeyDown, TB74.KeyDown, TB75.KeyDown, TB76.KeyDown, TB77.KeyDown, TB78.KeyDown, TB79.KeyDown, _
            TB80.KeyDown, TB81.KeyDown, TB82.KeyDown, TB83.KeyDown, TB84.KeyDown, TB85.KeyDown, TB86.KeyDown, TB87.KeyDown, TB88.KeyDown, TB89.KeyDown, _
            TB90.KeyDown, TB91.KeyDown, TB92.KeyDown, TB93.KeyDown, TB94.KeyDown, TB95.KeyDown, TB96.KeyDown, TB97.KeyDown, TB98.KeyDown, TB99.KeyDown
        ' Arrow keys move between cells, and e.Handled keeps the text box from acting on the key
        ' itself; Up and Down are passed to KeysUp and KeysDown.
        Select Case e.KeyCode
            Case Keys.Up
                KeysUp(sender)
                e.Handled = True

            Case Keys.Down
                KeysDown(sender)
                e.Handled = True

            Case Keys.Left
                ' Left from the first cell wraps to TB99; otherwise SelectNextControl moves
                ' backward in tab order over tab stops only, with its own wrapping off.
                If sender.Tabindex = 0 Then
                    TB99.Focus()
                Else
                    SelectNextControl(sender, False, True, True, False)
                End If
                e.Handled = True

            Case Keys.Right
                ' Right from the last cell wraps round to TB00.
                If sender.Tabindex = 99 Then
                    TB00.Focus()
                Else
                    SelectNextControl(sender, True, True, True, False)
                End If
                e.Handled = True

        End Select

    End Sub

#End Region

#Region "ComboBox"

    ''' <summary>
    ''' Picking an entry stops the stopwatch and resets the form. Index 0 disables the operation and
    ''' view radios and empties the results; any other index loads that entry's table, creating it
    ''' first if absent.
    ''' </summary>
    Private Sub CB1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB1.SelectedIndexChanged

        'ストップウォッチ制御 20100217
        If stopWatch.IsRunning Then
            stopWatch.Stop()
            Dim ts As TimeSpan = stopWatch.Elapsed
            TimeD.Text = String.Format("{0:00}:{1:00}:{2:00}", ts.Hours, ts.Minutes, ts.Seconds)
        End If

        '20100216 移し替え
        If CB1.SelectedIndex = 0 Then
            加算.Enabled = False
            減算.Enabled = False
            乗算.Enabled = False
            履歴.Checked = False
            履歴.Enabled = False
            ランク.Checked = False
            ランク.Enabled = False
            ファイルFToolStripMenuItem.Enabled = True

            LB1.Items.Clear()
            RsltTable.Clear()
        Else

            Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=.\10by10.mdb")
            Dim cm As OleDbCommand = cn.CreateCommand
            Dim da As New OleDbDataAdapter(cm)
            Dim tableExists As Boolean = False

            ' Clearing 履歴 here lets the later 履歴.Checked = True raise CheckedChanged and fill LB1
            ' from the freshly loaded rows.
            If 履歴.Enabled Then
                履歴.Checked = False
                ランク.Checked = False
            End If

            ' If the database file is missing, nothing is loaded and LB1 and RsltTable keep their
            ' earlier contents.
            If System.IO.File.Exists(".\10by10.mdb") Then
                cn.Open()
                ' The schema query is limited to user tables by the "Table" restriction; column 2
                ' of each returned row is TABLE_NAME.
                Dim dt As DataTable = cn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, _
                    New Object() {Nothing, Nothing, Nothing, "Table"})
                cn.Close()

                For Each row As DataRow In dt.Rows
                    If row(2) = NameTable.Rows(CB1.SelectedIndex - 1).Item("読") Then tableExists = True
                Next

                LB1.Items.Clear()
                RsltTable.Clear()

                ' RsltTable was just cleared, so Fill leaves it holding only this entry's rows.
                If tableExists Then
                    cm.CommandText = "SELECT * FROM " & NameTable.Rows(CB1.SelectedIndex - 1).Item("読")
                    da.Fill(RsltTable)

                ElseIf tableExists = False Then
                    '演算子、日付、時間、点数を構成要素としてテーブルを作る
                    'AUTOINCREMENT PRIMARY KEY
                    cm.CommandText = "CREATE TABLE " & NameTable.Rows(CB1.SelectedIndex - 1).Item("読") & _
                    "(ID COUNTER CONSTRAINT PrimaryKey PRIMARY KEY, " & _
                    "演算 TEXT(2), 日付 TEXT(8), 時間 TEXT(5), 点数 TEXT(3))"
                    ' The new table has the columns Button4 inserts: a counter ID as primary key,
                    ' then text fields sized for the operator, a yy/MM/dd date, an mm:ss time and
                    ' a three-digit score. The Fill that follows gives RsltTable this schema with
                    ' no rows.
                    cn.Open()
                    cm.ExecuteNonQuery()
                    cn.Close()
                    'データアダプタにn行全てを代入 
                    cm.CommandText = "SELECT * FROM " & NameTable.Rows(CB1.SelectedIndex - 1).Item("読")
                    da.Fill(RsltTable)

                ElseIf RsltTable.Rows.Count = 0 Then
                    'テーブル削除
                    cm.CommandText = "DROP TABLE " & NameTable.Rows(CB1.SelectedIndex - 1).Item("読")
                    cn.Open()
                    cm.ExecuteNonQuery()
                    cn.Close()
                End If

                RsltTable.Dispose()
                da.Dispose()
                cm.Dispose()
                cn.Dispose()
            End If

            加算.Enabled = True
            減算.Enabled = True
            乗算.Enabled = True
            履歴.Enabled = True
            ランク.Enabled = True

            履歴.Checked = True
            TB00.Focus()

            AcceptButton = Button2      '20100409 スタートボタンをデフォルトに指定
        End If

        ' Whichever index was chosen, the form ends idle: the timer reads zero, no operation is
        ' chosen, and all buttons and answer cells are disabled.
        TimeD.Text = "00:00:00"

        加算.Checked = False
        減算.Checked = False
        乗算.Checked = False

        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False

        For Each cControl As Control In Controls
            If TypeOf cControl Is TextBox And cControl.TabIndex < 100 Then
                cControl.Enabled = False
            End If
        Next

    End Sub

#End Region

#Region "RadioButton"

    ''' <summary>
    ''' Shared by both view radios. Only the radio becoming checked rebuilds the list, so the event
    ''' from the one being unchecked does nothing.
    ''' </summary>
    Private Sub dRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 履歴.CheckedChanged, ランク.CheckedChanged

        If sender.Checked Then
            Dim rowIndex As Integer = 0
            Dim latestIndex As Integer = 0
            Dim op As String = ""

            Dim DV As DataView
            If sender.Name = "ランク" Then
                ' The ranking sorts 時間 ascending; times are zero-padded "mm:ss" text, so text
                ' order matches time order, with "01:05" before "10:00".
                DV = New DataView(RsltTable, "", "時間 ASC", DataViewRowState.CurrentRows)
            Else
                DV = New DataView(RsltTable, "", "ID DESC", DataViewRowState.CurrentRows)
            End If


            LB1.Items.Clear()

            If DV.Count > 0 Then
                While rowIndex < DV.Count
                    If DV(rowIndex).Item("演算") = "×" Then
                        op = "＊"
                    Else
                        op = DV(rowIndex).Item("演算")
                    End If
                    LB1.Items.Add(op & " " & DV(rowIndex).Item("日付") & " " & DV(rowIndex).Item("時間") & " " & DV(rowIndex).Item("点数"))

                    ' The row whose ID equals the row count is taken as the newest; with IDs 1 to
                    ' 5, ID 5 is selected. If no row matches, the first line is selected.
                    If DV.Count = DV(rowIndex).Item("ID") Then latestIndex = rowIndex
                    rowIndex = rowIndex + 1
                End While
                LB1.SelectedIndex = latestIndex
            End If

        End If

    End Sub

#End Region

End Class
