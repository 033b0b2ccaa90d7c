''' <summary>
''' Checks the licence files the program keeps under C:\ProgramData\Adobe. A start that finds them
''' inconsistent stops with a numbered error, and a wrong key typed into frmLicense is refused
''' without lc.txt being written.
''' </summary>
Public Class LicenceTests
    Private Const Broken As String = "システムの整合性が損なわれましたので、起動する事が出来ません。"

    ' Each tampered state ends the program at its start with its own error, before any step.
    <Fact>
    Public Sub TamperedLicenceFilesEndTheProgram()
        NewFolder()
        IO.Directory.CreateDirectory("C:\ProgramData\Adobe")
        ' cf.ini alone, without the MB folder, gives ERROR-1; each later stage adds one file, and
        ' the error number moves on.
        IO.File.WriteAllText("C:\ProgramData\Adobe\cf.ini", "MB = 2026/01/01 0:00:00" & vbCrLf)
        Start({})
        Assert.Equal({"ERROR-1: " & Broken}, Boxes)

        IO.Directory.CreateDirectory("C:\ProgramData\Adobe\MB")
        IO.File.WriteAllText("C:\ProgramData\Adobe\MB\st.txt", "2020/01/01 0:00:00" & vbCrLf)
        Start({})
        Assert.Equal({"ERROR-2: " & Broken}, Boxes)

        IO.File.WriteAllText("C:\ProgramData\Adobe\MB\lc.txt", "wrong" & vbCrLf)
        ' ERROR-3 asks whether to re-enter the key, and Cancel ends the program.
        Start({DialogResult.Cancel})
        Assert.Equal({"ERROR-3: " & Broken & vbCrLf & "ライセンスキーを再入力しますか？"}, Boxes)
    End Sub

    <Fact>
    Public Sub WrongKeyIsRefused()
        NewFolder()
        ' The first answer closes the trial notice; the next two answer the two refusals, OK to
        ' try again and Cancel to give up.
        Start({DialogResult.OK, DialogResult.OK, DialogResult.Cancel},
              Sub() Main().登録ToolStripMenuItem.PerformClick(),
              Sub()
                  Dim k As frmLicense = Dialog(Of frmLicense)()
                  Assert.Matches("^[0-9]+$", k.TextBox1.Text)
                  ' Filling a key box moves the focus to the next box, and filling the last one
                  ' moves it to Button1.
                  k.KEY1.Text = "0000"
                  Assert.Same(k.KEY2, k.ActiveControl)
                  k.KEY2.Text = "0000"
                  k.KEY3.Text = "0000"
                  k.KEY4.Text = "0000"
                  Assert.Same(k.Button1, k.ActiveControl)
                  k.Button1.PerformClick()
                  ' After a refusal answered OK, the focus returns to KEY1 for another try.
                  Assert.Same(k.KEY1, k.ActiveControl)
                  k.Button1.PerformClick()
              End Sub,
              Sub()
                  Assert.Empty(Application.OpenForms.OfType(Of frmLicense)())
                  Assert.Equal("キー．．．", Main().登録ToolStripMenuItem.Text)
                  Main().Close()
              End Sub)
        Dim refused As String = "注意: ライセンスキーの認証に失敗しました。" & vbCrLf & "再入力を行いますか？"
        Assert.Equal({refused, refused}, Boxes.Skip(1))
        Assert.False(IO.File.Exists("C:\ProgramData\Adobe\MB\lc.txt"))
    End Sub
End Class
