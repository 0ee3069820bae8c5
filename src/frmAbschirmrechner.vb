' Works out the gamma dose rate from a radionuclide with and without a shield, and lets the user
' solve backwards from a dose rate to an activity. Choosing a material loads its build-up factor
' table and its attenuation coefficient table. Choosing a nuclide fills the energy list from its
' gamma lines, plus an emission-weighted "effektiv" entry. CalcDL reads the inputs, interpolates
' the attenuation coefficient (CalcMy) and, in broad-beam mode, the build-up factor
' (CalcB/CalcBBetween), then shows the results. The form-level fields carry state from one step to
' the next. The back-calculations rely on the values left by the last CalcDL run.
Option Strict Off
Option Explicit On

Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports JALSANIXUtil.Basics
Imports System.Math
Imports System.Data.OleDb

Public Class frmAbschirmrechner
    ''' <summary>
    ''' Per-form copies of query results: dtAufbau holds the chosen material's build-up rows sorted
    ''' by E then myd, dtKoeff holds its coefficient rows sorted by E, and dtGamma holds the chosen
    ''' nuclide's gamma lines that have a GKSvBq value.
    ''' </summary>
    Private dtGammaNuklide As New DataTable
    Private dtStoffe As New DataTable
    Private dtAufbau As New DataTable
    Private dtKoeff As New DataTable
    Private dtGamma As New DataTable

    ''' <summary>
    ''' True when the "effektiv" energy entry (list value 0) is selected; the dose constant then
    ''' comes from rGKSum instead of a single gamma line.
    ''' </summary>
    Private bCalcEff As Boolean = False

    ''' <summary>
    ''' Value of the selected energy entry: the Gamma row's Nr, or 0 for the effective entry.
    ''' </summary>
    Private lGamma As Integer = 0
    Private lStoff As Integer = 0
    ''' <summary>
    ''' Distance is shown with " m" and is compared as rAbstand * 100 against rDicke, so thickness
    ''' is held in hundredths of the distance unit.
    ''' </summary>
    Private rAbstand As Double = 0
    Private rAkt As Double = 0
    Private rAufbau As Double = 0
    Private rDichte As Double = 0
    Private rDicke As Double = 0
    Private rDLMit As Double = 0
    Private rDLOhne As Double = 0
    Private rEnergie As Double = 0
    ''' <summary>
    ''' Dose constant used in the last calculation; the back-calculations divide by it, so it must
    ''' be set by CalcDL first.
    ''' </summary>
    Private rGK As Double = 0
    Private rGKEnergy As Double = 0
    Private rGKSum As Double = 0
    ''' <summary>
    ''' rMy is the interpolated coefficient times density; rMyD is rMy times thickness and is the
    ''' exponent in the attenuation Exp(-rMyD).
    ''' </summary>
    Private rMy As Double = 0
    Private rMyD As Double = 0
    ''' <summary>
    ''' Trimmed energy text without the "(...)" suffix; it is also saved on close and later matched
    ''' as a prefix of the list text.
    ''' </summary>
    Private sEnergy As String = ""
    Private sNuklid As String = ""

    Private Sub CalcAbstand()
        Dim sInput As String = Me.txtAbstand.Text
        Dim rInput As Double = 0
        If IsNumeric(sInput) = False Then Exit Sub
        rInput = CDbl(Format(sInput, "0.00")) * 100
        If rInput < 1 Then
            Me.txtAbstand.Text = Format(0.1, "0,00")
        Else
            If rDicke > rInput Then
                Me.txtAbstand.Text = Format(rDicke / 100, "0.00")
            Else
                Me.txtAbstand.Text = Format(rInput / 100, "0.00")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Interpolates linearly over energy between the two neighbouring table energies, using
    ''' CalcBBetween for the value at each one. It returns 0 when no value can be found, and CalcDL
    ''' then falls back to 1.
    ''' </summary>
    Private Function CalcB() As Double
        'Purpose: Adjust the built-up factor by energy
        Dim rBL As Double = 0
        If IsNothing(dtAufbau) = True Then Return rBL
        ' The table is ordered by E, so the first and last rows bound the energy range; energies
        ' outside it give 0.
        If rEnergie < CDbl(dtAufbau.Rows(0)("E")) Or rEnergie > CDbl(dtAufbau.Rows(dtAufbau.Rows.Count - 1)("E")) Then Return rBL

        Dim iCount As Integer
        Dim rBLw1 As Double
        Dim rBLw2 As Double
        Dim rBL1 As Double
        Dim rBL2 As Double
        Dim rSteig As Double
        Dim rAbschn As Double
        Dim drRow As DataRow = Nothing
        ' An exact table energy needs no interpolation over energy, only over myd.
        For iCount = 0 To dtAufbau.Rows.Count - 1
            If CDbl(dtAufbau.Rows(iCount)("E")) = rEnergie Then
                drRow = dtAufbau.Rows(iCount)
                Exit For
            End If
        Next
        If IsNothing(drRow) = False Then
            rBLw1 = CNull2Double(drRow("E"))
            Return CalcBBetween(rBLw1)
        End If

        'suche obere energie
        drRow = Nothing
        ' The first row above rEnergie gives the upper energy, because the rows are sorted
        ' ascending.
        For iCount = 0 To dtAufbau.Rows.Count - 1
            If CDbl(dtAufbau.Rows(iCount)("E")) > rEnergie Then
                drRow = dtAufbau.Rows(iCount)
                Exit For
            End If
        Next
        If IsNothing(drRow) = True Then Return rBL
        rBLw2 = CDbl(drRow("E"))
        rBL2 = CalcBBetween(rBLw2)
        'suche untere energie
        drRow = Nothing
        ' The search runs backwards so that the highest energy below rEnergie is found.
        For iCount = dtAufbau.Rows.Count - 1 To 0 Step -1
            If CDbl(dtAufbau.Rows(iCount)("E")) < rEnergie Then
                drRow = dtAufbau.Rows(iCount)
                Exit For
            End If
        Next
        If IsNothing(drRow) = True Then Return rBL
        rBLw1 = CDbl(drRow("E"))
        rBL1 = CalcBBetween(rBLw1)
        If rBLw1 = rBLw2 Then
            rBL = rBL2
        Else
            ' Straight line through both points, e.g. B(0.5) = 2.0 and B(1.0) = 3.0 give slope 2
            ' and intercept 1, so an energy of 0.662 yields 2.324.
            rSteig = (rBL2 - rBL1) / (rBLw2 - rBLw1)
            rAbschn = rBL1 - (rSteig * rBLw1)
            rBL = rSteig * rEnergie + rAbschn
        End If
        Return rBL
    End Function

    ''' <summary>
    ''' Finds the build-up value at the given table energy for the current rMyD. It looks for the
    ''' first row of that energy whose myd exceeds rMyD, then interpolates linearly against the row
    ''' just before it. The parameter shadows the rEnergie field.
    ''' </summary>
    Private Function CalcBBetween(ByVal rEnergie As Double) As Double
        If IsNothing(dtAufbau) = True Then Return 0
        Dim iCount As Integer
        Dim rBLw1 As Double
        Dim rBLw2 As Double
        Dim rBL1 As Double
        Dim rBL2 As Double
        Dim rBL As Double
        Dim rSteig As Double
        Dim rAbschn As Double
        Dim drRow As DataRow = Nothing
        For iCount = 0 To dtAufbau.Rows.Count - 1
            ' Rows are sorted by E then myd, so the first match is the smallest myd above rMyD. An
            ' rMyD at or beyond the largest tabulated myd finds no row and yields 0.
            If CDbl(dtAufbau.Rows(iCount)("E")) = rEnergie And CDbl(dtAufbau.Rows(iCount)("myd")) > rMyD Then
                drRow = dtAufbau.Rows(iCount)
                Exit For
            End If
        Next
        'prüfe ob spez. Energie vorhanden ist
        If IsNothing(drRow) = True Then Return 0

        rBLw2 = CDbl(drRow("myd"))
        rBL2 = CDbl(drRow("B"))

        'suche untere energie
        If iCount < 1 Then Return 0
        ' The row before the match gives the lower myd point of the bracket.
        drRow = dtAufbau.Rows(iCount - 1)
        rBLw1 = CDbl(drRow("myd"))
        ' The row before may belong to a lower energy or lie above rMyD; then there is no
        ' bracket and 0 is returned.
        If rBLw1 > rMyD Then Return 0
        rBL1 = CDbl(drRow("B"))

        ' Example: rows (myd 1, B 1.5) and (myd 2, B 2.1) with rMyD = 1.5 give slope 0.6 and B =
        ' 1.8.
        If rBLw1 = rBLw2 Then
            rBL = rBL2
        Else
            rSteig = (rBL2 - rBL1) / (rBLw2 - rBLw1)
            rAbschn = rBL1 - (rSteig * rBLw1)
            rBL = rSteig * rMyD + rAbschn
        End If
        Return rBL
    End Function

    ''' <summary>
    ''' Main recalculation, run on every input change. It clears the outputs, reloads the material
    ''' tables and reads thickness, distance, energy and activity. It then computes the coefficient
    ''' and build-up factor, both dose rates, and displays them. An early exit leaves the output
    ''' labels empty.
    ''' </summary>
    Private Sub CalcDL()
        ' The disabled thickness box acts as a "loading" flag: Load keeps it disabled so that the
        ' selection events raised while the lists are being filled do not calculate too early.
        If Me.txtDicke.Enabled = False Then Exit Sub
        Call ClearData()
        If IsNothing(Me.cmbStoff.SelectedItem) = True Then Exit Sub
        Dim drRow As DataRow
        Dim drv As DataRowView = CType(Me.cmbStoff.SelectedItem.ListObject, DataRowView)
        If IsNothing(drv) = True Then Exit Sub
        Dim bCalcMy As Boolean
        Dim sTxt As String = ""
        'Hole die Dichte des Stoffes
        sTxt = drv("Name").ToString
        lStoff = CInt(drv("Nr"))
        rDichte = CDbl(drv("Dichte"))
        'Hole die zu verwendende Tabelleninhalte
        sTxt = "select * from Aufbaufaktoren where StoffNr = " & lStoff.ToString & " order by E, myd"
        dtAufbau = frmMain.FillDataTable(sTxt, conn)
        sTxt = "select * from [" & lStoff.ToString & "] order by E"
        dtKoeff = frmMain.FillDataTable(sTxt, conn)
        Me.rDicke = 0
        Me.rDicke = CTextBoxToDouble(Me.txtDicke)
        Me.rAbstand = 0
        Me.rAbstand = CTextBoxToDouble(Me.txtAbstand)
        ' A zero distance would make the inverse-square division meaningless, so the calculation
        ' stops here.
        If Me.rAbstand = 0 Then Exit Sub

        ' The distance may not be smaller than the shield thickness; e.g. thickness 10 with
        ' distance 0.05 (5 < 10) raises the distance to 0.10.
        If Me.rAbstand * 100 < Me.rDicke Then
            Me.rAbstand = Me.rDicke / 100
            Me.txtAbstand.Text = Format(Me.rAbstand, "0.00")
        End If
        'Prüfe die Gamma-Energien
        If IsNothing(Me.cmbNuklid.SelectedItem) = True Then Exit Sub
        If Me.cmbEnergie.Items.Count < 1 Then Exit Sub
        If Me.cmbEnergie.SelectedIndex < 0 Or Me.cmbEnergie.SelectedIndex > Me.cmbEnergie.Items.Count - 1 Then Exit Sub
        Me.sEnergy = Me.cmbEnergie.SelectedItem.ToString
        ' Entry text such as "0.662 (85.10%)" is cut before the "(" and trimmed, giving "0.662";
        ' this also works for "0.667 (effektiv)".
        Me.sEnergy = Trim(Microsoft.VisualBasic.Left(Me.sEnergy, InStr(sEnergy, "(") - 1))

        Me.rEnergie = CDbl(Me.sEnergy)
        Me.lGamma = Me.cmbEnergie.Value
        Me.bCalcEff = (Me.lGamma = 0)
        Me.rGKEnergy = 0
        ' For a single gamma line, its GKSvBq is looked up in dtGamma by the Nr stored as the list
        ' value.
        If Me.bCalcEff = False Then
            For Each drRow In dtGamma.Rows
                If CInt(drRow("Nr")) = Me.lGamma Then
                    Me.rGKEnergy = CDbl(drRow("GKSvBq"))
                    Exit For
                End If
            Next
        End If
        Me.rAkt = 0
        Me.rAkt = CTextBoxToDouble(Me.txtAkt)
        ' Records the beam mode before the coefficient is calculated, so narrow-beam mode forces
        ' the build-up factor to 1 below.
        bCalcMy = Me.optBreit.Checked
        'Berechene den my-Wert
        CalcMy()
        'interpoliere den Aufbaufaktor
        If Me.optBreit.Checked = True Then
            ' In narrow-beam mode rAufbau is not recalculated here; the next check sets it to 1 in
            ' that case anyway.
            Me.rAufbau = CalcB() 'rechne fuer eine breite Strahlung
        End If
        ' A build-up factor of 0 means no table value was found; it is treated as 1, the same as
        ' narrow beam.
        If Me.rAufbau = 0 Or bCalcMy = False Then Me.rAufbau = 1
        Me.rGK = CDbl(IIf(Me.bCalcEff = True, Me.rGKSum, Me.rGKEnergy))
        'Rechne die Werte für DI ohne und mit Aufbaufaktor
        Try
            ' Inverse-square dose rate without shield, then attenuated: e.g. activity 1E9,
            ' constant 1E-13, distance 0.5 give 4E-4; with B = 1.8 and rMyD = 2 the shielded value
            ' is 4E-4 · 1.8 · e^-2 ≈ 9.7E-5. Any exception sets both rates to 0.
            Me.rDLOhne = Me.rAkt * Me.rGK / (Me.rAbstand ^ 2)
            Me.rDLMit = Me.rDLOhne * Me.rAufbau * Exp(-Me.rMyD)
        Catch ex As Exception
            Me.rDLOhne = 0
            Me.rDLMit = 0
        End Try

        Call ShowData()
    End Sub

    ''' <summary>
    ''' Emission-weighted mean energy of the nuclide's lines with energy ≥ 0.01 and emission ≥ 0.05:
    ''' e.g. 0.5 at 0.5 and 1.0 at 0.25 give (0.25 + 0.25) / 0.75 ≈ 0.667. Returns 0 if there are no
    ''' lines.
    ''' </summary>
    Private Function CalcEnergy() As Double
        CalcEnergy = 0
        Dim dtEnergy As DataTable
        Dim dr As DataRow
        Dim rSumE, rSumEm, rEmi As Double
        Dim sTxt As String = "select Energie, Emission from Gamma where Name = '" & Replace(sNuklid, "'", "''") & "' and Energie >= 0.01 and Emission >= 0.05 order by Energie"
        dtEnergy = frmMain.FillDataTable(sTxt, Nothing)
        If IsNothing(dtGamma) Then Exit Function
        If dtEnergy.Rows.Count < 1 Then Exit Function
        rSumE = 0
        rSumEm = 0
        For Each dr In dtEnergy.Rows
            rEmi = CDbl(dr("Emission"))
            rSumE += CDbl(dr("Energie")) * rEmi
            rSumEm += rEmi
        Next
        CalcEnergy = rSumE / rSumEm
    End Function

    ''' <summary>
    ''' Sets rMy from the material's coefficient table: an exact energy row is used directly,
    ''' otherwise it interpolates linearly between the neighbouring rows. The coefficient is
    ''' multiplied by the density and then by the thickness to give rMyD.
    ''' </summary>
    Private Sub CalcMy()
        Dim i = 0
        Dim drRow As DataRow = Nothing
        Dim rMRw1, rMRw2, rMR1, rMR2, rSteig, rAbschn As Double
        Me.rMy = 0
        Me.rMyD = 0
        ' Both results were reset above, so an energy of 0 or an empty table leaves rMy and rMyD
        ' at 0 and no attenuation is applied.
        If Me.rEnergie = 0 Or dtKoeff.Rows.Count < 1 Then Exit Sub
        For i = 0 To dtKoeff.Rows.Count - 1
            If CDbl(dtKoeff.Rows(i)("E")) = Me.rEnergie Then
                drRow = dtKoeff.Rows(i)
                Exit For
            End If
        Next
        If IsNothing(drRow) = True Then
            'suche obere energie
            For i = 0 To dtKoeff.Rows.Count - 1
                If CDbl(dtKoeff.Rows(i)("E")) > Me.rEnergie Then
                    ' If the first row already lies above the energy, or no row does, there is no
                    ' lower neighbour and rMy stays 0.
                    If i > 0 Then
                        drRow = dtKoeff.Rows(i)
                        rMRw2 = CNull2Double(drRow("E"))
                        rMR2 = CNull2Double(drRow("MR"))
                        'suche untere energie
                        drRow = dtKoeff.Rows(i - 1)
                        rMRw1 = CNull2Double(drRow("E"))
                        rMR1 = CNull2Double(drRow("MR"))
                        If rMRw1 = rMRw2 Then
                            Me.rMy = rMR2
                        Else
                            ' Example: MR 0.08 at 0.6 and 0.07 at 0.8 give slope -0.05, so 0.662
                            ' yields 0.0769 before it is multiplied by the density.
                            rSteig = (rMR2 - rMR1) / (rMRw2 - rMRw1)
                            rAbschn = rMR1 - (rSteig * rMRw1)
                            Me.rMy = rSteig * Me.rEnergie + rAbschn
                        End If
                        Me.rMy *= Me.rDichte
                    End If
                    Exit For
                End If
            Next
        Else
            Me.rMy = CNull2Double(drRow("MR")) * Me.rDichte
        End If
        Me.rMyD = Me.rMy * Me.rDicke
    End Sub

    Private Sub ClearData()
        Me.lblDichte.Text = ""
        Me.lblMy.Text = ""
        Me.lblMyD.Text = ""
        Me.lblB.Text = ""
        Me.lblE.Text = ""
        Me.lblGKE.Text = ""
        Me.lblNuklid.Text = ""
        Me.lblAbstand.Text = ""
        Me.txtDLMit.Text = ""
        Me.txtDLOhne.Text = ""
        Me.lblHWert.Text = ""
        Me.lblZWert.Text = ""
        Me.lblSFaktor.Text = ""
    End Sub

    ''' <summary>
    ''' Rebuilds the energy list for the selected nuclide and returns True once the nuclide has been
    ''' found in dtNuklide. It sets rGKSum and dtGamma, which CalcDL uses afterwards.
    ''' </summary>
    Private Function FindGammas() As Boolean
        FindGammas = False
        Dim drRow As DataRow
        Dim bNoGammaKonst As Boolean
        Dim i As Integer = 0
        Dim rEmission As Double = 0
        Dim sTxt As String = ""
        ' The list is cleared first, so a nuclide without usable data leaves it empty and CalcDL
        ' exits.
        Me.cmbEnergie.ValueList.ValueListItems.Clear()
        If IsNothing(Me.cmbNuklid.SelectedIndex) Then Exit Function
        If Me.cmbNuklid.SelectedIndex < 0 Then Exit Function
        Me.sNuklid = Me.cmbNuklid.SelectedItem.DisplayText.ToString
        Dim drRows As DataRow() = dtNuklide.Select("Name='" & Replace(Me.sNuklid, "'", "''") & "'")
        If drRows.Count < 1 Then
            Exit Function
        End If
        FindGammas = True
        Me.rGKSum = CNull2Double(drRows(0).Item("GK"))
        Me.lblGK.Text = Format(Me.rGKSum, "0.000E+00")
        ' The effective entry is offered only when the nuclide has a total constant, because its
        ' dose rate uses rGKSum. It gets the list value 0, which CalcDL reads as "effective".
        If Me.rGKSum <> 0 Then
            rEmission = CalcEnergy()
            If rEmission > 0 Then
                sTxt = Format(rEmission, "0.000") & " (effektiv)"
                Me.cmbEnergie.Items.Add(0, sTxt)
            End If
        End If

        sTxt = "select * from Gamma where Name = '" & Replace(Me.sNuklid, "'", "''") & "' and not IsNull(GKSvBq) and Energie >= 0.01 and Emission >= 0.05 order by Energie"
        dtGamma = frmMain.FillDataTable(sTxt, Nothing)
        If IsNothing(dtGamma) = True Then
            bNoGammaKonst = True
        Else
            If dtGamma.Rows.Count < 1 Then bNoGammaKonst = True
        End If
        ' Without per-line constants, only the effective entry can be offered. The count check
        ' stops it from being added twice when it was already added above.
        If bNoGammaKonst = True Then
            If Me.cmbEnergie.Items.Count = 0 Then
                rEmission = CalcEnergy()
                If rEmission > 0 Then
                    sTxt = Format(rEmission, "0.000") & " (effektiv)"
                    Me.cmbEnergie.Items.Add(0, sTxt)
                End If
            End If
        Else

            For i = 0 To dtGamma.Rows.Count - 1
                drRow = dtGamma.Rows(i)
                ' Emission is stored as a fraction and shown as a percentage, e.g. 0.851 becomes
                ' "85.10%".
                rEmission = CDbl(drRow("Emission")) * 100
                sTxt = Microsoft.VisualBasic.Format(drRow("Energie"), "0.000") & " (" & Format(rEmission, "0.00") & "%)"
                Me.cmbEnergie.Items.Add(CInt(drRow("Nr")), sTxt)
            Next i
        End If
        ' Keeps a valid selection so that CalcDL always finds an energy to parse.
        If Me.cmbEnergie.Items.Count > 0 Then
            If Me.cmbEnergie.SelectedIndex < 0 Or Me.cmbEnergie.SelectedIndex > Me.cmbEnergie.Items.Count - 1 Then Me.cmbEnergie.SelectedIndex = 0
        End If
    End Function
    ''' <summary>
    ''' Fills both selection lists. Materials are offered only when they have B = true and a
    ''' numerically named table exists for them, because CalcDL queries that table as the
    ''' coefficient table.
    ''' </summary>
    Private Sub ReadTables()
        Dim sFilter As String = ""
        Dim sTxt As String = ""
        Dim sTab As String = ""
        Dim sTables As String = ""
        Dim dtSchema As DataTable = Nothing
        ' In the OleDb "Tables" schema, column 2 is the table name and column 3 the table type;
        ' only real tables with numeric names are collected.
        dtSchema = conn.GetSchema("Tables")
        For i As Integer = 0 To dtSchema.Rows.Count - 1
            sTab = dtSchema.Rows(i)(2).ToString
            sFilter = UCase(dtSchema.Rows(i)(3).ToString)
            If sFilter = "TABLE" And IsNumeric(sTab) Then
                sTables &= ", " & sTab
            End If
        Next
        ' Drops the leading comma of the collected ", n" list.
        If Len(sTables) > 1 Then sTables = Mid(sTables, 2)
        sTxt = "select Nr, Name, Dichte from Stoffe where B=true and Nr in (" & sTables & ") order by Name"
        Me.dtStoffe = frmMain.FillDataTable(sTxt, conn)
        Me.cmbStoff.DataSource = Me.dtStoffe
        Me.cmbStoff.SelectedIndex = 0
        'Füllt die Combobox mit den Radionukliden aus der Datenbank
        'mit Gammas und GK werden berücksichtigt
        sTxt = "select distinct Nuklide.Nr, Gamma.Name from Nuklide inner join Gamma on Gamma.Name = Nuklide.Name where (Gamma.Energie >= 0.01 and Gamma.Emission >= 0.05 and not IsNull(GKSvBq)) or Nuklide.GK > 0 order by Gamma.Name"
        ' Nuclides qualify when they have a usable gamma line with a per-line constant, or a
        ' positive total constant; the inner join still requires at least one Gamma row.
        Me.dtGammaNuklide = frmMain.FillDataTable(sTxt, Nothing)
        Me.cmbNuklid.DataSource = Me.dtGammaNuklide
        If Me.dtGammaNuklide.Rows.Count > 0 Then Me.cmbNuklid.SelectedIndex = 0
        Me.cmbStoff.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Back-calculation from an entered shielded dose rate: it divides out the build-up factor and
    ''' the attenuation to get the unshielded rate, then solves the inverse-square law for the
    ''' activity. It relies on rAufbau, rMyD, rAbstand and rGK from the last CalcDL. Any error is
    ''' ignored and leaves the fields as they were.
    ''' </summary>
    Private Sub ReCalcDLOhne()
        Try

            Me.rDLMit = CTextBoxToDouble(Me.txtDLMit)
            Me.rDLOhne = Me.rDLMit / (Me.rAufbau * Exp(-Me.rMyD))
            Me.txtDLOhne.Text = FormatSci(Me.rDLOhne, "0.0E+00", "")
            Me.rAkt = Me.rDLOhne * (Me.rAbstand ^ 2) / Me.rGK
            Me.txtAkt.Text = FormatSci(Me.rAkt, "0.0E+00", "")
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Back-calculation from an entered unshielded dose rate: activity = rate · distance² /
    ''' constant, then the shielded rate is recalculated with the stored build-up factor and rMyD.
    ''' Errors are ignored.
    ''' </summary>
    Private Sub ReCalcDLMit()
        Try

            Me.rDLOhne = CTextBoxToDouble(Me.txtDLOhne)
            Me.rAkt = Me.rDLOhne * (Me.rAbstand ^ 2) / Me.rGK
            Me.txtAkt.Text = FormatSci(Me.rAkt, "0.0E+00", "")
            Me.rDLMit = Me.rDLOhne * Me.rAufbau * Exp(-Me.rMyD)
            Me.txtDLMit.Text = FormatSci(Me.rDLMit, "0.0E+00", "")

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shared Scroll handler for the five spin bars, chosen by control name. It only changes the
    ''' text of the linked box; the MouseUp handlers then recalculate. SmallIncrement lowers the
    ''' value and SmallDecrement raises it.
    ''' </summary>
    Private Sub ScrollUpDown(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        Dim rSetPoint As Double = 0
        Dim sFormat As String = ""
        Dim txt As UltraWinEditors.UltraTextEditor = Nothing
        Select Case LCase(sender.name)
            Case "scrabstand" : txt = Me.txtAbstand
            Case "scrakt" : txt = Me.txtAkt
            Case "scrdicke" : txt = Me.txtDicke
            Case "scrdlmit" : txt = Me.txtDLMit
            Case "scrdlohne" : txt = Me.txtDLOhne
            Case Else : Exit Sub
        End Select
        rSetPoint = CTextBoxToDouble(txt)
        Select Case LCase(sender.name)
            '------------------------------------------------------------------------------
            Case "scrabstand"
                If e.Type = ScrollEventType.SmallIncrement Then ' Up
                    ' Distance steps by 0.1 and does not go down from 0.1 or less.
                    If rSetPoint <= 0.1 Then Exit Sub
                    rSetPoint = rSetPoint - 0.1
                ElseIf e.Type = ScrollEventType.SmallDecrement Then ' Down
                    rSetPoint = rSetPoint + 0.1
                End If
                '------------------------------------------------------------------------------
            Case "scrakt", "scrdlmit", "scrdlohne"
                sFormat = "0.0E+00"
                If e.Type = ScrollEventType.SmallIncrement Then ' Up
                    ' The step size for activity and dose rates comes from ExponentZehntel for the
                    ' current value.
                    rSetPoint = rSetPoint - ExponentZehntel(rSetPoint)
                ElseIf e.Type = ScrollEventType.SmallDecrement Then ' Down
                    rSetPoint = rSetPoint + ExponentZehntel(rSetPoint)
                End If
                '------------------------------------------------------------------------------
            Case "scrdicke"
                If e.Type = ScrollEventType.SmallIncrement Then ' Up
                    If rSetPoint <= 0.1 Then Exit Sub
                    ' Thickness steps vary by range. Going down, above 50 it snaps to the next
                    ' lower multiple of 10 (57 → 50, 60 → 50); at 1 or less it steps by 0.1,
                    ' otherwise by 1 (50 → 49).
                    If rSetPoint > 50 Then
                        If rSetPoint Mod 10 <> 0 Then
                            rSetPoint = (CLng(rSetPoint) \ 10) * 10
                        Else
                            rSetPoint = rSetPoint - 10
                        End If
                    ElseIf rSetPoint <= 1 Then
                        rSetPoint = rSetPoint - 0.1
                    Else
                        rSetPoint = rSetPoint - 1
                    End If
                ElseIf e.Type = ScrollEventType.SmallDecrement Then ' Down
                    ' Going up: from 1 to below 50 it steps by 1, at 1 or less by 0.1, and from 50
                    ' it snaps to the next multiple of 10 (57 → 60, 60 → 70).
                    If rSetPoint >= 1 And rSetPoint < 50 Then
                        rSetPoint = rSetPoint + 1
                    ElseIf rSetPoint <= 1 Then
                        rSetPoint = rSetPoint + 0.1
                    Else
                        If rSetPoint Mod 10 <> 0 Then
                            rSetPoint = (CLng(rSetPoint) \ 10 + 1) * 10
                        Else
                            rSetPoint = rSetPoint + 10
                        End If
                    End If
                End If

        End Select
        ' sFormat stays empty except for the scientific fields.
        txt.Text = Format(rSetPoint, sFormat)
    End Sub

    ''' <summary>
    ''' Writes the calculated fields to the labels and text boxes. It also derives the half-value
    ''' and tenth-value thicknesses (ln 2 / rMy and ln 10 / rMy) and the attenuation factor e^rMyD /
    ''' B. Zero values leave their fields blank.
    ''' </summary>
    Private Sub ShowData()
        Dim rDL As Double
        Dim sFormattiert As String = ""
        Dim sFormat As String = ""
        Me.lblDichte.Text = Me.rDichte.ToString
        Me.lblMy.Text = ""
        sFormat = "0.000"
        ' Tiny coefficients are shown in scientific notation and large ones without decimals.
        If Me.rMy < 0.001 Then sFormat = "0.00E+00"
        If Me.rMy > 99 Then sFormat = "0"
        If Me.rMy <> 0 Then Me.lblMy.Text = Format(Me.rMy, sFormat)
        Me.lblMyD.Text = ""
        sFormat = "0.000"
        If Me.rMyD > 0 Then
            If Me.rMyD < 0.001 Then sFormat = "0.00E+00"
            If Me.rMyD > 99 Then sFormat = "0"
        End If
        If Me.rMyD <> 0 Then Me.lblMyD.Text = Format(Me.rMyD, sFormat)
        Me.lblB.Text = ""
        If Me.rAufbau <> 0 Then Me.lblB.Text = Microsoft.VisualBasic.Format(Me.rAufbau, "0.00")
        Me.lblE.Text = ""
        Me.lblGKE.Text = ""
        Me.lblGK.Text = ""
        If Me.bCalcEff = True Then
            If Me.rGKSum <> 0 Then Me.lblGK.Text = Format(Me.rGKSum, "0.000E+00")
        Else
            If Me.rGKEnergy <> 0 Then
                Me.lblE.Text = Format(Me.rEnergie, "0.000")
                Me.lblGKE.Text = Format(Me.rGKEnergy, "0.000E+00")
            End If
        End If
        Me.lblNuklid.Text = Me.sNuklid
        If Me.rAkt <> 0 Then Me.txtAkt.Text = FormatSci(Me.rAkt, "0.0E+00", "")
        Me.lblAbstand.Text = Me.txtAbstand.Text & " m"
        Me.txtDLOhne.Text = "" : Me.txtDLMit.Text = ""
        If Me.rDLOhne <> 0 Then Me.txtDLOhne.Text = FormatSci(Me.rDLOhne, "0.0E+00", "")
        If Me.rDLMit <> 0 Then Me.txtDLMit.Text = FormatSci(Me.rDLMit, "0.0E+00", "")

        'Halbwertschicht
        Me.lblHWert.Text = ""
        Try
            ' Example: rMy = 0.5 gives ln 2 / 0.5 ≈ 1.39, shown with two decimals because it is
            ' below 10.
            rDL = Log(2) / Me.rMy
            sFormattiert = "0"
            If rDL < 50 Then sFormattiert = "0.0"
            If rDL < 10 Then sFormattiert = "0.00"
            Me.lblHWert.Text = Microsoft.VisualBasic.Format(rDL, sFormattiert)
        Catch ex As Exception

        End Try
        'Zehntelwertschicht
        Me.lblZWert.Text = ""
        Try
            rDL = Log(10) / Me.rMy
            sFormattiert = "0"
            If rDL < 50 Then sFormattiert = "0.0"
            If rDL < 10 Then sFormattiert = "0.00"
            Me.lblZWert.Text = Microsoft.VisualBasic.Format(rDL, sFormattiert)
        Catch ex As Exception

        End Try
        'Abschwächungsfaktor in Abhängigkeit von My*d

        Me.lblSFaktor.Text = ""
        If Me.rAufbau <> 0 Then
            Try
                ' Inverse of the shielded fraction: rMyD = 2 and B = 1.8 give 7.389 / 1.8 ≈ 4.1.
                ' Values below 1 or from 100 up switch to scientific format.
                rDL = Exp(Me.rMyD) / Me.rAufbau
                sFormattiert = "0.0"
                If rDL < 1 Or rDL >= 100 Then sFormattiert = "0.0E+00"
                Me.lblSFaktor.Text = Microsoft.VisualBasic.Format(rDL, sFormattiert)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Selection changes in any of the three lists recalculate; a nuclide change must first rebuild
    ''' the energy list.
    ''' </summary>
    Private Sub cmbEnergie_SelectionChanged(sender As Object, e As EventArgs) Handles cmbEnergie.SelectionChanged
        CalcDL()
    End Sub

    Private Sub cmbNuklid_SelectionChanged(sender As Object, e As EventArgs) Handles cmbNuklid.SelectionChanged
        FindGammas()
        Call CalcDL()
    End Sub

    Private Sub cmbStoff_SelectionChanged(sender As Object, e As EventArgs) Handles cmbStoff.SelectionChanged
        Call CalcDL()
    End Sub

    ''' <summary>
    ''' Detaches the shared scroll handler and saves the current inputs, so the next Load can
    ''' restore the material, nuclide, energy and values.
    ''' </summary>
    Private Sub frmAbschirmrechner_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler scrAbstand.Scroll, AddressOf ScrollUpDown
        RemoveHandler scrAkt.Scroll, AddressOf ScrollUpDown
        RemoveHandler scrDicke.Scroll, AddressOf ScrollUpDown
        RemoveHandler scrDLMit.Scroll, AddressOf ScrollUpDown
        RemoveHandler scrDLOhne.Scroll, AddressOf ScrollUpDown
        With My.Settings
            .lShieldMaterial = Me.lStoff
            .sShieldNuclide = Me.sNuklid
            .sShieldEnergy = Me.sEnergy
            .rShieldThickness = Me.rDicke
            .rShieldDistance = Me.rAbstand
            .rShieldActivity = Me.rAkt
        End With
    End Sub

    ''' <summary>
    ''' Applies the saved inputs (zero means unset, so defaults are used), fills the lists, then
    ''' restores the saved selections. It finally enables the thickness box and runs the single
    ''' first calculation.
    ''' </summary>
    Private Sub frmAbschirmrechner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Disabled thickness suppresses CalcDL while ReadTables and the selection restore fire
        ' change events.
        Me.txtDicke.Enabled = False
        Me.StartPosition = FormStartPosition.CenterParent
        Dim i As Integer
        Dim drv As DataRowView
        With My.Settings
            If .rShieldActivity = 0 Then .rShieldActivity = 1.0E+09
            If .rShieldDistance = 0 Then .rShieldDistance = 0.1
            If .rShieldThickness = 0 Then .rShieldThickness = 1
            Me.txtDicke.Text = .rShieldThickness.ToString
            Me.txtAbstand.Text = .rShieldDistance.ToString
            Me.txtAkt.Text = FormatSci(.rShieldActivity, "0.0E+00", "")
        End With
        CTextBoxToDouble(Me.txtDicke)
        CTextBoxToDouble(Me.txtAbstand)
        CTextBoxToDouble(Me.txtAkt)

        AddHandler scrAbstand.Scroll, AddressOf ScrollUpDown
        AddHandler scrAkt.Scroll, AddressOf ScrollUpDown
        AddHandler scrDicke.Scroll, AddressOf ScrollUpDown
        AddHandler scrDLMit.Scroll, AddressOf ScrollUpDown
        AddHandler scrDLOhne.Scroll, AddressOf ScrollUpDown
        ' The lists must be filled before the saved material, nuclide and energy can be matched by
        ' index.
        Call ReadTables()
        With My.Settings
            If .lShieldMaterial <> 0 Then
                For i = 0 To Me.cmbStoff.ValueList.ValueListItems.Count - 1
                    drv = CType(Me.cmbStoff.Items(i).ListObject, DataRowView)
                    If CInt(drv("Nr")) = .lShieldMaterial Then
                        Me.cmbStoff.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If
            ' Restoring the nuclide raises its change event, which rebuilds the energy list before
            ' the saved energy is searched for in it.
            If Len(.sShieldNuclide) > 0 Then
                For i = 0 To Me.cmbNuklid.ValueList.ValueListItems.Count - 1
                    drv = CType(Me.cmbNuklid.Items(i).ListObject, DataRowView)
                    If CStr(drv("Name")) = .sShieldNuclide Then
                        Me.cmbNuklid.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If
            If Len(.sShieldEnergy) > 0 Then
                For i = 0 To Me.cmbEnergie.ValueList.ValueListItems.Count - 1
                    ' The saved energy is the trimmed text before "(", so a prefix match finds its
                    ' entry.
                    If Me.cmbEnergie.Items(i).DisplayText.StartsWith(.sShieldEnergy) Then
                        Me.cmbEnergie.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If
        End With
        ' Re-enabling the box ends the suppression, and the explicit CalcDL uses the restored
        ' selections.
        Me.txtDicke.Enabled = True
        CalcDL()
    End Sub

    Private Sub optBreit_Click(sender As Object, e As EventArgs) Handles optBreit.Click
        Call CalcDL()
    End Sub

    Private Sub optSchmal_Click(sender As Object, e As EventArgs) Handles optSchmal.Click
        Call CalcDL()
    End Sub

    Private Sub scrAbstand_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles scrAbstand.MouseUp
        Call CalcDL()
    End Sub
    Private Sub scrAkt_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles scrAkt.MouseUp
        Call CalcDL()
    End Sub

    ''' <summary>
    ''' After scrolling the shielded dose rate, the unshielded rate and the activity are solved
    ''' backwards, like ReCalcDLOhne. Fields are assigned only after every step has succeeded, so an
    ''' error leaves the previous state intact.
    ''' </summary>
    Private Sub scrDLMit_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles scrDLMit.MouseUp
        Dim rDL As Double
        Dim rAkt As Double
        Me.rDLMit = frmMain.GetTextBoxValue(Me.txtDLMit)
        Try
            rDL = Me.rDLMit / (Me.rAufbau * Exp(-Me.rMyD))
            Me.txtDLOhne.Text = FormatSci(rDL, "0.0E+00", "")
            rAkt = rDL * (Me.rAbstand ^ 2) / Me.rGK
            Me.txtAkt.Text = FormatSci(rAkt, "0.0E+00", "")
            Me.rDLOhne = rDL
            Me.rAkt = rAkt
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' After scrolling the unshielded dose rate, the activity and the shielded rate follow, like
    ''' ReCalcDLMit. Fields are assigned only after both have been computed.
    ''' </summary>
    Private Sub scrDLOhne_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles scrDLOhne.MouseUp
        Dim rDL As Double
        Dim rAkt As Double
        Me.rDLOhne = frmMain.GetTextBoxValue(Me.txtDLOhne)
        Try
            rAkt = Me.rDLOhne * (Me.rAbstand ^ 2) / Me.rGK
            Me.txtAkt.Text = FormatSci(rAkt, "0.0E+00", "")
            rDL = Me.rDLOhne * Me.rAufbau * Exp(-Me.rMyD)
            Me.txtDLMit.Text = FormatSci(rDL, "0.0E+00", "")
            Me.rDLMit = rDL
            Me.rAkt = rAkt
        Catch ex As Exception

        End Try

    End Sub
    Private Sub scrDicke_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles scrDicke.MouseUp
        Call CalcDL()
    End Sub

    Private Sub txtAbstand_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAbstand.KeyDown
        If e.KeyCode = Keys.Return Then CalcDL()
    End Sub
    Private Sub txtAbstand_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAbstand.KeyPress
        CheckTextBoxNumericInput(Me.txtAbstand, "0.00", e)
    End Sub
    Private Sub txtAbstand_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAbstand.Leave
        Call CalcDL()
    End Sub
    Private Sub txtAkt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAkt.KeyDown
        If e.KeyCode = Keys.Return Then CalcDL()
    End Sub
    Private Sub txtAkt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAkt.KeyPress
        CheckTextBoxNumericInput(Me.txtAkt, "0.0E-00", e)
    End Sub

    Private Sub txtAkt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAkt.Leave
        Call CalcDL()
    End Sub

    Private Sub txtDicke_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDicke.KeyDown
        If e.KeyCode = Keys.Return Then CalcDL()
    End Sub

    Private Sub txtDicke_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDicke.KeyPress
        CheckTextBoxNumericInput(Me.txtDicke, "0.0", e)
    End Sub
    Private Sub txtDicke_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDicke.Leave
        Call CalcDL()
    End Sub

    ''' <summary>
    ''' The dose-rate boxes drive back-calculation instead of CalcDL, so typing a rate changes the
    ''' activity rather than the rate being overwritten.
    ''' </summary>
    Private Sub txtDLMit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDLMit.KeyDown
        If e.KeyCode = Keys.Return Then ReCalcDLOhne()
    End Sub

    Private Sub txtDLMit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDLMit.KeyPress
        CheckTextBoxNumericInput(Me.txtDLMit, "0.0E-00", e)
    End Sub

    Private Sub txtDLMit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDLMit.Leave
        ReCalcDLOhne()
    End Sub

    Private Sub txtDLOhne_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDLOhne.KeyDown
        If e.KeyCode = Keys.Return Then ReCalcDLMit()
    End Sub

    Private Sub txtDLOhne_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDLOhne.KeyPress
        CheckTextBoxNumericInput(Me.txtDLOhne, "0.0E-00", e)
    End Sub

    ''' <summary>
    ''' Leaving the unshielded rate box recomputes the activity and the shielded rate from it.
    ''' </summary>
    Private Sub txtDLOhne_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDLOhne.Leave
        ReCalcDLMit()

    End Sub

End Class
