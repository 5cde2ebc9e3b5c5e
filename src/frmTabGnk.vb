' Declares the designer-side part of a Windows Forms form, holding a status label plus unsized
' arrays of text boxes, radio buttons, labels and grids.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTabGnk
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tssl2 As ToolStripStatusLabel

    ''' <summary>
    ''' These arrays are declared without bounds, so they are Nothing until assigned.
    ''' </summary>
    Dim Txt_gm100() As TextBox
    Dim Txt_gm101() As TextBox
    Dim Txt_gm102() As TextBox
    Dim Opt_gm100() As RadioButton
    Public GridofWsg() As GARDENIA_GRID
    Public GridofWhg() As GARDENIA_GRID
    Dim Lbl_gm10() As Label
End Class
