Partial Class frmWizard
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    Friend WithEvents GridBoxH3 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxH2 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxH1 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxG8 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxG7 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxG6 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxG5 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxG4 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxG3 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxG2 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxG1 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxF8 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxF7 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxF6 As System.Windows.Forms.TextBox
    Friend WithEvents GridboxF5 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxF4 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxF3 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxF2 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxF1 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxE8 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxE7 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxE6 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxE5 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxE4 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxE3 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxE2 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxE1 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxD8 As System.Windows.Forms.TextBox
#End Region
End Class
