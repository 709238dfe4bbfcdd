#Region "Imports"
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
#End Region
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "Designer"
#End Region
End Class
