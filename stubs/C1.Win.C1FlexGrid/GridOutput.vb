' Stand-in for ComponentOne C1FlexGrid: printing and Excel export.
' Own code written from the programs' callers.
Imports System.Drawing.Printing
Imports NPOI.SS.UserModel

Namespace C1.Win.C1FlexGrid
    Partial Public Class C1FlexGrid
        Private _pages As List(Of Band()), _pgRows As List(Of List(Of Band)), _pgCols As List(Of List(Of Band))
        Private _pageNo As Integer, _scale As Single, _header As String, _footer As String, _pflags As PrintGridFlags

        ' Prints the visible cells on PrintParameters.PrintDocument, with the dialogs the flags ask for.
        ' Header and footer: left, centre and right part separated by tabs; {0} = page, {1} = page count.
        Public Function PrintGrid(docName As String, flags As PrintGridFlags, header As String, footer As String) As Boolean
            FinishEdit(True)
            Dim doc = PrintParameters.PrintDocument
            doc.DocumentName = docName
            _header = header : _footer = footer : _pflags = flags
            If flags.HasFlag(PrintGridFlags.ShowPageSetupDialog) Then
                Using d As New PageSetupDialog() With {.Document = doc}
                    If d.ShowDialog() <> DialogResult.OK Then Return False
                End Using
            End If
            If flags.HasFlag(PrintGridFlags.ShowPrintDialog) Then
                Using d As New PrintDialog() With {.Document = doc, .UseEXDialog = True}
                    If d.ShowDialog() <> DialogResult.OK Then Return False
                End Using
            End If
            AddHandler doc.BeginPrint, AddressOf OnBeginPrint
            AddHandler doc.PrintPage, AddressOf OnPrintPage
            Try
                If flags.HasFlag(PrintGridFlags.ShowPreviewDialog) Then
                    Dim dlg = PrintParameters.PrintPreviewDialog
                    ' Mono's preview reuses a status-dialog controller it finds on the document and then shows no pages
                    doc.PrintController = New StandardPrintController()
                    dlg.Document = doc
                    dlg.PrintPreviewControl.InvalidatePreview()
                    dlg.ShowDialog()
                Else
                    doc.Print()
                End If
            Finally
                RemoveHandler doc.BeginPrint, AddressOf OnBeginPrint
                RemoveHandler doc.PrintPage, AddressOf OnPrintPage
            End Try
            Return True
        End Function

        Private Function PartsHeight(g As Graphics, text As String, f As Font) As Single
            If String.IsNullOrEmpty(text) Then Return 0
            Return g.MeasureString(text.Replace(vbTab, " "), f).Height + 8
        End Function

        Private Sub OnBeginPrint(sender As Object, e As PrintEventArgs)
            _pages = Nothing : _pageNo = 0
        End Sub

        ' Splits the visible rows and columns into pages (fixed rows and columns repeat on every page).
        Private Sub Paginate(g As Graphics, mb As Rectangle)
            Dim pw = mb.Width, ph = mb.Height
            ph -= CInt(PartsHeight(g, _header, Font) + PartsHeight(g, _footer, If(PrintParameters.FooterFont, Font)))
            Dim fixR As New List(Of Band), scrR As New List(Of Band), fixC As New List(Of Band), scrC As New List(Of Band)
            Dim nfc = Math.Min(Cols.Count, Cols.Fixed)
            For r = 0 To Rows.Count - 1
                If Rows(r).Visible Then Call If(r < Rows.Fixed, fixR, scrR).Add(New Band(r, 0, Rows(r).HeightDisplay))
            Next
            For c = 0 To Cols.Count - 1
                If Cols(c).Visible Then Call If(c < nfc, fixC, scrC).Add(New Band(c, 0, Cols(c).WidthDisplay))
            Next
            Dim totW = fixC.Concat(scrC).Sum(Function(b) b.S), totH = fixR.Concat(scrR).Sum(Function(b) b.S)
            _scale = 100.0F / 96.0F
            If _pflags.HasFlag(PrintGridFlags.FitToPageWidth) OrElse _pflags.HasFlag(PrintGridFlags.FitToPage) Then
                If totW * _scale > pw Then _scale = CSng(pw / totW)
            End If
            If _pflags.HasFlag(PrintGridFlags.FitToPage) AndAlso totH * _scale > ph Then _scale = CSng(ph / totH)
            Dim availW = CInt(pw / _scale), availH = CInt(ph / _scale)
            _pgRows = Split(fixR, scrR, availH)
            _pgCols = Split(fixC, scrC, availW)
            If _pflags.HasFlag(PrintGridFlags.ExtendLastCol) OrElse ExtendLastCol Then
                For Each l In _pgCols
                    If l.Count = 0 Then Continue For
                    Dim b = l(l.Count - 1), w = b.P + b.S
                    If w < availW Then b.S += availW - w : l(l.Count - 1) = b
                Next
            End If
            _pages = New List(Of Band())
            For i = 0 To _pgRows.Count - 1
                For j = 0 To _pgCols.Count - 1
                    _pages.Add({New Band(i, j, 0)})
                Next
            Next
        End Sub

        ' Lays bands out from 0; each page holds the fixed bands and then as many scrollable ones as fit.
        Private Shared Function Split(fixedB As List(Of Band), scr As List(Of Band), avail As Integer) As List(Of List(Of Band))
            Dim res As New List(Of List(Of Band)), i = 0
            Do
                Dim l As New List(Of Band), p = 0
                For Each b In fixedB
                    l.Add(New Band(b.I, p, b.S)) : p += b.S
                Next
                Dim n = 0
                While i < scr.Count AndAlso (n = 0 OrElse p + scr(i).S <= avail)
                    l.Add(New Band(scr(i).I, p, scr(i).S)) : p += scr(i).S : i += 1 : n += 1
                End While
                res.Add(l)
            Loop While i < scr.Count
            Return res
        End Function

        Private Sub OnPrintPage(sender As Object, e As PrintPageEventArgs)
            Dim g = e.Graphics, mb = e.MarginBounds
            If _pages Is Nothing Then Paginate(g, mb)
            Dim pg = _pages(_pageNo)(0)
            ' The header is drawn in the grid's own Font; the library's PrintParameters also has a
            ' HeaderFont for it, which this stub never reads.
            Dim hf = Font, ff = If(PrintParameters.FooterFont, Font)
            Dim hh = PartsHeight(g, _header, hf), fh = PartsHeight(g, _footer, ff)
            DrawParts(g, _header, hf, New RectangleF(mb.X, mb.Y, mb.Width, hh), StringAlignment.Near)
            DrawParts(g, _footer, ff, New RectangleF(mb.X, mb.Bottom - fh, mb.Width, fh), StringAlignment.Far)
            Dim st = g.Save()
            g.TranslateTransform(mb.X, mb.Y + hh)
            g.ScaleTransform(_scale, _scale)
            PaintCells(g, _pgRows(pg.I), _pgCols(pg.P), Point.Empty, 0, True)
            g.Restore(st)
            _pageNo += 1
            e.HasMorePages = _pageNo < _pages.Count
            If Not e.HasMorePages Then _pageNo = 0
        End Sub

        Private Sub DrawParts(g As Graphics, text As String, f As Font, rc As RectangleF, valign As StringAlignment)
            If String.IsNullOrEmpty(text) Then Return
            Dim parts = String.Format(text, _pageNo + 1, _pages.Count).Split(ControlChars.Tab)
            Dim al = {StringAlignment.Near, StringAlignment.Center, StringAlignment.Far}
            For i = 0 To Math.Min(2, parts.Length - 1)
                Using sf As New StringFormat() With {.Alignment = al(i), .LineAlignment = valign}
                    g.DrawString(parts(i), f, Brushes.Black, rc, sf)
                End Using
            Next
        End Sub

        ' ---------- Excel (NPOI) ----------
        Public Sub SaveExcel(fileName As String, sheetName As String, flags As FileFlags)
            ExportExcel(fileName, sheetName, flags)
        End Sub

        ' Writes .xlsx (FileFlags.OpenXml) or .xls; VisibleOnly skips hidden rows/columns, IncludeFixedCells writes the captions.
        Private Sub ExportExcel(fileName As String, sheetName As String, flags As FileFlags)
            FinishEdit(True)
            Dim wb As IWorkbook = If(flags.HasFlag(FileFlags.OpenXml), CType(New NPOI.XSSF.UserModel.XSSFWorkbook(), IWorkbook), New NPOI.HSSF.UserModel.HSSFWorkbook())
            Dim sh = wb.CreateSheet(sheetName)
            ' The only cell style written is this fixed day.month.year date format, so colours,
            ' fonts, alignment and the grid's own formats do not reach the workbook, unlike the
            ' library's SaveExcel, which exports cell styles.
            Dim dateStyle = wb.CreateCellStyle()
            dateStyle.DataFormat = wb.CreateDataFormat().GetFormat("dd.mm.yyyy")
            Dim r0 = If(flags.HasFlag(FileFlags.IncludeFixedCells), 0, Rows.Fixed)
            Dim c0 = If(flags.HasFlag(FileFlags.IncludeFixedCells), 0, Cols.Fixed)
            Dim vis = flags.HasFlag(FileFlags.VisibleOnly)
            Dim xr = 0
            For r = r0 To Rows.Count - 1
                If vis AndAlso Not Rows(r).Visible Then Continue For
                Dim row = sh.CreateRow(xr)
                Dim xc = 0
                For c = c0 To Cols.Count - 1
                    If vis AndAlso Not Cols(c).Visible Then Continue For
                    ' numbers and dates (also when held as text) become typed cells, the rest (time-only text too) text
                    Dim k As Integer
                    Dim v = Typed(GetData(r, c), k)
                    If k > 0 Then
                        Dim cell = row.CreateCell(xc)
                        If k = 1 Then
                            cell.SetCellValue(CDbl(v))
                        ElseIf k = 2 AndAlso CDate(v).Year > 1 Then
                            cell.SetCellValue(CDate(v)) : cell.CellStyle = dateStyle
                        ElseIf TypeOf GetData(r, c) Is Boolean Then
                            cell.SetCellValue(CBool(GetData(r, c)))
                        Else
                            cell.SetCellValue(CellText(r, c))
                        End If
                    End If
                    xc += 1
                Next
                xr += 1
            Next
            Using fs As New IO.FileStream(fileName, IO.FileMode.Create, IO.FileAccess.Write)
                wb.Write(fs)
            End Using
        End Sub
    End Class
End Namespace
