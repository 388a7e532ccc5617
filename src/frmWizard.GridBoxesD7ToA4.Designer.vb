Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    Friend WithEvents GridBoxD7 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxD6 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxD5 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxD4 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxD3 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxD2 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxD1 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxC8 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxC7 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxC6 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxC5 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxC4 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxC3 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxC2 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxC1 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxB8 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxB7 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxB6 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxB5 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxB4 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxB3 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxB2 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxB1 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxA8 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxA7 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxA6 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxA5 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxA4 As System.Windows.Forms.TextBox

End Class
