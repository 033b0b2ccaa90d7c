Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TB21 As System.Windows.Forms.TextBox
    Friend WithEvents TB20 As System.Windows.Forms.TextBox
    Friend WithEvents TB59 As System.Windows.Forms.TextBox
    Friend WithEvents TB58 As System.Windows.Forms.TextBox
    Friend WithEvents TB57 As System.Windows.Forms.TextBox
    Friend WithEvents TB56 As System.Windows.Forms.TextBox
    Friend WithEvents TB55 As System.Windows.Forms.TextBox
    Friend WithEvents TB54 As System.Windows.Forms.TextBox
    Friend WithEvents TB53 As System.Windows.Forms.TextBox
    Friend WithEvents TB52 As System.Windows.Forms.TextBox
    Friend WithEvents TB51 As System.Windows.Forms.TextBox
    Friend WithEvents TB50 As System.Windows.Forms.TextBox
    Friend WithEvents TB49 As System.Windows.Forms.TextBox
    Friend WithEvents TB48 As System.Windows.Forms.TextBox
    Friend WithEvents TB47 As System.Windows.Forms.TextBox
    Friend WithEvents TB46 As System.Windows.Forms.TextBox
    Friend WithEvents TB45 As System.Windows.Forms.TextBox
    Friend WithEvents TB44 As System.Windows.Forms.TextBox
    Friend WithEvents TB43 As System.Windows.Forms.TextBox
    Friend WithEvents TB42 As System.Windows.Forms.TextBox
    Friend WithEvents TB41 As System.Windows.Forms.TextBox
    Friend WithEvents TB40 As System.Windows.Forms.TextBox
    Friend WithEvents TB79 As System.Windows.Forms.TextBox
    Friend WithEvents TB78 As System.Windows.Forms.TextBox
    Friend WithEvents TB77 As System.Windows.Forms.TextBox
    Friend WithEvents TB76 As System.Windows.Forms.TextBox
    Friend WithEvents TB75 As System.Windows.Forms.TextBox
    Friend WithEvents TB74 As System.Windows.Forms.TextBox
    Friend WithEvents TB73 As System.Windows.Forms.TextBox
    Friend WithEvents TB72 As System.Windows.Forms.TextBox
    Friend WithEvents TB71 As System.Windows.Forms.TextBox
    Friend WithEvents TB70 As System.Windows.Forms.TextBox
    Friend WithEvents TB69 As System.Windows.Forms.TextBox
    Friend WithEvents TB68 As System.Windows.Forms.TextBox
    Friend WithEvents TB67 As System.Windows.Forms.TextBox
    Friend WithEvents TB66 As System.Windows.Forms.TextBox
    Friend WithEvents TB65 As System.Windows.Forms.TextBox
    Friend WithEvents TB64 As System.Windows.Forms.TextBox
End Class
