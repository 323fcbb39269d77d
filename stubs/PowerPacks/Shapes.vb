' Stand-in for Microsoft.VisualBasic.PowerPacks (not served here): only the members that Form1.Designer.vb uses.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks
    Public MustInherit Class Shape
        Public Property Name As String
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer
    End Class

    ''' <summary>A control behind the form's other controls that paints its lines.</summary>
    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each line As LineShape In Shapes
                e.Graphics.DrawLine(SystemPens.WindowText, line.X1, line.Y1, line.X2, line.Y2)
            Next
        End Sub

        ' The lines scale with the form's controls when the form scales to its font.
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each line As LineShape In Shapes
                line.X1 = CInt(line.X1 * factor.Width)
                line.X2 = CInt(line.X2 * factor.Width)
                line.Y1 = CInt(line.Y1 * factor.Height)
                line.Y2 = CInt(line.Y2 * factor.Height)
            Next
        End Sub
    End Class
End Namespace
