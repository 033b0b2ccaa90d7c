' Handles start-up and the ten-by-ten drill form. frmMain_Load first reads the OS caption through
' WMI to choose the licence folder, then runs License_Check, which sets LicenseKey (1 for
' licensed, 0 for trial, -1 for refused) from hidden files in that folder. Load then fills CB1
' from the 名簿 table in 10by10.mdb and leaves the drill controls disabled. Clicking a radio button
' picks ten distinct column values and ten distinct row values, writes them into the header text
' boxes by TabIndex range, and starts the stopwatch that Timer1 shows in TimeD. SysInfoGet must
' run before License_Check, because License_Check reads the License path that SysInfoGet sets.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "--------- MAC and License Check ---------"
    '############ MACと紐付いたライセンスチェック
    Private Sub SysInfoGet(ByVal container As Control)

        ' Any exception in the WMI query, including ToString on a property that returns Nothing,
        ' jumps to L1. L1 blanks every field except the caption and then resumes at L0, so a
        ' License path is still chosen.
        On Error GoTo L1
        Dim Mnarr As System.Management.ManagementClass = New System.Management.ManagementClass("Win32_OperatingSystem")
        Dim MnarrArray As System.Management.ManagementObjectCollection
        MnarrArray = Mnarr.GetInstances()
        '宣言
        Dim Mn As System.Management.ManagementObject
        '情報がある場合 --
        sysInfo.caption = ""
        sysInfo.version = ""
        sysInfo.csdVers = ""
        sysInfo.tvmSize = ""
        sysInfo.fpmSize = ""
        ' Each instance overwrites the fields, so if there is more than one instance the last one
        ' wins.
        For Each Mn In MnarrArray
            sysInfo.caption = Mn("caption").ToString()
            sysInfo.version = Mn("Version").ToString()
            sysInfo.csdVers = Mn("CSDVersion").ToString()
            sysInfo.tvmSize = Mn("TotalVisibleMemorySize").ToString()
            sysInfo.fpmSize = Mn("FreePhysicalMemory").ToString()
        Next
L0:
        ' The first matching branch wins, and any caption with a "7" anywhere in it takes the
        ' first branch. If no branch matches, License keeps whatever value it already had.
        If sysInfo.caption.Contains("7") Then
            TimeD.Font = New System.Drawing.Font("Century", 26, System.Drawing.FontStyle.Bold)
            License = "C:\ProgramData\Adobe"
        ElseIf sysInfo.caption.Contains("Vista") Then
            TimeD.Font = New System.Drawing.Font("Century", 26, System.Drawing.FontStyle.Bold)
            License = "C:\ProgramData\Adobe"
        ElseIf sysInfo.caption.Contains("XP") Then
            TimeD.Font = New System.Drawing.Font("Century", 26, System.Drawing.FontStyle.Bold)
            License = "C:\Documents and Settings\All Users\Application Data\Adobe"
        ElseIf sysInfo.caption.Contains("2000") Then
            TimeD.Font = New System.Drawing.Font("Century", 26, System.Drawing.FontStyle.Bold)
            License = "C:\Documents and Settings\All Users\Application Data\Adobe"
        End If
        InfoSelfFile = FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)
        Exit Sub
L1:
        ' This fallback caption contains "7", so a failed query always leads to the first branch.
        sysInfo.caption = "Windows 7 Professional"
        sysInfo.version = ""
        sysInfo.csdVers = ""
        sysInfo.tvmSize = ""
        sysInfo.fpmSize = ""
        Resume L0

    End Sub

    '############ ライセンスファイル新規作成
    Sub creatLicenseFile(Optional ByVal LicenseNumber As String = "")
        Dim cfw As StreamWriter
        ' An empty LicenseNumber starts a trial; any other value stores that key.
        Select Case LicenseNumber
            Case ""
                IO.Directory.CreateDirectory(License & "\MB")
                ' The file is opened for append, so each trial start adds another "MB = <time>"
                ' line and keeps the earlier ones. License_Check later searches these lines for
                ' "MB".
                cfw = New StreamWriter(License & "\cf.ini", True, System.Text.Encoding.Default)
                cfw.WriteLine("MB" & " = " & IO.Directory.GetCreationTime(License & "\MB"))
                cfw.Close()
                '属性追加
                IO.File.SetAttributes(License & "\cf.ini", IO.FileAttributes.Hidden)
                ' st.txt stores the MB folder's creation time. License_Check compares its date
                ' with the folder's actual creation date, so replacing the folder makes the two
                ' dates differ.
                Dim crw As New StreamWriter(License & "\MB\st.txt", False, System.Text.Encoding.Default)
                crw.WriteLine(IO.Directory.GetCreationTime(License & "\MB"))
                crw.Close()
            Case Else
                ' This branch expects License\MB to exist already; otherwise the StreamWriter
                ' constructor throws.
                Dim w As New StreamWriter(License & "\MB\lc.txt", False, System.Text.Encoding.Default)
                w.WriteLine(LicenseNumber)
                w.Close()
        End Select
    End Sub

    '############ 試用期間及び、ライセンスチェック
    Private Sub License_Check()
        ' The nesting gives four cases. With no folder, a new trial starts. If the folder exists
        ' but MB is missing, cf.ini decides whether a trial may start. If lc.txt exists, the key
        ' is checked. If only st.txt exists, the trial dates are checked.
        If IO.Directory.Exists(License) Then
            If IO.Directory.Exists(License & "\MB") Then
                If IO.File.Exists(License & "\MB\lc.txt") Then
                    ' The expected key is derived from the machine's MAC through frmLicense. The
                    ' first line of lc.txt must equal it exactly, using an ordinal, case-sensitive
                    ' comparison.
                    Dim LicenseBN As String = frmLicense.CreateLicenseCode(frmLicense.MacInfoGet(Me))
                    Dim LicenseFile As New StreamReader(License & "\MB\lc.txt", System.Text.Encoding.Default)
                    Dim LicenseAN As String = LicenseFile.ReadLine
                    LicenseFile.Close()
                    If String.Compare(LicenseBN, LicenseAN) = 0 Then
                        '＝＝＝＝ 正規品
                        LicenseKey = 1
                    Else
                        Select Case MessageBox.Show("システムの整合性が損なわれましたので、起動する事が出来ません。" & vbCrLf & _
                                                "ライセンスキーを再入力しますか？", "ERROR-3", _
                                   MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
                            ' This path does not set LicenseKey, so it keeps its earlier value
                            ' unless frmLicense changes it.
                            Case DialogResult.OK
                                Dim ff As New frmLicense
                                ff.ShowDialog()
                                ff.Dispose()
                            Case Else
                                LicenseKey = -1
                        End Select
                    End If
                ElseIf IO.File.Exists(License & "\MB\st.txt") Then
                    Dim CrtTime As Date = IO.Directory.GetCreationTime(License & "\MB")
                    Dim crr As New StreamReader(License & "\MB\st.txt", System.Text.Encoding.Default)
                    ' The line is converted implicitly to Date. A line that cannot be converted
                    ' throws, and with no handler here the error lands in frmMain_Load's
                    ' errorProc.
                    Dim v_date As Date = crr.ReadLine()
                    crr.Close()
                    ' Only the calendar dates are compared, so a time-of-day difference between
                    ' the stored line and the folder does not matter.
                    If Date.Equals(CrtTime.Date, v_date.Date) Then
                        '＝＝＝＝ 試用品
                        CrtTime = CrtTime.AddDays(31)
                        v_date = Date.Now
                        ' cost.Days is truncated toward zero. For a folder created on day 0 at
                        ' 10:00, the deadline is day 31 at 10:00. On day 20 at 12:00 the gap is 10
                        ' days 22 hours, giving Days = 10. On day 29 at 11:00 it gives 1, and on
                        ' day 30 at 11:00 it gives 0, which means expired.
                        Dim cost As TimeSpan = CrtTime.Subtract(v_date)
                        '＝＝＝＝ 試用期間残り日にち
                        If cost.Days < 1 Then
                            LicenseKey = -1
                        Else
                            LicenseKey = 0
                        End If
                        ' With 15 or more days left, no message is shown.
                        Select Case cost.Days
                            Case Is < 1
                                ' LicenseKey was set to -1 before this dialog, and this method
                                ' does not change it afterwards.
                                Select Case MessageBox.Show("試用期間は、終了しています。" & vbCrLf & _
                                                "ライセンスキーを入力しますか？", "注意", _
                                           MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
                                    Case DialogResult.OK
                                        Dim ff As New frmLicense
                                        ff.ShowDialog()
                                        ff.Dispose()
                                End Select
                            ' The deadline is creation time plus 31 days, so Days = 1 can mean up
                            ' to just under two days remain.
                            Case 1
                                MessageBox.Show("試用期間は、本日で終了します。" & vbCrLf & _
                                                "試用期間が終了すると使用できなくなります。", "注意", _
                                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Case Is < 15
                                MessageBox.Show("試用期間は、後 " & cost.Days & " 日です。" & vbCrLf & _
                                                "試用期間が終了すると使用できなくなります。", "案内", _
                                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End Select
                    Else
                        '＝＝＝＝ エラー　使用不可
                        MessageBox.Show("システムの整合性が損なわれましたので、起動する事が出来ません。", "ERROR-2", _
                               MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        LicenseKey = -1
                    End If
                End If
            Else
                '＝＝＝＝ 試用の可否
                If IO.File.Exists(License & "\cf.ini") Then
                    ' ReadStr keeps the last line read. The loop stops early at the first line
                    ' containing "MB", and if the file is empty ReadStr stays "".
                    Dim ReadStr As String = ""
                    Dim CFfile As New StreamReader(License & "\cf.ini", System.Text.Encoding.Default)
                    While CFfile.Peek() <> -1
                        ReadStr = CFfile.ReadLine()
                        If ReadStr.Contains("MB") Then
                            Exit While
                        End If
                    End While
                    CFfile.Close()
                    ' An "MB" line means a trial was started before but the MB folder is now gone,
                    ' so a new trial is refused.
                    If ReadStr.Contains("MB") Then
                        MessageBox.Show("システムの整合性が損なわれましたので、起動する事が出来ません。", "ERROR-1", _
                               MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        LicenseKey = -1
                    Else
                        ' cf.ini exists but has no "MB" line, so this start is treated as the
                        ' first one and a line is appended.
                        creatLicenseFile()
                        MessageBox.Show("本日より 30 日間の試用を開始します。" & vbCrLf & _
                                        "試用期間が終了する前にライセンスキーを入力して下さい。", "案内", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                        LicenseKey = 0
                    End If
                Else
                    creatLicenseFile()
                    MessageBox.Show("本日より 30 日間の試用を開始します。" & vbCrLf & _
                                    "試用期間が終了する前にライセンスキーを入力して下さい。", "案内", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LicenseKey = 0
                End If
            End If
        Else
            '＝＝＝＝ 初回起動
            IO.Directory.CreateDirectory(License)
            ' The parent folder is created first because creatLicenseFile writes into License and
            ' License\MB.
            creatLicenseFile()
            MessageBox.Show("本日より 30 日間の試用を開始します。" & vbCrLf & _
                            "試用期間が終了する前にライセンスキーを入力して下さい。", "案内", _
                       MessageBoxButtons.OK, MessageBoxIcon.Information)
            LicenseKey = 0
        End If
    End Sub
#End Region


    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any error in this handler, including in the licence check or the roster loading, shows a
        ' warning and exits. 10by10.mdb is deleted only if this start created it, so saved results
        ' are kept.
        On Error GoTo errorProc
        ' This records whether the database existed before this start, so errorProc deletes only a
        ' file that this start created.
        Dim mdbNew As Boolean = Not IO.File.Exists(".\10by10.mdb")
        Dim mdbCnct = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=.\10by10.mdb")
        Dim mdbCmnd As OleDb.OleDbCommand = mdbCnct.CreateCommand()
        Dim mdbDatr As New System.Data.OleDb.OleDbDataAdapter(mdbCmnd)
        Dim ctrl As Control, i As Integer = 0

        ' This must run before License_Check, because it sets the License path that License_Check
        ' reads.
        SysInfoGet(Me)
        License_Check()
        If LicenseKey < 0 Then
            ' Application.Exit returns to this handler, so the rest of it still runs after this
            ' call.
            Application.Exit()
        ElseIf LicenseKey = 0 Then
            登録ToolStripMenuItem.Text = "キー．．．"
        Else
            登録ToolStripMenuItem.Text = "名簿．．．"
        End If
        ' CBOX_REFORM is called only when the file is absent. The next check is made again so the
        ' roster is read if that call produced the file.
        If Not IO.File.Exists(".\10by10.mdb") Then
            dTab = CBOX_REFORM()
        End If
        If IO.File.Exists(".\10by10.mdb") Then
            mdbCmnd.CommandText = "SELECT * FROM 名簿"
            ' The positional "?" parameter used below is matched by order, not by the name "ID".
            mdbDatr.Fill(NameTable)
            ' Rows before the first row with ID 1 are deleted. An empty table lists no learner; a
            ' table with no ID 1 makes the index go out of range and lands in errorProc.
            If NameTable.Rows.Count > 0 AndAlso NameTable.Rows(i).Item("ID") <> 1 Then
                ' For example, rows with IDs 5, 6, 1 and 2 delete 5 and 6 one at a time and then
                ' stop at 1. The table is then refilled and i reset so the listing starts from ID
                ' 1.
                Do While NameTable.Rows(i).Item("ID") <> 1
                    mdbCmnd.CommandText = "DELETE FROM 名簿 WHERE ID = ?"
                    mdbCmnd.Parameters.Clear()
                    mdbCmnd.Parameters.AddWithValue("ID", NameTable.Rows(i).Item("ID"))
                    mdbCnct.Open()
                    mdbCmnd.ExecuteNonQuery()
                    mdbCnct.Close()
                    i += 1
                Loop
                mdbCmnd.Parameters.Clear()
                NameTable.Clear()
                i = 0
                mdbCmnd.CommandText = "SELECT * FROM 名簿"
                mdbDatr.Fill(NameTable)
            End If
            ' The trimmed names are changed only in NameTable; nothing here writes them back to
            ' the database.
            Do Until i >= NameTable.Rows.Count
                NameTable.Rows(i).Item("姓") = Trim(NameTable.Rows(i).Item("姓"))
                NameTable.Rows(i).Item("名") = Trim(NameTable.Rows(i).Item("名"))
                NameTable.Rows(i).Item("読") = Trim(NameTable.Rows(i).Item("読"))
                CB1.Items.Add(NameTable.Rows(i).Item("姓") _
                              & " " & NameTable.Rows(i).Item("名") _
                              & " （" & NameTable.Rows(i).Item("読") & "）")
                i += 1
            Loop
            NameTable.Dispose()
            mdbDatr.Dispose()
            mdbCmnd.Dispose()
            mdbCnct.Dispose()
            ' The blank entry at index 0 means the roster row at position k appears at combo index
            ' k + 1.
            CB1.Items.Insert(0, "")
        End If

        stopWatch = New Stopwatch
        Me.MaximizeBox = False
        ClearText(Me)
        加算.Enabled = False
        減算.Enabled = False
        乗算.Enabled = False
        履歴.Enabled = False
        ランク.Enabled = False
        ' The answer text boxes are disabled only among the form's direct children; ClearTextTB
        ' later re-enables them recursively.
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        For Each ctrl In Me.Controls
            If TypeOf ctrl Is TextBox And ctrl.TabIndex < 100 Then
                ctrl.Enabled = False
            End If
        Next
        Exit Sub
errorProc:
        ' An existing database is never deleted here, so results already saved survive a failed
        ' start.
        If mdbNew AndAlso IO.File.Exists(".\10by10.mdb") Then
            IO.File.Delete(".\10by10.mdb")
        End If
        MessageBox.Show("ソフトウェアの起動に失敗しました", "警告")
        Application.Exit()
    End Sub

    ''' <summary>
    ''' This clears every TextBox at any depth. ProgressBar1 is reset once for each container
    ''' visited.
    ''' </summary>
    Private Sub ClearText(ByVal container As Control)
        For Each ctrl As Control In container.Controls
            '<---TextBoxだったら、テキストを削除する
            If TypeOf ctrl Is TextBox Then
                ctrl.Text = ""
            End If
            '<---子要素がある時
            If ctrl.HasChildren Then
                '<---子要素に対して自分を呼び出す
                ClearText(ctrl)
            End If
        Next
        ProgressBar1.Value = 0
    End Sub
    ''' <summary>
    ''' Only answer boxes, those with TabIndex below 100, are touched, at any depth. TB00 receives
    ''' focus at the end of each call, including the nested ones.
    ''' </summary>
    Private Sub ClearTextTB(ByVal container As Control)
        For Each ctrl As Control In container.Controls
            '<---TextBoxだったら、テキストを削除する
            If TypeOf ctrl Is TextBox And ctrl.TabIndex < 100 Then
                ctrl.Enabled = True
                ctrl.Text = ""
                ctrl.ForeColor = Color.Black
            End If
            '<---子要素がある時
            If ctrl.HasChildren Then
                '<---子要素に対して自分を呼び出す
                ClearTextTB(ctrl)
            End If
        Next
        TB00.Focus()
    End Sub

    ''' <summary>
    ''' Column headers are the TextBoxes with TabIndex 100 to 109. They are filled in Controls
    ''' collection order, not TabIndex order. i is local to each call, so every nested container
    ''' starts again at member(0).
    ''' </summary>
    Private Sub SetTextBB_C(ByVal container As Control, ByVal member As String())
        Dim i As Integer = 0
        For Each ctrl As Control In container.Controls
            '<---TextBoxだったら、テキストを設定する
            If TypeOf ctrl Is TextBox And 100 <= ctrl.TabIndex And ctrl.TabIndex <= 109 Then
                ctrl.Text = member(i)
                i += 1
            End If
            '<---子要素がある時
            If ctrl.HasChildren Then
                '<---子要素に対して自分を呼び出す
                SetTextBB_C(ctrl, member)
            End If
        Next
    End Sub

    ''' <summary>
    ''' This works like SetTextBB_C but for the row headers with TabIndex 110 to 119, and has the
    ''' same ordering and restart rules.
    ''' </summary>
    Private Sub SetTextBB_L(ByVal container As Control, ByVal member As String())
        Dim i As Integer = 0
        For Each ctrl As Control In container.Controls
            '<---TextBoxだったら、テキストを設定する
            If TypeOf ctrl Is TextBox And 110 <= ctrl.TabIndex And ctrl.TabIndex <= 119 Then
                ctrl.Text = member(i)
                i += 1
            End If
            '<---子要素がある時
            If ctrl.HasChildren Then
                '<---子要素に対して自分を呼び出す
                SetTextBB_L(ctrl, member)
            End If
        Next
    End Sub

    Private Sub RadioButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 加算.Click, 減算.Click, 乗算.Click
        Dim Rnd As Random
        Dim i As Integer
        Dim nums(9) As String

        ' A new Random is seeded from the clock on each click. Every loop below draws until it has
        ' ten distinct values, comparing the stored strings.
        Rnd = New Random
        i = 0
        CB2.Items.Clear()
        CB3.Items.Clear()

        ClearTextTB(Me)

        Button1.Enabled = False
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = False
        ファイルFToolStripMenuItem.Enabled = False
        If 加算.Checked Or 乗算.Checked Then
            ' Next(1, 11) gives 1 to 10, so ten distinct draws are always a shuffle of 1 to 10.
            nums(i) = Rnd.Next(1, 11)
            CB2.Items.Add(nums(i))
            i += 1
            Do Until CB2.Items.Count >= 10
                nums(i) = Rnd.Next(1, 11)
                If Not CB2.Items.Contains(nums(i)) Then
                    CB2.Items.Add(nums(i))
                    i += 1
                End If
            Loop
            If 加算.Checked Then
                BB20.Text = "＋"
            Else
                BB20.Text = "×"
            End If
        ElseIf 減算.Checked Then
            ' Next(9, 20) gives 9 to 19, eleven values, so exactly one of them is left out of the
            ' ten columns.
            nums(i) = Rnd.Next(9, 20)
            CB2.Items.Add(nums(i))
            i += 1
            Do Until CB2.Items.Count >= 10
                nums(i) = Rnd.Next(9, 20)
                If Not CB2.Items.Contains(nums(i)) Then
                    CB2.Items.Add(nums(i))
                    i += 1
                End If
            Loop
            BB20.Text = "－"
        End If

        SetTextBB_C(Me, nums)

        i = 0
        ' If 9 was left out, the smallest column value is 10 and rows are drawn from 1 to 10;
        ' otherwise rows are drawn from 0 to 9. In both cases no row value is larger than the
        ' smallest column value.
        If BB20.Text = "－" And Not CB2.Items.Contains("9") Then
            nums(i) = Rnd.Next(1, 11)
        Else
            nums(i) = Rnd.Next(0, 10)
        End If
        CB3.Items.Add(nums(i))
        i += 1
        ' Both row ranges hold exactly ten values, so the result is a shuffle of that range.
        Do Until CB3.Items.Count >= 10
            If BB20.Text = "－" And Not CB2.Items.Contains("9") Then
                nums(i) = Rnd.Next(1, 11)
            Else
                nums(i) = Rnd.Next(0, 10)
            End If
            If Not CB3.Items.Contains(nums(i)) Then
                CB3.Items.Add(nums(i))
                i += 1
            End If
        Loop

        SetTextBB_L(Me, nums)

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        If Not Timer1.Enabled Then Timer1.Enabled = True
        TB00.Focus()
        ' Pressing Enter now clicks Button2.
        Me.AcceptButton = Button2
        TimeD.Text = "00:00:00"
        ' The stopwatch is reset, so every new drill times from zero.
        stopWatch.Reset()
        stopWatch.Start()
    End Sub

    ''' <summary>
    ''' Only the hours, minutes and seconds components are shown, so the hours wrap after 24.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If stopWatch.IsRunning Then
            Dim ts As TimeSpan = stopWatch.Elapsed
            ' 結果をTimeDに表示
            TimeD.Text = String.Format("{0:00}:{1:00}:{2:00}", _
                                ts.Hours, ts.Minutes, ts.Seconds)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ctrl As Control
        ' Only the form's direct children are scanned. Each empty answer box takes focus in turn,
        ' so the last empty one in collection order keeps it.
        For Each ctrl In Me.Controls
            If TypeOf ctrl Is TextBox And ctrl.TabIndex < 100 Then
                ctrl.Enabled = True
                If ctrl.Text = "" Then ctrl.Focus()
            End If
        Next
        ファイルFToolStripMenuItem.Enabled = False
        Button1.Enabled = False
        Button2.Enabled = True
        Button4.Enabled = False
        Me.AcceptButton = Button2
        ' Start without Reset continues the paused time. TimeD is updated at once instead of
        ' waiting for the next tick.
        If Not stopWatch.IsRunning Then
            stopWatch.Start()
            Dim tme As TimeSpan = stopWatch.Elapsed
            TimeD.Text = String.Format("{0:00}:{1:00}:{2:00}", _
                                    tme.Hours, tme.Minutes, tme.Seconds)
        End If
    End Sub

End Class
