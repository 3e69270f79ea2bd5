''' <summary>
''' Windows form that computes a body mass index from weight in kg, height in cm and age, and rates
''' it with a table chosen by sex and age band. The three text boxes feed btnBmi_Click, which parses
''' them into fields and computes a whole-number BMI. It then picks a category code from nested
''' Select Case tables and maps that code to a coloured message. Keystroke handlers maintain the ge,
''' gr and al flags, and the TextChanged handlers enable the calculate button only while all three
''' are True. On load the boxes are prefilled from DuGe, xAlter and xGroesse, and when all three are
''' numeric the calculation runs at once.
''' </summary>
Public Class frmBMI
    ''' <summary>
    ''' Parsed inputs. Each keeps its last successfully parsed value, so a box holding non-numeric
    ''' text is calculated with the previous number, which is 0 before the first parse.
    ''' </summary>
    Dim gewicht As Integer
    Dim koerpergroesse As Integer
    Dim alter As Integer
    ''' <summary>
    ''' Rounded BMI. As a Short it holds whole numbers only, which is why every table below compares
    ''' against integers.
    ''' </summary>
    Dim bmi As Short
    Dim strGewicht As String
    Dim strGroesse As String
    Dim strAlter As String
    ''' <summary>
    ''' ge, gr and al record whether the weight, height and age boxes hold usable input. KeyPress
    ''' and Load set them, and TextChanged reads them.
    ''' </summary>
    Private ge As Boolean
    Private gr As Boolean
    Private al As Boolean

    Private Sub btnBmi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBmi.Click
        ' Category codes. Their meaning is fixed by the final Select Case: gr is the normal range
        ' in green, and ge, geU and geUm are slight overweight, a tendency to underweight and
        ' moderate underweight in dark goldenrod. ro is overweight and roU is strong underweight,
        ' both in red.
        Const c_gr As String = "gr"
        ' ==================================
        ' Normalgewicht
        ' ==================================
        Const c_ge As String = "ge"
        ' ==================================
        ' Übergewicht
        ' ==================================
        Const c_geU As String = "geU"
        ' ==================================
        ' leichtes Untergewicht
        ' ==================================
        Const c_geUm As String = "geUm"
        ' ==================================
        ' mäßiges Untergewicht
        ' ==================================
        Const c_ro As String = "ro"
        ' ==================================
        ' Ernährungsrisiko des Over Weight
        ' ==================================
        Const c_roU As String = "roU"
        ' ==================================
        ' Ernährungsrisiko des Under Weight
        ' ==================================
        Dim lblGewichtsklasse As String = c_gr
        ' All three inputs are handled the same way. Text exactly equal to "0" ends the method
        ' with no output, numeric text goes through CInt, and any other text leaves the field
        ' unchanged. Only the exact string "0" exits, so "00" gets through and is parsed as 0.
        ' CInt rounds fractions, so 72.5 becomes 72.
        strGewicht = txtGewicht.Text
        If strGewicht = CStr(0) Then
            Exit Sub
        ElseIf IsNumeric(strGewicht) Then
            gewicht = CInt(strGewicht)
        End If

        strGroesse = txtGroesse.Text
        If strGroesse = CStr(0) Then
            Exit Sub
        ElseIf IsNumeric(strGroesse) Then
            koerpergroesse = CInt(strGroesse)
        End If
        strAlter = txtAlter.Text
        If strAlter = CStr(0) Then
            Exit Sub
        ElseIf IsNumeric(strAlter) Then
            alter = CInt(strAlter)
        End If
        ' Height is in cm, so it is divided by 100 before squaring. Example: 80 kg and 180 cm give
        ' 80 / 1.8^2 = 24.69, which CShort rounds to 25. A zero height with a positive weight
        ' gives an infinite quotient, and a very large result exceeds the Short range. In both
        ' cases CShort throws OverflowException and the Catch below handles it.
        Try
            ' Berechnug BMI
            bmi = CShort(gewicht / ((koerpergroesse / 100) ^ 2))
            ' The number is shown before classification, so it stays on screen even when the age
            ' branch rejects the person.
            lblErgebnis.Text = "Ihr BMI beträgt: " & bmi
            ' Any value of Geschlecht other than "M", including one never set, uses the women's
            ' table in the Else branch.
            ' Ausgabe Übergewicht oder Untergewicht
            If Geschlecht = "M" Then  ' MAN
                ' Age picks one of the tables. Select Case runs only the first Case that matches.
                Select Case alter
                    Case 18 To 24    ' 18 bis 24

                        ' In each table the normal range is tested first, then the underweight
                        ' limits from the lowest upward, so the order of the Cases resolves
                        ' overlaps. Here a BMI of 15 gives roU, 17 gives geUm, 19 gives geU, 27
                        ' gives ge and 30 gives ro. Every integer BMI lands in some Case of this
                        ' table, so the starting value c_gr is always replaced.
                        Select Case bmi
                            Case 20 To 25 : lblGewichtsklasse = c_gr
                            Case Is < 16 : lblGewichtsklasse = c_roU
                            Case Is < 18 : lblGewichtsklasse = c_geUm
                            Case Is < 20 : lblGewichtsklasse = c_geU
                            Case 26 : lblGewichtsklasse = c_ge
                            Case 27 : lblGewichtsklasse = c_ge
                            Case 28 : lblGewichtsklasse = c_ge
                            Case 29 : lblGewichtsklasse = c_ge
                            Case Is > 29 : lblGewichtsklasse = c_ro
                        End Select

                    Case 25 To 34  ' 25 bis 34
                        ' Each older band moves every limit up by one: the normal range is 21-26
                        ' here and reaches 25-30 above 64. The four values above normal are ge and
                        ' anything higher is ro. Below normal, two values are geU, the values from
                        ' 16 up to those are geUm, and anything under 16 is roU.
                        Select Case bmi
                            Case 21 To 26 : lblGewichtsklasse = c_gr
                            Case Is < 16 : lblGewichtsklasse = c_roU
                            Case Is < 19 : lblGewichtsklasse = c_geUm
                            Case Is < 21 : lblGewichtsklasse = c_geU
                            Case 27 : lblGewichtsklasse = c_ge
                            Case 28 : lblGewichtsklasse = c_ge
                            Case 29 : lblGewichtsklasse = c_ge
                            Case 30 : lblGewichtsklasse = c_ge
                            Case Is > 30 : lblGewichtsklasse = c_ro

                        End Select
                    Case 35 To 44  'Alter 35 bis 44
                        Select Case bmi
                            Case 22 To 27 : lblGewichtsklasse = c_gr
                            Case Is < 16 : lblGewichtsklasse = c_roU
                            Case Is < 20 : lblGewichtsklasse = c_geUm
                            Case Is < 22 : lblGewichtsklasse = c_geU
                            Case 28 : lblGewichtsklasse = c_ge
                            Case 29 : lblGewichtsklasse = c_ge
                            Case 30 : lblGewichtsklasse = c_ge
                            Case 31 : lblGewichtsklasse = c_ge
                            Case Is > 31 : lblGewichtsklasse = c_ro
                        End Select

                    Case 45 To 54   ' Alter 45 bis 54
                        Select Case bmi
                            Case 23 To 28 : lblGewichtsklasse = c_gr
                            Case Is < 16 : lblGewichtsklasse = c_roU
                            Case Is < 21 : lblGewichtsklasse = c_geUm
                            Case Is < 23 : lblGewichtsklasse = c_geU
                            Case 29 : lblGewichtsklasse = c_ge
                            Case 30 : lblGewichtsklasse = c_ge
                            Case 31 : lblGewichtsklasse = c_ge
                            Case 32 : lblGewichtsklasse = c_ge
                            Case Is > 32 : lblGewichtsklasse = c_ro
                        End Select
                    Case 55 To 64   'Alter 55 bis 64
                        Select Case bmi
                            Case 24 To 29 : lblGewichtsklasse = c_gr
                            Case Is < 16 : lblGewichtsklasse = c_roU
                            Case Is < 22 : lblGewichtsklasse = c_geUm
                            Case Is < 24 : lblGewichtsklasse = c_geU
                            Case 30 : lblGewichtsklasse = c_ge
                            Case 31 : lblGewichtsklasse = c_ge
                            Case 32 : lblGewichtsklasse = c_ge
                            Case 33 : lblGewichtsklasse = c_ge
                            Case Is > 33 : lblGewichtsklasse = c_ro
                        End Select
                    ' Is > 64 has no upper bound, so every age above 64, however large, uses this
                    ' table.
                    Case Is > 64    ' Alter > 64
                        Select Case bmi
                            Case 25 To 30 : lblGewichtsklasse = c_gr
                            Case Is < 16 : lblGewichtsklasse = c_roU
                            Case Is < 23 : lblGewichtsklasse = c_geUm
                            Case Is < 25 : lblGewichtsklasse = c_geU
                            Case 31 : lblGewichtsklasse = c_ge
                            Case 32 : lblGewichtsklasse = c_ge
                            Case 33 : lblGewichtsklasse = c_ge
                            Case 34 : lblGewichtsklasse = c_ge
                            Case Is > 34 : lblGewichtsklasse = c_ro

                        End Select
                    ' Blanking the code means the final Select Case sets neither text nor colour,
                    ' so lblHinweis keeps this message and whatever ForeColor it last had.
                    Case Is < 18  ' Alter < 18
                        lblHinweis.Text = "Sie müssen mindestens 18 Jahre alt sein um diesen BMI-Test durchzuführen!"
                        lblGewichtsklasse = ""
                    Case Else
                        lblHinweis.Text = "Es ist ein Fehler aufgetreten!"
                        lblGewichtsklasse = ""
                End Select
                ' Visibility is set here and again after the mapping. The women's branch relies
                ' only on the later assignment.
                lblErgebnis.Visible = True
                lblHinweis.Visible = True
            Else
                ' woman Woman
                Select Case alter
                    ' Each women's table sits one point below the men's table for the same age
                    ' band: normal is 19-24 at 18-24 and rises to 24-29 above 64. The four values
                    ' above normal are ge and anything beyond is ro. At 18-24 only a BMI of 18 is
                    ' geU and 16-17 are geUm, while the older bands give geU two values, as the
                    ' men's tables do.
                    Case 18 To 24    ' 18 bis 24
                        Select Case bmi
                            Case 19 To 24 : lblGewichtsklasse = c_gr
                            Case Is < 16 : lblGewichtsklasse = c_roU
                            Case Is < 18 : lblGewichtsklasse = c_geUm
                            Case Is < 19 : lblGewichtsklasse = c_geU
                            Case 25 : lblGewichtsklasse = c_ge
                            Case 26 : lblGewichtsklasse = c_ge
                            Case 27 : lblGewichtsklasse = c_ge
                            Case 28 : lblGewichtsklasse = c_ge
                            Case Is > 28 : lblGewichtsklasse = c_ro
                        End Select
                    Case 25 To 34  ' 25 bis 34
                        Select Case bmi
                            Case 20 To 25 : lblGewichtsklasse = c_gr
                            Case Is < 16 : lblGewichtsklasse = c_roU
                            Case Is < 18 : lblGewichtsklasse = c_geUm
                            Case Is < 20 : lblGewichtsklasse = c_geU
                            Case 26 : lblGewichtsklasse = c_ge
                            Case 27 : lblGewichtsklasse = c_ge
                            Case 28 : lblGewichtsklasse = c_ge
                            Case 29 : lblGewichtsklasse = c_ge
                            Case Is > 29 : lblGewichtsklasse = c_ro

                        End Select
                    Case 35 To 44  'Alter 35 bis 44
                        ' Example: a woman of 40 with BMI 20 misses 21-26 and is not below 16 or
                        ' 19. She is below 21 and so gets geU.
                        Select Case bmi
                            Case 21 To 26 : lblGewichtsklasse = c_gr
                            Case Is < 16 : lblGewichtsklasse = c_roU
                            Case Is < 19 : lblGewichtsklasse = c_geUm
                            Case Is < 21 : lblGewichtsklasse = c_geU
                            Case 27 : lblGewichtsklasse = c_ge
                            Case 28 : lblGewichtsklasse = c_ge
                            Case 29 : lblGewichtsklasse = c_ge
                            Case 30 : lblGewichtsklasse = c_ge
                            Case Is > 30 : lblGewichtsklasse = c_ro
                        End Select

                    Case 45 To 54   ' Alter 45 bis 54
                        Select Case bmi
                            Case 22 To 27 : lblGewichtsklasse = c_gr
                            Case Is < 16 : lblGewichtsklasse = c_roU
                            Case Is < 20 : lblGewichtsklasse = c_geUm
                            Case Is < 22 : lblGewichtsklasse = c_geU
                            Case 28 : lblGewichtsklasse = c_ge
                            Case 29 : lblGewichtsklasse = c_ge
                            Case 30 : lblGewichtsklasse = c_ge
                            Case 31 : lblGewichtsklasse = c_ge
                            Case Is > 31 : lblGewichtsklasse = c_ro
                        End Select
                    Case 55 To 64   'Alter 55 bis 64
                        Select Case bmi
                            Case 23 To 28 : lblGewichtsklasse = c_gr
                            Case Is < 16 : lblGewichtsklasse = c_roU
                            Case Is < 21 : lblGewichtsklasse = c_geUm
                            Case Is < 23 : lblGewichtsklasse = c_geU
                            Case 29 : lblGewichtsklasse = c_ge
                            Case 30 : lblGewichtsklasse = c_ge
                            Case 31 : lblGewichtsklasse = c_ge
                            Case 32 : lblGewichtsklasse = c_ge
                            Case Is > 32 : lblGewichtsklasse = c_ro
                        End Select
                    Case Is > 64    ' Alter > 64
                        Select Case bmi
                            Case 24 To 29 : lblGewichtsklasse = c_gr
                            Case Is < 16 : lblGewichtsklasse = c_roU
                            Case Is < 22 : lblGewichtsklasse = c_geUm
                            Case Is < 24 : lblGewichtsklasse = c_geU
                            Case 30 : lblGewichtsklasse = c_ge
                            Case 31 : lblGewichtsklasse = c_ge
                            Case 32 : lblGewichtsklasse = c_ge
                            Case 33 : lblGewichtsklasse = c_ge
                            Case Is > 33 : lblGewichtsklasse = c_ro
                        End Select
                    ' Handled like the men's under-18 case, with a shorter message.
                    Case Is < 18  ' Alter < 18
                        lblHinweis.Text = "Sie müssen mindestens 18 Jahre alt sein"
                        lblGewichtsklasse = ""
                    Case Else
                        lblHinweis.Text = "Es ist ein Fehler aufgetreten!"
                        lblGewichtsklasse = ""
                End Select
            End If
            ' ========================================
            ' Rückgabe Text für ist Userskala
            ' ========================================
            Select Case lblGewichtsklasse

                ' The codes are compared as literals, so they must match the constants above
                ' exactly. An empty code falls through every Case and leaves lblHinweis as the age
                ' branch set it.
                Case "gr"
                    lblHinweis.Text = "Ihr BMI befindet sich im normalen Bereich!"
                    lblHinweis.ForeColor = Color.Green
                Case "ge"
                    lblHinweis.Text = "Sie haben leichtes Übergewicht!"
                    lblHinweis.ForeColor = Color.DarkGoldenrod
                Case "geU"
                    lblHinweis.Text = "Sie neigen zu Untergewicht!"
                    lblHinweis.ForeColor = Color.DarkGoldenrod
                Case "geUm"
                    lblHinweis.Text = "mäßiges Untergewicht!"
                    lblHinweis.ForeColor = Color.DarkGoldenrod
                Case "ro"
                    lblHinweis.Text = "Sie haben Übergewicht!"
                    lblHinweis.ForeColor = Color.Red
                Case "roU"
                    lblHinweis.Text = "Starkes Untergewicht!"
                    lblHinweis.ForeColor = Color.Red

            End Select
            ' These lines run for both sexes, and for a woman they are the only place the two
            ' labels are made visible.
            lblErgebnis.Visible = True
            lblHinweis.Visible = True
        Catch ex As Exception

            ' Only the message changes here; visibility and colour stay as they were. Because
            ' lblErgebnis is assigned only after a successful conversion, it still shows the
            ' result of the previous calculation.
            lblHinweis.Text = "Ihr BMI konnte nicht berechnet werden!"
        End Try
    End Sub

    ''' <summary>
    ''' Runs as the form opens. It sets the captions, mirrors Geschlecht into the combo box,
    ''' prefills the boxes and calculates at once when it can.
    ''' </summary>
    Private Sub frmBMI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Berechnung BMI"
        Label1.Text = vbNewLine & " Der BMI unterscheidet nicht zwischen Muskel- und Fettmasse." & vbNewLine & _
        " Muskulöse Menschen können deswegen irrtümlich als übergewichtig eingestuft werden. " & vbNewLine & _
        " Der BMI gilt auch nicht für Kinder und Jugendliche."

        lblBmi.Text = "Berechnung Ihres BMI (Body Mass Index)" & vbNewLine
        lblBmi.Text = lblBmi.Text & "Dieser Test ist nur für Personen ab 18 Jahre geeignet!"
        ' Only "W" selects index 1, and any other value selects index 0. Geschlecht itself is not
        ' written here.
        If Geschlecht = "W" Then
            cboGeschl.SelectedIndex = 1
        Else
            cboGeschl.SelectedIndex = 0
        End If
        lblGewicht.Text = "Körpergewicht in kg:"
        lblGroesse.Text = "Körpergröße in cm:"
        lblAlter.Text = "Alter:"
        ' Assigning Text raises each box's TextChanged handler before the flags below are set, so
        ' the button state those handlers leave may be overridden by the block further down.
        txtGewicht.Text = DuGe.ToString()
        txtAlter.Text = xAlter.ToString()
        txtGroesse.Text = xGroesse.ToString()

        ' The flags come from the prefilled text, since no keystroke has reached the boxes yet.
        If IsNumeric(txtAlter.Text) Then al = True
        If IsNumeric(txtGroesse.Text) Then gr = True
        If IsNumeric(txtGewicht.Text) Then ge = True

        ' btnBmi_Click is called directly with Nothing arguments, which it never reads. A
        ' prefilled value of exactly "0" still passes IsNumeric, so the call returns at the zero
        ' check and shows no result, yet the button is enabled.
        If ge And gr And al Then
            btnBmi_Click(Nothing, Nothing)
            btnBmi.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box with non-numeric text, including an empty box, shows a warning and replaces
    ''' the text with a single space. That space is also non-numeric, so btnBmi_Click keeps the
    ''' weight parsed earlier. ge is left as it is.
    ''' </summary>
    Private Sub txtGewicht_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGewicht.LostFocus
        If Not IsNumeric(txtGewicht.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtGewicht.Text = " "

        Else
            If txtGewicht.Text = "" Or txtGewicht.Text = Nothing Then
                txtGewicht.Text = "0"
            End If
            If Not IsNumeric(txtGewicht.Text) Then txtGewicht.Text = " "
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Selecting the whole text lets a newly typed number replace the old one instead of being
    ''' appended.
    ''' </summary>
    Private Sub txtGewicht_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtGewicht.MouseClick
        txtGewicht.SelectionStart = 0
        txtGewicht.SelectionLength = txtGewicht.TextLength
    End Sub
    ''' <summary>
    ''' Same select-all for keyboard focus, for example when Enter in the sex box moves here.
    ''' </summary>
    Private Sub txtGewicht_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGewicht.GotFocus
        txtGewicht.SelectionStart = 0
        txtGewicht.SelectionLength = txtGewicht.TextLength
    End Sub
    ''' <summary>
    ''' Enter moves focus through the fields in order: sex box, weight, height, age, then the
    ''' calculate button. SuppressKeyPress keeps the key out of KeyPress and the text box.
    ''' </summary>
    Private Sub txtGewicht_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGewicht.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtGroesse.Focus()
        End If
    End Sub
    Private Sub txtGewicht_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGewicht.KeyPress

        Dim key As Integer = Asc(e.KeyChar)

        ' Digits (codes 48-57), Backspace (8) and the minus sign (45) are accepted and raise the
        ' flag. Any other key is discarded by setting Handled.
        If ((key >= 48 AndAlso key <= 57) OrElse key = 8 OrElse key = 45) Then

            ge = True
        Else
            e.Handled = True
        End If
        ' KeyPress runs before the character is inserted, so this test sees the text without the
        ' current key. Typing 7 into an empty box first sets ge, then clears it because "" is not
        ' numeric.
        If Not IsNumeric(txtGewicht.Text) Then ge = False
    End Sub
    ''' <summary>
    ''' Same check as for the weight box, applied to the height.
    ''' </summary>
    Private Sub txtGroesse_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGroesse.LostFocus
        If Not IsNumeric(txtGroesse.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtGroesse.Text = " "
        Else
            If txtGroesse.Text = "" Or txtGroesse.Text = Nothing Then txtGroesse.Text = "0"

            If Not IsNumeric(txtGroesse.Text) Then txtGroesse.Text = " "
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Select-all on click and focus, as for the weight box.
    ''' </summary>
    Private Sub txtGroesse_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtGroesse.MouseClick
        txtGroesse.SelectionStart = 0
        txtGroesse.SelectionLength = txtGroesse.TextLength
    End Sub
    Private Sub txtGroesse_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGroesse.GotFocus
        txtGroesse.SelectionStart = 0
        txtGroesse.SelectionLength = txtGroesse.TextLength
    End Sub
    ''' <summary>
    ''' Enter here moves focus to the age box.
    ''' </summary>
    Private Sub txtGroesse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGroesse.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtAlter.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same key filter as the weight box, maintaining gr. Again the IsNumeric test sees the text
    ''' before this key.
    ''' </summary>
    Private Sub txtGroesse_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGroesse.KeyPress
        Dim key As Integer = Asc(e.KeyChar)

        If ((key >= 48 AndAlso key <= 57) OrElse key = 8 OrElse key = 45) Then
            gr = True
        Else
            e.Handled = True
        End If
        If Not IsNumeric(txtGroesse.Text) Then gr = False
    End Sub
    ''' <summary>
    ''' Same check as for the weight box, applied to the age.
    ''' </summary>
    Private Sub txtAlter_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAlter.LostFocus
        If Not IsNumeric(txtAlter.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtAlter.Text = " "
        Else
            If txtAlter.Text = "" Or txtAlter.Text = Nothing Then txtAlter.Text = "0"

            If Not IsNumeric(txtAlter.Text) Then txtAlter.Text = " "
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Select-all on click and focus, as for the weight box.
    ''' </summary>
    Private Sub txtAlter_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAlter.MouseClick
        txtAlter.SelectionStart = 0
        txtAlter.SelectionLength = txtAlter.TextLength
    End Sub
    Private Sub txtAlter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAlter.GotFocus
        txtAlter.SelectionStart = 0
        txtAlter.SelectionLength = txtAlter.TextLength
    End Sub
    ''' <summary>
    ''' Enter in the age box moves focus to btnBmi, the last step of the chain.
    ''' </summary>
    Private Sub txtAlter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAlter.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnBmi.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same key filter again, maintaining al.
    ''' </summary>
    Private Sub txtAlter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAlter.KeyPress
        Dim key As Integer = Asc(e.KeyChar)

        If ((key >= 48 AndAlso key <= 57) OrElse key = 8 OrElse key = 45) Then

            al = True
        Else
            e.Handled = True
        End If
        If Not IsNumeric(txtAlter.Text) Then al = False
    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enables the calculate button only while ge, gr and al are all True. The three TextChanged
    ''' handlers are identical, so an edit in any box re-evaluates the same condition.
    ''' </summary>
    Private Sub txtGewicht_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGewicht.TextChanged
        If ge And gr And al Then
            btnBmi.Enabled = True
        Else : btnBmi.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule as for the weight box.
    ''' </summary>
    Private Sub txtGroesse_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGroesse.TextChanged
        If ge And gr And al Then
            btnBmi.Enabled = True
        Else : btnBmi.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule as for the weight box.
    ''' </summary>
    Private Sub txtAlter_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtAlter.TextChanged
        If ge And gr And al Then
            btnBmi.Enabled = True
        Else : btnBmi.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens frmTabBmi modally, so this method returns only after that form closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frmTabBmi.ShowDialog()
    End Sub


    ''' <summary>
    ''' Enter in the sex box moves straight to the weight box.
    ''' </summary>
    Private Sub cboGeschl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGeschl.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtGewicht.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Within this form, Geschlecht is written only here, when the list closes: index 0 gives "M"
    ''' and any other index gives "W". The result on screen is not recalculated; the new value takes
    ''' effect at the next btnBmi_Click.
    ''' </summary>
    Private Sub cboGeschl_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGeschl.DropDownClosed
        If cboGeschl.SelectedIndex = 0 Then
            Geschlecht = "M"  'Man
        Else : Geschlecht = "W"
        End If

    End Sub
End Class
