' Prints, previews and exports the rows of a DataGridView as a table with an optional running
' total per group. Print and Preview both build a PrintDocument from the saved page settings and
' call ResetCounters. Report_PrintPage then draws one page per call, carrying recordCounter,
' pageCounter and the sums in totalColumns from one call to the next until it leaves HasMorePages
' false, and Report_EndPrint resets that state. Columns are taken in display order, keeping only
' visible ones with a non-blank header. Rows are the multi-row selection in grid order, or every
' row. ExportToFile asks for a path and hands it to ExportData on a new thread; ExportData returns
' to the grid's thread and writes an xls/xlsx sheet, a CSV file or padded text, chosen by the
' extension.
Imports System.Threading
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Windows.Forms

Public Class ReportManagement
    ''' <summary>
    ''' Texts for the total label, the page footer, the export dialog and the sheet name, set once
    ''' when the instance is built.
    ''' </summary>
    Private MSG_TOTAL As String = tr("TOTALE")
    Private MSG_PAGE As String = tr("Pagina")
    Private MSG_EXPORT As String = tr("Esportazione Dati")
    ''' <summary>
    ''' The four filter entries get FilterIndex values 1 to 4 in this order; the chosen index is
    ''' saved in My.Settings and restored on the next export.
    ''' </summary>
    Private MSG_FILE_FILTER As String = tr("Cartella di lavoro Microsoft Excel (*.xls)|*.xls|Cartella di lavoro Microsoft Excel 2007 (*.xlsx)|*.xlsx|File CSV (*.csv)|*.csv|File di testo (*.txt)|*.txt")
    Private MSG_SUCCESS As String = tr("Esportazione dati completata con successo. Si desidera aprire direttamente il file?")
    ''' <summary>
    ''' Used as the table name in CREATE TABLE and INSERT, so it becomes the name of the worksheet
    ''' that the rows are written to.
    ''' </summary>
    Private MSG_SHEET1 As String = tr("Foglio1")

    'parameters
    Private titleReport As String
    Private dataGridReport As DataGridView

    ''' <summary>
    ''' Grid column indexes (DataGridViewColumn.Index, not display positions) whose values are
    ''' summed; ResetCounters copies them into totalColumns as keys starting at zero.
    ''' </summary>
    Private totalColumnsIndex As Integer()
    ''' <summary>
    ''' Running sum per column index since the last group break. Its keys also decide which columns
    ''' get a value on a total line, and whether a group break prints totals or only a blank line.
    ''' </summary>
    Private totalColumns As New Dictionary(Of Integer, Decimal)
    ''' <summary>
    ''' Column index whose formatted value, when it differs between two consecutive printed rows,
    ''' ends a group; -1 turns group breaks off.
    ''' </summary>
    Private sortedColumn As Integer = -1
    ''' <summary>
    ''' Multiplier for every font size on the page, read from the page settings at each Print or
    ''' Preview.
    ''' </summary>
    Private fontZoom As Single

    ''' <summary>
    ''' Page number of the page being drawn, incremented at the end of each PrintPage call.
    ''' </summary>
    Private pageCounter As Integer
    ''' <summary>
    ''' Position, among the rows being printed, of the next row to draw; PrintPage resumes from it
    ''' on each new page.
    ''' </summary>
    Private recordCounter As Integer

    ''' <summary>
    ''' Positions of the four entries in MSG_FILE_FILTER, 1-based like SaveFileDialog.FilterIndex.
    ''' </summary>
    Private Const EXT_XLS As Integer = 1
    Private Const EXT_XLSX As Integer = 2
    Private Const EXT_CSV As Integer = 3
    Private Const EXT_TXT As Integer = 4

#Region " Properties "

    Public Property Title() As String
        Get
            Return titleReport
        End Get
        Set(ByVal value As String)
            titleReport = value
        End Set
    End Property

    Public Property DataGrid() As DataGridView
        Get
            Return dataGridReport
        End Get
        Set(ByVal value As DataGridView)
            dataGridReport = value
        End Set
    End Property

    ''' <summary>
    ''' A change in this column's value between consecutive rows starts a new group; the default -1
    ''' prints no group breaks.
    ''' </summary>
    Public Property SortingTotal() As Integer
        Get
            Return sortedColumn
        End Get
        Set(ByVal value As Integer)
            sortedColumn = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Only the reference is stored; the sums are rebuilt from it in ResetCounters, so it takes
    ''' effect at the next Print or Preview. Indexes must be distinct, because each one is added as
    ''' a dictionary key.
    ''' </summary>
    Public Sub SetColumnsWithTotal(ByVal columnIndex As Integer())
        totalColumnsIndex = columnIndex
    End Sub

    ''' <summary>
    ''' Sends the report straight to the printer with the saved settings and no printer dialog; an
    ''' exception from printing is shown in a message box.
    ''' </summary>
    Public Sub Print()
        Dim pd As New PrintDocument()

        AddHandler pd.PrintPage, AddressOf Report_PrintPage
        AddHandler pd.EndPrint, AddressOf Report_EndPrint

        Dim pgs As New FormPageSettings()
        pgs.LoadPageSettings()
        fontZoom = pgs.FontZoom

        ' The saved printer is applied only while it is still installed; otherwise the document
        ' keeps the system default printer.
        Dim currPrinters As New List(Of String)
        For Each sPrinterName As String In PrinterSettings.InstalledPrinters
            currPrinters.Add(sPrinterName)
        Next
        If currPrinters.Contains(pgs.Printer) Then
            pd.PrinterSettings.PrinterName = pgs.Printer
        End If

        pd.DefaultPageSettings.Landscape = pgs.Landscape
        ' SizeIndex picks the same position in Sizes and KindList. PaperSize takes its width and
        ' height in hundredths of an inch, and the paper name comes from KindList.
        Dim index As Integer = pgs.SizeIndex
        Dim Xpx As Integer = pgs.Sizes(index).Width
        Dim Ypx As Integer = pgs.Sizes(index).Height
        Dim ps As New PaperSize(pgs.KindList(index), Xpx, Ypx)
        ps.PaperName = pgs.KindList(index)
        pd.DefaultPageSettings.PaperSize = ps
        pd.DefaultPageSettings.Margins = pgs.Margins
        pgs.Dispose()

        ' Characters not allowed in file names become underscores, so a title like "Sales 1/2" is
        ' named "Sales 1_2".
        pd.DocumentName = CleanText(titleReport)

        ' Starts from the first row and page with zeroed sums, whatever an earlier run left
        ' behind.
        ResetCounters()
        Try
            pd.Print()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same setup as Print but shows the result in a PrintPreviewDialog. The dialog
    ''' renders pages by calling Report_PrintPage, and Report_EndPrint resets the counters
    ''' afterwards, so printing from inside the preview starts again at row 0.
    ''' </summary>
    Public Sub Preview()
        Dim pd As New PrintDocument()

        AddHandler pd.PrintPage, AddressOf Report_PrintPage
        AddHandler pd.EndPrint, AddressOf Report_EndPrint

        Dim pgs As New FormPageSettings()
        pgs.LoadPageSettings()
        fontZoom = pgs.FontZoom

        Dim currPrinters As New List(Of String)
        For Each sPrinterName As String In PrinterSettings.InstalledPrinters
            currPrinters.Add(sPrinterName)
        Next
        If currPrinters.Contains(pgs.Printer) Then
            pd.PrinterSettings.PrinterName = pgs.Printer
        End If

        pd.DefaultPageSettings.Landscape = pgs.Landscape
        Dim index As Integer = pgs.SizeIndex
        Dim Xpx As Integer = pgs.Sizes(index).Width
        Dim Ypx As Integer = pgs.Sizes(index).Height
        Dim ps As New PaperSize(pgs.KindList(index), Xpx, Ypx)
        ps.PaperName = pgs.KindList(index)
        pd.DefaultPageSettings.PaperSize = ps
        pd.DefaultPageSettings.Margins = pgs.Margins
        pgs.Dispose()

        pd.DocumentName = CleanText(titleReport)

        ResetCounters()

        Dim dlg As New PrintPreviewDialog
        dlg.StartPosition = FormStartPosition.CenterScreen
        dlg.ShowIcon = False

        ' Zoom 1 shows the page at 100 percent, starting from the first page.
        dlg.PrintPreviewControl.Zoom = 1
        dlg.PrintPreviewControl.StartPage = 0
        dlg.PrintPreviewControl.Document = pd

        ' The dialog is fitted to the screen that holds FormMain.
        Dim screen As Screen = screen.FromControl(FormMain)

        Dim dim1 As Integer
        Dim dim2 As Integer

        ' In landscape the paper's height is the visible width, so the two sizes swap. The dialog
        ' then takes the paper size in hundredths of an inch as pixels, limited to the working
        ' area minus 50. Example: portrait 827 x 1169 on a 1920 x 1040 area gives a dialog of 827
        ' x 990.
        If pd.DefaultPageSettings.Landscape Then
            dim1 = pd.DefaultPageSettings.PaperSize.Height
            dim2 = pd.DefaultPageSettings.PaperSize.Width
        Else
            dim1 = pd.DefaultPageSettings.PaperSize.Width
            dim2 = pd.DefaultPageSettings.PaperSize.Height
        End If

        If (screen.WorkingArea.Width - 50 > dim1) Then
            dlg.Width = dim1
        Else
            dlg.Width = screen.WorkingArea.Width - 50
        End If

        If (screen.WorkingArea.Height - 50 > dim2) Then
            dlg.Height = dim2
        Else
            dlg.Height = screen.WorkingArea.Height - 50
        End If

        Try
            dlg.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Draws one page: the title, the header row, as many data rows as fit, group breaks, the final
    ''' total on the last page and the page number. Setting HasMorePages makes the PrintDocument
    ''' call it again for the next page, with recordCounter already pointing at the first row that
    ''' did not fit.
    ''' </summary>
    Private Sub Report_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Try
            ' Mono's printer Graphics places text in points and lines in the page unit (1/100 inch),
            ' and keeps its transform from page to page: in points scaled to 1/100 inch both agree.
            If Not CType(sender, PrintDocument).PrintController.IsPreview Then
                e.Graphics.PageUnit = GraphicsUnit.Point
                e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
            End If

#Region " Intestazione "

            ' Sizes are in points times fontZoom; with a zoom of 1.2 the body and header text are
            ' 12 pt and the page title 16.8 pt.
            Dim fontHead As New Font("Arial", 10 * fontZoom, FontStyle.Regular, GraphicsUnit.Point)
            Dim fontTitle As New Font("Arial", 10 * fontZoom, FontStyle.Bold, GraphicsUnit.Point)
            Dim fontPageTitle As New Font("Arial", 14 * fontZoom, FontStyle.Bold, GraphicsUnit.Point)

            'lineHeight
            Dim lineHeight As Single = fontHead.GetHeight(e.Graphics) * 1.5

            'page width
            Dim widthPage As Integer = e.MarginBounds.Width
            Dim heightPage As Integer = e.MarginBounds.Height
            Dim xpos As Integer = e.MarginBounds.Left
            Dim xposR As Integer = e.MarginBounds.Right
            Dim ypos As Single = e.MarginBounds.Top
            ' One body line is kept free above the bottom margin, because the page number is drawn
            ' at ypos_end.
            Dim ypos_end As Integer = e.MarginBounds.Bottom - CInt(lineHeight)

            ' The selection count when more than one row is selected, otherwise every row of the
            ' grid.
            Dim totalRows As Integer = TotalDataGridRows()

            ' Every loop below runs over display positions 0 to ColumnCount - 1, and
            ' ColumnByDisplayIndex turns each position into its column.
            Dim colCount As Integer = dataGridReport.ColumnCount

            Dim arWidth As New List(Of Single)
            Dim tot As Single = 0
            Dim strCur As String


            ' Enabled columns share the margin width in proportion to their grid widths. Example:
            ' widths 100 and 300 on a 650-wide margin give 162.5 and 487.5. arWidth is indexed by
            ' display position and holds 0 for skipped columns.
            For i = 0 To colCount - 1
                If ColumnEnabled(i) Then
                    tot = tot + ColumnByDisplayIndex(i).Width
                End If
            Next

            For i = 0 To colCount - 1
                If ColumnEnabled(i) Then
                    arWidth.Add(widthPage * ColumnByDisplayIndex(i).Width / tot)
                Else
                    arWidth.Add(0)
                End If
            Next

            'line bold
            lineHeight = fontPageTitle.GetHeight(e.Graphics) * 2

            'page title
            strCur = AbrString(titleReport, fontPageTitle, xpos, xposR, e)
            ' The title is cut to the margin width with an ellipsis, and the line after it is
            ' twice the title font's height.
            e.Graphics.DrawString(strCur, fontPageTitle, System.Drawing.Brushes.Black, xpos, ypos)
            ypos = ypos + lineHeight

            'line nornal
            lineHeight = fontHead.GetHeight(e.Graphics) * 1.5

            ' The header band has a line above, edges left and right, each header text centred in
            ' its column, and a line below.
            e.Graphics.DrawLine(Pens.Black, xpos, ypos, xposR, ypos)

            e.Graphics.DrawLine(Pens.Black, xpos, ypos, xpos, ypos + lineHeight)
            e.Graphics.DrawLine(Pens.Black, xposR, ypos, xposR, ypos + lineHeight)

            Dim pos As Single = xpos
            For k = 0 To colCount - 1
                If ColumnEnabled(k) Then

                    strCur = AbrString(ColumnByDisplayIndex(k).HeaderText, fontTitle, pos, pos + arWidth(k), e)
                    Dim osX As Single = e.Graphics.MeasureString(strCur, fontTitle).Width / 2
                    ' Centring: x is the column start plus half the column width minus half the
                    ' text width. The offset of lineHeight / 6 places the text inside a line that
                    ' is 1.5 times the font height.
                    e.Graphics.DrawString(strCur, fontTitle, System.Drawing.Brushes.Black, pos + arWidth(k) / 2 - osX, ypos + lineHeight / 6)
                    pos = pos + arWidth(k)

                End If
            Next

            ypos = ypos + lineHeight
            e.Graphics.DrawLine(Pens.Black, xpos, ypos, xposR, ypos)

#End Region

#Region " Datagrid "

            ' Remembered so that the fit check below can never leave a page without at least one
            ' row.
            Dim firstRecordOfPage As Integer = recordCounter
            While ypos + lineHeight < ypos_end And recordCounter < totalRows
                ' A row is as tall, in lines, as its tallest cell. A cell counts one line per
                ' non-blank piece between line feeds, with CR removed, so "a" CR LF CR LF "b"
                ' needs 2 lines. A cell made only of blank lines counts 0, which leaves the height
                ' at 1.
                Dim height As Integer = 1
                For j = 0 To colCount - 1
                    If ColumnEnabled(j) Then
                        'Check row height
                        Dim lineCount As Integer = 1
                        Dim val As String = ItemByDisplayIndex(j, recordCounter).FormattedValue.ToString
                        If val.Contains(Chr(10)) Then
                            Dim multiLine As New List(Of String)
                            Dim arr As String() = val.Split(Chr(10))
                            For l = 0 To arr.Length - 1
                                Dim mtr As String = arr(l).Trim(Chr(13)).Trim(Chr(10))
                                If mtr.Trim(" ") <> String.Empty Then
                                    multiLine.Add(mtr)
                                End If
                            Next
                            lineCount = multiLine.Count
                        End If
                        If height < lineCount Then
                            height = lineCount
                        End If
                    End If
                Next

                ' 0 means no group break. 1 means a break with no total columns, which adds one
                ' blank line. 2 means a break with totals: one total line, then one blank line.
                Dim isTot As Integer = 0
                'Check if output total
                If recordCounter < totalRows - 1 And sortedColumn >= 0 Then
                    ' Compares the current and the next printed row in the sorted column; the
                    ' column is found by its display position because ItemByDisplayIndex expects
                    ' one. The last row never opens a break, because its total comes from the
                    ' final total block.
                    Dim strF As String = ItemByDisplayIndex(dataGridReport.Columns(sortedColumn).DisplayIndex, recordCounter).FormattedValue.ToString
                    Dim strS As String = ItemByDisplayIndex(dataGridReport.Columns(sortedColumn).DisplayIndex, recordCounter + 1).FormattedValue.ToString
                    If strS <> strF Then
                        'num righe totala
                        If totalColumns.Count = 0 Then
                            isTot = 1
                        Else
                            isTot = 2
                        End If
                    End If
                End If

                ' The row and any break lines must fit above ypos_end, or the row moves whole to
                ' the next page. recordCounter is not advanced, so the next PrintPage call starts
                ' with this row. A row too high for an empty page is printed there, cut at its end.
                If ypos + lineHeight * (height + isTot) >= ypos_end And recordCounter > firstRecordOfPage Then
                    Exit While
                End If

                pos = xpos

                For k = 0 To colCount - 1
                    If ColumnEnabled(k) Then
                        ' Value feeds the sums and FormattedValue is what is printed. Only
                        ' single-line cells are added to the totals.
                        Dim varchar As String = ItemByDisplayIndex(k, recordCounter).Value.ToString
                        Dim val As String = ItemByDisplayIndex(k, recordCounter).FormattedValue.ToString

                        ' Each non-blank line of a multi-line cell goes on its own line within the
                        ' row, cut to the column width and centred.
                        If val.Contains(Chr(10)) Then

                            Dim lineCount As Integer = 0
                            Dim multiLine As New List(Of String)
                            Dim arr As String() = val.Split(Chr(10))
                            For l = 0 To arr.Length - 1
                                Dim mtr As String = arr(l).Trim(Chr(13)).Trim(Chr(10))
                                If mtr.Trim(" ") <> String.Empty Then
                                    multiLine.Add(mtr)
                                End If
                            Next

                            If multiLine.Count > 0 Then

                                For g As Integer = 0 To multiLine.Count - 1
                                    Dim rowY As Single = ypos + lineHeight * lineCount
                                    Dim strCur1 As String = AbrString(multiLine(g), fontHead, pos, pos + arWidth(k), e)
                                    Dim osX1 As Single = e.Graphics.MeasureString(strCur1, fontHead).Width / 2
                                    e.Graphics.DrawString(strCur1, fontHead, System.Drawing.Brushes.Black, pos + arWidth(k) / 2 - osX1, rowY + lineHeight / 6)
                                    lineCount += 1
                                Next

                            End If

                        Else

                            Dim strCur1 As String = AbrString(val, fontHead, pos, pos + arWidth(k), e)
                            Dim osX1 As Single = e.Graphics.MeasureString(strCur1, fontHead).Width / 2
                            e.Graphics.DrawString(strCur1, fontHead, System.Drawing.Brushes.Black, pos + arWidth(k) / 2 - osX1, ypos + lineHeight / 6)

                            'Total
                            If totalColumns.ContainsKey(ColumnByDisplayIndex(k).Index) AndAlso IsNumeric(varchar) Then
                                totalColumns(ColumnByDisplayIndex(k).Index) += CDec(varchar)
                            End If
                        End If

                        pos = pos + arWidth(k)
                    End If
                Next

                ' Row borders: a line above, side edges spanning height lines, and a line below.
                ' No vertical lines are drawn between columns.
                e.Graphics.DrawLine(Pens.Black, xpos, ypos, xposR, ypos)
                e.Graphics.DrawLine(Pens.Black, xpos, ypos, xpos, ypos + lineHeight * height)
                e.Graphics.DrawLine(Pens.Black, xposR, ypos, xposR, ypos + lineHeight * height)

                ypos = ypos + lineHeight * height
                e.Graphics.DrawLine(Pens.Black, xpos, ypos, xposR, ypos)

                If isTot > 0 Then
                    If isTot > 1 Then
                        pos = xpos
                        Dim hasTot As Boolean = False
                        For k = 0 To colCount - 1
                            If ColumnEnabled(k) Then
                                If totalColumns.ContainsKey(ColumnByDisplayIndex(k).Index) Then
                                    If Not hasTot Then
                                        ' The label goes at the left edge plus 10, cut to end
                                        ' where the first total column starts. When that column is
                                        ' the first one shown, pos still equals xpos and AbrString
                                        ' returns an empty string, so no label is drawn.
                                        Dim emptyHeader As String = AbrString(MSG_TOTAL, fontTitle, xpos + 10, pos, e)
                                        e.Graphics.DrawString(emptyHeader, fontTitle, System.Drawing.Brushes.Black, xpos + 10, ypos + lineHeight / 6)
                                        hasTot = True
                                    End If
                                    Dim total As Decimal = totalColumns(ColumnByDisplayIndex(k).Index)
                                    Dim strCur1 As String = AbrString(total.ToString, fontTitle, pos, pos + arWidth(k), e)
                                    Dim osX1 As Single = e.Graphics.MeasureString(strCur1, fontTitle).Width / 2
                                    e.Graphics.DrawString(strCur1, fontTitle, System.Drawing.Brushes.Black, pos + arWidth(k) / 2 - osX1, ypos + lineHeight / 6)
                                End If
                                pos = pos + arWidth(k)
                            End If
                        Next

                        ' Keeps the same keys but sets every sum back to zero, so the next group
                        ' counts from zero.
                        Dim keys As New List(Of Integer)
                        For Each idx In totalColumns.Keys
                            'add index to list
                            keys.Add(idx)
                        Next
                        totalColumns.Clear()

                        For y = 0 To keys.Count - 1
                            'reset total
                            totalColumns.Add(keys(y), 0.0)
                        Next

                        ' Draws a box around the total line.
                        e.Graphics.DrawLine(Pens.Black, xpos, ypos + lineHeight, xposR, ypos + lineHeight)
                        e.Graphics.DrawLine(Pens.Black, xposR, ypos, xposR, ypos + lineHeight)
                        e.Graphics.DrawLine(Pens.Black, xpos, ypos, xpos, ypos + lineHeight)
                    End If
                    ' Advances by one blank line after a plain break, or by the total line plus
                    ' one blank line.
                    ypos = ypos + lineHeight * isTot
                End If

                recordCounter += 1
            End While

            ' Rows are left, so the PrintDocument calls this method again for the next page.
            If recordCounter < totalRows Then
                e.HasMorePages = True
            Else

                'last page O.K. 
                'last print total
                If totalColumns.Count > 0 Then

                    e.Graphics.DrawLine(Pens.Black, xpos, ypos + lineHeight, xposR, ypos + lineHeight)
                    e.Graphics.DrawLine(Pens.Black, xpos, ypos, xpos, ypos + lineHeight)
                    e.Graphics.DrawLine(Pens.Black, xposR, ypos, xposR, ypos + lineHeight)

                    pos = xpos
                    Dim hasTot As Boolean = False

                    For k = 0 To colCount - 1
                        If ColumnEnabled(k) Then
                            If totalColumns.ContainsKey(ColumnByDisplayIndex(k).Index) Then
                                If Not hasTot Then
                                    Dim emptyHeader As String = AbrString(MSG_TOTAL, fontTitle, xpos + 10, pos, e)
                                    e.Graphics.DrawString(emptyHeader, fontTitle, System.Drawing.Brushes.Black, xpos + 10, ypos + lineHeight / 6)
                                    hasTot = True
                                End If
                                Dim total As Decimal = totalColumns(ColumnByDisplayIndex(k).Index)
                                Dim strCur1 As String = AbrString(total.ToString, fontTitle, pos, pos + arWidth(k), e)
                                Dim osX1 As Single = e.Graphics.MeasureString(strCur1, fontTitle).Width / 2
                                e.Graphics.DrawString(strCur1, fontTitle, System.Drawing.Brushes.Black, pos + arWidth(k) / 2 - osX1, ypos + lineHeight / 6)
                            End If
                            pos = pos + arWidth(k)
                        End If
                    Next

                    ' The page number then moves down so that it sits under the total line instead
                    ' of over it.
                    If ypos + lineHeight > ypos_end Then
                        ypos_end = ypos + lineHeight
                    End If
                End If

            End If

#End Region

#Region " Pie' di pagina "

            ' The page number is right-aligned at the right margin on the footer line.
            pageCounter += 1

            Dim strPage As String = MSG_PAGE & " " & pageCounter
            Dim wPage As Single = e.Graphics.MeasureString(strPage, fontHead).Width
            e.Graphics.DrawString(strPage, fontHead, System.Drawing.Brushes.Black, xposR - wPage, ypos_end)
            fontHead.Dispose()
            fontTitle.Dispose()
            fontPageTitle.Dispose()

#End Region

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once the whole document has been printed or previewed, so the next print starts again
    ''' from row 0 with zeroed sums.
    ''' </summary>
    Private Sub Report_EndPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
        'reset conteggi
        ResetCounters()
    End Sub

    ''' <summary>
    ''' Sets both counters to zero and rebuilds totalColumns from totalColumnsIndex with every sum
    ''' at 0; with no columns set, the dictionary stays empty and no totals are printed.
    ''' </summary>
    Private Sub ResetCounters()
        'reset record counter
        recordCounter = 0
        pageCounter = 0
        totalColumns.Clear()
        If totalColumnsIndex IsNot Nothing Then
            For idx = 0 To totalColumnsIndex.Length - 1
                totalColumns.Add(totalColumnsIndex(idx), 0.0)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Replaces each of the nine characters \ / : * ? " &lt; &gt; | with an underscore. A Nothing
    ''' input throws on Replace and comes back as an empty string.
    ''' </summary>
    Private Function CleanText(ByVal strIn As String) As String
        Try
            Return strIn.Replace("\", "_").Replace("/", "_").Replace(":", "_").Replace("*", "_").Replace("?", "_").Replace("""", "_").Replace("<", "_").Replace(">", "_").Replace("|", "_")
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns str without trailing spaces if it fits between startPos and endPos. Otherwise it
    ''' drops one character at a time, measuring what is left plus "...", and also drops any spaces
    ''' left at the end, so the result reads "Invoice..." and not "Invoice ...". It returns empty
    ''' when the space is zero or negative, or when nothing is left. The first measurement is taken
    ''' without the ellipsis.
    ''' </summary>
    Private Function AbrString(ByVal str As String, ByVal strFont As Font, ByVal startPos As Single, ByVal endPos As Single, ByVal e As PrintPageEventArgs) As String
        Dim strTagli As String = String.Empty
        Dim _MaxWidth As Single = 0
        If startPos < endPos Then
            _MaxWidth = endPos - startPos
        End If
        If _MaxWidth > 0 Then
            strTagli = str.TrimEnd(" ")
            Dim strWidth As Single = e.Graphics.MeasureString(strTagli, strFont).Width
            If strTagli.Length > 0 AndAlso strWidth > _MaxWidth Then
                While strTagli.Length > 0 AndAlso (strWidth > _MaxWidth Or strTagli(strTagli.Length - 1) = " ")
                    strTagli = strTagli.Substring(0, strTagli.Length - 1)
                    strWidth = e.Graphics.MeasureString(strTagli + "...", strFont).Width
                End While
                If strTagli.Length > 0 Then
                    strTagli = strTagli + "..."
                End If
            End If
        End If
        Return strTagli
    End Function

    ''' <summary>
    ''' Printing and every export use this test to decide which columns appear.
    ''' </summary>
    Private Function ColumnEnabled(ByVal indexColumn As Integer) As Boolean
        Dim col As DataGridViewColumn = ColumnByDisplayIndex(indexColumn)
        'colonna visibile con titolo non vuoto
        If col IsNot Nothing AndAlso col.Visible And col.HeaderText.Trim(" ") <> String.Empty Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Linear search for the column shown at that display position; Nothing when no column has it.
    ''' </summary>
    Private Function ColumnByDisplayIndex(ByVal index As Integer) As DataGridViewColumn
        For Each col As DataGridViewColumn In dataGridReport.Columns
            If col.DisplayIndex = index Then
                Return col
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Finds the column by display position and the row through ItemRowIndex, so callers work in
    ''' printed order and never in grid indexes.
    ''' </summary>
    Private Function ItemByDisplayIndex(ByVal columnindex As Integer, ByVal rowIndex As Integer) As DataGridViewCell
        For Each col As DataGridViewColumn In dataGridReport.Columns
            If col.DisplayIndex = columnindex Then
                Dim index As Integer = ItemRowIndex(rowIndex)
                Return dataGridReport.Item(col.Index, index)
            End If
        Next
        'end function, mai raggiunto
        Return Nothing
    End Function

    ''' <summary>
    ''' A selection of one row counts as no selection, so the whole grid is used.
    ''' </summary>
    Private Function TotalDataGridRows() As Integer
        If dataGridReport.SelectedRows.Count > 1 Then
            Return dataGridReport.SelectedRows.Count
        Else
            Return dataGridReport.RowCount
        End If
    End Function

    ''' <summary>
    ''' Turns a print position into a grid row index. The selection is sorted by index each time, so
    ''' rows come out in grid order whatever order they were selected in. Example: rows 7, 2 and 5
    ''' selected map positions 0, 1 and 2 to 2, 5 and 7.
    ''' </summary>
    Private Function ItemRowIndex(ByVal id As Integer) As Integer
        If dataGridReport.SelectedRows.Count > 1 Then
            Dim list As New List(Of Integer)
            For Each dr As DataGridViewRow In dataGridReport.SelectedRows
                list.Add(dr.Index)
            Next
            list.Sort()
            Return list(id)
        Else
            Return id
        End If
    End Function

#Region " Export data "

    ''' <summary>
    ''' The dialog opens in the Documents folder with the cleaned title as file name and the last
    ''' used file type selected.
    ''' </summary>
    Public Sub ExportToFile()
        Dim dlg As New SaveFileDialog()
        dlg.Title = MSG_EXPORT

        dlg.Filter = MSG_FILE_FILTER
        dlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        dlg.FileName = CleanText(titleReport)
        dlg.FilterIndex = My.Settings.ExportDataExtension

        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            My.Settings.ExportDataExtension = dlg.FilterIndex
            ' The export starts on its own thread, so the dialog returns before the file is written.
            Dim trd As New Thread(AddressOf ExportData)
            trd.Start(dlg.FileName)
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Picks the writer from the file's extension. An existing file is first sent to the recycle
    ''' bin. On success it offers to open the file with Process.Start, which uses the application
    ''' tied to that extension.
    ''' </summary>
    Private Sub ExportData(ByVal filePath As Object)
        ' The grid is read on the grid's own (UI) thread, so a sort, an edit or a filter meanwhile waits.
        If dataGridReport.InvokeRequired Then
            dataGridReport.Invoke(New Action(Of Object)(AddressOf ExportData), filePath)
            Return
        End If
        Try
            Dim file As String = filePath
            If My.Computer.FileSystem.FileExists(file) Then

                ' FileIO.FileSystem: Mono's My.Computer.FileSystem.DeleteFile takes the file for a folder.
                FileIO.FileSystem.DeleteFile(file, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)

            End If
            ' The extension test is case-sensitive, so for example "report.XLS" goes to the text
            ' writer.
            If file.EndsWith(".xls") Or file.EndsWith(".xlsx") Then
                ExportToExcel(file)
            ElseIf file.EndsWith(".csv") Then
                ExportToCsv(file)
            Else
                ExportToTxt(file)
            End If

            If MsgBox(MSG_SUCCESS, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Try
                    Process.Start(filePath.ToString)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the workbook through OLE DB with the first row holding the headers, creates one sheet
    ''' column per enabled grid column, then inserts each printed row with positional "?"
    ''' parameters.
    ''' </summary>
    Private Sub ExportToExcel(ByVal File As String)
        Dim con As String
        If File.EndsWith(".xlsx") Then
            con = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & File & ";Extended Properties=""Excel 12.0;HDR=Yes;Format=xlsx"""
        Else
            con = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & File & ";Extended Properties=""Excel 8.0;HDR=YES;Format=xls"""
        End If

        Dim objCon As New System.Data.OleDb.OleDbConnection
        objCon.ConnectionString = con
        objCon.Open()

        Dim objCmd As New System.Data.OleDb.OleDbCommand
        objCmd.Connection = objCon

        'columns
        Dim intestaz As String = String.Empty
        Dim creatab As String = String.Empty

        ' Each column name is put in brackets after its dots and brackets are removed. The type
        ' comes from DefaultCellStyle.Format: D, d, G or g makes a date, N a float, C a currency;
        ' failing those, Tag "NUMERIC" makes a float and anything else char(255). Example: "N2"
        ' gives float, "dd/MM/yyyy" gives date.
        For j = 0 To dataGridReport.ColumnCount - 1
            If ColumnEnabled(j) Then
                If intestaz <> String.Empty Then
                    intestaz += ","
                    creatab += ","
                End If
                intestaz += "["
                creatab += "["
                Dim mtr As String = ColumnByDisplayIndex(j).HeaderText
                mtr = mtr.Replace(".", "")
                mtr = mtr.Replace("[", "")
                mtr = mtr.Replace("]", "")
                intestaz += mtr
                creatab += mtr
                intestaz += "]"
                creatab += "]"
                Dim strType As String = ColumnByDisplayIndex(j).DefaultCellStyle.Format

                If strType.Contains("D") Or strType.Contains("d") Or strType.Contains("G") Or strType.Contains("g") Then
                    creatab += " date"
                ElseIf strType.Contains("N") Then
                    creatab += " float"
                ElseIf strType.Contains("C") Then
                    creatab += " currency"
                Else
                    If ColumnByDisplayIndex(j).Tag IsNot Nothing AndAlso ColumnByDisplayIndex(j).Tag.ToString = "NUMERIC" Then
                        creatab += " float"
                    Else
                        creatab += " char(255)"
                    End If
                End If
            End If
        Next
        objCmd.CommandText = "CREATE TABLE " + MSG_SHEET1 + " (" + creatab + ")"

        objCmd.ExecuteNonQuery()

        ' Parameters are matched by position, so they are cleared for each row and added in the
        ' same column order as intestaz.
        For i = 0 To TotalDataGridRows() - 1
            Dim valore As String = String.Empty
            objCmd.Parameters.Clear()

            For j = 0 To dataGridReport.ColumnCount - 1
                If ColumnEnabled(j) Then
                    If valore <> String.Empty Then
                        valore += ","
                    End If
                    valore += "?"
                    Dim strType As String = ColumnByDisplayIndex(j).DefaultCellStyle.Format
                    ' The raw value has the culture's currency decimal separator replaced by "."
                    ' before Val, which reads only a dot as the decimal point. Example: with a
                    ' comma separator "1234,5" becomes 1234.5. An empty value is stored as DBNull.
                    ' A format with N or C, or a NUMERIC tag, is tested before the date letters
                    ' here.
                    If strType.Contains("N") Or strType.Contains("C") Or (ColumnByDisplayIndex(j).Tag IsNot Nothing AndAlso ColumnByDisplayIndex(j).Tag.ToString = "NUMERIC") Then
                        Dim numero As String = ItemByDisplayIndex(j, i).Value.ToString.Replace(My.Application.Culture.NumberFormat.CurrencyDecimalSeparator, ".")
                        If numero = String.Empty Then
                            objCmd.Parameters.AddWithValue("?", DBNull.Value)
                        Else
                            objCmd.Parameters.AddWithValue("?", Val(numero))
                        End If
                    ElseIf strType.Contains("D") Or strType.Contains("d") Or strType.Contains("G") Or strType.Contains("g") Then
                        ' Dates go as the raw value's ToString text, not as the text shown in the
                        ' grid.
                        objCmd.Parameters.AddWithValue("?", ItemByDisplayIndex(j, i).Value.ToString)
                    Else
                        objCmd.Parameters.AddWithValue("?", ItemByDisplayIndex(j, i).FormattedValue.ToString)
                    End If
                End If
            Next

            Dim insertcmd As String = "INSERT INTO " + MSG_SHEET1 + " (" + intestaz + ") values (" + valore + ")"
            objCmd.CommandText = insertcmd

            objCmd.ExecuteNonQuery()
        Next

        objCon.Close()
    End Sub

    ''' <summary>
    ''' The separator is picked in FormFieldSeparator: index 0 is a comma, 1 a tab, 2 a semicolon.
    ''' The choice is saved only when it changed. Rows are written in printed order and no header
    ''' line is written.
    ''' </summary>
    Private Sub ExportToCsv(ByVal file As String)
        Dim sep As String() = {",", ChrW(9), ";"}
        Dim sepIndex As Integer = My.Settings.CSVFieldSeparator

        Dim sepFrm As New FormFieldSeparator
        sepFrm.CmbSeparator.SelectedIndex = sepIndex
        sepFrm.ShowDialog()

        If sepFrm.CmbSeparator.SelectedIndex <> sepIndex Then
            sepIndex = sepFrm.CmbSeparator.SelectedIndex
            My.Settings.CSVFieldSeparator = sepIndex
        End If
        sepFrm.Dispose()
        ' StreamWriter overwrites the file and writes UTF-8.
        Using sw As New StreamWriter(file)

            For i = 0 To TotalDataGridRows() - 1

                Dim rowText As New List(Of String)
                Dim strToExp As String = String.Empty

                For j = 0 To dataGridReport.ColumnCount - 1
                    If ColumnEnabled(j) Then
                        If strToExp <> String.Empty Then
                            strToExp += sep(sepIndex)
                        End If
                        ' Every field is quoted, a quote inside it doubled. With the comma separator,
                        ' commas inside values become dots.
                        If sep(sepIndex) <> "," Then
                            strToExp += """" + ItemByDisplayIndex(j, i).FormattedValue.ToString.Replace("""", """""") + """"
                        Else
                            strToExp += """" + ItemByDisplayIndex(j, i).FormattedValue.ToString.Replace(",", ".").Replace("""", """""") + """"
                        End If
                    End If
                Next
                sw.WriteLine(strToExp)
            Next

            sw.Close()
        End Using
    End Sub


    ''' <summary>
    ''' A first pass finds the longest formatted value per column (indexed by display position). A
    ''' second pass pads each value on the right to that length and ends it with ";". Example:
    ''' values "ab" and "abcd" are written as "ab  ;" and "abcd;". No header line is written.
    ''' </summary>
    Private Sub ExportToTxt(ByVal file As String)
        Dim arr(dataGridReport.ColumnCount - 1) As Integer

        For j = 0 To dataGridReport.ColumnCount - 1
            If ColumnEnabled(j) Then
                For i = 0 To TotalDataGridRows() - 1
                    Dim valore As String = ItemByDisplayIndex(j, i).FormattedValue.ToString

                    If arr(j) < valore.Length Then
                        arr(j) = valore.Length
                    End If
                Next
            End If
        Next

        Using sw As New StreamWriter(file)

            For i = 0 To TotalDataGridRows() - 1

                Dim txtRow As String = String.Empty
                For j = 0 To dataGridReport.ColumnCount - 1
                    If ColumnEnabled(j) Then
                        txtRow += ItemByDisplayIndex(j, i).FormattedValue.ToString.PadRight(arr(j)) + ";"
                    End If
                Next

                sw.WriteLine(txtRow)
            Next
            sw.Close()
        End Using
    End Sub

#End Region

End Class
