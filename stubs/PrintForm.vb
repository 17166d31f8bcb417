' Stand-in for Microsoft.VisualBasic.PowerPacks.Printing.PrintForm (Visual Basic Power Packs),
' which cannot be had here. It prints a form's client area, as it shows on screen, through
' System.Drawing.Printing.
Namespace Global.Microsoft.VisualBasic.PowerPacks.Printing
    Public Class PrintForm
        Inherits System.ComponentModel.Component

        Public Enum PrintOption
            ClientAreaOnly
        End Enum

        Public Property DocumentName As String = "document"
        Public Property Form As Form
        Public Property PrintAction As System.Drawing.Printing.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Public Property PrinterSettings As New System.Drawing.Printing.PrinterSettings
        Public Property PrintFileName As String

        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            Container.Add(Me)
        End Sub

        ''' <summary>
        ''' The client area is copied from the screen, since under Mono DrawToBitmap leaves out
        ''' child controls; so the form must be shown and on top. It is repainted first, so that
        ''' nothing of a dialog just closed over it is left.
        ''' </summary>
        Public Sub Print(ByVal PrintForm As Form, ByVal PrintOption As PrintOption)
            PrintForm.Refresh()
            Application.DoEvents()
            Dim Area As Rectangle = PrintForm.RectangleToScreen(PrintForm.ClientRectangle)
            Using Image As New Bitmap(Area.Width, Area.Height), Document As New System.Drawing.Printing.PrintDocument
                Using ImageGraphics As Graphics = Graphics.FromImage(Image)
                    ImageGraphics.CopyFromScreen(Area.Location, Point.Empty, Area.Size)
                End Using
                Document.DocumentName = DocumentName
                Document.PrinterSettings = PrinterSettings
                Document.DefaultPageSettings = PrinterSettings.DefaultPageSettings
                If PrintAction = System.Drawing.Printing.PrintAction.PrintToFile Then
                    PrinterSettings.PrintToFile = True
                    PrinterSettings.PrintFileName = PrintFileName
                End If
                AddHandler Document.PrintPage, Sub(sender, e) e.Graphics.DrawImage(Image, e.MarginBounds.Location)
                Document.Print()
            End Using
        End Sub
    End Class
End Namespace
