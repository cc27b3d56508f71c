' Stand-in for the Visual Basic PowerPacks, which cannot be had here: only the line shape, its
' container and PrintForm that Form48 uses, written from Form48's calls.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Inherits Component
        Public Property Name As String
        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    ''' <summary>A line from (X1, Y1) to (X2, Y2) in its container's coordinates.</summary>
    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Draw(g As Graphics)
            g.DrawLine(SystemPens.WindowText, X1, Y1, X2, Y2)
        End Sub
    End Class

    ''' <summary>A control that paints the shapes it holds on itself.</summary>
    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As New ShapeCollection(Me)

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
        Private ReadOnly owner As ShapeContainer
        Friend Sub New(owner As ShapeContainer)
            Me.owner = owner
        End Sub
        Public Overloads Sub AddRange(shapes As Shape())
            MyBase.AddRange(shapes)
            owner.Invalidate()
        End Sub
    End Class

End Namespace

Namespace Microsoft.VisualBasic.PowerPacks.Printing

    ''' <summary>Prints an image of a form's client area through a PrintDocument, as PrintAction asks.</summary>
    Public Class PrintForm
        Inherits Component

        Public Enum PrintOption
            ClientAreaOnly
        End Enum

        Public Property DocumentName As String
        Public Property Form As Form
        Public Property PrintAction As PrintAction
        Public Property PrinterSettings As PrinterSettings
        Public Property PrintFileName As String

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub Print(printForm As Form, printFormOption As PrintOption)
            Using image As New Bitmap(printForm.ClientSize.Width, printForm.ClientSize.Height), doc As New PrintDocument()
                DrawControl(printForm, image, Point.Empty)
                doc.DocumentName = DocumentName
                If PrinterSettings IsNot Nothing Then
                    doc.PrinterSettings = PrinterSettings
                    doc.DefaultPageSettings = PrinterSettings.DefaultPageSettings
                End If
                If PrintAction = PrintAction.PrintToFile Then
                    doc.PrinterSettings.PrintToFile = True
                    doc.PrinterSettings.PrintFileName = PrintFileName
                End If
                AddHandler doc.PrintPage,
                    Sub(sender, e)
                        Dim fit As Single = Math.Min(1.0F, Math.Min(e.MarginBounds.Width / CSng(image.Width), e.MarginBounds.Height / CSng(image.Height)))
                        e.Graphics.DrawImage(image, e.MarginBounds.X, e.MarginBounds.Y, image.Width * fit, image.Height * fit)
                    End Sub
                If PrintAction = PrintAction.PrintToPreview Then
                    Using preview As New PrintPreviewDialog()
                        preview.Document = doc
                        preview.ShowDialog(printForm)
                    End Using
                Else
                    doc.Print()
                End If
            End Using
        End Sub

        ''' <summary>Draws the control, then its visible children from back to front, each at its place.</summary>
        Private Shared Sub DrawControl(c As Control, image As Bitmap, at As Point)
            c.DrawToBitmap(image, New Rectangle(at, c.Size))
            For i As Integer = c.Controls.Count - 1 To 0 Step -1
                Dim child As Control = c.Controls(i)
                If child.Visible Then DrawControl(child, image, New Point(at.X + child.Left, at.Y + child.Top))
            Next
        End Sub
    End Class

End Namespace
