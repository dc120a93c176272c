' Shows a weighing snapshot and prints it as a single page. The Snapshot property must be set
' before the form is shown, because the Shown handler puts it into the panel background. The print
' button builds a PrintDocument from the saved page settings: printer, orientation, paper size and
' margins. During printing, PrintImage draws the title label and a copy of the snapshot scaled to
' fit inside the margins.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Public Class FormScreenshots

    ''' <summary>The chosen weighing's snapshot, shown and printed.</summary>
    Public Property Snapshot As Image

#Region "Stampa Immagine"

    Private Sub Print()

        ' Crea il documento di stampa
        Dim pd As New PrintDocument()

        ' Aggancia l'evento di stampa
        AddHandler pd.PrintPage, AddressOf PrintImage

        Dim pSettings As New FormPageSettings
        ' The settings are read from this form's properties, and the form is disposed at the end
        ' of Print once printing has finished or failed.
        pSettings.LoadPageSettings()

        Dim printerList As New List(Of String)

        ' Otteniamo l'elenco delle stampanti installate
        For Each printerName As String In PrinterSettings.InstalledPrinters
            printerList.Add(printerName)
        Next


        ' Impostare la stampante
        If printerList.Contains(pSettings.Printer) Then
            pd.PrinterSettings.PrinterName = pSettings.Printer
        End If

        ' Impostazione dell'orientamento della pagina
        pd.DefaultPageSettings.Landscape = pSettings.Landscape

        ' Impostare il formato della carta
        ' Impostazione delle dimensioni della carta
        Dim i = pSettings.SizeIndex
        Dim width = pSettings.Sizes(i).Width
        Dim height = pSettings.Sizes(i).Height

        ' Paper name and dimensions are taken at the same index, so KindList and Sizes must line
        ' up entry for entry and SizeIndex must be valid for both.
        Dim paperSize As New PaperSize(pSettings.KindList(i), width, height)
        paperSize.PaperName = pSettings.KindList(i)
        pd.DefaultPageSettings.PaperSize = paperSize

        ' Impostazione dei margini della pagina
        pd.DefaultPageSettings.Margins = pSettings.Margins

        ' Definisci il nome della stampa
        pd.DocumentName = CleanText(LblImageTitle.Text)

        ' Print errors are logged and shown.
        Try
            ' Invia il comando di stampa
            pd.Print()
        Catch ex As Exception
            ' This catch also receives exceptions thrown inside the PrintPage handler, because
            ' pd.Print raises that event synchronously.
            GlobalFunctions.WriteLog(ex)
            MsgBox(ex.Message)
        End Try

        pSettings.Dispose()

    End Sub

    ''' <summary>
    ''' Runs once per page while pd.Print is executing; HasMorePages is never set, so the document
    ''' always ends after this one page.
    ''' </summary>
    Private Sub PrintImage(sender As Object, e As PrintPageEventArgs)

        ' Scrivi il titolo
        Dim titleFont As New Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Point)
        e.Graphics.DrawString(LblImageTitle.Text, titleFont, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top)

        ' Visualizza l'immagine sotto il titolo
        Dim imageY As Integer = 50 ' Distanza dal titolo
        ' The image is fitted to the margin width and to the margin height minus the 50-unit title
        ' gap. The scaled copy is disposed after drawing, while Snapshot itself is left untouched.
        Dim printImage As Image = ScaleImage(Snapshot, New Size(e.MarginBounds.Width, e.MarginBounds.Height - imageY), True)
        e.Graphics.DrawImage(printImage, e.MarginBounds.Left, e.MarginBounds.Top + imageY)
        printImage.Dispose()
        titleFont.Dispose()

    End Sub

    Private Shared Function ScaleImage(ByVal image As Image, ByVal size As Size, Optional ByVal preserveAspectRatio As Boolean = True) As Image

        Dim newWidth As Integer
        Dim newHeight As Integer

        If preserveAspectRatio Then

            Dim originalWidth As Integer = image.Width
            Dim originalHeight As Integer = image.Height
            Dim percentWidth As Single = CSng(size.Width) / CSng(originalWidth)
            Dim percentHeight As Single = CSng(size.Height) / CSng(originalHeight)
            ' Using the smaller ratio makes both sides fit. For example, an 800x600 snapshot in a
            ' 700x500 box gives ratios 0.875 and 0.833, so the result is 667x500.
            Dim percent = If(percentHeight < percentWidth, percentHeight, percentWidth)
            newWidth = CInt(originalWidth * percent)
            newHeight = CInt(originalHeight * percent)

        Else
            newWidth = size.Width
            newHeight = size.Height
        End If

        Dim newImage As Image = New Bitmap(newWidth, newHeight, PixelFormat.Format32bppArgb)

        Using canvas As Graphics = Graphics.FromImage(newImage)
            canvas.CompositingQuality = CompositingQuality.HighSpeed
            ' SourceCopy overwrites the destination pixels, alpha included, instead of blending
            ' them onto the new transparent bitmap.
            canvas.CompositingMode = CompositingMode.SourceCopy
            canvas.SmoothingMode = SmoothingMode.HighQuality
            canvas.InterpolationMode = InterpolationMode.HighQualityBicubic
            canvas.DrawImage(image, 0, 0, newWidth, newHeight)
        End Using

        Return newImage

    End Function

    ''' <summary>
    ''' Swaps characters that Windows forbids in file names for underscores. A Nothing input throws
    ''' inside the Try, so the function returns an empty string instead.
    ''' </summary>
    Private Function CleanText(strIn As String) As String

        Try
            Return strIn.Replace("\", "_").Replace("/", "_").Replace(":", "_").Replace("*", "_") _
                .Replace("?", "_").Replace("""", "_").Replace("<", "_").Replace(">", "_").Replace("|", "_")
        Catch
            Return String.Empty
        End Try

    End Function

#End Region

    Private Sub FormScreenshots_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub FormScreenshots_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        LblImageTitle.Visible = True

        PnlImage.BackgroundImage = Snapshot

    End Sub

    Private Sub BtnZoom_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click

        Print()

    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckEnabledButtons()


    End Sub

    Private Function IndexByPanel(pnl As Control) As Integer

        Return -1

    End Function

End Class
