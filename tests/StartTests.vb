''' <summary>
''' Checks that the first start in an empty folder begins the 30-day trial, writes the licence files
''' and seeds the roster with one learner, and that a second start shows no message.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub FirstStartBeginsTrialAndRosterSecondStartIsQuiet()
        NewFolder()
        Start({}, Sub()
                      Dim f As frmMain = Main()
                      Assert.Equal(0, f.LicenseKey)
                      Assert.Equal("キー．．．", f.登録ToolStripMenuItem.Text)
                      Assert.Equal({"", "山田 太郎 （やまだたろう）"}, f.CB1.Items.Cast(Of String)())
                      ' All 100 grid cells, the text boxes below tab index 100, are disabled
                      ' before any drill is chosen.
                      Assert.Equal(100, f.Controls.OfType(Of TextBox)().Count(Function(t) t.TabIndex < 100 AndAlso Not t.Enabled))
                      f.終了XToolStripMenuItem.PerformClick()
                  End Sub)
        Assert.Equal(1, Boxes.Count)
        Assert.StartsWith("案内: 本日より 30 日間の試用を開始します。", Boxes(0))
        Assert.True(IO.File.Exists("C:\ProgramData\Adobe\MB\st.txt"))
        Assert.True(IO.File.Exists("C:\ProgramData\Adobe\cf.ini"))
        Assert.Equal({"1|山田|太郎|やまだたろう"}, Rows("SELECT * FROM 名簿"))

        Start({}, Sub() Main().終了XToolStripMenuItem.PerformClick())
        Assert.Empty(Boxes)
    End Sub
End Class
