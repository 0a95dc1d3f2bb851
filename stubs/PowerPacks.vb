' Stand-in for the Visual Basic Power Packs PrintForm component
' (Microsoft.VisualBasic.PowerPacks.Printing), which cannot be had on this machine. Print draws the
' form into a bitmap (Control.DrawToBitmap), keeps the whole window or only its client area, and
' hands the picture to a System.Drawing.Printing.PrintDocument, which prints it, previews it or
' prints it to a file as PrintAction says.
' On a machine with no printer (Mono's PrintDocument then throws "No printers are installed") a
' plain stand-in printer takes the page instead: it is drawn on a Letter sheet (100 dots per inch,
' inch margins, lying when the picture is wider than tall) and saved as a PNG image in the
' "printed" folder beside the program (PrintedPagesFolder). Its preview shows that same sheet in a
' plain window that its Close button or Escape closes.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO

Namespace Global.Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits Component

        Public Enum PrintOption
            FullWindow
            CompatibleModeClientAreaOnly
        End Enum

        Public Property PrinterSettings As New PrinterSettings
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Public Property Form As Form

        Public Sub Print(ByVal printForm As Form, ByVal printFormOption As PrintOption)
            If printForm Is Nothing Then Throw New ArgumentNullException("printForm")
            Using picture As Bitmap = Capture(printForm, printFormOption)
                Using document As New PrintDocument
                    document.PrinterSettings = PrinterSettings
                    document.DefaultPageSettings = CType(PrinterSettings.DefaultPageSettings.Clone(), PageSettings)
                    Dim drawPage As PrintPageEventHandler = Sub(sender As Object, e As PrintPageEventArgs)
                                                                ' The picture is shrunk to fit inside the margins, never enlarged.
                                                                Dim area As Rectangle = e.MarginBounds
                                                                Dim scale As Double = Math.Min(1.0, Math.Min(area.Width / picture.Width, area.Height / picture.Height))
                                                                e.Graphics.DrawImage(picture, area.X, area.Y, CInt(picture.Width * scale), CInt(picture.Height * scale))
                                                            End Sub
                    AddHandler document.PrintPage, drawPage
                    Select Case PrintAction
                        Case PrintAction.PrintToPreview
                            If PrinterSettings.InstalledPrinters.Count = 0 Then
                                PreviewSheet(document, drawPage, picture)
                            Else
                                Using preview As New PrintPreviewDialog
                                    preview.Document = document
                                    preview.ShowDialog()
                                End Using
                            End If
                        Case PrintAction.PrintToFile
                            document.PrinterSettings.PrintToFile = True
                            document.Print()
                        Case Else
                            If PrinterSettings.InstalledPrinters.Count > 0 Then document.Print() Else PrintToFolder(document, drawPage, picture)
                    End Select
                End Using
            End Using
        End Sub

        ''' <summary>Where the stand-in printer of a machine with no printer puts the printed pages.</summary>
        Public Shared ReadOnly Property PrintedPagesFolder As String
            Get
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "printed")
            End Get
        End Property

        ''' <summary>The stand-in printer: saves the sheet as page-(time).png.</summary>
        Private Shared Sub PrintToFolder(ByVal document As PrintDocument, ByVal drawPage As PrintPageEventHandler, ByVal picture As Bitmap)
            Using page As Bitmap = Sheet(document, drawPage, picture)
                Directory.CreateDirectory(PrintedPagesFolder)
                page.Save(Path.Combine(PrintedPagesFolder, "page-" & DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") & ".png"), Imaging.ImageFormat.Png)
            End Using
        End Sub

        ''' <summary>The stand-in printer's preview: the sheet at half size in a window that Close or Escape closes.</summary>
        Private Shared Sub PreviewSheet(ByVal document As PrintDocument, ByVal drawPage As PrintPageEventHandler, ByVal picture As Bitmap)
            Using page As Bitmap = Sheet(document, drawPage, picture), preview As New Form, view As New PictureBox, closeButton As New Button
                closeButton.Text = "Close"
                closeButton.Dock = DockStyle.Top
                view.Image = page
                view.SizeMode = PictureBoxSizeMode.Zoom
                view.Dock = DockStyle.Fill
                preview.Text = "Print preview"
                preview.Controls.AddRange(New Control() {view, closeButton})
                preview.CancelButton = closeButton
                preview.StartPosition = FormStartPosition.CenterScreen
                preview.ClientSize = New Size(page.Width \ 2, page.Height \ 2 + closeButton.Height)
                preview.ShowDialog()
            End Using
        End Sub

        ''' <summary>The page on a Letter sheet at 100 dots per inch, with inch margins, lying when the picture is wider than tall.</summary>
        Private Shared Function Sheet(ByVal document As PrintDocument, ByVal drawPage As PrintPageEventHandler, ByVal picture As Bitmap) As Bitmap
            Dim area As New Rectangle(0, 0, 850, 1100)
            If picture.Width > picture.Height Then area.Size = New Size(1100, 850)
            Dim page As New Bitmap(area.Width, area.Height)
            Using g As Graphics = Graphics.FromImage(page)
                g.Clear(Color.White)
                drawPage(document, New PrintPageEventArgs(g, Rectangle.Inflate(area, -100, -100), area, document.DefaultPageSettings))
            End Using
            Return page
        End Function

        Private Shared Function Capture(ByVal f As Form, ByVal what As PrintOption) As Bitmap
            Dim whole As New Bitmap(Math.Max(1, f.Width), Math.Max(1, f.Height))
            f.DrawToBitmap(whole, New Rectangle(0, 0, whole.Width, whole.Height))
            ' The client area sits inside the window at the offset of its screen origin.
            Dim origin As Point = f.PointToScreen(Point.Empty)
            Dim client As New Point(origin.X - f.Left, origin.Y - f.Top)
            ' Mono's DrawToBitmap leaves out child controls, so each visible child is drawn in its
            ' place too, bottom of the z-order first (on Windows this draws the same pixels again).
            DrawChildren(f, whole, client)
            If what = PrintOption.FullWindow Then Return whole
            Dim area As New Rectangle(client, f.ClientSize)
            area.Intersect(New Rectangle(Point.Empty, whole.Size))
            If area.Width <= 0 OrElse area.Height <= 0 Then Return whole
            Dim part As Bitmap = whole.Clone(area, whole.PixelFormat)
            whole.Dispose()
            Return part
        End Function

        Private Shared Sub DrawChildren(ByVal parent As Control, ByVal picture As Bitmap, ByVal parentClient As Point)
            For i As Integer = parent.Controls.Count - 1 To 0 Step -1
                Dim c As Control = parent.Controls(i)
                If Not c.Visible OrElse Not c.IsHandleCreated OrElse c.Width <= 0 OrElse c.Height <= 0 Then Continue For
                Dim at As New Point(parentClient.X + c.Left, parentClient.Y + c.Top)
                c.DrawToBitmap(picture, New Rectangle(at, c.Size))
                Dim inner As Point = c.PointToScreen(Point.Empty) - CType(parent.PointToScreen(c.Location), Size)
                DrawChildren(c, picture, at + CType(inner, Size))
            Next
        End Sub
    End Class

End Namespace
