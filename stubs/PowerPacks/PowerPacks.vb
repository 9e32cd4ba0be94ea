' A plain stand-in for the outside Visual Basic PowerPacks library (Microsoft.VisualBasic.PowerPacks.dll),
' which cannot be had here. It is not that library: it is written from this program's calls only, with
' just the members the program calls. A ShapeContainer draws its ovals and rectangles in their BackColor;
' PrintForm prints the picture of a form to a file or through a PrintDocument.
Namespace Microsoft.VisualBasic.PowerPacks
    Public MustInherit Class Shape
        Inherits System.ComponentModel.Component
        Private mBackColor As System.Drawing.Color = System.Drawing.Color.Transparent
        Friend Host As ShapeContainer
        Public Property Name As String
        Public Property Location As System.Drawing.Point
        Public Property Size As System.Drawing.Size = New System.Drawing.Size(75, 23)
        Public Property BackColor As System.Drawing.Color
            Get
                Return mBackColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                mBackColor = value
                If Host IsNot Nothing Then Host.Invalidate()
            End Set
        End Property
        ''' <summary>Fills the shape in its BackColor and draws its outline.</summary>
        Friend MustOverride Sub Draw(ByVal g As System.Drawing.Graphics)
        Friend ReadOnly Property Bounds As System.Drawing.Rectangle
            Get
                Return New System.Drawing.Rectangle(Location.X, Location.Y, Size.Width - 1, Size.Height - 1)
            End Get
        End Property
    End Class

    Public Class OvalShape
        Inherits Shape
        Friend Overrides Sub Draw(ByVal g As System.Drawing.Graphics)
            Using b As New System.Drawing.SolidBrush(BackColor)
                g.FillEllipse(b, Bounds)
            End Using
            g.DrawEllipse(System.Drawing.Pens.Black, Bounds)
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape
        Friend Overrides Sub Draw(ByVal g As System.Drawing.Graphics)
            Using b As New System.Drawing.SolidBrush(BackColor)
                g.FillRectangle(b, Bounds)
            End Using
            g.DrawRectangle(System.Drawing.Pens.Black, Bounds)
        End Sub
    End Class

    ''' <summary>The shapes of a ShapeContainer; adding one makes the container draw it.</summary>
    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)
        Private ReadOnly owner As ShapeContainer
        Friend Sub New(ByVal owner As ShapeContainer)
            Me.owner = owner
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            MyBase.InsertItem(index, item)
            item.Host = owner
            owner.Invalidate()
        End Sub
        Public Sub AddRange(ByVal shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub
    End Class

    ''' <summary>A control that hosts shapes and paints them.</summary>
    Public Class ShapeContainer
        Inherits System.Windows.Forms.UserControl
        Public ReadOnly Property Shapes As ShapeCollection
        Public Sub New()
            Shapes = New ShapeCollection(Me)
        End Sub
        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class
End Namespace

Namespace Microsoft.VisualBasic.PowerPacks.Printing
    ''' <summary>Prints the picture of Form: to the file PrintFileName, or to the printer (without one, to DocumentName.png).</summary>
    Public Class PrintForm
        Inherits System.ComponentModel.Component
        Public Property Form As System.Windows.Forms.Form
        Public Property PrinterSettings As System.Drawing.Printing.PrinterSettings
        Public Property PrintAction As System.Drawing.Printing.PrintAction
        Public Property PrintFileName As String
        Public Property DocumentName As String
        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub
        Public Sub Print()
            Using bmp As New System.Drawing.Bitmap(Form.Width, Form.Height)
                DrawTree(Form, bmp, 0, 0)
                If PrintAction = System.Drawing.Printing.PrintAction.PrintToFile Then
                    bmp.Save(PrintFileName, System.Drawing.Imaging.ImageFormat.Png)
                    Return
                End If
                ' Where no printer is installed, the page goes to the file DocumentName.png instead.
                If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                    bmp.Save(DocumentName & ".png", System.Drawing.Imaging.ImageFormat.Png)
                    Return
                End If
                Using doc As New System.Drawing.Printing.PrintDocument()
                    doc.DocumentName = DocumentName
                    If PrinterSettings IsNot Nothing Then doc.PrinterSettings = PrinterSettings
                    AddHandler doc.PrintPage, Sub(s, e) e.Graphics.DrawImage(bmp, e.MarginBounds.Location)
                    doc.Print()
                End Using
            End Using
        End Sub
        ''' <summary>Draws a control and, in their places over it, its visible children (Mono's
        ''' DrawToBitmap draws a control without its children).</summary>
        Private Shared Sub DrawTree(ByVal c As System.Windows.Forms.Control, ByVal bmp As System.Drawing.Bitmap, ByVal x As Integer, ByVal y As Integer)
            c.DrawToBitmap(bmp, New System.Drawing.Rectangle(x, y, c.Width, c.Height))
            For i As Integer = c.Controls.Count - 1 To 0 Step -1
                If c.Controls(i).Visible Then DrawTree(c.Controls(i), bmp, x + c.Controls(i).Left, y + c.Controls(i).Top)
            Next
        End Sub
    End Class
End Namespace
