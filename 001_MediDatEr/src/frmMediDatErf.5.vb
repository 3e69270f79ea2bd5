' Sets up the form's C1FlexGrid tables before any data rows are loaded: a five-column HbA1c table,
' an eight-column table with three hidden value columns, and two medication tables of eleven and
' twelve columns. Each method first builds a style font from the shared GlobalModGiro settings
' (font name, size, bold flag), falls back to Arial when the configured font is not installed, and
' then fixes each grid's look, column count, editors and widths. Every method resets Rows.Count to
' 1, so calling one after data has been filled in drops all data rows. The editors editorZahl,
' editorText, editorMePl and editorPreis are shared form controls, so settings made on them in one
' method also apply to the other grids that use them.
Imports C1.Win
Imports C1.Win.C1FlexGrid

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

#Region "Tabellen einrichten 7"

    ''' <summary>
    ''' Prepares tabDiabetes and tabZucker, which share one font style and the same highlight,
    ''' colour and border settings but differ in columns, sorting and editors.
    ''' </summary>
    Private Sub TabDiabLabUndZuckEinrichten()
        '       ============================================
        Dim myRowStyle As CellStyle = Me.tabDiabetes.Styles.Add("myStyle")


        ' If building the font throws, the message appears only when the font name is missing; any
        ' other failure, such as an invalid size, is swallowed and the style keeps its previous
        ' font.
        Try
            If GlobalModGiro.tFBold = True Then
                myRowStyle.Font = New System.Drawing.Font(GlobalModGiro.tFont, GlobalModGiro.tFSize, FontStyle.Bold)
            Else
                myRowStyle.Font = New System.Drawing.Font(GlobalModGiro.tFont, GlobalModGiro.tFSize, FontStyle.Regular)
            End If
        Catch ex As Exception
            If SystemFontExists(GlobalModGiro.tFont) = False Then _
            MessageBox.Show("Die ausgewählte Schrift " & GlobalModGiro.tFont & " existiert nicht" & vbNewLine & "Wählen Sie über Menü Optionenen eine andere Schrift aus")
        End Try

        ' Tabellen Schrift 
        Try
            ' Writes Arial back into the global setting, so the later setup methods and any other
            ' reader of tFont see the replacement. myRowStyle.Font was already built from the
            ' original name.
            If SystemFontExists(GlobalModGiro.tFont) = False Then GlobalModGiro.tFont = "Arial"
            ' Inside the With blocks below, both grids' Font is assigned again from myRowStyle, so
            ' that later font is the one that stays in effect.
            Me.tabDiabetes.Font = New System.Drawing.Font(GlobalModGiro.tFont, 9, FontStyle.Regular)
            Me.tabZucker.Font = New System.Drawing.Font(GlobalModGiro.tFont, 9, FontStyle.Regular)

        Catch ex As Exception
            If SystemFontExists(GlobalModGiro.tFont) = False Then _
            MessageBox.Show("Die ausgewählte Schrift " & GlobalModGiro.tFont & " existiert nicht" & vbNewLine & "Wählen Sie über Menü Optionenen eine andere Schrift aus")
        End Try

        '------------------------- Tabellen Diabetes ---------------------------------
        '--------------------------                  --------------------------------- 

        Dim i As Integer = 0
        With Me.tabDiabetes
            .ScrollBars = ScrollBars.Both
            .AllowDelete = False
            .HighLight = HighLightEnum.Always
            .Styles.Highlight.BackColor = Color.LightGreen
            .Styles.Highlight.ForeColor = Color.Black
            .Styles.EmptyArea.Border.Style = 0
            .SelectionMode = SelectionModeEnum.ListBox
            .KeyActionTab = KeyActionEnum.MoveDown
            .FocusRect = FocusRectEnum.Light
            .Font = myRowStyle.Font
            .ForeColor = Color.Black
            ' The alternating row colour comes from the global RGB parts; Color.FromArgb throws if
            ' any part is outside 0 to 255.
            .Styles.Alternate.BackColor = Color.FromArgb(Global.MediDatEr.GlobalModGiro.fr, Global.MediDatEr.GlobalModGiro.fg, Global.MediDatEr.GlobalModGiro.fb)
            .BorderStyle = Global.MediDatEr.GlobalModGiro.Border
            .Styles.Normal.Border.Style = Global.MediDatEr.GlobalModGiro.Linien
            .ExtendLastCol = False
            .Styles.Normal.WordWrap = True

            ' Row 0 and column 0 are fixed header cells, so the four data columns are 1 to 4.
            ' Setting Rows.Count to 1 keeps only the header row.
            .Cols.Count = 5
            .Rows.Fixed = 1
            .Cols.Fixed = 1
            .Rows.Count = 1
            ' Bennenung der Kopfzeilen:-------------------------------  
            .Cols(1).Caption = "Datum"
            .Cols(2).Caption = "HbA1c i n %"
            .Cols(3).Caption = "HbA1c in mmol/ml"
            .Cols(4).Caption = "Anmerkung"

            ' Both HbA1c value columns use the numeric editor and the remark column uses the text
            ' editor. The date column keeps the grid's default editor.
            .Cols(2).Editor = Me.editorZahl
            .Cols(3).Editor = Me.editorZahl
            .Cols(4).Editor = Me.editorText

            ' Sorts ascending by the date column. With only the header row present, nothing is
            ' reordered at this point.
            .Sort(SortFlags.Ascending, 1)
            '  Tabelle bildschirmfüllendd  erweitern:----------------------------------------------------------
            .AutoSizeCols(1, 3, 22)
            ' The remark column takes whatever is left of a 700-pixel total. For example, if
            ' columns 1 to 3 display at 90, 80 and 110 pixels, the sum is 280 and column 4 gets
            ' 420.
            Dim sum As Integer = 0
            For i = 1 To 3
                sum += Me.tabDiabetes.Cols(i).WidthDisplay
            Next
            Me.tabDiabetes.Cols(4).WidthDisplay = 700 - sum
            .Styles.Normal.WordWrap = True
            ' Runs zero times right after Rows.Count was set to 1; when data rows exist, it grows
            ' each row's height to fit the wrapped remark text.
            For i = 1 To .Rows.Count - 1
                .AutoSizeRow(i)
            Next
        End With

        '----------------------------Tabellen Zucker / Blutdruck-----------------------
        '---------------------------                         --------------------------

        With Me.tabZucker
            .ScrollBars = ScrollBars.Both
            .AllowDelete = False
            .HighLight = HighLightEnum.Always
            .Styles.Highlight.BackColor = Color.LightGreen
            .Styles.Highlight.ForeColor = Color.Black
            .Styles.EmptyArea.Border.Style = 0
            .SelectionMode = SelectionModeEnum.ListBox
            .KeyActionTab = KeyActionEnum.MoveDown
            .FocusRect = FocusRectEnum.Light
            .Font = myRowStyle.Font
            .ForeColor = Color.Black
            .Styles.Alternate.BackColor = Color.FromArgb(Global.MediDatEr.GlobalModGiro.fr, Global.MediDatEr.GlobalModGiro.fg, Global.MediDatEr.GlobalModGiro.fb)
            .BorderStyle = Global.MediDatEr.GlobalModGiro.Border
            .Styles.Normal.Border.Style = Global.MediDatEr.GlobalModGiro.Linien
            .ExtendLastCol = False
            .Styles.Normal.WordWrap = True

            ' Eight columns, with column 0 fixed. Columns 4 to 6 are hidden yet still get numeric
            ' editors, and column 7 holds the remark.
            .Cols.Count = 8
            .Rows.Fixed = 1
            .Cols.Fixed = 1
            .Rows.Count = 1
            .Cols(4).Visible = False
            .Cols(5).Visible = False
            .Cols(6).Visible = False
            ' The auto-size range also covers the hidden columns 4 to 6.
            .AutoSizeCols(1, 6, 22)
            ' Orders rows by column 1, with ties broken by column 2.
            .Sort(SortFlags.Ascending, 1, 2)   ' 1-> 1.Sortierkriterium  und  2-> 2.Sortierkriterium

            .Cols(3).Editor = Me.editorZahl
            .Cols(4).Editor = Me.editorZahl
            .Cols(5).Editor = Me.editorZahl
            .Cols(6).Editor = Me.editorZahl
            .Cols(7).Editor = Me.editorText 'anmerkung
            ' Tabelle bildschirmfüllendd  erweitern: ------------------------------------------------------------
            Dim sum As Integer = 0
            ' The sum covers columns 1 to 6, including the hidden ones, as their WidthDisplay
            ' reports them, so the remark column fills the rest of 700 pixels in the same way as
            ' in tabDiabetes.
            For i = 1 To 6
                sum += Me.tabZucker.Cols(i).WidthDisplay
            Next
            tabZucker.Cols(7).WidthDisplay = 700 - sum

            .Styles.Normal.WordWrap = True
            For i = 1 To .Rows.Count - 1
                .AutoSizeRow(i)
            Next
        End With

    End Sub

#End Region

#Region "Tabelle einrichten Medikam - Einnahmen - Planung"

    ''' <summary>
    ''' Lays out tabMedik with ten text columns: columns 1 to 8 are edited through editorMePl and
    ''' the two right-aligned columns 9 and 10 through editorPreis.
    ''' </summary>
    Private Sub TabMediPlanEinrichten()
        '       ============================================
        Dim myRowStyle As CellStyle = tabMedik.Styles.Add("myStyle")
        Dim i As Integer


        Try
            If GlobalModGiro.tFBold = True Then
                myRowStyle.Font = New System.Drawing.Font(GlobalModGiro.tFont, GlobalModGiro.tFSize, FontStyle.Bold)
            Else
                myRowStyle.Font = New System.Drawing.Font(GlobalModGiro.tFont, GlobalModGiro.tFSize, FontStyle.Regular)
            End If
        Catch ex As Exception
            If SystemFontExists(GlobalModGiro.tFont) = False Then _
            MessageBox.Show("Die ausgewählte Schrift " & GlobalModGiro.tFont & " existiert nicht" & vbNewLine & "Wählen Sie über Menü Optionenen eine andere Schrift aus")
        End Try

        ' Tabellen Schrift 
        Try
            If SystemFontExists(GlobalModGiro.tFont) = False Then GlobalModGiro.tFont = "Arial"
            tabMedik.Font = New System.Drawing.Font(GlobalModGiro.tFont, 9, FontStyle.Regular)

        Catch ex As Exception
            If SystemFontExists(GlobalModGiro.tFont) = False Then _
            MessageBox.Show("Die ausgewählte Schrift " & GlobalModGiro.tFont & " existiert nicht" & vbNewLine & "Wählen Sie über Menü Optionenen eine andere Schrift aus")
        End Try

        With tabMedik
            .ScrollBars = ScrollBars.Both
            .AllowDelete = False
            .HighLight = HighLightEnum.Always
            .Styles.Highlight.BackColor = Color.LightGreen
            .Styles.Highlight.ForeColor = Color.Black
            .Styles.EmptyArea.Border.Style = 0
            ' Draws only horizontal light-gray cell borders, so rows read as lines.
            .Styles.Normal.Border.Direction = BorderDirEnum.Horizontal
            .Styles.Normal.Border.Color = Color.LightGray
            .SelectionMode = SelectionModeEnum.ListBox
            ' Tab moves across the row here, unlike MoveDown in the two tables above, so one entry
            ' is filled field by field.
            .KeyActionTab = KeyActionEnum.MoveAcross
            .FocusRect = FocusRectEnum.Light
            .Font = myRowStyle.Font

            .ForeColor = Color.Black
            .BorderStyle = Global.MediDatEr.GlobalModGiro.Border
            .Styles.Normal.Border.Style = Global.MediDatEr.GlobalModGiro.Linien
            .ExtendLastCol = False   ' False :  mit AutoSizeCols(1, .Cols.Count - 1, 8) wird letzte Zelle auf die Breite gestreckt wenn es in den sichtbaren Bereich hineinreicht
            .Cols.Count = 11
            .Rows.Fixed = 1
            .Rows.Count = 1               'erste sichtbare Zeile: Zeilendefinition:
            ' Runs before any data exists, so the widths fit the header content plus 10 pixels.
            .AutoSizeCols(1, 10, 10)
            ' Every data column, the price columns included, holds its value as a string rather
            ' than a number.
            For i = 1 To .Cols.Count - 1
                .Cols(i).DataType = GetType(String)
            Next
            ' The same limits are set on editorMePl and editorPreis in TabMediPlusNachtsEinr, so
            ' the order of the two calls does not change their values.
            editorMePl.MaxLength = 100
            editorMePl.BorderStyle = BorderStyle.None
            editorMePl.TextAlign = HorizontalAlignment.Left

            For i = 1 To 8
                .Cols(i).Editor = editorMePl
            Next

            ' A price entry is limited to 11 characters and is edited right-aligned to match the
            ' display alignment of columns 9 and 10.
            editorPreis.MaxLength = 11
            editorPreis.BorderStyle = BorderStyle.None
            editorPreis.TextAlign = HorizontalAlignment.Right

            ' Columns 7 and 8 wrap long text inside the cell instead of cutting it off.
            .Cols(7).StyleDisplay.WordWrap = True
            .Cols(8).StyleDisplay.WordWrap = True
            .Cols(9).TextAlign = TextAlignEnum.RightCenter

            .Cols(10).TextAlign = TextAlignEnum.RightCenter

            .Cols(9).Editor = editorPreis
            .Cols(10).Editor = editorPreis
        End With

    End Sub

#End Region
    ''' <summary>
    ''' Sets up tabMedikPlusN with the same layout as tabMedik, shifted by one column: twelve
    ''' columns, editorMePl on 1 to 9, wrapping on 8 and 9, and price editors on 10 and 11.
    ''' </summary>
    Private Sub TabMediPlusNachtsEinr()
        '       ============================================
        Dim myRowStyle As CellStyle = tabMedikPlusN.Styles.Add("myStyle")
        Dim i As Integer


        Try
            If GlobalModGiro.tFBold = True Then
                myRowStyle.Font = New System.Drawing.Font(GlobalModGiro.tFont, GlobalModGiro.tFSize, FontStyle.Bold)
            Else
                myRowStyle.Font = New System.Drawing.Font(GlobalModGiro.tFont, GlobalModGiro.tFSize, FontStyle.Regular)
            End If
        Catch ex As Exception
            If SystemFontExists(GlobalModGiro.tFont) = False Then _
            MessageBox.Show("Die ausgewählte Schrift " & GlobalModGiro.tFont & " existiert nicht" & vbNewLine & "Wählen Sie über Menü Optionenen eine andere Schrift aus")
        End Try

        ' Tabellen Schrift 
        Try
            If SystemFontExists(GlobalModGiro.tFont) = False Then GlobalModGiro.tFont = "Arial"
            tabMedikPlusN.Font = New System.Drawing.Font(GlobalModGiro.tFont, 9, FontStyle.Regular)

        Catch ex As Exception
            If SystemFontExists(GlobalModGiro.tFont) = False Then _
            MessageBox.Show("Die ausgewählte Schrift " & GlobalModGiro.tFont & " existiert nicht" & vbNewLine & "Wählen Sie über Menü Optionenen eine andere Schrift aus")
        End Try
        ' The same highlight, border and Tab settings as tabMedik, so both medication tables
        ' behave alike.
        With tabMedikPlusN
            '---------------------------------------------------
            .ScrollBars = ScrollBars.Both
            .AllowDelete = False
            .HighLight = HighLightEnum.Always
            .Styles.Highlight.BackColor = Color.LightGreen
            .Styles.Highlight.ForeColor = Color.Black
            .Styles.EmptyArea.Border.Style = 0
            .Styles.Normal.Border.Direction = BorderDirEnum.Horizontal
            .Styles.Normal.Border.Color = Color.LightGray
            .SelectionMode = SelectionModeEnum.ListBox
            .KeyActionTab = KeyActionEnum.MoveAcross
            .FocusRect = FocusRectEnum.Light
            .Font = myRowStyle.Font
            .ForeColor = Color.Black
            .BorderStyle = Global.MediDatEr.GlobalModGiro.Border
            .Styles.Normal.Border.Style = Global.MediDatEr.GlobalModGiro.Linien
            .ExtendLastCol = False   ' False :  mit AutoSizeCols(1, .Cols.Count - 1, 8) wird letzte Zelle auf die Breite gestreckt wenn es in den sichtbaren Bereich hineinreicht
            .Cols.Count = 12
            .Rows.Fixed = 1
            .Rows.Count = 1               'erste sichtbare Zeile: Zeilendefinition:
            ' Sizes columns 1 to 11 to header content plus 10 pixels, since no data rows exist
            ' yet.
            .AutoSizeCols(1, 11, 10)
            For i = 1 To .Cols.Count - 1
                .Cols(i).DataType = GetType(String)
            Next

            editorMePl.MaxLength = 100
            editorMePl.BorderStyle = BorderStyle.None
            editorMePl.TextAlign = HorizontalAlignment.Left

            ' Shares editorMePl with tabMedik, here for columns 1 to 9.
            For i = 1 To 9
                .Cols(i).Editor = editorMePl
            Next

            editorPreis.MaxLength = 11
            editorPreis.BorderStyle = BorderStyle.None
            editorPreis.TextAlign = HorizontalAlignment.Right

            .Cols(8).StyleDisplay.WordWrap = True
            .Cols(9).StyleDisplay.WordWrap = True
            .Cols(10).TextAlign = TextAlignEnum.RightCenter
            .Cols(11).TextAlign = TextAlignEnum.RightCenter

            .Cols(10).Editor = editorPreis

            .Cols(11).Editor = editorPreis
            ' The two price columns are shown according to chkPreis and chkZuzahlung as they stand
            ' when this method runs. Later changes to those boxes are not picked up here.
            .Cols(10).Visible = chkPreis.Checked : .Cols(11).Visible = chkZuzahlung.Checked

        End With
    End Sub

End Class
