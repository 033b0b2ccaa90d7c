''' <summary>
''' Checks how saved results are listed and how roster rows shape the start, using a database the
''' test edits and reads straight through SQLite between starts. Each test first starts and closes
''' the program once, which creates 10by10.mdb with its roster.
''' </summary>
Public Class DatabaseTests
    <Fact>
    Public Sub SavedResultsListNewestFirstAndFastestFirst()
        NewFolder()
        Start({}, Sub() Main().Close())
        ' A learner's results go in a table named by the reading; the test writes three rows
        ' straight in, with × stored for a product.
        Exec("CREATE TABLE やまだたろう(ID COUNTER CONSTRAINT PrimaryKey PRIMARY KEY, 演算 TEXT(2), 日付 TEXT(8), 時間 TEXT(5), 点数 TEXT(3))")
        Exec("INSERT INTO やまだたろう VALUES (?, ?, ?, ?, ?)", 1, "×", "26/12/01", "03:10", "090")
        Exec("INSERT INTO やまだたろう VALUES (?, ?, ?, ?, ?)", 2, "＋", "26/12/02", "02:05", "100")
        Exec("INSERT INTO やまだたろう VALUES (?, ?, ?, ?, ?)", 3, "－", "26/12/03", "04:00", "080")
        Start({}, Sub() Main().CB1.SelectedIndex = 1,
                  Sub()
                      Dim f As frmMain = Main()
                      Assert.True(f.履歴.Checked And f.乗算.Enabled)
                      ' Newest date comes first; each line joins operator, date, time and score
                      ' with spaces, and a stored × shows as ＊.
                      Assert.Equal({"－ 26/12/03 04:00 080", "＋ 26/12/02 02:05 100", "＊ 26/12/01 03:10 090"}, f.LB1.Items.Cast(Of String)())
                      Assert.Equal(0, f.LB1.SelectedIndex)
                      f.ランク.PerformClick()
                      Assert.Equal({"＋ 26/12/02 02:05 100", "＊ 26/12/01 03:10 090", "－ 26/12/03 04:00 080"}, f.LB1.Items.Cast(Of String)())
                      ' Ranked with the best score and shortest time first, the selection stays on
                      ' the newest result, which now sits last.
                      Assert.Equal(2, f.LB1.SelectedIndex)
                      f.Close()
                  End Sub)
    End Sub

    ' frmMain_Load drops roster rows before the one with ID 1. An empty roster starts with no
    ' learner; a roster without ID 1 fails the start, and the database is kept either way.
    <Fact>
    Public Sub StartDropsRowsBeforeIdOneAndFailsWithoutIt()
        NewFolder()
        Start({}, Sub() Main().Close())
        ' Row ID 0 comes before row 1, so the next start must drop it.
        Exec("INSERT INTO 名簿 VALUES (?, ?, ?, ?)", 0, "佐藤", "花子", "さとうはなこ")
        Start({}, Sub()
                      Assert.Equal({"", "山田 太郎 （やまだたろう）"}, Main().CB1.Items.Cast(Of String)())
                      Main().Close()
                  End Sub)
        Assert.Equal({"1|山田|太郎|やまだたろう"}, Rows("SELECT * FROM 名簿"))

        Exec("DELETE FROM 名簿")
        Start({}, Sub()
                      Assert.Equal({""}, Main().CB1.Items.Cast(Of String)())
                      Main().Close()
                  End Sub)
        Assert.Empty(Boxes)
        Exec("INSERT INTO 名簿 VALUES (?, ?, ?, ?)", 2, "佐藤", "花子", "さとうはなこ")
        ' With no steps, Start returns only once the failed start has ended the program by itself.
        Start({})
        Assert.Equal({"警告: ソフトウェアの起動に失敗しました"}, Boxes)
        Assert.True(IO.File.Exists(".\10by10.mdb"))
    End Sub
End Class
