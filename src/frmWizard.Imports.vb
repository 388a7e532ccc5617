Imports System.Drawing.Color
Imports System.Drawing.Graphics
Imports System.Windows.Forms.DialogResult
Imports System.IO.File
Imports System.Threading.Thread

Imports System.Math
Imports System.Type
Imports System.DBNull
Imports System.Drawing.Bitmap
Imports iPlotLibrary

Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

#Region " Module level variables and objects "

#Region " Event handlers "


#End Region

#End Region

End Class
