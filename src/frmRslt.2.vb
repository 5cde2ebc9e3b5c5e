Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses elsewhere in the class can bind to these shapes'
    ''' events; PowerPacks LineShape objects are drawn on a ShapeContainer host.
    ''' </summary>
    Private WithEvents Lin_CWg108 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents ShapeContainer38 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents Lin_CWg109 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents ShapeContainer40 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents Lin_CWg207 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents ShapeContainer36 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents Lin_CWg107 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents ShapeContainer48 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents Lin_KTk04 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents ShapeContainer49 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents Lin_KTk05 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents ShapeContainer50 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents Lin_KTk03 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents ShapeContainer51 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents Lin_Tgh00 As Microsoft.VisualBasic.PowerPacks.LineShape

    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so DTK holds ten entries, indices 0 through 9.
    ''' </summary>
    Dim DTK(9) As String
    ''' <summary>
    ''' Public, so code outside the form can read or change it; it stays 0 until something assigns
    ''' it.
    ''' </summary>
    Public P_sw As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, so the designer-created controls already exist when
        ' Set_Control runs.
        Set_Control()
    End Sub

End Class
