' Moves keyboard focus through a grid of text boxes and runs the form's menu commands. KeysDown
' matches the name of the control that raised a key event and moves focus ten positions on, so the
' TB boxes are walked column by column. The registration item has two modes, chosen by its own
' caption. In one it opens a roster dialog and reloads the 名簿 table from the local Access file
' into NameTable and CB1. In the other it opens a license dialog and changes the caption once
' LicenseKey is 1.
Imports System.Data.OleDb
Imports System.Management

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "キー入力"
    ''' <summary>
    ''' sender is untyped, so its Name is read through late binding. A control whose name is not
    ''' TB00 to TB99 matches no case, and focus stays where it is.
    ''' </summary>
    Private Sub KeysDown(ByVal sender)

        ' Read the two digits as an index: each case adds 10, so TB35 goes to TB45 and TB89 goes
        ' to TB99, which is one row down in the same column.
        Select Case sender.Name
            Case "TB00"
                TB10.Focus()
            Case "TB01"
                TB11.Focus()
            Case "TB02"
                TB12.Focus()
            Case "TB03"
                TB13.Focus()
            Case "TB04"
                TB14.Focus()
            Case "TB05"
                TB15.Focus()
            Case "TB06"
                TB16.Focus()
            Case "TB07"
                TB17.Focus()
            Case "TB08"
                TB18.Focus()
            Case "TB09"
                TB19.Focus()
            Case "TB10"
                TB20.Focus()
            Case "TB11"
                TB21.Focus()
            Case "TB12"
                TB22.Focus()
            Case "TB13"
                TB23.Focus()
            Case "TB14"
                TB24.Focus()
            Case "TB15"
                TB25.Focus()
            Case "TB16"
                TB26.Focus()
            Case "TB17"
                TB27.Focus()
            Case "TB18"
                TB28.Focus()
            Case "TB19"
                TB29.Focus()
            Case "TB20"
                TB30.Focus()
            Case "TB21"
                TB31.Focus()
            Case "TB22"
                TB32.Focus()
            Case "TB23"
                TB33.Focus()
            Case "TB24"
                TB34.Focus()
            Case "TB25"
                TB35.Focus()
            Case "TB26"
                TB36.Focus()
            Case "TB27"
                TB37.Focus()
            Case "TB28"
                TB38.Focus()
            Case "TB29"
                TB39.Focus()
            Case "TB30"
                TB40.Focus()
            Case "TB31"
                TB41.Focus()
            Case "TB32"
                TB42.Focus()
            Case "TB33"
                TB43.Focus()
            Case "TB34"
                TB44.Focus()
            Case "TB35"
                TB45.Focus()
            Case "TB36"
                TB46.Focus()
            Case "TB37"
                TB47.Focus()
            Case "TB38"
                TB48.Focus()
            Case "TB39"
                TB49.Focus()
            Case "TB40"
                TB50.Focus()
            Case "TB41"
                TB51.Focus()
            Case "TB42"
                TB52.Focus()
            Case "TB43"
                TB53.Focus()
            Case "TB44"
                TB54.Focus()
            Case "TB45"
                TB55.Focus()
            Case "TB46"
                TB56.Focus()
            Case "TB47"
                TB57.Focus()
            Case "TB48"
                TB58.Focus()
            Case "TB49"
                TB59.Focus()
            Case "TB50"
                TB60.Focus()
            Case "TB51"
                TB61.Focus()
            Case "TB52"
                TB62.Focus()
            Case "TB53"
                TB63.Focus()
            Case "TB54"
                TB64.Focus()
            Case "TB55"
                TB65.Focus()
            Case "TB56"
                TB66.Focus()
            Case "TB57"
                TB67.Focus()
            Case "TB58"
                TB68.Focus()
            Case "TB59"
                TB69.Focus()
            Case "TB60"
                TB70.Focus()
            Case "TB61"
                TB71.Focus()
            Case "TB62"
                TB72.Focus()
            Case "TB63"
                TB73.Focus()
            Case "TB64"
                TB74.Focus()
            Case "TB65"
                TB75.Focus()
            Case "TB66"
                TB76.Focus()
            Case "TB67"
                TB77.Focus()
            Case "TB68"
                TB78.Focus()
            Case "TB69"
                TB79.Focus()
            Case "TB70"
                TB80.Focus()
            Case "TB71"
                TB81.Focus()
            Case "TB72"
                TB82.Focus()
            Case "TB73"
                TB83.Focus()
            Case "TB74"
                TB84.Focus()
            Case "TB75"
                TB85.Focus()
            Case "TB76"
                TB86.Focus()
            Case "TB77"
                TB87.Focus()
            Case "TB78"
                TB88.Focus()
            Case "TB79"
                TB89.Focus()
            Case "TB80"
                TB90.Focus()
            Case "TB81"
                TB91.Focus()
            Case "TB82"
                TB92.Focus()
            Case "TB83"
                TB93.Focus()
            Case "TB84"
                TB94.Focus()
            Case "TB85"
                TB95.Focus()
            Case "TB86"
                TB96.Focus()
            Case "TB87"
                TB97.Focus()
            Case "TB88"
                TB98.Focus()
            Case "TB89"
                TB99.Focus()
            ' From the last row the target moves to the top of the next column, so TB90 goes to
            ' TB01 and TB98 goes to TB09. Together with the earlier cases this gives the order 00,
            ' 10, …, 90, 01, 11, …, 99.
            Case "TB90"
                TB01.Focus()
            Case "TB91"
                TB02.Focus()
            Case "TB92"
                TB03.Focus()
            Case "TB93"
                TB04.Focus()
            Case "TB94"
                TB05.Focus()
            Case "TB95"
                TB06.Focus()
            Case "TB96"
                TB07.Focus()
            Case "TB97"
                TB08.Focus()
            Case "TB98"
                TB09.Focus()
            ' TB99 is the last cell, so it wraps back to TB00 and closes the cycle through all
            ' hundred boxes.
            Case "TB99"
                TB00.Focus()
        End Select

    End Sub
#End Region

#Region "メニュー"
    ''' <summary>
    ''' The menu caption selects the branch, so the caption text also records which dialog is
    ''' offered. A caption matching neither string does nothing.
    ''' </summary>
    Private Sub 登録ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 登録ToolStripMenuItem.Click

        ' The database path is relative, so it is resolved against the process's current working
        ' directory.
        Dim DB01 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=.\10by10.mdb")
        Dim Cmd As OleDb.OleDbCommand = DB01.CreateCommand
        ' The adapter wraps this same command object, so setting Cmd.CommandText later decides
        ' which rows Fill loads.
        Dim Ada As New OleDb.OleDbDataAdapter(Cmd)
        Dim Ind As Integer = 0

        If 登録ToolStripMenuItem.Text = "名簿．．．" Then

            ' The dialog is modal, so the reload below runs only after the user closes it and
            ' picks up what was changed there.
            Dim F As New frmSub
            F.ShowDialog()
            F.Dispose()

            ' Fill appends rows to an existing DataTable, so the table and the combo list are both
            ' emptied first to avoid duplicate entries.
            NameTable.Clear()
            CB1.Items.Clear()

            Cmd.CommandText = "SELECT * FROM 名簿"
            ' Fill opens the closed connection itself and closes it again afterwards, so no
            ' explicit Open is needed.
            Ada.Fill(NameTable)

            ' Each row's 姓, 名 and 読 values are trimmed in place so stored padding does not appear
            ' in the list. They are then joined in the form "姓 名 （読）", in the same order as the
            ' NameTable rows.
            While Ind < NameTable.Rows.Count
                NameTable.Rows(Ind)("姓") = Trim(NameTable.Rows(Ind)("姓"))
                NameTable.Rows(Ind)("名") = Trim(NameTable.Rows(Ind)("名"))
                NameTable.Rows(Ind)("読") = Trim(NameTable.Rows(Ind)("読"))
                CB1.Items.Add(NameTable.Rows(Ind)("姓") & " " & NameTable.Rows(Ind)("名") & " （" & NameTable.Rows(Ind)("読") & "）")
                Ind += 1
            End While
            NameTable.Dispose()
            Ada.Dispose()
            Cmd.Dispose()
            DB01.Dispose()
            ' An empty first entry moves every name down by one, so combo index i corresponds to
            ' NameTable row i − 1.
            CB1.Items.Insert(0, "")

        ElseIf 登録ToolStripMenuItem.Text = "キー．．．" Then
            Dim F As New frmLicense
            F.ShowDialog()
            F.Dispose()
            ' LicenseKey is checked only after the license dialog has closed. When it is 1, the
            ' caption changes so the next click runs the roster branch.
            If LicenseKey = 1 Then
                登録ToolStripMenuItem.Text = "名簿．．．"
            End If
        End If

    End Sub
    Private Sub 終了XToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 終了XToolStripMenuItem.Click
        ' Application.Exit closes all open forms of the application, not just this one.
        Application.Exit()
    End Sub
#End Region

#Region "WMI"
    ''' <summary>
    ''' Groups five values under one private type. Every field is a string, so any size or number
    ''' kept here stays as unparsed text.
    ''' </summary>
    Private Structure systemStruct
        Public caption As String
        Public version As String
        Public csdVers As String
        Public tvmSize As String
        Public fpmSize As String
    End Structure
#End Region

End Class
