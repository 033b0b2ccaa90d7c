Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TB00 As System.Windows.Forms.TextBox
    Friend WithEvents TB01 As System.Windows.Forms.TextBox
    Friend WithEvents TB02 As System.Windows.Forms.TextBox
    Friend WithEvents TB03 As System.Windows.Forms.TextBox
    Friend WithEvents TB04 As System.Windows.Forms.TextBox
    Friend WithEvents TB05 As System.Windows.Forms.TextBox
    Friend WithEvents TB06 As System.Windows.Forms.TextBox
    Friend WithEvents TB07 As System.Windows.Forms.TextBox
    Friend WithEvents TB08 As System.Windows.Forms.TextBox
    Friend WithEvents TB09 As System.Windows.Forms.TextBox
    Friend WithEvents TB19 As System.Windows.Forms.TextBox
    Friend WithEvents TB18 As System.Windows.Forms.TextBox
    Friend WithEvents TB17 As System.Windows.Forms.TextBox
    Friend WithEvents TB16 As System.Windows.Forms.TextBox
    Friend WithEvents TB15 As System.Windows.Forms.TextBox
    Friend WithEvents TB14 As System.Windows.Forms.TextBox
    Friend WithEvents TB13 As System.Windows.Forms.TextBox
    Friend WithEvents TB12 As System.Windows.Forms.TextBox
    Friend WithEvents TB11 As System.Windows.Forms.TextBox
    Friend WithEvents TB10 As System.Windows.Forms.TextBox
    Friend WithEvents TB39 As System.Windows.Forms.TextBox
    Friend WithEvents TB38 As System.Windows.Forms.TextBox
    Friend WithEvents TB37 As System.Windows.Forms.TextBox
    Friend WithEvents TB36 As System.Windows.Forms.TextBox
    Friend WithEvents TB35 As System.Windows.Forms.TextBox
    Friend WithEvents TB34 As System.Windows.Forms.TextBox
    Friend WithEvents TB33 As System.Windows.Forms.TextBox
    Friend WithEvents TB32 As System.Windows.Forms.TextBox
    Friend WithEvents TB31 As System.Windows.Forms.TextBox
    Friend WithEvents TB30 As System.Windows.Forms.TextBox
    Friend WithEvents TB29 As System.Windows.Forms.TextBox
    Friend WithEvents TB28 As System.Windows.Forms.TextBox
    Friend WithEvents TB27 As System.Windows.Forms.TextBox
    Friend WithEvents TB26 As System.Windows.Forms.TextBox
    Friend WithEvents TB25 As System.Windows.Forms.TextBox
    Friend WithEvents TB24 As System.Windows.Forms.TextBox
    Friend WithEvents TB23 As System.Windows.Forms.TextBox
    Friend WithEvents TB22 As System.Windows.Forms.TextBox
End Class
