' Stand-in for Microsoft.VisualBasic.PowerPacks (PrintForm): prints a form's client area as one page through System.Drawing.Printing.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits Component

        Public Enum PrintOption
            ClientAreaOnly = 1
        End Enum

        Public Property Form As Form
        Public Property DocumentName As String = "document"
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Public Property PrintFileName As String
        Public Property PrinterSettings As PrinterSettings

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>Prints the client area of printForm (Form when Nothing), scaled to fit the page margins.</summary>
        Public Sub Print(ByVal printForm As Form, ByVal printFormOption As PrintOption)
            ' The printFormOption argument is ignored, so this stub always prints the client area,
            ' while the library's PrintForm also prints the whole window for FullWindow. A
            ' PrintAction of PrintToPreview is not handled either: the page goes to the printer,
            ' where the library shows a preview.
            If printForm Is Nothing Then printForm = Form
            Using shot As New Bitmap(Math.Max(1, printForm.ClientSize.Width), Math.Max(1, printForm.ClientSize.Height)),
                  doc As New PrintDocument
                Using g As Graphics = Graphics.FromImage(shot)
                    g.Clear(printForm.BackColor)
                End Using
                DrawChildren(printForm, Point.Empty, shot)
                If PrinterSettings Is Nothing Then PrinterSettings = New PrinterSettings
                If PrintAction = PrintAction.PrintToFile Then
                    PrinterSettings.PrintToFile = True
                    PrinterSettings.PrintFileName = PrintFileName
                End If
                doc.DocumentName = DocumentName
                doc.PrinterSettings = PrinterSettings
                doc.DefaultPageSettings = PrinterSettings.DefaultPageSettings
                doc.PrintController = New StandardPrintController
                AddHandler doc.PrintPage,
                    Sub(s As Object, e As PrintPageEventArgs)
                        Dim m As Rectangle = e.MarginBounds
                        Dim f As Single = Math.Min(m.Width / shot.Width, m.Height / shot.Height)
                        e.Graphics.DrawImage(shot, m.X, m.Y, shot.Width * f, shot.Height * f)
                    End Sub
                doc.Print()
            End Using
        End Sub

        ''' <summary>Draws parent's visible children (bottom of the z-order first) and theirs, parent's client origin at origin.
        ''' Each control is drawn on its own, as Mono's DrawToBitmap leaves children out.</summary>
        Private Shared Sub DrawChildren(ByVal parent As Control, ByVal origin As Point, ByVal bmp As Bitmap)
            For i As Integer = parent.Controls.Count - 1 To 0 Step -1
                Dim c As Control = parent.Controls(i)
                If Not c.Visible Then Continue For
                Dim at As New Point(origin.X + c.Left, origin.Y + c.Top)
                c.DrawToBitmap(bmp, New Rectangle(at, c.Size))
                Dim inset As Point = c.PointToScreen(Point.Empty) - New Size(parent.PointToScreen(c.Location))
                DrawChildren(c, at + New Size(inset), bmp)
            Next
        End Sub
    End Class

End Namespace
