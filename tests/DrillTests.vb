Imports System.Drawing
Imports System.Reflection

Public Class DrillTests
    ''' <summary>
    ''' Grid cells are named TB followed by row then column, so Cell(f, 3, 7) is TB37.
    ''' </summary>
    Private Shared Function Cell(ByVal f As frmMain, ByVal r As Integer, ByVal c As Integer) As TextBox
        Return f.Controls("TB" & r & c)
    End Function

    Private Shared Function Heads(ByVal f As frmMain, ByVal first As String) As Integer()
        ' Reads the ten headers named first & 0 to 9 as numbers: BB0 gives the column headers, BB1
        ' the row headers; a header that is not a number makes CInt throw.
        Return Enumerable.Range(0, 10).Select(Function(i) CInt(f.Controls(first & i).Text)).ToArray()
    End Function

    ' The right answer of cell (r, c) for the drill's headers and operator.
    Private Shared Function Answer(ByVal f As frmMain, ByVal r As Integer, ByVal c As Integer) As Integer
        Dim a As Integer = Heads(f, "BB0")(c), b As Integer = Heads(f, "BB1")(r)
        ' Any operator other than ＋ or － multiplies; under － a column header of 12 and a row
        ' header of 4 give 8.
        Return If(f.BB20.Text = "＋", a + b, If(f.BB20.Text = "－", a - b, a * b))
    End Function

    Private Shared Sub AnswerAll(ByVal f As frmMain)
        For r As Integer = 0 To 9
            For c As Integer = 0 To 9
                ' Assigning the Integer to Text stores its decimal string, so all 100 cells end up
                ' holding right answers.
                Cell(f, r, c).Text = Answer(f, r, c)
            Next
        Next
    End Sub

    ' Raises KeyDown on the cell as a key press does, and names the cell that has the focus after it.
    Private Shared Function Press(ByVal f As frmMain, ByVal from As String, ByVal key As Keys) As String
        f.Controls(from).Focus()
        ' OnKeyDown is protected, so reflection calls it on the focused cell, which runs that
        ' cell's KeyDown handlers without a real key press.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.Controls(from), {New KeyEventArgs(key)})
        Return f.ActiveControl.Name
    End Function

    <Fact>
    Public Sub MultiplicationDrillIsGradedAndSaved()
        ' Declared outside the steps, so the later step and the check made after the program ends
        ' both see what the earlier step set.
        Dim zeroRow As Integer, saved As String = ""
        NewFolder()
        Start({}, Sub() Main().CB1.SelectedIndex = 1,
                  Sub()
                      Dim f As frmMain = Main()
                      f.乗算.PerformClick()
                      Assert.Equal("×", f.BB20.Text)
                      ' The drill clock starts at zero, and the progress bar reaches 100 once
                      ' every cell holds an answer.
                      Assert.Equal("00:00:00", f.TimeD.Text)
                      AnswerAll(f)
                      Assert.Equal(100, f.ProgressBar1.Value)
                      ' The row headers of a product drill always hold 0; a letter there, after a
                      ' right cell, must still count as wrong.
                      zeroRow = Array.IndexOf(Heads(f, "BB1"), 0)
                      Cell(f, zeroRow, 5).Text = "a"
                      ' The mirrored row 9 - zeroRow can never equal zeroRow, so this second wrong
                      ' answer, one more than right, lands in a different cell.
                      Cell(f, 9 - zeroRow, 3).Text = Answer(f, 9 - zeroRow, 3) + 1
                      ' Button2 stops the drill and Button4 saves it; by the next step the grid is
                      ' graded and the result listed.
                      f.Button2.PerformClick()
                      f.Button4.PerformClick()
                  End Sub,
                  Sub()
                      Dim f As frmMain = Main()
                      For r As Integer = 0 To 9
                          For c As Integer = 0 To 9
                              Dim wrong As Boolean = (r = zeroRow And c = 5) Or (r = 9 - zeroRow And c = 3)
                              ' Each right cell becomes a red ○ and the two wrong cells show
                              ' something else, which leaves 98 right out of 100.
                              Assert.Equal(wrong, Cell(f, r, c).Text <> "○")
                              If Not wrong Then Assert.Equal(Color.Red, Cell(f, r, c).ForeColor)
                          Next
                      Next
                      ' TimeD reads like 00:03:10, and Mid from position 4 for 5 characters gives
                      ' 03:10, the minutes and seconds that a saved result keeps.
                      saved = Date.Now.ToString("yy/MM/dd") & " " & Mid(f.TimeD.Text, 4, 5)
                      Assert.Equal("＊ " & saved & " 098", f.LB1.Items(0))
                      f.Close()
                  End Sub)
        ' The stored row keeps ×, puts date and time in their own columns and pads the score to
        ' three digits.
        Assert.Equal({"1|×|" & saved.Replace(" ", "|") & "|098"}, Rows("SELECT * FROM やまだたろう"))
    End Sub

    <Fact>
    Public Sub ArrowKeysWalkTheGrid()
        NewFolder()
        Start({}, Sub() Main().CB1.SelectedIndex = 1,
                  Sub() Main().加算.PerformClick(),
                  Sub()
                      Dim f As frmMain = Main()
                      Assert.Equal("TB27", Press(f, "TB37", Keys.Up))
                      ' Up from the top row goes to the bottom of the column before, and from TB00
                      ' round to TB99; Down mirrors this into the next column.
                      Assert.Equal("TB92", Press(f, "TB03", Keys.Up))
                      Assert.Equal("TB99", Press(f, "TB00", Keys.Up))
                      Assert.Equal("TB47", Press(f, "TB37", Keys.Down))
                      Assert.Equal("TB01", Press(f, "TB90", Keys.Down))
                      Assert.Equal("TB00", Press(f, "TB99", Keys.Down))
                      ' Left from a row's first cell goes to the last cell of the row above, and
                      ' Right from a row's end goes to the start of the next row, both wrapping at
                      ' the corners.
                      Assert.Equal("TB09", Press(f, "TB10", Keys.Left))
                      Assert.Equal("TB99", Press(f, "TB00", Keys.Left))
                      Assert.Equal("TB10", Press(f, "TB09", Keys.Right))
                      Assert.Equal("TB00", Press(f, "TB99", Keys.Right))
                      f.Close()
                  End Sub)
    End Sub

    <Fact>
    Public Sub StopResumeAndRedo()
        NewFolder()
        Start({}, Sub() Main().CB1.SelectedIndex = 1,
                  Sub() Main().減算.PerformClick(),
                  Sub()
                      Dim f As frmMain = Main()
                      f.TB00.Text = "5"
                      ' A second passes, so the clock has left zero before the redo is checked to
                      ' reset it.
                      Threading.Thread.Sleep(1000)
                      f.Button2.PerformClick()
                      ' Stopping locks the cells and enables resume (Button1), save (Button4) and
                      ' the file menu; resuming reverses this and keeps what was typed.
                      Assert.False(f.TB00.Enabled)
                      Assert.True(f.Button1.Enabled And f.Button4.Enabled And f.ファイルFToolStripMenuItem.Enabled)
                      f.Button1.PerformClick()
                      Assert.True(f.TB00.Enabled And f.Button2.Enabled)
                      Assert.False(f.Button4.Enabled)
                      Assert.Equal("5", f.TB00.Text)
                      f.Button3.PerformClick()
                      Assert.Equal("", f.TB00.Text)
                      Assert.Equal(0, f.ProgressBar1.Value)
                      ' やり直し times the cleared grid from zero.
                      Assert.Equal("00:00:00", f.TimeD.Text)
                      f.Close()
                  End Sub)
    End Sub

    ' Sums use column headers 1 to 10 and row headers 0 to 9; differences use distinct minuends
    ' from 9 to 19 and subtrahends that keep every answer at 0 or more. Right answers all score.
    <Fact>
    Public Sub AdditionAndSubtractionHeadersFollowTheRulesAndScore()
        NewFolder()
        Start({}, Sub() Main().CB1.SelectedIndex = 1,
                  Sub()
                      Dim f As frmMain = Main()
                      f.加算.PerformClick()
                      Assert.Equal("＋", f.BB20.Text)
                      ' Headers are sorted before comparing, so only which numbers appear is
                      ' checked, not their order.
                      Assert.Equal(Enumerable.Range(1, 10), Heads(f, "BB0").OrderBy(Function(n) n))
                      Assert.Equal(Enumerable.Range(0, 10), Heads(f, "BB1").OrderBy(Function(n) n))
                      AnswerAll(f)
                      f.Button2.PerformClick()
                      f.Button4.PerformClick()
                      Assert.EndsWith(" 100", f.LB1.Items(0))
                      Assert.StartsWith("＋ ", f.LB1.Items(0))
                      ' Pressing 減算 thirty times checks the rules over repeated drills rather than
                      ' a single one.
                      For i As Integer = 1 To 30
                          f.減算.PerformClick()
                          Assert.Equal("－", f.BB20.Text)
                          Dim cols As Integer() = Heads(f, "BB0"), rows As Integer() = Heads(f, "BB1")
                          Assert.Equal(10, cols.Distinct().Count())
                          Assert.True(cols.All(Function(n) 9 <= n And n <= 19))
                          ' Row headers run 0 to 9 when a minuend is 9 and 1 to 10 otherwise, so
                          ' the largest subtrahend never exceeds the smallest minuend; with 9
                          ' present, 9 - 9 = 0.
                          Assert.Equal(Enumerable.Range(If(cols.Contains(9), 0, 1), 10), rows.OrderBy(Function(n) n))
                      Next
                      AnswerAll(f)
                      f.Button2.PerformClick()
                      f.Button4.PerformClick()
                      Assert.StartsWith("－ ", f.LB1.Items(0))
                      Assert.EndsWith(" 100", f.LB1.Items(0))
                      f.Close()
                  End Sub)
    End Sub
End Class
