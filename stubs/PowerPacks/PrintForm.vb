' Stand-in for PrintForm of Visual Basic PowerPacks (Microsoft.VisualBasic.PowerPacks.Printing),
' which is not to be had here: it draws a form's client area into a bitmap and prints that page
' through System.Drawing.Printing with its PrinterSettings.
Option Strict On

Imports System.Drawing.Printing

Namespace Global.Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits System.ComponentModel.Component

        Public Enum PrintOption
            ClientAreaOnly = 2
        End Enum

        Public Property PrinterSettings As New PrinterSettings

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' The form's client area as it stands on the screen, copied from the screen: Mono's
        ''' DrawToBitmap paints the form alone, without its controls, and neither keeps what was
        ''' drawn with CreateGraphics (the trend chart).
        ''' </summary>
        Public Shared Function Capture(form As Form) As Bitmap
            Dim client As New Bitmap(form.ClientSize.Width, form.ClientSize.Height)
            Using g As Graphics = Graphics.FromImage(client)
                g.CopyFromScreen(form.PointToScreen(Point.Empty), Point.Empty, form.ClientSize)
            End Using
            Return client
        End Function

        Public Sub Print(form As Form, printFormOption As PrintOption)
            Dim page As Bitmap = Capture(form)
            Using doc As New PrintDocument
                doc.PrinterSettings = PrinterSettings
                doc.DefaultPageSettings.Landscape = PrinterSettings.DefaultPageSettings.Landscape
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Dim area As Rectangle = e.MarginBounds
                        Dim scale As Double = Math.Min(1.0, Math.Min(area.Width / page.Width, area.Height / page.Height))
                        e.Graphics.DrawImage(page, area.X, area.Y, CInt(page.Width * scale), CInt(page.Height * scale))
                        e.HasMorePages = False
                    End Sub
                doc.Print()
            End Using
            page.Dispose()
        End Sub

    End Class

End Namespace
