' Stand-in for Microsoft's Visual Basic PowerPacks (shapes and PrintForm), which can't be had here.
Imports System.Drawing.Printing

Namespace Microsoft.VisualBasic.PowerPacks.Printing

    ''' <summary>
    ''' Prints an image of a form, scaled to fit the page within its margins.
    ''' </summary>
    Public Class PrintForm
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' What of the form is printed.
        ''' </summary>
        Public Enum PrintOption
            ClientAreaOnly = 0
        End Enum

        Private m_sDocumentName As String = "document"
        Private m_oForm As Form
        Private m_ePrintAction As PrintAction = PrintAction.PrintToPrinter
        Private m_oPrinterSettings As PrinterSettings
        Private m_sPrintFileName As String

        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            MyBase.New()
            If Container IsNot Nothing Then Container.Add(Me)
        End Sub

        ''' <summary>
        ''' The name the print job gets.
        ''' </summary>
        Public Property DocumentName() As String
            Get
                Return m_sDocumentName
            End Get
            Set(ByVal value As String)
                m_sDocumentName = value
            End Set
        End Property

        Public Property Form() As Form
            Get
                Return m_oForm
            End Get
            Set(ByVal value As Form)
                m_oForm = value
            End Set
        End Property

        Public Property PrintAction() As PrintAction
            Get
                Return m_ePrintAction
            End Get
            Set(ByVal value As PrintAction)
                m_ePrintAction = value
            End Set
        End Property

        ''' <summary>
        ''' The printer and its page settings (DefaultPageSettings, e.g. Landscape).
        ''' </summary>
        Public Property PrinterSettings() As PrinterSettings
            Get
                Return m_oPrinterSettings
            End Get
            Set(ByVal value As PrinterSettings)
                m_oPrinterSettings = value
            End Set
        End Property

        Public Property PrintFileName() As String
            Get
                Return m_sPrintFileName
            End Get
            Set(ByVal value As String)
                m_sPrintFileName = value
            End Set
        End Property

        ''' <summary>
        ''' Prints an image of the form's client area (the one PrintOption there is) on the
        ''' printer of PrinterSettings.
        ''' </summary>
        Public Sub Print(ByVal Form As Form, ByVal [Option] As PrintOption)
            Using oImage As Bitmap = TakeImage(Form), oDocument As New PrintDocument
                oDocument.DocumentName = m_sDocumentName
                oDocument.PrinterSettings = m_oPrinterSettings
                oDocument.DefaultPageSettings = CType(m_oPrinterSettings.DefaultPageSettings.Clone(), PageSettings)
                AddHandler oDocument.PrintPage, Sub(ByVal sender As Object, ByVal e As PrintPageEventArgs)
                                                    DrawFitted(e.Graphics, oImage, e.MarginBounds)
                                                    e.HasMorePages = False
                                                End Sub
                oDocument.Print()
            End Using
        End Sub

        ''' <summary>
        ''' The image scaled to fit the bounds, keeping its proportions, at their top left.
        ''' </summary>
        Private Shared Sub DrawFitted(ByVal g As Graphics, ByVal Image As Bitmap, ByVal Bounds As Rectangle)
            Dim fScale As Single = Math.Min(CSng(Bounds.Width / Image.Width), CSng(Bounds.Height / Image.Height))
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(Image, New RectangleF(Bounds.X, Bounds.Y, Image.Width * fScale, Image.Height * fScale))
        End Sub

        ''' <summary>
        ''' An image of the form's client area.
        ''' </summary>
        Private Shared Function TakeImage(ByVal Form As Form) As Bitmap
            Dim oImage As New Bitmap(Math.Max(1, Form.ClientSize.Width), Math.Max(1, Form.ClientSize.Height))
            Using g As Graphics = Graphics.FromImage(oImage)
                g.Clear(Form.BackColor)
            End Using
            DrawChildren(oImage, Form, Point.Empty)
            Return oImage
        End Function

        ''' <summary>
        ''' Draws the visible children of a control, back to front, each with its own children,
        ''' at the given offset of the control's client area. DrawToBitmap may leave a control's
        ''' children out (Mono), so each is drawn here.
        ''' </summary>
        Private Shared Sub DrawChildren(ByVal Image As Bitmap, ByVal Parent As Control, ByVal Offset As Point)
            For i As Integer = Parent.Controls.Count - 1 To 0 Step -1
                Dim oChild As Control = Parent.Controls(i)
                If oChild.Visible AndAlso oChild.Width > 0 AndAlso oChild.Height > 0 Then
                    Dim oAt As New Point(Offset.X + oChild.Left, Offset.Y + oChild.Top)
                    Using oPart As New Bitmap(oChild.Width, oChild.Height)
                        oChild.DrawToBitmap(oPart, New Rectangle(0, 0, oChild.Width, oChild.Height))
                        Using g As Graphics = Graphics.FromImage(Image)
                            g.DrawImage(oPart, oAt.X, oAt.Y, oPart.Width, oPart.Height)
                        End Using
                    End Using
                    Dim oClient As Point = oChild.PointToScreen(Point.Empty)
                    Dim oScreen As Point = If(oChild.Parent Is Nothing, oChild.Location, oChild.Parent.PointToScreen(oChild.Location))
                    DrawChildren(Image, oChild, New Point(oAt.X + oClient.X - oScreen.X, oAt.Y + oClient.Y - oScreen.Y))
                End If
            Next
        End Sub

    End Class

End Namespace
