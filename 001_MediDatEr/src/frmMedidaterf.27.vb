' Each menu handler here exports one C1FlexGrid (blood pressure, lab values, kidney values or
' blood sugar) to an Excel file chosen through a SaveFileDialog, as .xlsx via SaveGrid with
' OpenXml or as .xls via SaveExcel. Every handler runs the same sequence: delete any file at the
' chosen path, switch the grid to a plain look (no border, white or transparent backgrounds,
' column 0 and sometimes row 0 hidden, cleared row styles), save, then restore visibility, colours
' and the border. The restore step reads shared settings from GlobalModGiro (Border, SwBlutdr,
' fr/fg/fb) and calls AlternateStyleLab or AlternateStyleZuck. Because the grid is changed in
' place, the restore steps must follow the save, or the grid stays in its export look.
Imports System.IO
Imports System.IO.Path
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Globalization.CultureInfo
Imports C1.Win.C1FlexGrid
Imports System.Math


Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Writes the blood pressure grid to .xlsx; only columns 1 to 7 are auto-sized, and its colours
    ''' are whitened and restored only when GlobalModGiro.SwBlutdr is True.
    ''' </summary>
    Private Sub mnuExpExcBltDr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpExcBltDr.Click

        Dim Path As String = ""
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.DefaultExt = "xlsx"
        SaveFileDialog1.Filter = "Excel Datei (*.xlsx)|*.xlsx"
        ' Day, month and year are joined without zero padding, so day 5 of month 3 puts 53 in
        ' front of the year digits.
        SaveFileDialog1.FileName = "Werte Blutdruck Export Excel-" & Now.Day & Now.Month & Now.Year
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        With tabBlutdruck
            ' Any result other than OK skips the whole block, so cancelling leaves the grid and
            ' the file system untouched.
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Path = SaveFileDialog1.FileName
                ' An existing file at the path is deleted before the save; if the file is locked,
                ' Kill raises an error and the handler stops before any grid property has been
                ' changed.
                If My.Computer.FileSystem.FileExists(Path) Then
                    Kill(Path)
                End If
                ' The border is set to 0 only for the export and is set back from
                ' GlobalModGiro.Border after the save.
                .BorderStyle = 0
                ' The white frozen, fixed and alternate backgrounds are applied only under the
                ' SwBlutdr switch, matching the conditional restore after the save.
                If GlobalModGiro.SwBlutdr = True Then
                    .Styles.Frozen.BackColor = Color.White
                    .Styles.Fixed.BackColor = Color.White
                    .Styles.Alternate.BackColor = Color.White
                End If
                ' Column 0 is hidden so that the VisibleOnly flag leaves it out of the file; it is
                ' shown again right after the save.
                .Cols(0).Visible = False
                ' Auto-sizes columns 1 through 7 with 10 extra pixels each so that cell text is
                ' not cut off in the exported columns.
                .AutoSizeCols(1, 7, 10)
                ' The alternate style is set to Transparent whatever the value of SwBlutdr, so
                ' striped rows carry no fill into the file.
                .Styles.Alternate.BackColor = Color.Transparent
                ' IncludeFixedCells keeps the header cells, VisibleOnly drops the hidden column,
                ' and OpenXml selects the .xlsx format that matches the dialog filter.
                .SaveGrid(Path, FileFormatEnum.Excel, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly Or FileFlags.OpenXml)
                .Cols(0).Visible = True
                If GlobalModGiro.SwBlutdr = True Then
                    ' The alternate row colour is rebuilt from the RGB components fr, fg and fb
                    ' held in GlobalModGiro, and fixed and frozen cells go back to WhiteSmoke.
                    .Styles.Alternate.BackColor = Color.FromArgb(GlobalModGiro.fr, GlobalModGiro.fg, GlobalModGiro.fb)
                    .Styles.Fixed.BackColor = Color.WhiteSmoke
                    .Styles.Frozen.BackColor = Color.WhiteSmoke
                End If
                .BorderStyle = GlobalModGiro.Border
                ' Explorer is started only when the directory separator is a backslash; the
                ' /e,/select, arguments open the folder with the new file highlighted.
                MessageBox.Show("Werte Blutdruck  wurden exportiert nach:" & vbNewLine & Path, "Export Daten Blutdruck", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' On Windows, Explorer opens the target folder with the new file selected.
                If IO.Path.DirectorySeparatorChar = "\"c Then Process.Start("explorer", "/e,/select," & Path)
            Else

            End If
        End With
    End Sub

    ''' <summary>
    ''' Same sequence as the .xlsx blood pressure export, but writes an .xls workbook with a sheet
    ''' named Blutdruck through SaveExcel.
    ''' </summary>
    Private Sub mnuExpExcBltDrxls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpExcBltDrxls.Click

        Dim Path As String = ""
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.DefaultExt = "xls"
        SaveFileDialog1.Filter = "Excel Datei (*.xls)|*.xls"
        SaveFileDialog1.FileName = "Werte Blutdruck Export Excel-" & Now.Day & Now.Month & Now.Year
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        With tabBlutdruck
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Path = SaveFileDialog1.FileName
                If My.Computer.FileSystem.FileExists(Path) Then
                    Kill(Path)
                End If
                .BorderStyle = 0
                If GlobalModGiro.SwBlutdr = True Then
                    .Styles.Frozen.BackColor = Color.White
                    .Styles.Fixed.BackColor = Color.White
                    .Styles.Alternate.BackColor = Color.White
                End If
                .Cols(0).Visible = False
                .AutoSizeCols(1, 7, 10)
                .Styles.Alternate.BackColor = Color.Transparent
                ' SaveExcel is given only IncludeFixedCells, without VisibleOnly, unlike the
                ' SaveGrid call in the .xlsx handler.
                .SaveExcel(Path, "Blutdruck", FileFlags.IncludeFixedCells)
                .Cols(0).Visible = True
                If GlobalModGiro.SwBlutdr = True Then
                    .Styles.Alternate.BackColor = Color.FromArgb(GlobalModGiro.fr, GlobalModGiro.fg, GlobalModGiro.fb)
                    .Styles.Fixed.BackColor = Color.WhiteSmoke
                    .Styles.Frozen.BackColor = Color.WhiteSmoke
                End If
                .BorderStyle = GlobalModGiro.Border
                MessageBox.Show("Werte Blutdruck  wurden exportiert nach:" & vbNewLine & Path, "Export Daten Blutdruck", MessageBoxButtons.OK, MessageBoxIcon.Information)
                If IO.Path.DirectorySeparatorChar = "\"c Then Process.Start("explorer", "/e,/select," & Path)
            Else

            End If
        End With
    End Sub

    ''' <summary>
    ''' Exports the lab grid to .xlsx; unlike the blood pressure export, colours are always
    ''' whitened, row 0 is hidden as well, and every column after 0 is auto-sized.
    ''' </summary>
    Private Sub mnuExpExcLab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpExcLab.Click
        Dim Path As String = ""
        Dim MSPlus As Integer
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.DefaultExt = "xlsx"
        SaveFileDialog1.Filter = "Excel Datei (*.xlsx)|*.xlsx"
        SaveFileDialog1.FileName = "Laborwerte Export Excel-" & Now.Day & Now.Month & Now.Year
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        With tabLabor
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Path = SaveFileDialog1.FileName
                If My.Computer.FileSystem.FileExists(Path) Then
                    Kill(Path)
                End If
                .BorderStyle = 0
                .Styles.Frozen.BackColor = Color.White
                .Styles.Fixed.BackColor = Color.White
                .Styles.Alternate.BackColor = Color.White
                ' Row 0 and column 0 are both hidden, so with VisibleOnly neither of them reaches
                ' the file.
                .Rows(0).Visible = False
                .Cols(0).Visible = False
                ' Cols.Count - 1 is the last column index, so the sizing covers every column from
                ' 1 to the end, whatever their number.
                .AutoSizeCols(1, .Cols.Count - 1, 10)
                .Styles.Alternate.BackColor = Color.Transparent
                ' Per-row styles from row 1 onward are removed so that no row-specific formatting
                ' is written; when the grid has only row 0, the loop does not run.
                For MSPlus = 1 To .Rows.Count - 1
                    .Rows(MSPlus).Style = Nothing
                Next
                .SaveGrid(Path, FileFormatEnum.Excel, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly Or FileFlags.OpenXml)
                .Cols(0).Visible = True
                .Rows(0).Visible = True
                ' The cleared row styles are not restored here; AlternateStyleLab is called after
                ' row 0 and column 0 are shown again, and the fixed and frozen colours are then
                ' reset to WhiteSmoke.
                AlternateStyleLab()
                .Styles.Fixed.BackColor = Color.WhiteSmoke
                .Styles.Frozen.BackColor = Color.WhiteSmoke
                .BorderStyle = GlobalModGiro.Border
                MessageBox.Show("Laborwerte  wurden exportiert nach:" & vbNewLine & Path, "Export Laborwerte", MessageBoxButtons.OK, MessageBoxIcon.Information)
                If IO.Path.DirectorySeparatorChar = "\"c Then Process.Start("explorer", "/e,/select," & Path)
            Else

            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the lab grid to an .xls workbook with the sheet name Laborwerte, following the same
    ''' preparation steps as the .xlsx lab export.
    ''' </summary>
    Private Sub mnuExpExcLabXls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpExcLabXls.Click

        Dim Path As String = ""
        Dim MSPlus As Integer
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.DefaultExt = "xls"
        SaveFileDialog1.Filter = "Excel Datei (*.xls)|*.xls"
        SaveFileDialog1.FileName = "Laborwerte Export Excel-" & Now.Day & Now.Month & Now.Year
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        With tabLabor
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Path = SaveFileDialog1.FileName
                If My.Computer.FileSystem.FileExists(Path) Then
                    Kill(Path)
                End If
                .BorderStyle = 0
                .Styles.Frozen.BackColor = Color.White
                .Styles.Fixed.BackColor = Color.White
                .Styles.Alternate.BackColor = Color.White
                .Rows(0).Visible = False
                .Cols(0).Visible = False
                .AutoSizeCols(1, .Cols.Count - 1, 10)
                .Styles.Alternate.BackColor = Color.Transparent
                For MSPlus = 1 To .Rows.Count - 1
                    .Rows(MSPlus).Style = Nothing
                Next
                ' No VisibleOnly flag is passed here, in contrast to the SaveGrid calls for .xlsx.
                .SaveExcel(Path, "Laborwerte", FileFlags.IncludeFixedCells)
                .Cols(0).Visible = True
                .Rows(0).Visible = True
                .BorderStyle = GlobalModGiro.Border
                ' The message box is modal and is shown before AlternateStyleLab and the
                ' WhiteSmoke colours are reapplied, so the grid keeps its white, unstyled look
                ' until the user closes it.
                MessageBox.Show("Laborwerte  wurden exportiert nach:" & vbNewLine & Path, "Export Laborwerte", MessageBoxButtons.OK, MessageBoxIcon.Information)
                If IO.Path.DirectorySeparatorChar = "\"c Then Process.Start("explorer", "/e,/select," & Path)
                AlternateStyleLab()
                .Styles.Fixed.BackColor = Color.WhiteSmoke
                .Styles.Frozen.BackColor = Color.WhiteSmoke
            Else

            End If
        End With
    End Sub

    ''' <summary>
    ''' Exports the kidney grid to .xlsx with the same steps as the lab export, including hiding row
    ''' 0 and column 0.
    ''' </summary>
    Private Sub mnuExpExcNiere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpExcNiere.Click
        Dim Path As String = ""
        Dim MSPlus As Integer
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.DefaultExt = "xlsx"
        SaveFileDialog1.Filter = "Excel Datei (*.xlsx)|*.xlsx"
        SaveFileDialog1.FileName = "Nierenwerte Export Excel-" & Now.Day & Now.Month & Now.Year
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        With tabNiere
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Path = SaveFileDialog1.FileName
                If My.Computer.FileSystem.FileExists(Path) Then
                    Kill(Path)
                End If
                .BorderStyle = 0
                .Styles.Frozen.BackColor = Color.White
                .Styles.Fixed.BackColor = Color.White
                .Styles.Alternate.BackColor = Color.White
                .Rows(0).Visible = False
                .Cols(0).Visible = False
                .AutoSizeCols(1, .Cols.Count - 1, 10)
                .Styles.Alternate.BackColor = Color.Transparent
                ' Row styles from row 1 onward are set to Nothing, so the file receives only the
                ' grid-wide styles that were whitened above.
                For MSPlus = 1 To .Rows.Count - 1
                    .Rows(MSPlus).Style = Nothing
                Next
                .SaveGrid(Path, FileFormatEnum.Excel, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly Or FileFlags.OpenXml)
                .Cols(0).Visible = True
                .Rows(0).Visible = True
                ' This kidney grid handler restores its row styling through AlternateStyleLab, the
                ' same routine the lab handlers call.
                AlternateStyleLab()
                .Styles.Fixed.BackColor = Color.WhiteSmoke
                .Styles.Frozen.BackColor = Color.WhiteSmoke
                .BorderStyle = GlobalModGiro.Border
                MessageBox.Show("Nierenwerte  wurden exportiert nach:" & vbNewLine & Path, "Export Nierenwerte", MessageBoxButtons.OK, MessageBoxIcon.Information)
                If IO.Path.DirectorySeparatorChar = "\"c Then Process.Start("explorer", "/e,/select," & Path)
            Else

            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the kidney grid to an .xls workbook with the sheet name Nierenwerte; as in the lab
    ''' .xls handler, the confirmation message comes before the styles are restored.
    ''' </summary>
    Private Sub mnuExpExcNiereXls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpExcNiereXls.Click

        Dim Path As String = ""
        Dim MSPlus As Integer
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.DefaultExt = "xls"
        SaveFileDialog1.Filter = "Excel Datei (*.xls)|*.xls"
        SaveFileDialog1.FileName = "Nierenwerte Export Excel-" & Now.Day & Now.Month & Now.Year
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        With tabNiere
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Path = SaveFileDialog1.FileName
                If My.Computer.FileSystem.FileExists(Path) Then
                    Kill(Path)
                End If
                .BorderStyle = 0
                .Styles.Frozen.BackColor = Color.White
                .Styles.Fixed.BackColor = Color.White
                .Styles.Alternate.BackColor = Color.White
                .Rows(0).Visible = False
                .Cols(0).Visible = False
                .AutoSizeCols(1, .Cols.Count - 1, 10)
                .Styles.Alternate.BackColor = Color.Transparent
                For MSPlus = 1 To .Rows.Count - 1
                    .Rows(MSPlus).Style = Nothing
                Next
                .SaveExcel(Path, "Nierenwerte", FileFlags.IncludeFixedCells)
                .Cols(0).Visible = True
                .Rows(0).Visible = True
                .BorderStyle = GlobalModGiro.Border
                MessageBox.Show("Nierenwerte  wurden exportiert nach:" & vbNewLine & Path, "Export Nierenwerte", MessageBoxButtons.OK, MessageBoxIcon.Information)
                If IO.Path.DirectorySeparatorChar = "\"c Then Process.Start("explorer", "/e,/select," & Path)
                ' AlternateStyleLab and the WhiteSmoke colours run only after the message box and
                ' the Explorer call have returned.
                AlternateStyleLab()
                .Styles.Fixed.BackColor = Color.WhiteSmoke
                .Styles.Frozen.BackColor = Color.WhiteSmoke
            Else

            End If
        End With
    End Sub

    ''' <summary>
    ''' Exports the blood sugar grid to .xlsx; only column 0 is hidden, so row 0 is still written as
    ''' a visible row next to the fixed cells.
    ''' </summary>
    Private Sub mnuExpDiab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpDiab.Click
        Dim Path As String = ""
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.DefaultExt = "xlsx"
        SaveFileDialog1.Filter = "Excel Datei (*.xlsx)|*.xlsx"
        SaveFileDialog1.FileName = "Blutzuckerwerte Export Excel-" & Now.Day & Now.Month & Now.Year
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Dim MSPlus As Integer
        With tabZucker
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Path = SaveFileDialog1.FileName
                If My.Computer.FileSystem.FileExists(Path) Then
                    Kill(Path)
                End If
                .BorderStyle = 0
                .Styles.Frozen.BackColor = Color.White
                .Styles.Fixed.BackColor = Color.White
                .Styles.Alternate.BackColor = Color.White
                ' Row 0 stays visible in this handler, unlike the lab and kidney exports, so it
                ' appears in the file.
                .Cols(0).Visible = False
                .AutoSizeCols(1, .Cols.Count - 1, 10)
                .Styles.Alternate.BackColor = Color.Transparent
                For MSPlus = 1 To .Rows.Count - 1
                    .Rows(MSPlus).Style = Nothing
                Next
                .SaveGrid(Path, FileFormatEnum.Excel, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly Or FileFlags.OpenXml)
                .Cols(0).Visible = True
                ' Row styles cleared for the export are reapplied through AlternateStyleZuck
                ' rather than the lab routine, before the fixed and frozen colours return to
                ' WhiteSmoke.
                AlternateStyleZuck()
                .Styles.Fixed.BackColor = Color.WhiteSmoke
                .Styles.Frozen.BackColor = Color.WhiteSmoke
                .BorderStyle = GlobalModGiro.Border
                MessageBox.Show("Blutzuckerwerte  wurden exportiert nach:" & vbNewLine & Path, "Export Blutzuckerwerte", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' As in the other handlers, Explorer is started only on systems that use a
                ' backslash as directory separator.
                If IO.Path.DirectorySeparatorChar = "\"c Then Process.Start("explorer", "/e,/select," & Path)

            Else

            End If
        End With
    End Sub
End Class
