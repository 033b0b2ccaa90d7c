''' <summary>
''' Drives the roster editor frmSub from the main menu. Add types the surname, given name and
''' reading and presses Button1, a deletion is confirmed in Comment_1, and Button3 closes the editor
''' so the main list reloads from 名簿.
''' </summary>
Public Class RosterTests
    Private Shared Sub Add(ByVal s As frmSub, ByVal sei As String, ByVal mei As String, ByVal yomi As String)
        s.TextBox1.Text = sei
        s.TextBox2.Text = mei
        s.TextBox3.Text = yomi
        s.Button1.PerformClick()
    End Sub

    ' What lies behind the licence: the test gives the menu the caption of a licensed start.
    <Fact>
    Public Sub RosterEditorAddsRefusesAndDeletesThenListReloads()
        NewFolder()
        Start({}, Sub()
                      Main().登録ToolStripMenuItem.Text = "名簿．．．"
                      Main().登録ToolStripMenuItem.PerformClick()
                  End Sub,
                  Sub() Add(Dialog(Of frmSub)(), "佐藤", "花子", "さとうはなこ"),
                  Sub() Add(Dialog(Of frmSub)(), "鈴木", "一郎", "すずきいちろう"),
                  Sub() Add(Dialog(Of frmSub)(), "田中", "次郎", " "),
                  Sub()
                      ' Index 1 is 佐藤, after 山田, so this editor's list has no blank first entry.
                      Dialog(Of frmSub)().LB1.SelectedIndex = 1
                      Dialog(Of frmSub)().Button2.PerformClick()
                  End Sub,
                  Sub()
                      Assert.Equal("佐藤 花子 （さとうはなこ） を削除しますか？", Dialog(Of Comment_1)().Comment.Text)
                      ' Cancelling the confirmation keeps the row; the second Delete, still on 佐藤,
                      ' is confirmed with OK.
                      Dialog(Of Comment_1)().Cancel_Button.PerformClick()
                  End Sub,
                  Sub() Dialog(Of frmSub)().Button2.PerformClick(),
                  Sub() Dialog(Of Comment_1)().OK_Button.PerformClick(),
                  Sub() Dialog(Of frmSub)().Button3.PerformClick(),
                  Sub()
                      Assert.Equal({"", "山田 太郎 （やまだたろう）", "鈴木 一郎 （すずきいちろう）"}, Main().CB1.Items.Cast(Of String)())
                      Main().Close()
                  End Sub)
        Assert.Equal({"注意: 姓と読を入力して下さい。"}, Boxes.Skip(1))
        ' After 佐藤 goes, 鈴木 holds ID 2.
        Assert.Equal({"1|山田|太郎|やまだたろう", "2|鈴木|一郎|すずきいちろう"}, Rows("SELECT * FROM 名簿"))
    End Sub
End Class
