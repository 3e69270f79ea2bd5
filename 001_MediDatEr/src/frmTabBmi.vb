''' <summary>
''' Fills two grids with fixed text tables of BMI ranges by age band when the form loads, and closes
''' the form on a button click. The form reads no input and computes nothing: every cell is a
''' hard-coded string, so changing a range means editing the literals in BmiWerte.
''' </summary>
Public Class frmTabBmi

    ''' <summary>
    ''' The tables are filled only here, once per load, so each newly loaded form writes the same
    ''' values again.
    ''' </summary>
    Private Sub frmTabBmi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        BmiWerte()

    End Sub

    ''' <summary>
    ''' Writes rows 1 to 7 of both grids and never touches row 0. Each grid must already have at
    ''' least 8 rows and 5 columns.
    ''' </summary>
    Private Sub BmiWerte()

        With tabBmiW

            ' Column 0 holds the age band, and columns 1 to 4 hold four adjacent, rising BMI
            ' bands. For example, row 3 ("25 - 34") reads 19 or less, 20-25, 26-29, 30 or more.
            .SetData(1, 0, "16 - 18")
            .SetData(1, 1, "18 und weniger")
            .SetData(1, 2, "19 - 24")
            .SetData(1, 3, "25 - 28 ")
            .SetData(1, 4, "29 und mehr")

            ' Rows 1 and 2 hold identical BMI bands. From row 3 on, each age band shifts every
            ' boundary up by one.
            .SetData(2, 0, "19 - 24")
            .SetData(2, 1, "18 und weniger")
            .SetData(2, 2, "19 - 24")
            .SetData(2, 3, "25 - 28 ")
            .SetData(2, 4, "29 und mehr")

            .SetData(3, 0, "25 - 34")
            .SetData(3, 1, "19 und weniger")
            .SetData(3, 2, "20 - 25")
            .SetData(3, 3, "26 - 29 ")
            .SetData(3, 4, "30 und mehr")

            .SetData(4, 0, "35 - 44")
            .SetData(4, 1, "20 und weniger")
            .SetData(4, 2, "21 - 26")
            .SetData(4, 3, "27 - 30 ")
            .SetData(4, 4, "31 und mehr")

            .SetData(5, 0, "45 - 54")
            .SetData(5, 1, "21 und weniger")
            .SetData(5, 2, "22 - 27")
            .SetData(5, 3, "28 - 31 ")
            .SetData(5, 4, "32 und mehr")

            .SetData(6, 0, "55 - 64")
            .SetData(6, 1, "22 und weniger")
            .SetData(6, 2, "23 - 28")
            .SetData(6, 3, "29 - 32 ")
            .SetData(6, 4, "33 und mehr")

            .SetData(7, 0, "65 - 90")
            .SetData(7, 1, "23 und weniger")
            .SetData(7, 2, "24 - 29 ")
            .SetData(7, 3, "30 - 33 ")
            .SetData(7, 4, "34 und mehr")

            ' Runs after all rows are written so the column widths can match the final text.
            .AutoSizeCols(0, 4, 10)

        End With


        ' Uses the same age bands as tabBmiW, with every BMI boundary one higher. For example, row
        ' 1 reads 19 or less, not 18 or less.
        With tabBmiM


            .SetData(1, 0, "16 - 18")
            .SetData(1, 1, "19 und weniger")
            .SetData(1, 2, "20 - 25")
            .SetData(1, 3, "26 - 29 ")
            .SetData(1, 4, "30 und mehr")

            .SetData(2, 0, "19 - 24")
            .SetData(2, 1, "19 und weniger")
            .SetData(2, 2, "20 - 25")
            .SetData(2, 3, "26 - 29 ")
            .SetData(2, 4, "30 und mehr")

            .SetData(3, 0, "25 - 34")
            .SetData(3, 1, "20 und weniger")
            .SetData(3, 2, "21 - 26")
            .SetData(3, 3, "27 - 30 ")
            .SetData(3, 4, "31 und mehr")

            .SetData(4, 0, "35 - 44")
            .SetData(4, 1, "21 und weniger")
            .SetData(4, 2, "22 - 27")
            .SetData(4, 3, "28 - 31 ")
            .SetData(4, 4, "32 und mehr")

            .SetData(5, 0, "45 - 54")
            .SetData(5, 1, "22 und weniger")
            .SetData(5, 2, "23 - 28")
            .SetData(5, 3, "29 - 32 ")
            .SetData(5, 4, "33 und mehr")

            .SetData(6, 0, "55 - 64")
            .SetData(6, 1, "23 und weniger")
            .SetData(6, 2, "24 - 29")
            .SetData(6, 3, "30 - 33 ")
            .SetData(6, 4, "34 und mehr")

            .SetData(7, 0, "65 - 90")
            .SetData(7, 1, "24 und weniger")
            .SetData(7, 2, "25 - 30 ")
            .SetData(7, 3, "31 - 34 ")
            .SetData(7, 4, "35 und mehr")

            .AutoSizeCols(0, 4, 10)

        End With

    End Sub

    ''' <summary>
    ''' Only closes the form. Nothing is saved, because the grids hold fixed text.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
