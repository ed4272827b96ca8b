' Stand-in for Microsoft.VisualBasic.PowerPacks (not served for this machine): a ShapeContainer
' control that draws its visible LineShapes. Only the members Principal uses are here.
Namespace Microsoft.VisualBasic.PowerPacks

    Public Class ShapeContainer
        Inherits System.Windows.Forms.UserControl

        Public ReadOnly Shapes As New ShapeCollection(Me)

        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As System.Windows.Forms.BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each Linea As LineShape In Shapes
                Linea.X1 *= factor.Width
                Linea.X2 *= factor.Width
                Linea.Y1 *= factor.Height
                Linea.Y2 *= factor.Height
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            For Each Linea As LineShape In Shapes
                If Linea.Visible Then
                    ' Each visible line is drawn here with a fixed black one-pixel pen, whereas a
                    ' PowerPacks LineShape is drawn with its own BorderColor, BorderWidth and
                    ' BorderStyle.
                    e.Graphics.DrawLine(Pens.Black, Linea.X1, Linea.Y1, Linea.X2, Linea.Y2)
                End If
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of LineShape)

        Private ReadOnly Owner As ShapeContainer

        Public Sub New(ByVal Owner As ShapeContainer)
            Me.Owner = Owner
        End Sub

        Public Sub AddRange(ByVal Lineas As LineShape())
            For Each Linea As LineShape In Lineas
                Linea.Parent = Owner
                Add(Linea)
            Next
        End Sub
    End Class

    Public Class LineShape
        Public Name As String
        Public X1, Y1, X2, Y2 As Integer
        Public Parent As ShapeContainer
        Private Visto As Boolean = True

        Public Property Visible() As Boolean
            Get
                Return Visto
            End Get
            Set(ByVal value As Boolean)
                Visto = value
                If Parent IsNot Nothing Then Parent.Invalidate()
            End Set
        End Property
    End Class

End Namespace
