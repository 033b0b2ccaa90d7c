Imports System.Management

''' <summary>
''' Shows a license entry form that derives the expected key from this machine's network adapter and
''' checks the user's four-part entry against it. On load, MacInfoGet reads the MAC address through
''' WMI and turns it into a decimal digit string. CreateLicenseCode and analyze then turn that
''' string into the 16-character expected key, which is kept in the shared LicenseCode field.
''' Button1_Click compares the four key boxes, joined in order, with that field, so the key has to
''' be computed on load before any click. On a match, the key is handed to frmMain and the form
''' closes.
''' </summary>
Public Class frmLicense
    ''' <summary>
    ''' Expected key for this machine. MacInfoGet and analyze set it, and Button1_Click reads it.
    ''' </summary>
    Private LicenseCode As String = ""

    Private Sub frmLicense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KEY1.Text = ""
        KEY2.Text = ""
        KEY3.Text = ""
        KEY4.Text = ""
        TextBox1.Text = ""
        TextBox2.Text = ""
        ' Computing the MAC string here also fills LicenseCode, which the key check needs later.
        TextBox1.Text = Me.MacInfoGet(Me)
        KEY1.Focus()
    End Sub

    Private Sub KEY1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KEY1.TextChanged
        ' Focus moves to the next box once four characters are typed, so the key can be entered
        ' without tabbing.
        If 4 = KEY1.Text.Length Then
            KEY2.Focus()
        End If
    End Sub

    Private Sub KEY2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KEY2.TextChanged
        If 4 = KEY2.Text.Length Then
            KEY3.Focus()
        End If
    End Sub

    Private Sub KEY3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KEY3.TextChanged
        If 4 = KEY3.Text.Length Then
            KEY4.Focus()
        End If
    End Sub

    Private Sub KEY4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KEY4.TextChanged
        If 4 = KEY4.Text.Length Then
            Button1.Focus()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The culture-aware, case-sensitive compare needs exactly the 16 characters of
        ' LicenseCode, in box order KEY1 to KEY4.
        If String.Compare(LicenseCode, KEY1.Text + KEY2.Text + KEY3.Text + KEY4.Text) <> 0 Then
            ' Cancel closes the form without a license, while OK returns focus to the first box
            ' for another try.
            If DialogResult.Cancel = MessageBox.Show("ライセンスキーの認証に失敗しました。" + vbCrLf + "再入力を行いますか？", "注意", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) Then
                Me.Close()
            Else
                KEY1.Focus()
            End If
        Else
            MessageBox.Show("ライセンスキーは認証されました。" + vbCrLf + "ご利用ありがとう御座います。", "案内", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The license file is written only after a match, and frmMain's LicenseKey is then set
            ' to 1.
            frmMain.creatLicenseFile(LicenseCode)
            frmMain.LicenseKey = 1
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' MAC情報を取得する
    ''' </summary>
    ''' <param name="container">コントロール</param>
    ''' <returns>MAC情報(string型)</returns>
    Function MacInfoGet(ByVal container As Control) As String
        ' Any failure in the WMI query or in parsing jumps to catchERR, which installs a fixed key
        ' and display string.
        On Error GoTo catchERR
        Dim strMacAdr As String = ""
        Dim strIPAdr As String = ""

        'Win32_NetworkAdapterConfigurationクラスを得るクエリ
        Dim query As New ObjectQuery("Select MacAddress, IPAddress from Win32_NetworkAdapterConfiguration where IPEnabled=TRUE")

        'クエリを実行するオブジェクトを作成
        Dim search As New ManagementObjectSearcher(query)

        'WMIを使用して値を取得する
        Dim queryCollection As ManagementObjectCollection = search.Get()
        LicenseCode = ""
        Dim m As ManagementObject
        ' Each adapter whose IPAddress is not null overwrites strMacAdr, so the last such adapter
        ' wins.
        For Each m In queryCollection

            If Not IsDBNull(m("IPAddress")) Then
                strMacAdr = m("MacAddress")
                Dim ip As ManagementObject = m
                strIPAdr = Join(ip("IPAddress"), ".")
            End If
        Next
        Dim tmp(6) As String
        ' The slices at offsets 1, 4, 7 and so on assume colon-separated pairs, for example
        ' "00:1A:2B:3C:4D:5E". Each hex pair becomes a decimal string, so this example gives "0",
        ' "26", "43", "60", "77" and "94".
        tmp(1) = CStr(CInt("&H" & Mid(strMacAdr, 1, 2)))
        tmp(2) = CStr(CInt("&H" & Mid(strMacAdr, 4, 2)))
        tmp(3) = CStr(CInt("&H" & Mid(strMacAdr, 7, 2)))
        tmp(4) = CStr(CInt("&H" & Mid(strMacAdr, 10, 2)))
        tmp(5) = CStr(CInt("&H" & Mid(strMacAdr, 13, 2)))
        tmp(6) = CStr(CInt("&H" & Mid(strMacAdr, 16, 2)))
        strMacAdr = ""
        ' Slot 0 of tmp is never filled. Joining slots 1 to 6 gives "02643607794" for the example,
        ' and the total length varies, which is why analyze branches on length.
        For i As Integer = 1 To tmp.Length - 1
            strMacAdr += tmp(i)
        Next
        LicenseCode = CreateLicenseCode(strMacAdr)
        MacInfoGet = strMacAdr
        Exit Function
catchERR:
        LicenseCode = "pmcazo6616p616n6"
        MacInfoGet = "03623215148104"
    End Function

    Function CreateLicenseCode(ByVal mac_adr As String) As String
        ' A LicenseCode equal to the fallback key is returned unchanged instead of being derived
        ' again.
        If "pmcazo6616p616n6" = LicenseCode Then
            Return LicenseCode
        Else
            analyze(mac_adr)
            Return LicenseCode
        End If
    End Function

    Private Sub analyze(ByVal adr As String)
        Dim s_code(3) As Integer
        s_code(0) = 0
        s_code(1) = 0
        s_code(2) = 0
        s_code(3) = 0
        Dim loop_cnt As Integer = 0
        Dim Root As String = "5558848516551683"
        LicenseCode = "pmcazoubvupbdbnu"

        Dim adr_cnt As Integer = adr.Length
        If 8 > adr_cnt Then
            For i As Integer = 0 To 3
                s_code(i) = Mid(adr, adr.Length - i, 1)
                ' Replace swaps every occurrence of the chosen character, not just the one at that
                ' position.
                LicenseCode = LicenseCode.Replace(Mid(LicenseCode, s_code(i), 1), Mid(Root, s_code(i), 1))
            Next
        ElseIf 12 > adr_cnt Then
            For i As Integer = 1 To 7 Step 2
                ' For i = 1, 3, 5 and 7 this gives slots 0, 1, 2 and 3. The step-3 and step-4
                ' branches do the same with their own offsets.
                loop_cnt = i * (1 / 2) - 0.5
                s_code(loop_cnt) = Mid(adr, adr.Length - i, 2)
                ' Halving, with rounding back to Integer, shrinks the number below 17 so it can
                ' index the 16-character strings. For example, 94 becomes 47, then 24, then 12.
                While 17 <= s_code(loop_cnt)
                    s_code(loop_cnt) /= 2
                End While
                LicenseCode = LicenseCode.Replace(Mid(LicenseCode, s_code(loop_cnt), 1), Mid(Root, s_code(loop_cnt), 1))

            Next
        ElseIf 16 > adr_cnt Then
            For i As Integer = 2 To 11 Step 3
                loop_cnt = i * (1 / 3) - 0.6666666666666666
                s_code(loop_cnt) = Mid(adr, adr.Length - i, 3)
                While 17 <= s_code(loop_cnt)
                    s_code(loop_cnt) /= 2
                End While
                LicenseCode = LicenseCode.Replace(Mid(LicenseCode, s_code(loop_cnt), 1), Mid(Root, s_code(loop_cnt), 1))

            Next
        Else
            ' Strings of 16 or more digits take groups of four digits, counted back from the end
            ' of the string.
            For i As Integer = 3 To 15 Step 4
                loop_cnt = i * (1 / 4) - 0.75
                s_code(loop_cnt) = Mid(adr, adr.Length - i, 4)
                While 17 <= s_code(loop_cnt)
                    s_code(loop_cnt) /= 2
                End While
                LicenseCode = LicenseCode.Replace(Mid(LicenseCode, s_code(loop_cnt), 1), Mid(Root, s_code(loop_cnt), 1))
            Next
        End If
    End Sub
End Class
