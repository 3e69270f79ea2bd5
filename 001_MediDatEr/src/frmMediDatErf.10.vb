' Fills the lab grid tabLabor with a fixed template of blood, urine, blood-gas and drug-level
' tests, one row each from row 2 to row 79. Every row writes four string cells: column 2 gets the
' display name, column 3 the short test code, column 4 the unit and column 5 the reference range.
' Section heading rows put their title in column 2 and a single space in columns 3 to 5. Only rows
' 2–79 and columns 2–5 are written, so rows 0–1, columns 0–1 and any column past 5 keep what they
' already hold. The grid must already have at least 80 rows and 6 columns for these writes to
' land.
Imports C1.Win.C1FlexGrid

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Overwrites the label cells each time it runs, so calling it again restores the template text
    ''' in columns 2–5 and leaves every other column untouched. Row numbers are hard-coded.
    ''' Inserting a test means shifting every later row index by hand, along with any code that
    ''' addresses these rows by number.
    ''' </summary>
    Private Sub LaborWerte()

        ' The With block sends every SetData call to tabLabor with arguments row, column, value.
        ' For example, SetData(4, 3, "LEUK") puts the code LEUK into row 4, column 3.
        With tabLabor
            ' Row 2 is a blank spacer holding a single space in each of the four columns, not an
            ' empty string.
            .SetData(2, 2, " ")
            .SetData(2, 3, " ")
            .SetData(2, 4, " ")
            .SetData(2, 5, " ")

            ' Heading row with no code, unit or range. The same layout is used for the section
            ' titles at rows 13, 17, 34, 45, 55, 66, 75 and 78.
            .SetData(3, 2, "HÄMATOLOGIE")
            .SetData(3, 3, " ")
            .SetData(3, 4, " ")
            .SetData(3, 5, " ")

            ' A typical test row reads Leukozyten, LEUK, /nl, "4,2 - 9,1". The range is stored as
            ' text exactly as written, with comma decimals, and is not turned into numbers here.
            .SetData(4, 2, "Leukozyten")
            .SetData(4, 3, "LEUK")
            .SetData(4, 4, "/nl")
            .SetData(4, 5, "4,2 - 9,1")

            .SetData(5, 2, "Erythrozyten")
            .SetData(5, 3, "ERY")
            .SetData(5, 4, "/pl")
            .SetData(5, 5, "4,6 - 6,1")

            .SetData(6, 2, "Hämaglobin")
            .SetData(6, 3, "9HB")
            .SetData(6, 4, "g/dl")
            .SetData(6, 5, "13,7 - 17,5")

            .SetData(7, 2, "Hämatokrit")
            .SetData(7, 3, "9HKT")
            .SetData(7, 4, "%")
            .SetData(7, 5, "40,1 - 50,0")

            .SetData(8, 2, "MCV")
            .SetData(8, 3, "MCV")
            .SetData(8, 4, "fl")
            .SetData(8, 5, "79,0 - 92,2")

            .SetData(9, 2, "MCH")
            .SetData(9, 3, "MCH")
            .SetData(9, 4, "pg")
            .SetData(9, 5, "25,7 - 32,2")

            .SetData(10, 2, "MCHC")
            .SetData(10, 3, "9MCHC")
            .SetData(10, 4, "g/dl")
            .SetData(10, 5, "32,0 - 36,0")

            .SetData(11, 2, "Thrombozyten")
            .SetData(11, 3, "THRO")
            .SetData(11, 4, "/nl")
            .SetData(11, 5, "150 - 400")

            ' Row 12 is a second spacer. Unlike row 2, its first three cells get empty strings and
            ' only column 5 gets a space.
            .SetData(12, 2, "")
            .SetData(12, 3, "")
            .SetData(12, 4, "")
            .SetData(12, 5, " ")

            .SetData(13, 2, "GERINNUNG")
            .SetData(13, 3, " ")
            .SetData(13, 4, " ")
            .SetData(13, 5, " ")

            .SetData(14, 2, "TPZ (Quick)")
            .SetData(14, 3, "TPZ")
            .SetData(14, 4, "%")
            .SetData(14, 5, " ")

            .SetData(15, 2, "INR")
            .SetData(15, 3, "INR")
            .SetData(15, 4, " ")
            .SetData(15, 5, " ")

            .SetData(16, 2, "aPTT")
            .SetData(16, 3, "PTT")
            .SetData(16, 4, "sec")
            .SetData(16, 5, "25,1 - 36,5")

            ' No spacer row precedes this heading. It follows the aPTT row 16 directly, unlike the
            ' break at row 12 before GERINNUNG.
            .SetData(17, 2, "KLINISCHE CHEMIE")
            .SetData(17, 3, " ")
            .SetData(17, 4, " ")
            .SetData(17, 5, " ")

            .SetData(18, 2, "Natrium")
            .SetData(18, 3, "NA")
            .SetData(18, 4, "mmol/l")
            .SetData(18, 5, "136 - 145")

            .SetData(19, 2, "Kalium")
            .SetData(19, 3, "K")
            .SetData(19, 4, "mmol/l")
            .SetData(19, 5, "3,6 - 5,5")

            .SetData(20, 2, "Calcium")
            .SetData(20, 3, "CA")
            .SetData(20, 4, "mmol/l")
            .SetData(20, 5, "2,10 - 2,70")

            .SetData(21, 2, "Cholesterin")
            .SetData(21, 3, "CHOL")
            .SetData(21, 4, "mg/dl")
            ' Open-ended limits are written with a comparison sign in the text, such as "< 200"
            ' here or ">= 60" for GFR at row 32.
            .SetData(21, 5, "< 200")

            .SetData(22, 2, "HDL-Cholesterin")
            .SetData(22, 3, "HDLC")
            .SetData(22, 4, "mg/dl")
            .SetData(22, 5, "55 - 85")

            .SetData(23, 2, "LDL-Cholesterin")
            .SetData(23, 3, "LDLC")
            .SetData(23, 4, "mg/dl")
            .SetData(23, 5, "< 130")

            .SetData(24, 2, "TriGlyzeride")
            .SetData(24, 3, "TRIG")
            .SetData(24, 4, "mg/dl")
            .SetData(24, 5, "< 200")

            .SetData(25, 2, "Glukose")
            .SetData(25, 3, "GLUC")
            .SetData(25, 4, "mg/dl")
            .SetData(25, 5, "< 100")

            .SetData(26, 2, "Bilirubin")
            .SetData(26, 3, "TBIL")
            .SetData(26, 4, "mg/dl")
            .SetData(26, 5, "< 1,2")

            .SetData(27, 2, "gamma-GT (Leberwert)")
            .SetData(27, 3, "GGT37")
            .SetData(27, 4, "U/l")
            .SetData(27, 5, "< 60")

            .SetData(28, 2, "LDH  (37°C)")
            .SetData(28, 3, "LDH37")
            .SetData(28, 4, "U/l")
            .SetData(28, 5, "< 250")

            .SetData(29, 2, "Harnsäure")
            .SetData(29, 3, "HSRS")
            .SetData(29, 4, "mg/dl")
            .SetData(29, 5, "3,4 - 7,0")

            .SetData(30, 2, "Harnstoff")
            .SetData(30, 3, "HST")
            .SetData(30, 4, "mg/dl")
            .SetData(30, 5, "16,6 - 48,5")

            .SetData(31, 2, "Kretinin")
            .SetData(31, 3, "KREA")
            .SetData(31, 4, "mg/dl")
            .SetData(31, 5, "0,70 - 1,20")

            .SetData(32, 2, "GFR (Filtrationsrate)")
            ' GFR gets an empty string as its code, the only test row here without one. Its unit
            ' text is "ml/min/1,73m".
            .SetData(32, 3, "")
            .SetData(32, 4, "ml/min/1,73m")
            .SetData(32, 5, ">= 60")

            .SetData(33, 2, "CRP (Entzündungswert)")
            .SetData(33, 3, "CRP")
            .SetData(33, 4, "mg/l")
            .SetData(33, 5, "< 5,0")

            .SetData(34, 2, "URIN - STATUS")
            .SetData(34, 3, " ")
            .SetData(34, 4, " ")
            .SetData(34, 5, " ")

            .SetData(35, 2, "Spez. Gewicht")
            .SetData(35, 3, "SPGU")
            .SetData(35, 4, " ")
            .SetData(35, 5, "1,016 - 1,022")

            .SetData(36, 2, "pH")
            .SetData(36, 3, "PHU")
            .SetData(36, 4, " ")
            .SetData(36, 5, "4,8 - 7,4")

            .SetData(37, 2, "Leukozyten")
            .SetData(37, 3, "9LEUU")
            .SetData(37, 4, " ")
            ' Qualitative urine tests carry a word instead of a numeric range, "negativ " or
            ' "normal ". The trailing space is stored as part of the cell text.
            .SetData(37, 5, "negativ ")

            .SetData(38, 2, "Erythoziten")
            .SetData(38, 3, "9HBU")
            .SetData(38, 4, " ")
            .SetData(38, 5, "negativ ")

            .SetData(39, 2, "Biliburin (U)")
            .SetData(39, 3, "9BILU")
            .SetData(39, 4, " ")
            .SetData(39, 5, "negativ ")

            .SetData(40, 2, "Urobilinogen")
            .SetData(40, 3, "9UROU")
            .SetData(40, 4, " ")
            .SetData(40, 5, "normal ")

            .SetData(41, 2, "Protein (qual.)")
            .SetData(41, 3, "9TPU")
            .SetData(41, 4, " ")
            .SetData(41, 5, "negativ ")

            .SetData(42, 2, "Ketonkörper")
            .SetData(42, 3, "9KETU")
            .SetData(42, 4, " ")
            .SetData(42, 5, "negativ ")

            .SetData(43, 2, "Nitrit")
            .SetData(43, 3, "9NITU")
            .SetData(43, 4, " ")
            .SetData(43, 5, "negativ ")

            .SetData(44, 2, "Glulose (U)")
            .SetData(44, 3, "9GLUU")
            .SetData(44, 4, " ")
            .SetData(44, 5, "negativ ")

            .SetData(45, 2, "URIN - SEDIMENT")
            .SetData(45, 3, " ")
            .SetData(45, 4, " ")
            .SetData(45, 5, " ")

            .SetData(46, 2, "Erythrozyten")
            .SetData(46, 3, "SERYUF")
            ' Every sediment row from 46 to 54 uses the unit "/yl", and each range is an upper
            ' bound written as "< n".
            .SetData(46, 4, "/yl")
            .SetData(46, 5, "< 25,0")

            .SetData(47, 2, "Leukozyten")
            .SetData(47, 3, "SLEUUF")
            .SetData(47, 4, "/yl")
            .SetData(47, 5, "< 20,0")

            .SetData(48, 2, "Plattenepithelzellen")
            .SetData(48, 3, "PLEPUF")
            .SetData(48, 4, "/yl")
            .SetData(48, 5, "< 150,0")

            .SetData(49, 2, "Rundepithelzellen")
            .SetData(49, 3, "RUEPUF")
            .SetData(49, 4, "/yl")
            .SetData(49, 5, "< 3,0")

            .SetData(50, 2, "hyal. Zylinder")
            .SetData(50, 3, "UZYLA")
            .SetData(50, 4, "/yl")
            .SetData(50, 5, "< 1,7")

            .SetData(51, 2, "Path. Zylinder")
            .SetData(51, 3, "ZYLUF")
            .SetData(51, 4, "/yl")
            .SetData(51, 5, "< 0,5")

            .SetData(52, 2, "Bakterien")
            .SetData(52, 3, "9BAKTUF")
            .SetData(52, 4, "/yl")
            .SetData(52, 5, "< 50")

            .SetData(53, 2, "Hefen")
            .SetData(53, 3, "HEFEUF")
            .SetData(53, 4, "/yl")
            .SetData(53, 5, "< 1,0")

            .SetData(54, 2, "Kristalle")
            .SetData(54, 3, "KRSTUF")
            .SetData(54, 4, "/yl")
            .SetData(54, 5, "< 40")

            .SetData(55, 2, "URIN - Chemie")
            .SetData(55, 3, " ")
            .SetData(55, 4, " ")
            .SetData(55, 5, " ")

            .SetData(56, 2, "Sammelvolumen Urin")
            ' The collection volume and collection time rows give only a unit, and their range
            ' cell is a single space.
            .SetData(56, 3, "VOSUK")
            .SetData(56, 4, "ml")
            .SetData(56, 5, " ")

            .SetData(57, 2, "Sammelzeit Urin")
            .SetData(57, 3, "ZESUK")
            .SetData(57, 4, "h")
            .SetData(57, 5, " ")

            .SetData(58, 2, "Protein (U)")
            .SetData(58, 3, "TPSP")
            .SetData(58, 4, "mg/l")
            .SetData(58, 5, "< 150")

            .SetData(59, 2, "Protein Konz. (U)")
            .SetData(59, 3, "TPKU")
            .SetData(59, 4, "mg/l")
            .SetData(59, 5, "< 150")

            .SetData(60, 2, "Protein / die")
            .SetData(60, 3, "TPAU")
            .SetData(60, 4, "mg/24h")
            .SetData(60, 5, "< 150")

            .SetData(61, 2, "Protein/Kreatinin")
            .SetData(61, 3, "TPKRSP")
            .SetData(61, 4, "mg/g Crea")
            .SetData(61, 5, "< 100")


            ' The code column is not unique: ALSP appears at rows 62 and 77, and KRSP at rows 64
            ' and 76. A search by code that stops at its first match lands on rows 62 and 64.
            ' Names repeat as well: Leukozyten sits at rows 4, 37 and 47.
            .SetData(62, 2, "Albumin (U)")
            .SetData(62, 3, "ALSP")
            .SetData(62, 4, "mg/l")
            .SetData(62, 5, "< 20,0")

            .SetData(63, 2, "Kreatinin-Konz. (U)")
            .SetData(63, 3, "KRKU")
            .SetData(63, 4, "mg/dl")
            .SetData(63, 5, "39 - 259")

            .SetData(64, 2, "Kreatinin (Spont.U)")
            .SetData(64, 3, "KRSP")
            .SetData(64, 4, "mg/dl")
            .SetData(64, 5, "39 - 259")

            .SetData(65, 2, "Kreatinin Clearance")
            .SetData(65, 3, "KRCL")
            .SetData(65, 4, "ml/min")
            .SetData(65, 5, "90 - 180")

            .SetData(66, 2, "BGA VENÖS")
            .SetData(66, 3, " ")
            .SetData(66, 4, " ")
            .SetData(66, 5, " ")

            .SetData(67, 2, "ph (venös)")
            .SetData(67, 3, "PHV")
            .SetData(67, 4, " ")
            .SetData(67, 5, "7,35 - 7,42 ")

            .SetData(68, 2, "Standard-Base-Excess")
            .SetData(68, 3, "SBEV")
            .SetData(68, 4, "mmol/l")
            ' This range is written with the word "bis" and explicit signs, "-2 bis +2", not the
            ' dash form the other rows use.
            .SetData(68, 5, "-2 bis +2")

            .SetData(69, 2, "Sauerstoffsättigung")
            .SetData(69, 3, "SO2V")
            .SetData(69, 4, "%")
            .SetData(69, 5, "70 - 80")

            .SetData(70, 2, "pO2 (venös)")
            .SetData(70, 3, "PO2V")
            .SetData(70, 4, "mmHg")
            .SetData(70, 5, "36 - 44")

            .SetData(71, 2, "pCO2 (venös")
            .SetData(71, 3, "PCO2V")
            .SetData(71, 4, "mmHg")
            .SetData(71, 5, "37 - 50")

            .SetData(72, 2, "Standardbicarbonat")
            .SetData(72, 3, "HCO3V")
            .SetData(72, 4, "mmol/l")
            .SetData(72, 5, "21 - 26")

            .SetData(73, 2, "Methämoglobin")
            ' Codes here mix upper and lower case (METHn, COHBn) and are stored exactly as
            ' written, like every other code.
            .SetData(73, 3, "METHn")
            .SetData(73, 4, "%")
            .SetData(73, 5, "0,2 - 1,0")

            .SetData(74, 2, "CO-Hämoglobin")
            .SetData(74, 3, "COHBn")
            .SetData(74, 4, "%")
            ' The unit and range cells of this row both receive the text "%".
            .SetData(74, 5, "%")

            .SetData(75, 2, "PROTEINURIE-DIAGNOSTIK")
            .SetData(75, 3, " ")
            .SetData(75, 4, " ")
            .SetData(75, 5, " ")

            .SetData(76, 2, "Kreatinin (Spont.U.")
            .SetData(76, 3, "KRSP")
            .SetData(76, 4, "mg/dl")
            .SetData(76, 5, "39 - 259")

            .SetData(77, 2, "Albumin (U)")
            .SetData(77, 3, "ALSP")
            .SetData(77, 4, "mg/l")
            .SetData(77, 5, "< 20,0")

            .SetData(78, 2, "THERAP. DRUG MONOTORING")
            .SetData(78, 3, " ")
            .SetData(78, 4, " ")
            .SetData(78, 5, " ")

            ' Row 79 is the last row written. Anything below it in the grid is not touched by this
            ' method.
            .SetData(79, 2, "Cyclosporin A")
            .SetData(79, 3, "CISPK")
            .SetData(79, 4, "ng/ml")
            .SetData(79, 5, "70 - 200")

        End With

    End Sub

End Class
