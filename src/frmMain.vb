Imports System.Data.OleDb
Imports System.Threading
Imports Microsoft.Win32
Imports System.Management
Imports System.Security.Cryptography
Imports ADOX                         '　アクセス2000用

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CB3 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TimeD As System.Windows.Forms.Label
    Friend WithEvents LB1 As System.Windows.Forms.ListBox
    Friend WithEvents ランク As System.Windows.Forms.RadioButton
    Friend WithEvents 履歴 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private stopWatch As Stopwatch
    '========================================================================
    'ユーザー設定テーブル
    Dim NameTable As New DataTable
    Dim RsltTable As New DataTable
    Dim dTab() As wrkStr
    '========================================================================
    Dim sysInfo As systemStruct    ' パソコン依存システム情報
    Public InfoSelfFile As FileVersionInfo
    ''' <summary>
    ''' SByte holds only -128 to 127. With VB's default overflow checking, arithmetic that leaves
    ''' that range throws OverflowException.
    ''' </summary>
    Public LicenseKey As SByte = 0
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string members can be called on it before
    ''' it is assigned.
    ''' </summary>
    Dim License As String = ""

    ''' <summary>
    ''' InitializeComponent has to run before any control field above is used, because those fields
    ''' stay Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        ' この呼び出しはデザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is Nothing when the designer has added no non-visual components, so the
            ' check keeps that case from throwing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '========================================================================
    '名簿の1行
    Private Structure wrkStr
        Public ID As Integer
        Public 姓 As String
        Public 名 As String
        ''' <summary>
        ''' Kept within 40 characters to fit the 読 column, as 姓 and 名 should fit their 20-character
        ''' columns.
        ''' </summary>
        Public 読 As String
    End Structure

    '############ データベース新規作成（名簿テーブルと最初の名簿）
    ' 読 names the learner's results table, and frmMain_Load needs the first row to have ID 1.
    Private Function CBOX_REFORM() As wrkStr()
        ' The ADOX Catalog is used only to create the empty .mdb file, which the OLE DB connection
        ' then fills.
        Dim cat As New Catalog
        ' The relative path resolves against the process's current directory, so the file lands
        ' wherever the program is started from.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=.\10by10.mdb")
        Dim cm As OleDbCommand = cn.CreateCommand
        ' An upper bound of 0 gives an array of exactly one row.
        Dim wrk(0) As wrkStr

        wrk(0).ID = 1
        wrk(0).姓 = "山田"
        wrk(0).名 = "太郎"
        wrk(0).読 = "やまだたろう"

        ' Creating the file fails when a database already exists at that path, so this must run
        ' only when none is there.
        cat.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=.\10by10.mdb")
        cn.Open()
        ' The primary key makes ID unique, so a second row with ID 1 would make the insert throw.
        cm.CommandText = "CREATE TABLE 名簿(ID INTEGER CONSTRAINT PrimaryKey PRIMARY KEY, " & _
        "姓 TEXT(20), 名 TEXT(20), 読 TEXT(40))"
        cm.ExecuteNonQuery()
        ' OLE DB binds ? placeholders by position, not by name, so parameters must be added in
        ' column order: ID, 姓, 名, 読.
        cm.CommandText = "INSERT INTO 名簿 VALUES (?, ?, ?, ?)"
        For Each w As wrkStr In wrk
            ' Clearing each pass keeps exactly four parameters on the reused command, instead of
            ' adding four more per row.
            cm.Parameters.Clear()
            cm.Parameters.AddWithValue("ID", w.ID)
            cm.Parameters.AddWithValue("姓", w.姓)
            cm.Parameters.AddWithValue("名", w.名)
            cm.Parameters.AddWithValue("読", w.読)
            cm.ExecuteNonQuery()
        Next
        cn.Close()
        cm.Dispose()
        cn.Dispose()
        ' Returns the same rows that were inserted, so the caller has the initial roster without
        ' querying the new table.
        Return wrk
    End Function

End Class
