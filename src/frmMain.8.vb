Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks
Imports System.Math
Imports ExcelCreator

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "  Menus "
#End Region
End Class
