Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form


#Region "Windows Form Designer generated code "
#End Region 'Windows Form Designer generated code 


End Class
