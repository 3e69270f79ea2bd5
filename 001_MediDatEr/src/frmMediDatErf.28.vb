' Exports the blood-sugar and HbA1c grids on this form to Excel files and opens the product-info
' dialog. Each export handler asks for a target path, deletes any file already there, and then
' restyles its grid for the export. The restyling uses white backgrounds, hides column 0,
' auto-sizes the remaining columns and clears per-row styles. It then saves, puts the screen look
' back, confirms the path in a message box and, on Windows, shows the file in Explorer. Nothing is
' written when the dialog is cancelled.
Imports System
Imports System.Drawing.Printing
Imports System.Resources
Imports C1.Win.C1FlexGrid

Imports Microsoft.Win32

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes tabZucker to a legacy .xls workbook with a sheet named for blood-sugar values.
    ''' </summary>
    Private Sub mnuExpDiabxls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpDiabxls.Click
        Dim sFile As String = ""
        Dim sd As New SaveFileDialog
        sd.DefaultExt = "xls"
        sd.Filter = "Excel Datei (*.xls)|*.xls"
        ' The suggested name ends in day, month and year joined without separators or zero
        ' padding.
        sd.FileName = "Blutzuckerwerte Export Excel-" & Now.Day & Now.Month & Now.Year
        sd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        With tabZucker
            If sd.ShowDialog = Windows.Forms.DialogResult.OK Then
                sFile = sd.FileName
                ' Removing an existing file first means the save starts with no file at that path.
                If My.Computer.FileSystem.FileExists(sFile) Then Kill(sFile)
                ' The on-screen colours and border are stripped so the workbook gets plain white
                ' cells; they are set back only after the save.
                .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
                .Styles.Frozen.BackColor = Color.White
                .Styles.Fixed.BackColor = Color.White
                .Styles.Alternate.BackColor = Color.White
                .Cols(0).Visible = False
                ' Columns 1 to the last are sized to their content plus 10 pixels of extra space,
                ' because column 0 is hidden.
                .AutoSizeCols(1, .Cols.Count - 1, 10)
                .Styles.Alternate.BackColor = Color.Transparent
                ' Row 0 keeps its style because the loop starts at 1. The data rows stay unstyled
                ' until the AlternateStyle call after the save.
                For i As Integer = 1 To .Rows.Count - 1
                    .Rows(i).Style = Nothing
                Next
                ' IncludeFixedCells carries the header row and column cells into the sheet.
                .SaveExcel(sFile, "Blutzuckerwerte", FileFlags.IncludeFixedCells)
                .Cols(0).Visible = True
                ' Border holds the form's normal border setting, which is cast back to the grid's
                ' enum.
                .BorderStyle = CType(Border, C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum)
                MessageBox.Show("Blutzuckerwerte  wurden exportiert nach:" & vbNewLine & sFile, "Export Blutzuckerwerte", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                ' The Explorer arguments open a window with the new file selected. The check on
                ' the backslash separator limits this to Windows.
                If IO.Path.DirectorySeparatorChar = "\"c Then System.Diagnostics.Process.Start("explorer", "/e,/select," & sFile)
                ' The alternate row colour is rebuilt from the fr, fg and fb components.
                .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
                AlternateStyleZuck()
                .Styles.Fixed.BackColor = Color.WhiteSmoke
                .Styles.Frozen.BackColor = Color.WhiteSmoke
            End If
        End With
    End Sub
    ''' <summary>
    ''' Writes tabDiabetes as an .xlsx Open XML workbook through SaveGrid rather than SaveExcel.
    ''' </summary>
    Private Sub mnuExpHbA1c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpHbA1c.Click
        Dim sFile As String = ""
        Dim sd As New SaveFileDialog
        sd.DefaultExt = "xlsx"
        sd.Filter = "Excel Datei (*.xlsx)|*.xlsx"
        sd.FileName = "HbA1c-Werte Export Excel-" & Now.Day & Now.Month & Now.Year
        sd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        With tabDiabetes
            If sd.ShowDialog = Windows.Forms.DialogResult.OK Then
                sFile = sd.FileName
                If My.Computer.FileSystem.FileExists(sFile) Then Kill(sFile)
                .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
                .Styles.Frozen.BackColor = Color.White
                .Styles.Fixed.BackColor = Color.White
                .Styles.Alternate.BackColor = Color.White
                .Cols(0).Visible = False
                .AutoSizeCols(1, .Cols.Count - 1, 10)
                .Styles.Alternate.BackColor = Color.Transparent
                For i As Integer = 1 To .Rows.Count - 1
                    .Rows(i).Style = Nothing
                Next
                ' VisibleOnly leaves the hidden column 0 out of the file, and OpenXml selects the
                ' .xlsx format to match the dialog filter.
                .SaveGrid(sFile, FileFormatEnum.Excel, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly Or FileFlags.OpenXml)
                .Cols(0).Visible = True
                ' This handler restores the row styles before the border, and it restores them
                ' without resetting the alternate colour from fr, fg and fb.
                AlternateStyleDiab()
                .Styles.Fixed.BackColor = Color.WhiteSmoke
                .Styles.Frozen.BackColor = Color.WhiteSmoke
                .BorderStyle = CType(Border, C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum)
                MessageBox.Show("HbA1c-Werte  wurden exportiert nach:" & vbNewLine & sFile, "Export HbA1c-Werte", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                If IO.Path.DirectorySeparatorChar = "\"c Then System.Diagnostics.Process.Start("explorer", "/e,/select," & sFile)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Legacy .xls export of tabDiabetes, following the same steps as the blood-sugar export with a
    ''' sheet named for HbA1c values.
    ''' </summary>
    Private Sub mnuExpHbA1cXls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpHbA1cXls.Click
        Dim sFile As String = ""
        Dim sd As New SaveFileDialog
        sd.DefaultExt = "xls"
        sd.Filter = "Excel Datei (*.xls)|*.xls"
        sd.FileName = "HbA1c-Werte Export Excel-" & Now.Day & Now.Month & Now.Year
        sd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        With tabDiabetes
            If sd.ShowDialog = Windows.Forms.DialogResult.OK Then
                sFile = sd.FileName
                If My.Computer.FileSystem.FileExists(sFile) Then Kill(sFile)
                .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
                .Styles.Frozen.BackColor = Color.White
                .Styles.Fixed.BackColor = Color.White
                .Styles.Alternate.BackColor = Color.White
                .Cols(0).Visible = False
                .AutoSizeCols(1, .Cols.Count - 1, 10)
                .Styles.Alternate.BackColor = Color.Transparent
                For i As Integer = 1 To .Rows.Count - 1
                    .Rows(i).Style = Nothing
                Next
                .SaveExcel(sFile, "HbA1c-Werte", FileFlags.IncludeFixedCells)
                .Cols(0).Visible = True
                .BorderStyle = CType(Border, C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum)
                MessageBox.Show("HbA1c-Werte  wurden exportiert nach:" & vbNewLine & sFile, "Export HbA1c-Werte", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                If IO.Path.DirectorySeparatorChar = "\"c Then System.Diagnostics.Process.Start("explorer", "/e,/select," & sFile)
                .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
                AlternateStyleZuck()
                .Styles.Fixed.BackColor = Color.WhiteSmoke
                .Styles.Frozen.BackColor = Color.WhiteSmoke
            End If
        End With
    End Sub
    ''' <summary>
    ''' Opens frmInfo modally, so the main form waits until it is closed.
    ''' </summary>
    Private Sub mnuINfBest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuINfBest.Click
        frmInfo.ShowDialog()
    End Sub

End Class
