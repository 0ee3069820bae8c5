' Draws and fills parts of the main form: a clock made of rows of coloured circles, a nuclide
' chart for a table of decay nuclides, and grids of elements and of alpha and beta energies read
' through FillDataTable. PaintDecayChart takes its ranges from the given table and pads them by
' two. It looks each grid cell up in dtNuklide and keeps lNMin, lNMax, lPMin, lPMax and
' rDecayBoxSize in form fields. The mouse handlers at the end use those same fields to turn a
' click position back into a nuclide, so they find nothing before a chart has been painted. A
' double click then goes through NewNuclideSearch, the same path as a search typed into txtSuche.
Imports System.Data.OleDb
Imports System.Threading
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports UltraWinGrid = Infragistics.Win.UltraWinGrid
Imports UltraWinEditors = Infragistics.Win.UltraWinEditors

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the current time on pnlMLUhr as three rows of small circles, redrawn once per second:
    ''' hours at y 10, minutes at y 20 and seconds at y 30. In each row, value \ 5 circles in the
    ''' darker colour stand for fives, starting at x 55 and spaced 10 apart. Value Mod 5 circles in
    ''' the lighter colour sit at x 10 to 40. The loop never ends on its own: Thread.Sleep blocks
    ''' the calling thread between passes, and any exception ends it silently in the Catch.
    ''' </summary>
    Private Sub MLUhr()
        Try
            Dim lSekunden As Integer
            Dim lMinuten As Integer
            Dim lStunden As Integer

            Dim c5Uhr As System.Drawing.Color = System.Drawing.Color.FromArgb(128, 128, 255)
            Dim c1Uhr As System.Drawing.Color = System.Drawing.Color.FromArgb(192, 192, 255)

            Dim c5Min As System.Drawing.Color = System.Drawing.Color.FromArgb(0, 192, 0)
            Dim c1Min As System.Drawing.Color = System.Drawing.Color.FromArgb(128, 255, 128)

            Dim c5Sek As System.Drawing.Color = System.Drawing.Color.Red
            Dim c1Sek As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 128, 128)

            Dim l5Anzahl As Integer
            Dim lKreise As Integer

            Dim lDurchmesser As Integer
            Dim lYMin As Integer
            Dim lYAbst As Integer
            Dim lXMin As Integer

            Dim lTmpY1 As Integer

            Dim i As Integer

            Dim lXKreis As Integer

            lDurchmesser = 4
            lYMin = 0
            lYAbst = 10
            lXMin = 5

            While (1 = 1)

                ' Refresh repaints the panel first, so the circles of the previous second
                ' disappear before the new ones are drawn.
                pnlMLUhr.Refresh()

                Dim dJetzt As Date = TimeOfDay
                lSekunden = Second(dJetzt)
                lMinuten = Minute(dJetzt)
                lStunden = Hour(dJetzt)

                lXKreis = 0

                ' Stunden
                lTmpY1 = lYMin + 1 * lYAbst
                ' Hours 0 to 23 give at most four five-circles, at x 55, 65, 75 and 85, plus up to
                ' four single circles; this row has no extra gaps.
                l5Anzahl = lStunden \ 5
                For i = 1 To l5Anzahl
                    IBGUtil.Basics.DrawCircle(pnlMLUhr, c5Uhr, lXMin + 0 + (i + 4) * 10, lTmpY1, lDurchmesser)
                Next
                lKreise = lStunden Mod 5
                For i = 1 To lKreise
                    IBGUtil.Basics.DrawCircle(pnlMLUhr, c1Uhr, i * 10, lTmpY1, lDurchmesser)
                Next

                ' Minuten
                lTmpY1 = lYMin + 2 * lYAbst
                l5Anzahl = lMinuten \ 5
                lXKreis = 0
                For i = 1 To l5Anzahl
                    ' After every third five-circle, lXKreis grows by 5, which splits the row into
                    ' groups of fifteen. Example for 37 minutes: seven five-circles at x 55, 65
                    ' and 75, then 90, 100 and 110, then 125, followed by two single circles at x
                    ' 10 and 20.
                    IBGUtil.Basics.DrawCircle(pnlMLUhr, c5Min, lXMin + lXKreis + (i + 4) * 10, lTmpY1, lDurchmesser)
                    If (i Mod 3 = 0) Then
                        lXKreis = lXKreis + 5
                    End If
                Next
                lKreise = lMinuten Mod 5
                For i = 1 To lKreise
                    IBGUtil.Basics.DrawCircle(pnlMLUhr, c1Min, i * 10, lTmpY1, lDurchmesser)
                Next

                ' Sekunden
                lTmpY1 = lYMin + 3 * lYAbst
                ' Seconds use the same layout as minutes, so 9 seconds give one five-circle at x
                ' 55 and four single circles.
                l5Anzahl = lSekunden \ 5
                lXKreis = 0
                For i = 1 To l5Anzahl
                    IBGUtil.Basics.DrawCircle(pnlMLUhr, c5Sek, lXMin + lXKreis + (i + 4) * 10, lTmpY1, lDurchmesser)
                    If (i Mod 3 = 0) Then
                        lXKreis = lXKreis + 5
                    End If
                Next
                lKreise = lSekunden Mod 5
                For i = 1 To lKreise
                    IBGUtil.Basics.DrawCircle(pnlMLUhr, c1Sek, i * 10, lTmpY1, lDurchmesser)

                Next

                Thread.Sleep(1000)

            End While
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Takes the text of txtSuche as sNuclideSearch and passes it to SearchNuclide. ShowData runs
    ''' only when that call returns True and sNuclideShowed differs from the searched text, so
    ''' repeating the search for the nuclide already shown reloads nothing.
    ''' </summary>
    Private Sub NewNuclideSearch()

        sNuclideSearch = txtSuche.Text

        If (SearchNuclide(sNuclideSearch)) Then
            If Not sNuclideShowed = sNuclideSearch Then
                ShowData()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Redraws picZerfall as a chart of square boxes, one per nuclide, with NZahl along x from left
    ''' to right and PZahl along y with the highest value at the top. A pale background layer shows
    ''' each non-Meta nuclide of dtNuklide inside the padded range. Each row of dtDecayNuclides is
    ''' then drawn on top in full colour, with a border, an optional triangle for a second mode and,
    ''' for "a" entries, an arrow. A Nothing or empty table leaves only a small white bitmap and
    ''' keeps the range fields of the previous chart.
    ''' </summary>
    Private Sub PaintDecayChart(ByVal dtDecayNuclides As DataTable)

        Dim bValidNuclide As Boolean
        Dim bValidSubTable As Boolean
        Dim bMinMaxUp As Boolean

        Dim i As Integer, j As Integer

        Dim lWidth As Integer
        Dim lHeight As Integer

        Dim rLeft As Single, rTop As Single, rRight As Single, rBottom As Single
        Dim rTextLeft As Single, rTextTop As Single
        Dim rPictureBoxSize As Single
        Dim rAnteil As Single

        Dim rStringWidth As Single, rStringHeight As Single

        Dim sDecay As String, MyRowCol As DataRow()
        Dim myFont As Font
        Dim myFormat As StringFormat

        Dim myTextBoxSize As New SizeF

        ' picZerfall sits undocked at the panel origin and takes the size of its image, so a chart
        ' larger than PnlZerfall makes the panel scroll.
        PnlZerfall.AutoScroll = True
        PnlZerfall.BackColor = picZerfall.BackColor
        ' The old bitmap is disposed before a new one replaces it, here and again when the chart
        ' bitmap is created.
        If picZerfall.Image IsNot Nothing Then picZerfall.Image.Dispose()
        picZerfall.Image = Nothing
        picZerfall.Dock = DockStyle.None
        picZerfall.SizeMode = PictureBoxSizeMode.AutoSize
        picZerfall.Left = 0
        picZerfall.Top = 0

        myFont = New Font("Arial", 10)

        myFormat = New StringFormat(StringFormat.GenericTypographic)

        PnlZerfall.Refresh()
        lWidth = PnlZerfall.Width \ 4
        lHeight = PnlZerfall.Height \ 4

        ' This quarter-panel bitmap serves to measure text and stays as the blank white picture
        ' when nothing is drawn. PnlZerfall must be at least 4 pixels in each direction, since
        ' Bitmap rejects a zero size.
        picZerfall.Image = New Bitmap(lWidth, lHeight)

        Dim myDecayImage As Graphics
        myDecayImage = Graphics.FromImage(picZerfall.Image)

        ' The width and height of "0" in Arial 10 with typographic format are the units for all
        ' later layout: the box side is four digit widths, and text is centred by character count
        ' times this width.
        myTextBoxSize = myDecayImage.MeasureString("0", myFont, 0, myFormat)
        rStringHeight = myTextBoxSize.Height
        rStringWidth = myTextBoxSize.Width

        myDecayImage.Clear(Color.White)
        myDecayImage.Dispose()

        bValidSubTable = False
        ' bValidSubTable ends up True exactly when there is nothing to draw, that is, when the
        ' table is Nothing or has no rows.
        If IsNothing(dtDecayNuclides) Then bValidSubTable = True

        If Not bValidSubTable Then
            If dtDecayNuclides.Rows.Count < 1 Then bValidSubTable = True
        End If

        If bValidSubTable Then
            picZerfall.Invalidate()
        Else

            ' Example: if "0" measures 7 pixels wide, each box is 28 pixels square.
            rDecayBoxSize = 4 * rStringWidth
            Dim obj As Object
            ' The computed minimum and maximum of each column become the displayed range before
            ' padding.
            obj = dtDecayNuclides.Compute("Min(NZahl)", "")
            lNMin = Convert.ToInt32(obj)
            obj = dtDecayNuclides.Compute("Max(NZahl)", "")
            lNMax = Convert.ToInt32(obj)
            obj = dtDecayNuclides.Compute("Min(PZahl)", "")
            lPMin = Convert.ToInt32(obj)
            obj = dtDecayNuclides.Compute("Max(PZahl)", "")
            lPMax = Convert.ToInt32(obj)

            ' The overall maxima come from the whole dtNuklide. They are computed only while
            ' lNTotal or lPTotal is still 0 and are then reused on later calls.
            If lNTotal = 0 Then lNTotal = CInt(dtNuklide.Compute("Max(NZahl)", ""))
            If lPTotal = 0 Then lPTotal = CInt(dtNuklide.Compute("Max(PZahl)", ""))

            ' Each range is widened by two on both sides and clamped to 1 and to the overall
            ' maximum. Example: NZahl 140 to 146 with lNTotal 160 gives 138 to 148; a minimum of 2
            ' would clamp to 1.
            j = lNMin - 2
            If j < 1 Then j = 1
            lNMin = j
            j = lNMax + 2
            If j > lNTotal Then j = lNTotal
            lNMax = j

            j = lPMin - 2
            If j < 1 Then j = 1
            lPMin = j
            j = lPMax + 2
            If j > lPTotal Then j = lPTotal
            lPMax = j

            ' The bitmap has one box per NZahl plus two extra columns for the PZahl labels on the
            ' right, and one box per PZahl plus one extra row for the NZahl labels below. Example:
            ' NZahl 138 to 148 with 28-pixel boxes gives (148 - 138 + 3) * 28 = 364 pixels.
            lWidth = Convert.ToInt32((lNMax - lNMin + 3) * rDecayBoxSize)
            lHeight = Convert.ToInt32((lPMax - lPMin + 2) * rDecayBoxSize)

            picZerfall.Image.Dispose()
            picZerfall.Image = New Bitmap(lWidth, lHeight)
            Dim myDecayChart As Graphics
            myDecayChart = Graphics.FromImage(picZerfall.Image)

            myDecayChart.Clear(Color.White)

            ' *** Neue Routine ***
            myFont = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)

            Dim bDefault As Brush = System.Drawing.Brushes.White

            Dim bDecayA As Brush = New SolidBrush(ControlPaint.LightLight(ControlPaint.LightLight(Color.Yellow)))
            Dim bDecayBM As Brush = New SolidBrush(ControlPaint.LightLight(ControlPaint.LightLight(Color.RoyalBlue)))
            Dim bDecayBP As Brush = New SolidBrush(ControlPaint.LightLight(ControlPaint.LightLight(Color.OrangeRed)))
            Dim bDecayST As Brush = New SolidBrush(ControlPaint.LightLight(Color.Gray))

            ' Background pass: there is one Select on dtNuklide per grid cell, so the work grows
            ' with the product of both ranges.
            For i = lNMin To lNMax
                For j = lPMin To lPMax
                    ' Only rows with Meta = False are used; if several rows match, the first one
                    ' returned is drawn.
                    sDecay = "Meta = False and NZahl = " & i.ToString & " and PZahl = " & j.ToString
                    MyRowCol = dtNuklide.Select(sDecay)
                    If MyRowCol.Count > 0 Then

                        ' Box zeichnen
                        rLeft = (i - lNMin) * rDecayBoxSize
                        ' Rows are counted down from lPMax, so a larger PZahl lands higher on the
                        ' bitmap.
                        rTop = (lPMax - j) * rDecayBoxSize

                        sDecay = MyRowCol(0).Item("Name").ToString

                        ' Zeichne Rechteck mit Farbe je nach Zerfallsart
                        bDefault = System.Drawing.Brushes.White
                        ' Art1 is compared in lower case. Values other than a, b+, b- and st,
                        ' including sf, leave the pale box white.
                        Select Case LCase(MyRowCol(0).Item("Art1").ToString)
                            Case "a"
                                bDefault = bDecayA
                            Case "b+"
                                bDefault = bDecayBP
                            Case "b-"
                                bDefault = bDecayBM
                            Case "st"
                                bDefault = bDecayST
                        End Select
                        myDecayChart.FillRectangle(bDefault, rLeft, rTop, rDecayBoxSize, rDecayBoxSize)

                        ' NKurz ausgeben
                        sDecay = MyRowCol(0).Item("NKurz").ToString
                        ' Text is centred from its character count, so a three-character string
                        ' starts 1.5 digit widths left of the box centre. NKurz sits at about one
                        ' third of the box height, and MZahl sits against the bottom edge.
                        rTextLeft = rLeft + (rDecayBoxSize / 2) - Len(sDecay) * rStringWidth / 2
                        rTextTop = rTop + (rDecayBoxSize / 3) - rStringHeight / 2
                        myDecayChart.DrawString(sDecay, myFont, System.Drawing.Brushes.Gray, rTextLeft, rTextTop, myFormat)

                        sDecay = MyRowCol(0).Item("MZahl").ToString
                        rTextLeft = rLeft + (rDecayBoxSize / 2) - Len(sDecay) * rStringWidth / 2
                        rTextTop = rTop + (rDecayBoxSize) - rStringHeight
                        myDecayChart.DrawString(sDecay, myFont, System.Drawing.Brushes.Gray, rTextLeft, rTextTop, myFormat)

                    End If

                Next j
            Next i

            ' *** Neue Routine Ende ***

            Dim myDarkBrush As Brush = New SolidBrush(ControlPaint.Dark(Color.Gray))

            ' Any exception while drawing the grid, boxes or arrows is swallowed; whatever was
            ' drawn up to then stays on the bitmap.
            Try
                rPictureBoxSize = (lNMax - lNMin + 1) * rDecayBoxSize

                ' Ordinate zeichnen
                For j = lPMin To lPMax + 1
                    ' Lines run from lPMin to lPMax + 1 so the grid is closed at the bottom; the
                    ' last value draws only a line, with no label.
                    rTop = (j - lPMin) * rDecayBoxSize

                    myDecayChart.DrawLine(Pens.Gray, 0, rTop, rPictureBoxSize, rTop)

                    If j <= lPMax Then
                        ' The label value is mirrored because rows run downward: with lPMin 88 and
                        ' lPMax 94, the top row (j = 88) is labelled 94.
                        i = lPMax + lPMin - j
                        ' Sub-IF Text ausgeben
                        sDecay = Format(i, "###")
                        ' PZahl labels sit half a box to the right of the grid, inside the two
                        ' spare columns.
                        rTextLeft = rPictureBoxSize + rDecayBoxSize / 2
                        rTextTop = rTop + (rDecayBoxSize / 2) - rStringHeight / 2
                        myDecayChart.DrawString(sDecay, myFont, System.Drawing.Brushes.Black, rTextLeft, rTextTop, myFormat)
                    End If

                Next j

                rPictureBoxSize = (lPMax - lPMin + 1) * rDecayBoxSize

                ' Abszisse zeichnen
                For i = lNMin To lNMax + 1
                    ' Vertical lines follow the same scheme, with the NZahl label of each column
                    ' centred half a box below the grid.
                    rLeft = (i - lNMin) * rDecayBoxSize

                    myDecayChart.DrawLine(Pens.Gray, rLeft, 0, rLeft, rPictureBoxSize)

                    If i <= lNMax Then
                        j = i
                        ' Sub-IF Text ausgeben
                        sDecay = Format(j, "###")
                        rTextLeft = rLeft + (rDecayBoxSize / 2) - Len(sDecay) * rStringWidth / 2
                        rTextTop = rPictureBoxSize + rDecayBoxSize / 2 - rStringHeight / 2
                        myDecayChart.DrawString(sDecay, myFont, System.Drawing.Brushes.Black, rTextLeft, rTextTop, myFormat)
                    End If

                Next i

                ' This pen puts its arrowhead at the start point of each line drawn with it.
                Dim decayPen As New Pen(Color.Black, 2)
                decayPen.StartCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor

                ' Boxen zeichnen
                Dim myFontBrush As Brush = System.Drawing.Brushes.Black
                Dim myBoxBrush As Brush = System.Drawing.Brushes.White
                Dim myTriangleBrush As Brush = System.Drawing.Brushes.White
                Dim myPoints(2) As PointF

                Dim Nuklid As DataRow
                ' Full-colour pass over the decay nuclides. It is drawn after the pale layer, so
                ' these boxes cover it, and it places boxes with the same NZahl and PZahl mapping.
                For Each Nuklid In dtDecayNuclides.Rows

                    rLeft = (Convert.ToInt32(Nuklid.Item("NZahl")) - lNMin) * rDecayBoxSize
                    rTop = (lPMax - Convert.ToInt32(Nuklid.Item("PZahl"))) * rDecayBoxSize
                    rRight = rLeft + rDecayBoxSize
                    rBottom = rTop + rDecayBoxSize

                    myFontBrush = System.Drawing.Brushes.Black
                    myBoxBrush = System.Drawing.Brushes.White
                    ' Unlike the pale layer, "sf" gets a colour here, and "st" turns the box black
                    ' with white text.
                    Select Case LCase(Nuklid.Item("Art1").ToString)
                        Case "a"
                            myBoxBrush = System.Drawing.Brushes.Yellow
                        Case "b+"
                            myBoxBrush = System.Drawing.Brushes.OrangeRed
                        Case "b-"
                            myBoxBrush = System.Drawing.Brushes.RoyalBlue
                        Case "sf"
                            myBoxBrush = System.Drawing.Brushes.LightGreen
                        Case "st"
                            myBoxBrush = System.Drawing.Brushes.Black
                            myFontBrush = System.Drawing.Brushes.White
                    End Select

                    myDecayChart.FillRectangle(myBoxBrush, rLeft, rTop, rDecayBoxSize, rDecayBoxSize)

                    bValidNuclide = True
                    myTriangleBrush = myBoxBrush

                    ' A triangle in the colour of Art2 is drawn only when Art2 differs from Art1
                    ' (ignoring case), Art2 is one of the listed values, and both Anteil1 and
                    ' Anteil2 hold values.
                    If Not LCase(Nuklid.Item("Art1").ToString) = LCase(Nuklid.Item("Art2").ToString) Then
                        Select Case LCase(Nuklid.Item("Art2").ToString)
                            Case "a"
                                myTriangleBrush = System.Drawing.Brushes.Yellow
                            Case "b+"
                                myTriangleBrush = System.Drawing.Brushes.OrangeRed
                            Case "b-"
                                myTriangleBrush = System.Drawing.Brushes.RoyalBlue
                            Case "sf"
                                myTriangleBrush = System.Drawing.Brushes.LightGreen
                            Case "st"
                                myTriangleBrush = System.Drawing.Brushes.Black
                            Case Else
                                bValidNuclide = False
                        End Select

                        bMinMaxUp = False
                        rAnteil = 1

                        If IsDBNull(Nuklid.Item("Anteil1")) Then
                            bValidNuclide = False
                        End If
                        If IsDBNull(Nuklid.Item("Anteil2")) Then
                            bValidNuclide = False
                        End If

                        If bValidNuclide Then
                            ' rAnteil is the leg length of the triangle in box sides: 1 covers
                            ' half the box along its diagonal, and 0.4 covers a small corner. The
                            ' small form is used when Anteil2 is at most 0.05 or above 0.5; an
                            ' Anteil2 of 0.1 keeps the full half.
                            If Convert.ToSingle(Nuklid.Item("Anteil2")) <= Convert.ToSingle(0.05) Or Convert.ToSingle(Nuklid.Item("Anteil2")) > Convert.ToSingle(0.5) Then rAnteil = 0.4F

                            ' The triangle goes to the top-left corner when Anteil1 is at least
                            ' Anteil2, and otherwise to the bottom-right; an Art1 of "a" always
                            ' puts it bottom-right. Example: Art1 "b-" with Anteil1 0.9 and
                            ' Anteil2 0.1 gives a top-left half triangle.
                            If Convert.ToDouble(Nuklid.Item("Anteil1")) >= Convert.ToDouble(Nuklid.Item("Anteil2")) Then bMinMaxUp = True

                            If LCase(Nuklid.Item("Art1").ToString) = "a" Then bMinMaxUp = False

                            If bMinMaxUp Then

                                myPoints(0).X = rLeft
                                myPoints(0).Y = rTop

                                myPoints(1).X = rLeft
                                myPoints(1).Y = rTop + (rAnteil * rDecayBoxSize)

                                myPoints(2).X = rLeft + (rAnteil * rDecayBoxSize)
                                myPoints(2).Y = rTop

                                ' TextCOORD berechnen
                                rTextLeft = CSng(rLeft + (rDecayBoxSize * 0.2))
                                rTextTop = CSng(rTop + (rDecayBoxSize * 0.2))

                            Else

                                ' NullKoordinate berechnen
                                myPoints(0).X = rRight
                                myPoints(0).Y = rBottom

                                myPoints(1).X = rRight
                                myPoints(1).Y = rBottom - (rAnteil * rDecayBoxSize)

                                myPoints(2).X = rRight - (rAnteil * rDecayBoxSize)
                                myPoints(2).Y = rBottom


                            End If

                            ' Füllen
                            myDecayChart.FillPolygon(myTriangleBrush, myPoints)
                        End If  ' bValidNuclide
                    End If

                    ' Border
                    myDecayChart.DrawRectangle(Pens.Black, rLeft, rTop, rDecayBoxSize, rDecayBoxSize)

                    ' NKurz
                    sDecay = Nuklid.Item("NKurz").ToString
                    ' Text is drawn after the box, triangle and border so it stays on top of them,
                    ' in white on black for "st".
                    rTextLeft = rLeft + (rDecayBoxSize / 2) - Len(sDecay) * rStringWidth / 2
                    rTextTop = rTop + (rDecayBoxSize / 3) - rStringHeight / 2
                    myDecayChart.DrawString(sDecay, myFont, myFontBrush, rTextLeft, rTextTop, myFormat)

                    sDecay = Nuklid.Item("MZahl").ToString
                    rTextLeft = rLeft + (rDecayBoxSize / 2) - Len(sDecay) * rStringWidth / 2
                    rTextTop = rTop + (rDecayBoxSize) - rStringHeight
                    myDecayChart.DrawString(sDecay, myFont, myFontBrush, rTextLeft, rTextTop, myFormat)

                    ' For "a" in either mode, a line runs from the bottom-left corner of the box
                    ' to a point one box left and one box down, with its arrowhead at that far
                    ' point. Example: a box at (280, 56) with 28-pixel sides gives a line from
                    ' (280, 84) to (252, 112), with the head at (252, 112).
                    If (LCase(Nuklid.Item("Art1").ToString) = "a") Or (LCase(Nuklid.Item("Art2").ToString) = "a") Then
                        rLeft = rLeft - rDecayBoxSize
                        rTop = rTop + 2 * rDecayBoxSize
                        rRight = rLeft + rDecayBoxSize
                        rBottom = rTop - rDecayBoxSize

                        myDecayChart.DrawLine(decayPen, rLeft, rTop, rRight, rBottom)

                        ' NullKoordinate berechnen
                        myPoints(0).X = rLeft
                        myPoints(0).Y = rTop

                        myPoints(1).X = rLeft
                        ' A small black triangle with legs of 0.2 box sides is filled with its
                        ' right angle at the arrowhead point.
                        myPoints(1).Y = CSng(rTop - (0.2 * rDecayBoxSize))

                        myPoints(2).X = CSng(rLeft + (0.2 * rDecayBoxSize))
                        myPoints(2).Y = rTop

                        myDecayChart.FillPolygon(System.Drawing.Brushes.Black, myPoints)

                    End If

                Next Nuklid
                decayPen.Dispose()

            Catch ex As Exception
            End Try

            ' Disposing the Graphics ends drawing on the bitmap; Invalidate then shows the
            ' finished image.
            myDecayChart.Dispose()

            picZerfall.Invalidate()

            Try
                ' When the chart is wider than the panel, the view scrolls to the right end, where
                ' the highest NZahl and the PZahl labels are. Errors from setting the scroll value
                ' are ignored.
                If picZerfall.Width > PnlZerfall.Width Then
                    PnlZerfall.HorizontalScroll.Value = PnlZerfall.HorizontalScroll.Maximum
                End If
            Catch ex As Exception
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Loads the element list from Allgemein into dtAuswahl and binds it to grdElemente with fixed
    ''' columns and single-row selection.
    ''' </summary>
    Private Sub ReadElements()

        Dim sSQL As String

        Dim cO As UltraWinGrid.UltraGridColumn
        Dim cS As UltraWinGrid.UltraGridColumn

        ' Columns come back in the order O, S, Element, which the index-based column setup below
        ' relies on.
        sSQL = "select OZahl as O, NKurz as S, NName as Element from Allgemein order by NName"

        dtAuswahl = FillDataTable(sSQL, Nothing)

        grdElemente.DataSource = dtAuswahl

        With grdElemente.DisplayLayout
            .Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
            .Override.AllowColMoving = UltraWinGrid.AllowColMoving.NotAllowed
            .Override.AllowColSizing = UltraWinGrid.AllowColSizing.None

            .Bands(0).SortedColumns.Clear()
            ' The grid sort comes from the saved settings sElementSortCol and bElementSortDesc and
            ' overrides the query order for display.
            .Bands(0).SortedColumns.Add(My.Settings.sElementSortCol, My.Settings.bElementSortDesc)
            .ViewStyleBand = UltraWinGrid.ViewStyleBand.Vertical
            .Override.SelectTypeCell = UltraWinGrid.SelectType.Single
            .Override.SelectTypeRow = UltraWinGrid.SelectType.Single
            .AutoFitStyle = UltraWinGrid.AutoFitStyle.ExtendLastColumn
        End With

        cO = grdElemente.DisplayLayout.Bands(0).Columns(0)
        cO.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        cO.Width = 35

        cS = grdElemente.DisplayLayout.Bands(0).Columns(1)
        cS.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        cS.Width = 35

        ' Allgemein must return at least one row, since Rows(0) is selected and made active
        ' without a check.
        grdElemente.Rows(0).Selected = True
        grdElemente.ActiveRow = grdElemente.Rows(0)

    End Sub

    ''' <summary>
    ''' Loads the alpha lines for one nuclide into dtAlpha, shows them in grdAlpha and works the row
    ''' count into the grid caption.
    ''' </summary>
    Private Sub ReadEnergyAlpha(ByVal sNuclide As String)

        Dim sSQL As String

        ' Single quotes in the name are doubled so that it stays one SQL string literal. Emission
        ' is scaled by 100 to match the percent caption.
        sSQL = "select Energie, Emission*100 from Alpha where Name = '" & Replace(sNuclide, "'", "''") & "' order by Energie"

        dtAlpha = FillDataTable(sSQL, Nothing)

        ' The caption is reset to the Tag template while the grid is rebound; the count is filled
        ' in at the end.
        grdAlpha.Text = CStr(grdAlpha.Tag)

        grdAlpha.DataSource = dtAlpha

        With grdAlpha.DisplayLayout
            .Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
            .ViewStyleBand = UltraWinGrid.ViewStyleBand.Vertical
            .Override.SelectTypeCell = UltraWinGrid.SelectType.Single
            .Override.SelectTypeRow = UltraWinGrid.SelectType.Single
            .AutoFitStyle = UltraWinGrid.AutoFitStyle.ExtendLastColumn
        End With

        With grdAlpha.DisplayLayout.Bands(0).Columns(0)
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Caption = "E [MeV]"
            .Format = "0.000000"
            .Width = 85
        End With

        With grdAlpha.DisplayLayout.Bands(0).Columns(1)
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Caption = "Emission (%)"
            .Format = "0.000000"
        End With

        ' Every "0" in the Tag text is replaced by the row count. Example: a template "Alpha (0)"
        ' with 3 rows becomes "Alpha (3)"; any other 0 in the template would be replaced as well.
        grdAlpha.Text = Replace(CStr(grdAlpha.Tag), "0", dtAlpha.Rows.Count.ToString)

    End Sub

    ''' <summary>
    ''' Follows the same scheme as ReadEnergyAlpha, this time for beta lines in dtBeta and grdBeta.
    ''' There are three columns: EMaximal, Emission in percent and EReichweite.
    ''' </summary>
    Private Sub ReadEnergyBeta(ByVal sNuclide As String)

        Dim sSQL As String

        sSQL = "select EMaximal, Emission*100, EReichweite from Beta where Name = '" & Replace(sNuclide, "'", "''") & "' order by EMaximal"

        dtBeta = FillDataTable(sSQL, Nothing)

        grdBeta.Text = CStr(grdBeta.Tag)

        grdBeta.DataSource = dtBeta

        With grdBeta.DisplayLayout
            .Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
            .ViewStyleBand = UltraWinGrid.ViewStyleBand.Vertical
            .Override.SelectTypeCell = UltraWinGrid.SelectType.Single
            .Override.SelectTypeRow = UltraWinGrid.SelectType.Single
            .AutoFitStyle = UltraWinGrid.AutoFitStyle.ExtendLastColumn
        End With

        With grdBeta.DisplayLayout.Bands(0).Columns(0)
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Caption = "E max. [MeV]"
            .Format = "0.000000"
            .Width = 85
        End With

        With grdBeta.DisplayLayout.Bands(0).Columns(1)
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Caption = "Emission (%)"
            .Format = "0.000000"
            .Width = 90
        End With

        With grdBeta.DisplayLayout.Bands(0).Columns(2)
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Caption = "Mittl. E [MeV]"
            .Format = "0.000000"
        End With

        ' As for alpha, each "0" in the Tag template becomes the number of beta rows.
        grdBeta.Text = Replace(CStr(grdBeta.Tag), "0", dtBeta.Rows.Count.ToString)

    End Sub

#Region "Zerfallsgrafik Maus"

    ''' <summary>
    ''' Merkt das Nuklid im Kästchen unter dem Mauszeiger, wie PaintDecayChart die Kästchen legt
    ''' (Spalte NZahl ab lNMin, Zeile PZahl abwärts ab lPMax); das blasse Kästchen ist das Nuklid
    ''' ohne Meta. Außerhalb der Kästchen bleibt sMouseOverNuc leer.
    ''' </summary>
    Private Sub picZerfall_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picZerfall.MouseUp
        Dim MyRowCol As DataRow()

        sMouseOverNuc = ""
        ' rDecayBoxSize stays 0 until a non-empty chart has been painted, and dividing by it below
        ' would give no usable cell.
        If rDecayBoxSize <= 0 Then Exit Sub
        ' Example: with 28-pixel boxes and lNMin 138, a click at x 100 gives Floor(3.57) = 3 and
        ' NZahl 141. A click at y 60 with lPMax 94 gives PZahl 92.
        Dim lN As Integer = lNMin + CInt(Math.Floor(e.X / rDecayBoxSize))
        Dim lP As Integer = lPMax - CInt(Math.Floor(e.Y / rDecayBoxSize))
        ' Clicks in the label column on the right or in the label row at the bottom fall outside
        ' lNMax or lPMin and are ignored.
        If lN > lNMax Or lP < lPMin Then Exit Sub
        MyRowCol = dtNuklide.Select("Meta = False and NZahl = " & lN.ToString & " and PZahl = " & lP.ToString)
        ' If no non-Meta nuclide exists for that cell, any matching row is taken instead.
        If MyRowCol.Count = 0 Then MyRowCol = dtNuklide.Select("NZahl = " & lN.ToString & " and PZahl = " & lP.ToString)
        If MyRowCol.Count > 0 Then sMouseOverNuc = MyRowCol(0).Item("Name").ToString
    End Sub

    ''' <summary>Zeigt das Nuklid des doppelt angeklickten Kästchens, wie eine Suche im Suchfeld.</summary>
    Private Sub picZerfall_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles picZerfall.DoubleClick
        ' DoubleClick is raised before the MouseUp of the second click, so the name comes from the
        ' MouseUp of the first click.
        If sMouseOverNuc = "" Then Exit Sub
        txtSuche.Text = sMouseOverNuc
        NewNuclideSearch()
    End Sub

#End Region

End Class
