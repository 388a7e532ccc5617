Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    Friend WithEvents FC8Label1 As System.Windows.Forms.Label
    Friend WithEvents Fan8MinDC As System.Windows.Forms.TextBox
    Friend WithEvents Fan8MaxDC As System.Windows.Forms.TextBox
    Friend WithEvents Fan8OnDC As System.Windows.Forms.TextBox
    Friend WithEvents FC7Label3 As System.Windows.Forms.Label
    Friend WithEvents FC7Label2 As System.Windows.Forms.Label
    Friend WithEvents FC7Label1 As System.Windows.Forms.Label
    Friend WithEvents Fan7MinDC As System.Windows.Forms.TextBox
    Friend WithEvents Fan7MaxDC As System.Windows.Forms.TextBox
    Friend WithEvents Fan7OnDC As System.Windows.Forms.TextBox
    Friend WithEvents FC6Label3 As System.Windows.Forms.Label
    Friend WithEvents FC6Label2 As System.Windows.Forms.Label
    Friend WithEvents FC6Label1 As System.Windows.Forms.Label
    Friend WithEvents Fan6MinDC As System.Windows.Forms.TextBox
    Friend WithEvents Fan6MaxDC As System.Windows.Forms.TextBox
    Friend WithEvents Fan6OnDC As System.Windows.Forms.TextBox
    Friend WithEvents FC5Label3 As System.Windows.Forms.Label
    Friend WithEvents FC5Label2 As System.Windows.Forms.Label
    Friend WithEvents FC5Label1 As System.Windows.Forms.Label
    Friend WithEvents Fan5MinDC As System.Windows.Forms.TextBox
    Friend WithEvents Fan5MaxDC As System.Windows.Forms.TextBox
    Friend WithEvents Fan5OnDC As System.Windows.Forms.TextBox
    Friend WithEvents FC4Label3 As System.Windows.Forms.Label
    Friend WithEvents FC4Label2 As System.Windows.Forms.Label
    Friend WithEvents FC4Label1 As System.Windows.Forms.Label
    Friend WithEvents Fan4MinDC As System.Windows.Forms.TextBox
    Friend WithEvents Fan4MaxDC As System.Windows.Forms.TextBox
    Friend WithEvents Fan4OnDC As System.Windows.Forms.TextBox
    Friend WithEvents FC3Label3 As System.Windows.Forms.Label
    Friend WithEvents FC3Label2 As System.Windows.Forms.Label
    Friend WithEvents FC3Label1 As System.Windows.Forms.Label
    Friend WithEvents Fan3MinDC As System.Windows.Forms.TextBox
    Friend WithEvents Fan3MaxDC As System.Windows.Forms.TextBox
    Friend WithEvents Fan3OnDC As System.Windows.Forms.TextBox
    Friend WithEvents FC2Label3 As System.Windows.Forms.Label
    Friend WithEvents FC2Label2 As System.Windows.Forms.Label
    Friend WithEvents FC2Label1 As System.Windows.Forms.Label
    Friend WithEvents Fan2MinDC As System.Windows.Forms.TextBox
    Friend WithEvents Fan2MaxDC As System.Windows.Forms.TextBox
End Class
