Option Explicit On
Option Strict On

Imports System.Security.Cryptography
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Chart

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

#Region " Private Methoden "
    ''' <summary>
    ''' Fills the potassium and phosphate lookup grid. Column 1 holds the food name, column 2 the
    ''' potassium amount and column 3 the phosphate amount per 100 g. Row 0 and column 0 are never
    ''' written here, so any headers or fixed cells there keep what was set up elsewhere. Calling
    ''' this again overwrites rows 1 to 159 in place and sorts again.
    ''' </summary>
    Private Sub LadeKaliumPhosphat()
        ' The With block evaluates tabKalium once and sends every dot-prefixed call below to that
        ' same grid object, so this method never creates or replaces the grid itself. If the field
        ' were Nothing, the first member access, the row count assignment, would throw a
        ' NullReferenceException before any cell is written. Only the row count is set here, so
        ' the grid must already have columns up to index 3 for the SetData calls below to reach
        ' them.
        With tabKalium

            ' The count must be one more than the highest row index used below. 159 foods in rows
            ' 1 to 159 plus row 0 gives 160. Adding a food at row 160 means raising this to 161,
            ' because SetData on a row at or beyond the count addresses a row outside the grid.
            ' Lowering it drops the last rows before they are filled.
            .Rows.Count = 160

            ' The rows are grouped roughly by food type only to keep this list readable, since the
            ' display order comes from the sort at the end. Each row index must be used exactly
            ' once, because a repeated index replaces the earlier food's three cells without any
            ' error.
            .SetData(1, 1, "Buttermilch")
            ' Amounts in the first block are Integer literals passed to SetData, so the cell
            ' receives a boxed Integer and no text conversion happens on the way in.
            .SetData(1, 2, 150)
            .SetData(1, 3, 90)

            ' Every row from 1 to 159 writes all three of columns 1, 2 and 3. That is what lets a
            ' second call fully replace the grid's contents even though the earlier sort moved
            ' foods to other rows. A row that skipped a column would keep whatever value the
            ' previous sort had left in that cell, which could belong to a different food.
            .SetData(2, 1, "Joghurt")
            .SetData(2, 2, 150)
            .SetData(2, 3, 90)

            .SetData(3, 1, "Milch fettarm")
            .SetData(3, 2, 160)
            .SetData(3, 3, 90)

            .SetData(4, 1, "Saure Sahne")
            .SetData(4, 2, 150)
            .SetData(4, 3, 80)

            .SetData(5, 1, "Sahne")
            .SetData(5, 2, 110)
            .SetData(5, 3, 65)

            .SetData(6, 1, "Schlagsahne")
            .SetData(6, 2, 110)
            .SetData(6, 3, 65)

            .SetData(7, 1, "Vollmilch")
            .SetData(7, 2, 160)
            .SetData(7, 3, 90)

            .SetData(8, 1, "Edamer")
            .SetData(8, 2, 100)
            ' The two amounts in a row are independent of each other. Here 100 against 500 differ
            ' by a factor of five, and nothing in this method derives one from the other or checks
            ' either. Each number is stored exactly as written.
            .SetData(8, 3, 500)

            .SetData(9, 1, "Edelpilzkäse")
            .SetData(9, 2, 130)
            .SetData(9, 3, 370)

            .SetData(10, 1, "Emmentaler")
            .SetData(10, 2, 110)
            .SetData(10, 3, 640)

            .SetData(11, 1, "Frischkäse")
            .SetData(11, 2, 100)
            .SetData(11, 3, 140)

            .SetData(12, 1, "Gouda")
            .SetData(12, 2, 80)
            .SetData(12, 3, 440)

            .SetData(13, 1, "Limburger")
            .SetData(13, 2, 130)
            .SetData(13, 3, 260)

            .SetData(14, 1, "Ei")
            .SetData(14, 2, 150)
            .SetData(14, 3, 220)

            .SetData(15, 1, "Eigelb")
            .SetData(15, 2, 140)
            .SetData(15, 3, 590)

            .SetData(16, 1, "Eiweiß")
            .SetData(16, 2, 150)
            .SetData(16, 3, 20)

            .SetData(17, 1, "Brie")
            .SetData(17, 2, 150)
            .SetData(17, 3, 190)

            .SetData(18, 1, "Butterkäse")
            .SetData(18, 2, 80)
            .SetData(18, 3, 420)

            .SetData(19, 1, "Camembert")
            .SetData(19, 2, 100)
            .SetData(19, 3, 390)

            .SetData(20, 1, "Hackfleisch gemischt")
            .SetData(20, 2, 320)
            .SetData(20, 3, 170)

            .SetData(21, 1, "Lammfleisch")
            .SetData(21, 2, 290)
            .SetData(21, 3, 160)

            .SetData(22, 1, "Kalbfleisch")
            .SetData(22, 2, 350)
            .SetData(22, 3, 200)

            .SetData(23, 1, "Kalbsleber")
            .SetData(23, 2, 320)
            .SetData(23, 3, 300)

            .SetData(24, 1, "Kaninchen")
            .SetData(24, 2, 380)
            .SetData(24, 3, 230)

            .SetData(25, 1, "Rinderleber")
            .SetData(25, 2, 290)
            .SetData(25, 3, 360)

            .SetData(26, 1, "Rindfleisch")
            .SetData(26, 2, 340)
            .SetData(26, 3, 160)

            .SetData(27, 1, "Parmesan")
            .SetData(27, 2, 130)
            .SetData(27, 3, 740)

            .SetData(28, 1, "Schmelzkäse")
            .SetData(28, 2, 65)
            ' 950 is the largest value written to column 3 anywhere in this method. The largest
            ' column 2 value is the text "1920" at row 87. Anything sized or scaled to these
            ' columns has to fit those widths.
            .SetData(28, 3, 950)

            .SetData(29, 1, "Speisequark")
            .SetData(29, 2, 90)
            .SetData(29, 3, 170)

            .SetData(30, 1, "Tilsiter")
            .SetData(30, 2, 60)
            .SetData(30, 3, 520)

            .SetData(31, 1, "Butter")
            .SetData(31, 2, 16)
            .SetData(31, 3, 22)

            .SetData(32, 1, "Margarine")
            .SetData(32, 2, 7)
            .SetData(32, 3, 8)

            .SetData(33, 1, "Mayonnaise")
            .SetData(33, 2, 25)
            .SetData(33, 3, 45)

            .SetData(34, 1, "Aprikosen getrocknet")
            ' 1370 is the largest potassium amount among the integer rows 1 to 35. Two later rows,
            ' "1000" and "1920", are larger but are stored as text, so a comparison that does not
            ' convert them would rank them differently.
            .SetData(34, 2, 1370)
            .SetData(34, 3, 114)

            .SetData(35, 1, "Tomatenmark")
            .SetData(35, 2, 1014)
            ' The zero is stored as an Integer 0, not left empty. Code that skips empty cells will
            ' still count this row, and a sum of column 3 gains nothing from it.
            .SetData(35, 3, 0)

            ' From this row on the amounts are passed as strings, while rows 1 to 35 pass
            ' integers. Unless the column has a DataType set, each cell keeps the type it was
            ' given, so code that reads columns 2 and 3 should convert the value rather than cast
            ' it to one fixed type.
            .SetData(36, 1, "Schweinefleisch")
            ' The cell holds the text "300". A numeric conversion such as CInt or Convert.ToInt32
            ' turns it into 300, the same value an integer row would hold, while a direct cast to
            ' Integer would fail on this string.
            .SetData(36, 2, "300")
            .SetData(36, 3, "160")

            .SetData(37, 1, "Gekochter Schinken")
            .SetData(37, 2, "270")
            .SetData(37, 3, "136")

            .SetData(38, 1, "Bratwurst")
            .SetData(38, 2, "180")
            .SetData(38, 3, "70")

            .SetData(39, 1, "Fleischwurst")
            .SetData(39, 2, "200")
            .SetData(39, 3, "130")

            .SetData(40, 1, "Frankfurter Würstchen")
            .SetData(40, 2, "150")
            .SetData(40, 3, "110")

            .SetData(41, 1, "Wiener Würstchen")
            .SetData(41, 2, "200")
            .SetData(41, 3, "170")

            .SetData(42, 1, "Leberwurst")
            .SetData(42, 2, "150")
            .SetData(42, 3, "150")

            .SetData(43, 1, "Salami")
            .SetData(43, 2, "220")
            .SetData(43, 3, "170")

            .SetData(44, 1, "Weißwurst")
            .SetData(44, 2, "240")
            .SetData(44, 3, "130")

            .SetData(45, 1, "Forelle")
            .SetData(45, 2, "415")
            .SetData(45, 3, "245")

            .SetData(46, 1, "Hecht")
            .SetData(46, 2, "300")
            .SetData(46, 3, "215")

            .SetData(47, 1, "Heilbutt")
            .SetData(47, 2, "450")
            .SetData(47, 3, "200")

            .SetData(48, 1, "Hering")
            .SetData(48, 2, "360")
            .SetData(48, 3, "250")

            .SetData(49, 1, "Kabeljau")
            .SetData(49, 2, "360")
            .SetData(49, 3, "180")

            .SetData(50, 1, "Karpfen")
            .SetData(50, 2, "390")
            .SetData(50, 3, "250")

            .SetData(51, 1, "Steinbeißer")
            .SetData(51, 2, "280")
            .SetData(51, 3, "180")

            .SetData(52, 1, "Lachs")
            .SetData(52, 2, "370")
            .SetData(52, 3, "270")

            .SetData(53, 1, "Makrele")
            .SetData(53, 2, "280")
            .SetData(53, 3, "240")

            .SetData(54, 1, "Ölsardine")
            .SetData(54, 2, "390")
            .SetData(54, 3, "440")

            .SetData(55, 1, "Rotbarsch")
            .SetData(55, 2, "310")
            .SetData(55, 3, "200")

            .SetData(56, 1, "Scholle")
            .SetData(56, 2, "310")
            .SetData(56, 3, "200")

            .SetData(57, 1, "Seezunge")
            .SetData(57, 2, "300")
            .SetData(57, 3, "200")

            .SetData(58, 1, "Zander")
            .SetData(58, 2, "380")
            .SetData(58, 3, "190")

            .SetData(59, 1, "Garnelen")
            .SetData(59, 2, "270")
            .SetData(59, 3, "220")

            .SetData(60, 1, "Hummer")
            .SetData(60, 2, "220")
            .SetData(60, 3, "240")

            .SetData(61, 1, "Ente")
            .SetData(61, 2, "270")
            .SetData(61, 3, "200")

            .SetData(62, 1, "Gans")
            .SetData(62, 2, "420")
            .SetData(62, 3, "190")

            .SetData(63, 1, "Hähnchen")
            .SetData(63, 2, "360")
            .SetData(63, 3, "200")

            .SetData(64, 1, "Puter")
            .SetData(64, 2, "300")
            .SetData(64, 3, "230")

            .SetData(65, 1, "Fleischbrühe")
            .SetData(65, 2, "500")
            .SetData(65, 3, "700")

            .SetData(66, 1, "Tomatenketchup")
            .SetData(66, 2, "600")
            .SetData(66, 3, "45")

            .SetData(67, 1, "Reis gekocht")
            ' These two-digit strings show why text order and numeric order differ. Compared as
            ' text, "31" comes after "164" because '3' is greater than '1', although 31 is the
            ' smaller amount.
            .SetData(67, 2, "31")
            .SetData(67, 3, "36")

            .SetData(68, 1, "Weizenmehl")
            .SetData(68, 2, "110")
            .SetData(68, 3, "76")

            .SetData(69, 1, "Nudeln")
            ' Nudeln and Spaghetti carry identical amounts in separate rows. Editing one row
            ' leaves the other unchanged, and after the sort they stay separate rows ordered by
            ' name.
            .SetData(69, 2, "164")
            .SetData(69, 3, "191")

            .SetData(70, 1, "Spaghetti")
            .SetData(70, 2, "164")
            .SetData(70, 3, "191")

            .SetData(71, 1, "Honig")
            .SetData(71, 2, "48")
            .SetData(71, 3, "18")

            .SetData(72, 1, "Eiscreme")
            .SetData(72, 2, "123")
            .SetData(72, 3, "72")

            .SetData(73, 1, "Baguette")
            .SetData(73, 2, "100")
            .SetData(73, 3, "78")

            ' After the ascending sort on column 1, the plain "Brötchen" from row 76 comes ahead
            ' of these two longer names. A name that is a prefix of another sorts first, even
            ' though it is listed later here.
            .SetData(74, 1, "Brötchen(Mehrkorn")
            .SetData(74, 2, "171")
            .SetData(74, 3, "141")

            .SetData(75, 1, "Brötchen(Roggen")
            .SetData(75, 2, "229")
            .SetData(75, 3, "156")

            .SetData(76, 1, "Brötchen")
            .SetData(76, 2, "100")
            .SetData(76, 3, "78")

            .SetData(77, 1, "Knäckebrot")
            .SetData(77, 2, "345")
            .SetData(77, 3, "236")

            .SetData(78, 1, "Roggenbrot")
            .SetData(78, 2, "244")
            .SetData(78, 3, "118")

            .SetData(79, 1, "Weißbrot")
            .SetData(79, 2, "132")
            .SetData(79, 3, "87")

            .SetData(80, 1, "Cashewnuss")
            .SetData(80, 2, "552")
            .SetData(80, 3, "373")

            .SetData(81, 1, "Erdnüsse geröstet")
            ' By the same prefix rule, "Erdnüsse" from row 82 ends up above "Erdnüsse geröstet"
            ' from row 81 after the sort. This reverses the order in which they are written here.
            .SetData(81, 2, "777")
            .SetData(81, 3, "409")

            .SetData(82, 1, "Erdnüsse")
            .SetData(82, 2, "661")
            .SetData(82, 3, "341")

            .SetData(83, 1, "Haselnuss")
            .SetData(83, 2, "635")
            .SetData(83, 3, "333")

            .SetData(84, 1, "Kokosnuss")
            .SetData(84, 2, "379")
            .SetData(84, 3, "94")

            .SetData(85, 1, "Paranuss")
            .SetData(85, 2, "644")
            .SetData(85, 3, "674")

            .SetData(86, 1, "Walnuss")
            .SetData(86, 2, "545")
            .SetData(86, 3, "409")

            .SetData(87, 1, "Kakaopulver")
            ' Compared as text, "1920" sorts before "397" because '1' is less than '3'. Converted
            ' to numbers, the order reverses. Code ranking foods by column 2 must therefore
            ' convert the cells first, especially since these string rows sit alongside integer
            ' rows 1 to 35.
            .SetData(87, 2, "1920")
            .SetData(87, 3, "656")

            .SetData(88, 1, "Schokolade Bitter")
            .SetData(88, 2, "397")
            .SetData(88, 3, "287")

            .SetData(89, 1, "Schokolade Vollmilch")
            .SetData(89, 2, "471")
            .SetData(89, 3, "242")

            .SetData(90, 1, "Ananas")
            ' "Ananas" here at row 90 and "Ananassaft Dose" at row 150 become neighbours after the
            ' sort. No name in the list falls between them, and the shorter prefix comes first.
            .SetData(90, 2, "173")
            .SetData(90, 3, "9")

            .SetData(91, 1, "Apfel")
            .SetData(91, 2, "144")
            .SetData(91, 3, "12")

            .SetData(92, 1, "Apfelsine")
            .SetData(92, 2, "177")
            .SetData(92, 3, "23")

            .SetData(93, 1, "Aprikose")
            .SetData(93, 2, "278")
            .SetData(93, 3, "21")

            .SetData(94, 1, "Bananen")
            .SetData(94, 2, "393")
            .SetData(94, 3, "28")

            .SetData(95, 1, "Birnen")
            .SetData(95, 2, "126")
            .SetData(95, 3, "15")

            .SetData(96, 1, "Brombeeren")
            .SetData(96, 2, "189")
            .SetData(96, 3, "30")

            .SetData(97, 1, "Erdbeeren")
            .SetData(97, 2, "147")
            .SetData(97, 3, "29")

            .SetData(98, 1, "Grapefruit")
            .SetData(98, 2, "180")
            .SetData(98, 3, "17")

            .SetData(99, 1, "Heidelbeeren")
            .SetData(99, 2, "65")
            .SetData(99, 3, "13")

            .SetData(100, 1, "Himbeeren")
            .SetData(100, 2, "170")
            .SetData(100, 3, "44")

            .SetData(101, 1, "Kirschen süße")
            .SetData(101, 2, "230")
            .SetData(101, 3, "20")

            .SetData(102, 1, "Kiwi")
            .SetData(102, 2, "295")
            .SetData(102, 3, "31")

            .SetData(103, 1, "Mandarine")
            .SetData(103, 2, "210")
            .SetData(103, 3, "20")

            .SetData(104, 1, "Mango")
            .SetData(104, 2, "190")
            .SetData(104, 3, "13")

            .SetData(105, 1, "Pfirsiche")
            .SetData(105, 2, "205")
            .SetData(105, 3, "23")

            .SetData(106, 1, "Pflaumen")
            .SetData(106, 2, "221")
            .SetData(106, 3, "18")

            .SetData(107, 1, "Preiselbeeren")
            .SetData(107, 2, "72")
            .SetData(107, 3, "10")

            .SetData(108, 1, "Wassermelone")
            .SetData(108, 2, "160")
            .SetData(108, 3, "11")

            .SetData(109, 1, "Weintrauben")
            .SetData(109, 2, "192")
            .SetData(109, 3, "20")

            .SetData(110, 1, "Artischocken")
            .SetData(110, 2, "353")
            .SetData(110, 3, "130")

            .SetData(111, 1, "Aubergine")
            .SetData(111, 2, "224")
            .SetData(111, 3, "21")

            .SetData(112, 1, "Bambussprossen")
            .SetData(112, 2, "470")
            .SetData(112, 3, "55")

            .SetData(113, 1, "Blumenkohl")
            .SetData(113, 2, "330")
            .SetData(113, 3, "55")

            .SetData(114, 1, "Broccoli")
            .SetData(114, 2, "373")
            .SetData(114, 3, "80")

            .SetData(115, 1, "Champignons frische")
            .SetData(115, 2, "417")
            .SetData(115, 3, "125")

            .SetData(116, 1, "Gurke")
            .SetData(116, 2, "141")
            .SetData(116, 3, "23")

            .SetData(117, 1, "Chicoree")
            .SetData(117, 2, "195")
            .SetData(117, 3, "26")

            .SetData(118, 1, "Chinakohl")
            .SetData(118, 2, "144")
            .SetData(118, 3, "30")

            .SetData(119, 1, "Endiviensalat")
            .SetData(119, 2, "350")
            .SetData(119, 3, "54")

            .SetData(120, 1, "Erbsen frisch")
            .SetData(120, 2, "210")
            .SetData(120, 3, "90")

            .SetData(121, 1, "Erbsen getrocknet")
            .SetData(121, 2, "940")
            .SetData(121, 3, "380")

            .SetData(122, 1, "Feldsalat")
            .SetData(122, 2, "420")
            .SetData(122, 3, "50")

            .SetData(123, 1, "Fenchel")
            .SetData(123, 2, "490")
            .SetData(123, 3, "50")

            .SetData(124, 1, "Grünkohl")
            .SetData(124, 2, "490")
            .SetData(124, 3, "90")

            ' Gurke is also entered at row 116, there with a phosphate value of 23. Both rows stay
            ' in the grid and end up next to each other after the sort.
            .SetData(125, 1, "Gurke")
            .SetData(125, 2, "141")
            .SetData(125, 3, "22")

            .SetData(126, 1, "Kartoffeln gekocht")
            .SetData(126, 2, "330")
            .SetData(126, 3, "50")

            .SetData(127, 1, "Reibekuchen")
            .SetData(127, 2, "380")
            .SetData(127, 3, "60")

            .SetData(128, 1, "Kartoffelchips")
            ' The three Kartoffel names first differ in their tenth letter: c, k and n. After the
            ' ascending sort they appear as Kartoffelchips, Kartoffelklöße, then Kartoffeln
            ' gekocht, whatever their row numbers here. Those letters are all lowercase, so this
            ' order holds regardless of how the grid handles case.
            .SetData(128, 2, "1000")
            .SetData(128, 3, "150")

            .SetData(129, 1, "Kartoffelklöße")
            .SetData(129, 2, "750")
            .SetData(129, 3, "240")

            .SetData(130, 1, "Kroketten")
            .SetData(130, 2, "290")
            .SetData(130, 3, "90")

            .SetData(131, 1, "Kohlrabi")
            .SetData(131, 2, "380")
            .SetData(131, 3, "50")

            .SetData(132, 1, "Kopfsalat")
            .SetData(132, 2, "170")
            .SetData(132, 3, "22")

            .SetData(133, 1, "Kürbis")
            .SetData(133, 2, "383")
            .SetData(133, 3, "44")

            .SetData(134, 1, "Linsen getrocknete")
            .SetData(134, 2, "840")
            .SetData(134, 3, "410")

            .SetData(135, 1, "Mangold")
            .SetData(135, 2, "380")
            .SetData(135, 3, "40")

            .SetData(136, 1, "Möhren")
            .SetData(136, 2, "290")
            .SetData(136, 3, "35")

            .SetData(137, 1, "Paprikaschote")
            .SetData(137, 2, "177")
            .SetData(137, 3, "30")

            .SetData(138, 1, "Pfifferlinge")
            .SetData(138, 2, "367")
            .SetData(138, 3, "56")

            .SetData(139, 1, "Fritten")
            .SetData(139, 2, "460")
            .SetData(139, 3, "57")

            .SetData(140, 1, "Porree")
            .SetData(140, 2, "235")
            .SetData(140, 3, "46")

            .SetData(141, 1, "Radieschen")
            .SetData(141, 2, "255")
            .SetData(141, 3, "26")

            .SetData(142, 1, "Rettich")
            .SetData(142, 2, "320")
            .SetData(142, 3, "30")

            .SetData(143, 1, "Rhabarber")
            .SetData(143, 2, "270")
            .SetData(143, 3, "24")

            .SetData(144, 1, "Rosenkohl")
            .SetData(144, 2, "390")
            .SetData(144, 3, "85")

            .SetData(145, 1, "Rotkohl")
            .SetData(145, 2, "266")
            .SetData(145, 3, "30")

            .SetData(146, 1, "Sauerkraut")
            .SetData(146, 2, "290")
            .SetData(146, 3, "44")

            .SetData(147, 1, "Sellerie")
            .SetData(147, 2, "320")
            .SetData(147, 3, "80")

            .SetData(148, 1, "Spargel")
            .SetData(148, 2, "203")
            .SetData(148, 3, "46")

            .SetData(149, 1, "Spinat")
            .SetData(149, 2, "630")
            .SetData(149, 3, "55")

            ' Juices sit at the end of this listing, but after the sort each lands among its
            ' alphabetical neighbours. For example, "Apfelsaft" falls between "Apfel" and
            ' "Apfelsine".
            .SetData(150, 1, "Ananassaft Dose")
            .SetData(150, 2, "140")
            .SetData(150, 3, "10")

            .SetData(151, 1, "Apfelsaft")
            .SetData(151, 2, "116")
            .SetData(151, 3, "7")

            .SetData(152, 1, "Apfelsinensaft")
            .SetData(152, 2, "170")
            .SetData(152, 3, "16")

            .SetData(153, 1, "Bier")
            .SetData(153, 2, "38")
            .SetData(153, 3, "28")

            .SetData(154, 1, "Tomate")
            .SetData(154, 2, "242")
            .SetData(154, 3, "18")

            .SetData(155, 1, "Weisskohl")
            ' Weisskohl is written with "ss", while Weißbrot and Weißwurst use "ß". Where
            ' Weisskohl lands relative to those two therefore depends on whether the grid's
            ' comparison treats "ß" as a separate character or as equal to "ss".
            .SetData(155, 2, "208")
            .SetData(155, 3, "28")

            .SetData(156, 1, "Wirsing")
            .SetData(156, 2, "252")
            .SetData(156, 3, "56")

            .SetData(157, 1, "Zucchini")
            .SetData(157, 2, "152")
            .SetData(157, 3, "23")

            .SetData(158, 1, "Zwiebeln")
            .SetData(158, 2, "135")
            .SetData(158, 3, "42")

            .SetData(159, 1, "Blaubeeren")
            ' Blaubeeren carries the same two amounts as Heidelbeeren at row 99. The grid keeps
            ' both as separate rows, and a lookup by name finds each under its own entry in column
            ' 1.
            .SetData(159, 2, "65")
            ' This is the highest row index written, which is why the row count above is 160. All
            ' 159 food rows are filled before the sort, which then rearranges them by the text in
            ' column 1.
            .SetData(159, 3, "13")

            ' This runs after every row is filled so that all 159 foods take part; a row set after
            ' this call would stay where it was put. Sorting moves whole rows, so the indices used
            ' above no longer point to the same foods afterwards, and lookups must go by the name
            ' in column 1. The order comes from comparing the text in column 1, so names with
            ' umlauts or differing case follow the grid's string comparison, not the order of this
            ' listing.
            .Sort(SortFlags.Ascending, 1)

        End With
    End Sub

#End Region

End Class
