' Keeps the chart's label rotation in step with its menu items, and saves and restores the chart's
' display settings in text files in the user folder. There are two files: DiagrBlutdruck.txt,
' which includes the series selection, and DiagrGew.txt, which has the same settings without it.
' Each writer saves its values with WriteLine, and the matching reader takes them back with Input
' in exactly the same order. The reader then pushes them into the controls and the chart, and
' calls the series option handlers again. State is shared across methods through form fields such
' as xRotation, xPostext, xDepth, xElevation, xHorizSchat and PfadUser, so a saved rotation is
' whatever the last rotation click or settings read left in xRotation.
Imports System.IO

Partial Public Class frmDiagrAlle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the label rotation to 90 degrees and keeps xRotation in step so the next save writes
    ''' 90. Unchecking the other three rotation items makes the four entries behave like one
    ''' exclusive group.
    ''' </summary>
    Private Sub RotationText90_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotationText90.Click
        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate90
        xRotation = 90
        RotationText0.Checked = False
        RotationText180.Checked = False
        RotationText270.Checked = False
    End Sub
    ''' <summary>
    ''' Same pattern as the 90-degree handler, for 180 degrees.
    ''' </summary>
    Private Sub RotationText180_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotationText180.Click
        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate180
        xRotation = 180
        RotationText90.Checked = False
        RotationText0.Checked = False
        RotationText270.Checked = False
    End Sub
    ''' <summary>
    ''' Same pattern as the 90-degree handler, for 270 degrees.
    ''' </summary>
    Private Sub RotationText270_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotationText270.Click
        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate270
        xRotation = 270
        RotationText90.Checked = False
        RotationText180.Checked = False
        RotationText0.Checked = False
    End Sub
    Private Sub mnuTextAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTextAlle.Click
        TextEinblenden()
    End Sub
    ''' <summary>
    ''' Restores the blood-pressure chart settings from DiagrBlutdruck.txt. If the file is missing,
    ''' nothing changes and the controls keep their current values.
    ''' </summary>
    Public Sub EinstellungenLesen()
        'die Voreinstellungen wieder einlesen
        Dim attributes As Short
        Dim ff As Integer
        ' Each local starts from the current control value. Its declared type decides how Input
        ' parses the matching field, so the types must fit what SchreibeEinstellungen wrote.
        Dim AbstandWert As Int16 = updAbstand.Value
        Dim FSizeWert As Int16 = updFSize.Value
        Dim XARbeiten As Int16 = ComboBox1.SelectedIndex
        Dim xRahmen As Boolean = mnuRahmen.Checked
        Dim LineDicke As Short = updLineDicke.Value
        Dim xBlutdruck As Boolean = optBlutdruck.Checked
        Dim chOWert As Boolean = optOWert.Checked
        Dim chUWert As Boolean = optUWert.Checked
        Dim chBluPuls As Boolean = optBluUndPuls.Checked
        Dim chBluGew As Boolean = optBluUndGew.Checked
        Dim chPuls As Boolean = optPuls.Checked
        Dim chGewicht As Boolean = optGewicht.Checked
        Dim ZeigeLegendeWert As Boolean = Diagr.Legend.Visible
        Dim aChecked As String = mnuSaveOpt.Checked
        Dim xChart3D As Boolean
        Dim xRahmenWert As Boolean
        Dim xGrafikTypWert As Boolean
        Dim xTiefe As Boolean
        Dim sAbfrage As Integer
        Dim KreisMitteWert As String

        xChart3D = False
        xRahmenWert = False
        xGrafikTypWert = False
        ' xTiefe is Boolean, so 0 becomes False, and KreisMitteWert becomes the string "0". These
        ' placeholder fields are read only to keep the field sequence aligned.
        xTiefe = 0
        sAbfrage = 0
        KreisMitteWert = 0

        'die Reihenfolge der Eigenschaften kann leicht geändert werden, wichtig ist nur, daß
        'beim Einlesen die Reihenfolge eingehalten wird

        xDepth = lblDepth.Value
        xElevation = lblElevation.Value
        xHorizSchat = lblHorizSchat.Value

        ' The file calls below use the bare file name, so they resolve against the current
        ' directory. The existence check instead concatenates PfadUser directly with the name, so
        ' PfadUser has to end with a path separator for both to refer to the same file.
        Directory.SetCurrentDirectory(PfadUser)
        'Sicherstellen, dass Datei oder Attribute vorhanden sind
        If My.Computer.FileSystem.FileExists(PfadUser & "DiagrBlutdruck.txt") = False Then
        Else
            attributes = File.GetAttributes("DiagrBlutdruck.txt")
            ' The read-only flag is cleared before reading, because the reader itself marks the
            ' file read-only again afterwards.
            If attributes And FileAttribute.ReadOnly Then
                File.SetAttributes("DiagrBlutdruck.txt", vbNormal)
            End If
            Try
                ff = FreeFile()
                FileOpen(ff, "DiagrBlutdruck.txt", OpenMode.Input)
                ' The 25 fields are read strictly in the order SchreibeEinstellungen writes them.
                ' If the file has fewer fields or a value that doesn't parse, Input throws and
                ' control goes to the catch.
                Input(ff, xDepth)
                Input(ff, xElevation)
                Input(ff, xHorizSchat)
                Input(ff, AbstandWert)
                Input(ff, FSizeWert)
                Input(ff, XARbeiten)
                Input(ff, xPostext)
                Input(ff, xRahmen)
                Input(ff, xBlutdruck)
                Input(ff, chOWert)
                Input(ff, chUWert)
                Input(ff, chBluPuls)
                Input(ff, chBluGew)
                Input(ff, chPuls)
                Input(ff, chGewicht)
                Input(ff, ZeigeLegendeWert)
                Input(ff, aChecked)
                Input(ff, xChart3D)
                Input(ff, xRotation)
                Input(ff, xRahmenWert)
                Input(ff, LineDicke)
                Input(ff, xGrafikTypWert)
                Input(ff, xTiefe)
                Input(ff, sAbfrage)
                Input(ff, KreisMitteWert)
                FileClose(ff)
                ' The file stays read-only between sessions. SchreibeEinstellungen clears the flag
                ' again before overwriting it.
                File.SetAttributes("DiagrBlutdruck.txt", FileAttributes.ReadOnly)

                ComboBox1.SelectedIndex = XARbeiten
                lblDepth.Value = xDepth
                lblElevation.Value = xElevation
                lblHorizSchat.Value = xHorizSchat
                mnuRahmen.Checked = xRahmen
                ' Only the first flag that is true applies, checked in this order: weight, OWert,
                ' blood pressure, UWert, blood pressure with pulse, blood pressure with weight,
                ' pulse. For example, a file with both chGewicht and xBlutdruck true selects
                ' weight. The handlers are called with Nothing for sender and e, so they must not
                ' use either argument.
                If chGewicht = True Then
                    optGewicht.Checked = True
                    optGewicht_MouseClick(Nothing, Nothing)
                ElseIf chOWert = True Then
                    optOWert.Checked = True
                    optOWert_MouseClick(Nothing, Nothing)
                ElseIf xBlutdruck = True Then
                    optBlutdruck.Checked = True
                    optBlutdruck_MouseClick(Nothing, Nothing)
                ElseIf chUWert = True Then
                    optUWert.Checked = True
                    optUWert_MouseClick(Nothing, Nothing)
                ElseIf chBluPuls = True Then
                    optBluUndPuls.Checked = True
                    optBluUndPuls_MouseClick(Nothing, Nothing)

                ElseIf chBluGew = True Then
                    optBluUndGew.Checked = True
                    optBluUndGew_MouseClick(Nothing, Nothing)

                ElseIf chPuls = True Then
                    optPuls.Checked = True
                    optPuls_MouseClick(Nothing, Nothing)
                Else
                    optBlutdruck.Checked = True
                    optBlutdruck_MouseClick(Nothing, Nothing)
                End If

                ComboBox2.SelectedIndex = xPostext
                ' The legend menu check mirrors the legend's visibility, so the two cannot drift
                ' apart after a load.
                Diagr.Legend.Visible = ZeigeLegendeWert
                mnuLegendeOnOff.Checked = ZeigeLegendeWert
                ' aChecked holds text such as "True" and is converted back to a Boolean here.
                mnuSaveOpt.Checked = aChecked
                updAbstand.Value = AbstandWert
                chk3D.Checked = xChart3D
                ' The 3D view uses the depth, rotation and elevation values just restored into the
                ' label controls. In the 2D branch only the button caption changes; Use3D and the
                ' shadow menu item are left as they are.
                If xChart3D = True Then
                    chk3D.Text = "Anzeige 2D"
                    Diagr.ChartArea.PlotArea.View3D.Depth = lblDepth.Value
                    Diagr.ChartArea.PlotArea.View3D.Rotation = lblHorizSchat.Value
                    Diagr.ChartArea.PlotArea.View3D.Elevation = lblElevation.Value

                    Diagr.ChartGroups(0).Use3D = chk3D.Checked
                    Schatten3DToolStripMenuItem.Enabled = chk3D.Checked
                Else
                    chk3D.Text = "Anzeige 3D"
                End If
                ' ''''''''''''''''''''' Behandlung der Schrift
                Select Case xRotation
                    Case 0
                        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate0
                    Case 90
                        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate90
                    Case 180
                        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate180
                    Case 270
                        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate270
                End Select

                ' This overrides the value set from xRahmen earlier. Both fields are saved from
                ' mnuRahmen.Checked, so they normally agree.
                mnuRahmen.Checked = xRahmenWert
                Diagr.ChartGroups.Group0.ShowOutline = xRahmenWert
                ' If any assignment in this block throws, the rest is skipped and the values
                ' already applied stay in place.
                updFSize.Value = FSizeWert
                updLineDicke.Value = LineDicke
                ' Index 1 of ComboBox1 turns stacking on. No other index turns it off here.
                If ComboBox1.SelectedIndex = 1 Then
                    Diagr.ChartGroups(0).Stacked = True
                    chkStacked.Checked = True
                End If

            Catch ex As Exception
                MessageBox.Show("Fehler beim lesen der Einstellungen")
                ' Closing in the catch releases the file number when reading stops partway through
                ' the file.
                FileClose(ff)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Writes the current chart settings to DiagrBlutdruck.txt as 25 fields, in the order
    ''' EinstellungenLesen expects. xRotation and xPostext come from form state rather than from
    ''' controls read here.
    ''' </summary>
    Private Sub SchreibeEinstellungen()
        Dim ff As Integer
        Dim AbstandWert As Int32
        Dim XARbeiten As Int16
        Dim FSizeWert As Integer
        Dim xRahmen As Boolean
        Dim LineDicke As Short
        Dim xBlutdruck As Boolean
        Dim chOWert As Boolean
        Dim chUWert As Boolean
        Dim chBluPuls As Boolean
        Dim chBluGew As Boolean
        Dim chPuls As Boolean
        Dim chGewicht As Boolean
        Dim ZeigeLegendeWert As Boolean
        Dim aChecked As String
        Dim xChart3D As Boolean
        Dim xRahmenWert As Boolean
        Dim xGrafikTypWert As Boolean
        Dim xTiefe As Boolean
        Dim sAbfrage As Integer
        Dim KreisMitteWert As String
        AbstandWert = updAbstand.Value
        FSizeWert = updFSize.Value
        XARbeiten = ComboBox1.SelectedIndex
        xRahmen = mnuRahmen.Checked
        LineDicke = updLineDicke.Value
        xBlutdruck = optBlutdruck.Checked
        chOWert = optOWert.Checked
        chUWert = optUWert.Checked
        chBluPuls = optBluUndPuls.Checked
        chBluGew = optBluUndGew.Checked
        chPuls = optPuls.Checked
        chGewicht = optGewicht.Checked
        ZeigeLegendeWert = Diagr.Legend.Visible
        aChecked = mnuSaveOpt.Checked
        xChart3D = chk3D.Checked
        xRahmenWert = mnuRahmen.Checked
        ' These four fields are always written with fixed values (False, False, 0, "Frei") so that
        ' the field count and order match the reader.
        xGrafikTypWert = False
        xTiefe = 0
        sAbfrage = 0
        KreisMitteWert = "Frei"
        'die Reihenfolge der Eigenschaften kann leicht geändert werden, wichtig ist nur, daß
        'beim Einlesen die Reihenfolge eingehalten wird
        'xDepth,xElevation,xHorizSchat
        xDepth = lblDepth.Value
        xElevation = lblElevation.Value
        xHorizSchat = lblHorizSchat.Value

        Directory.SetCurrentDirectory(PfadUser)
        Try
            'Sicherstellen, dass Datei oder Attribute vorhanden sind
            If My.Computer.FileSystem.FileExists(PfadUser & "DiagrBlutdruck.txt") Then
                Dim attributes As Short
                attributes = File.GetAttributes("DiagrBlutdruck.txt")
                If attributes And FileAttribute.ReadOnly Then
                    File.SetAttributes("DiagrBlutdruck.txt", vbNormal)
                End If
            End If
            ff = FreeFile()
            ' Output mode replaces the whole file. WriteLine writes each value in delimited form,
            ' with strings quoted and Booleans as #TRUE#/#FALSE#, which Input can parse back.
            FileOpen(ff, "DiagrBlutdruck.txt", OpenMode.Output)
            WriteLine(ff, xDepth)
            WriteLine(ff, xElevation)
            WriteLine(ff, xHorizSchat)
            WriteLine(ff, AbstandWert)
            WriteLine(ff, FSizeWert)
            WriteLine(ff, XARbeiten)
            WriteLine(ff, xPostext)
            WriteLine(ff, xRahmen)
            WriteLine(ff, xBlutdruck)
            WriteLine(ff, chOWert)
            WriteLine(ff, chUWert)
            WriteLine(ff, chBluPuls)
            WriteLine(ff, chBluGew)
            WriteLine(ff, chPuls)
            WriteLine(ff, chGewicht)
            WriteLine(ff, ZeigeLegendeWert)
            WriteLine(ff, aChecked)
            WriteLine(ff, xChart3D)
            WriteLine(ff, xRotation)
            WriteLine(ff, xRahmenWert)
            WriteLine(ff, LineDicke)
            WriteLine(ff, xGrafikTypWert)
            WriteLine(ff, xTiefe)
            WriteLine(ff, sAbfrage)
            WriteLine(ff, KreisMitteWert)

            FileClose(ff)
        Catch ex As Exception
            MessageBox.Show("Fehler beim speichern der Einstellungen!")
            FileClose(ff)
        End Try
    End Sub
    ''' <summary>
    ''' Restores the weight-only chart settings from DiagrGew.txt. It works like EinstellungenLesen
    ''' but has no series option flags, so it reads 18 fields instead of 25. It neither clears nor
    ''' sets the read-only flag.
    ''' </summary>
    Public Sub EinstOnlyGewLesen()
        'die Voreinstellungen wieder einlesen
        Dim ff As Integer
        Dim AbstandWert As Int16 = updAbstand.Value
        Dim FSizeWert As Int16 = updFSize.Value
        Dim XARbeiten As Int16 = ComboBox1.SelectedIndex
        Dim xRahmen As Boolean = mnuRahmen.Checked
        Dim LineDicke As Short = updLineDicke.Value
        Dim ZeigeLegendeWert As Boolean = Diagr.Legend.Visible
        Dim aChecked As String = mnuSaveOpt.Checked
        Dim xChart3D As Boolean
        Dim xRahmenWert As Boolean
        Dim xGrafikTypWert As Boolean
        Dim xTiefe As Boolean
        Dim sAbfrage As Integer
        Dim KreisMitteWert As String

        xChart3D = False
        xRahmenWert = False
        xGrafikTypWert = False
        xTiefe = 0
        sAbfrage = 0
        KreisMitteWert = 0

        'die Reihenfolge der Eigenschaften kann leicht geändert werden, wichtig ist nur, daß
        'beim Einlesen die Reihenfolge eingehalten wird

        xDepth = lblDepth.Value
        xElevation = lblElevation.Value
        xHorizSchat = lblHorizSchat.Value

        Directory.SetCurrentDirectory(PfadUser)
        'Sicherstellen, dass Datei oder Attribute vorhanden sind
        If My.Computer.FileSystem.FileExists(PfadUser & "DiagrGew.txt") = False Then
        Else
            Try
                ff = FreeFile()
                FileOpen(ff, "DiagrGew.txt", OpenMode.Input)
                ' The order must match SchreibeEinstOnlyGew exactly. A shorter or malformed file
                ' makes Input throw into the catch.
                Input(ff, xDepth)
                Input(ff, xElevation)
                Input(ff, xHorizSchat)
                Input(ff, AbstandWert)
                Input(ff, FSizeWert)
                Input(ff, XARbeiten)
                Input(ff, xPostext)
                Input(ff, xRahmen)
                Input(ff, ZeigeLegendeWert)
                Input(ff, aChecked)
                Input(ff, xChart3D)
                Input(ff, xRotation)
                Input(ff, xRahmenWert)
                Input(ff, LineDicke)
                Input(ff, xGrafikTypWert)
                Input(ff, xTiefe)
                Input(ff, sAbfrage)
                Input(ff, KreisMitteWert)
                FileClose(ff)

                ' The restore steps match EinstellungenLesen except that the series option buttons
                ' are not touched.
                ComboBox1.SelectedIndex = XARbeiten
                lblDepth.Value = xDepth
                lblElevation.Value = xElevation
                lblHorizSchat.Value = xHorizSchat
                mnuRahmen.Checked = xRahmen
                ComboBox2.SelectedIndex = xPostext
                Diagr.Legend.Visible = ZeigeLegendeWert
                mnuLegendeOnOff.Checked = ZeigeLegendeWert
                mnuSaveOpt.Checked = aChecked
                updAbstand.Value = AbstandWert
                chk3D.Checked = xChart3D
                If xChart3D = True Then
                    chk3D.Text = "Anzeige 2D"
                    Diagr.ChartArea.PlotArea.View3D.Depth = lblDepth.Value
                    Diagr.ChartArea.PlotArea.View3D.Rotation = lblHorizSchat.Value
                    Diagr.ChartArea.PlotArea.View3D.Elevation = lblElevation.Value

                    Diagr.ChartGroups(0).Use3D = chk3D.Checked
                    Schatten3DToolStripMenuItem.Enabled = chk3D.Checked
                Else
                    chk3D.Text = "Anzeige 3D"
                End If
                ' ''''''''''''''''''''' Behandlung der Schrift
                Select Case xRotation
                    Case 0
                        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate0
                    Case 90
                        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate90
                    Case 180
                        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate180
                    Case 270
                        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate270
                End Select

                ' As in EinstellungenLesen, this overrides the frame check set from xRahmen above.
                mnuRahmen.Checked = xRahmenWert
                Diagr.ChartGroups.Group0.ShowOutline = xRahmenWert
                updFSize.Value = FSizeWert
                updLineDicke.Value = LineDicke
                If ComboBox1.SelectedIndex = 1 Then
                    Diagr.ChartGroups(0).Stacked = True
                    chkStacked.Checked = True
                End If
            Catch ex As Exception
                MessageBox.Show("Fehler beim lesen der Einstellungen")
                ' Releases the file number if reading fails partway through.
                FileClose(ff)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Writes the weight-only settings to DiagrGew.txt as 18 fields, in the order EinstOnlyGewLesen
    ''' reads them, without the series option flags.
    ''' </summary>
    Private Sub SchreibeEinstOnlyGew()
        Dim ff As Integer
        Dim AbstandWert As Int32
        Dim XARbeiten As Int16
        Dim FSizeWert As Integer
        Dim xRahmen As Boolean
        Dim LineDicke As Short
        Dim ZeigeLegendeWert As Boolean
        Dim aChecked As String
        Dim xChart3D As Boolean
        Dim xRahmenWert As Boolean
        Dim xGrafikTypWert As Boolean
        Dim xTiefe As Boolean
        Dim sAbfrage As Integer
        Dim KreisMitteWert As String

        AbstandWert = updAbstand.Value
        FSizeWert = updFSize.Value
        XARbeiten = ComboBox1.SelectedIndex
        xRahmen = mnuRahmen.Checked
        LineDicke = updLineDicke.Value
        ZeigeLegendeWert = Diagr.Legend.Visible
        aChecked = mnuSaveOpt.Checked
        xChart3D = chk3D.Checked
        xRahmenWert = mnuRahmen.Checked
        ' These fixed placeholder values keep the field layout in step with the reader.
        xGrafikTypWert = False
        xTiefe = 0
        sAbfrage = 0
        KreisMitteWert = "Frei"
        'die Reihenfolge der Eigenschaften kann leicht geändert werden, wichtig ist nur, daß
        'beim Einlesen die Reihenfolge eingehalten wird
        'xDepth,xElevation,xHorizSchat
        xDepth = lblDepth.Value
        xElevation = lblElevation.Value
        xHorizSchat = lblHorizSchat.Value

        Directory.SetCurrentDirectory(PfadUser)
        Try
            'Sicherstellen, dass Datei oder Attribute vorhanden sind
            If My.Computer.FileSystem.FileExists(PfadUser & "DiagrGew.txt") Then
                Dim attributes As Short
                attributes = File.GetAttributes("DiagrGew.txt")
                If attributes And FileAttribute.ReadOnly Then
                    File.SetAttributes("DiagrGew.txt", vbNormal)
                End If
            End If
            ff = FreeFile()
            ' Output mode replaces the whole file on every save.
            FileOpen(ff, "DiagrGew.txt", OpenMode.Output)
            WriteLine(ff, xDepth)
            WriteLine(ff, xElevation)
            WriteLine(ff, xHorizSchat)
            WriteLine(ff, AbstandWert)
            WriteLine(ff, FSizeWert)
            WriteLine(ff, XARbeiten)
            WriteLine(ff, xPostext)
            WriteLine(ff, xRahmen)
            WriteLine(ff, ZeigeLegendeWert)
            WriteLine(ff, aChecked)
            WriteLine(ff, xChart3D)
            WriteLine(ff, xRotation)
            WriteLine(ff, xRahmenWert)
            WriteLine(ff, LineDicke)
            WriteLine(ff, xGrafikTypWert)
            WriteLine(ff, xTiefe)
            WriteLine(ff, sAbfrage)
            WriteLine(ff, KreisMitteWert)

            FileClose(ff)
        Catch ex As Exception
            MessageBox.Show("Fehler beim speichern der Einstellungen!")
            FileClose(ff)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes only DiagrBlutdruck.txt; DiagrGew.txt is not touched. Full paths are used here, so
    ''' the current directory doesn't matter. If the file doesn't exist, nothing happens and no
    ''' message is shown.
    ''' </summary>
    Private Sub mnuResetEinst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuResetEinst.Click
        Try
            If My.Computer.FileSystem.FileExists(PfadUser & "DiagrBlutdruck.txt") Then
                Dim attributes As Short
                attributes = File.GetAttributes(PfadUser & "DiagrBlutdruck.txt")
                ' The read-only flag set by EinstellungenLesen would make the delete fail, so it
                ' is cleared first.
                If attributes And FileAttribute.ReadOnly Then
                    File.SetAttributes(PfadUser & "DiagrBlutdruck.txt", vbNormal)
                End If
                Kill(PfadUser & "DiagrBlutdruck.txt")
                MessageBox.Show("Die gespeicherten Einstellungen wurden gelöscht. Starten Sie jetzt die Diagrammansicht neu")
                ' Unchecking the save option means the current settings will not be written back
                ' once the reset has been done.
                mnuSaveOpt.Checked = False
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim löschen der Einstellungen!")
        End Try
    End Sub

End Class
