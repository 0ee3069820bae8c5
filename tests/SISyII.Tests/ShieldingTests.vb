Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors

''' <summary>
''' The two shielding calculators, driven through their own controls on the shipped data. The
''' forms save their inputs to My.Settings on closing; each test puts the settings back.
''' </summary>
Public Class ShieldingTests
    Implements IDisposable

    ''' <summary>
    ''' Holds the seven settings in a fixed order, and Dispose writes them back by the same indexes.
    ''' </summary>
    Private aSaved() As Object

    Public Sub New()
        StartProgram()
        With SISyII.My.Settings
            aSaved = {.sShieldNuclide, .sShieldEnergy, .lShieldMaterial, .rShieldActivity, .rShieldDistance, .rShieldThickness, .lShieldDuration}
        End With
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        With SISyII.My.Settings
            .sShieldNuclide = aSaved(0) : .sShieldEnergy = aSaved(1) : .lShieldMaterial = aSaved(2)
            .rShieldActivity = aSaved(3) : .rShieldDistance = aSaved(4) : .rShieldThickness = aSaved(5) : .lShieldDuration = aSaved(6)
        End With
    End Sub

    Private Shared Sub Pick(ByVal oCombo As UltraComboEditor, ByVal sText As String)
        ' Selects the first item whose DisplayText starts with sText. When none matches, FindIndex
        ' gives -1 and nothing is selected.
        oCombo.SelectedIndex = oCombo.Items.Cast(Of Infragistics.Win.ValueListItem).ToList.FindIndex(Function(o) o.DisplayText.StartsWith(sText))
    End Sub

    Private Shared Sub Enter(ByVal oBox As Control, ByVal sText As String)
        ' The Enter key after the text is what makes the forms take the input.
        oBox.Text = sText
        Raise(oBox, "KeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Sub ClickUpArrow(ByVal oBar As Control)
        ' The press at 5,2 lies near the top of the bar, where the upper arrow is.
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, 5, 2, 0)
        Raise(oBar, "MouseDown", e)
        Raise(oBar, "MouseUp", e)
    End Sub

    <Fact>
    Public Sub DoseRateBehindLeadWithBuildUp()
        UI(Sub()
               Dim oForm As New SISyII.frmAbschirmrechner
               oForm.Show()
               Pick(oForm.cmbStoff, "Blei")
               Pick(oForm.cmbNuklid, "Co-60")
               ' Co-60: (1.1732·0.9985 + 1.3325·0.9998) / (0.9985 + 0.9998) = 1.253 MeV
               Assert.Equal(Format(1.253, "0.000") & " (effektiv)", oForm.cmbEnergie.Items(0).DisplayText)
               ' Cs-137 is set behind 5 cm of lead, at 1 m, with 1E9 Bq.
               Pick(oForm.cmbNuklid, "Cs-137")
               Enter(oForm.txtDicke, "5")
               Enter(oForm.txtAbstand, "1")
               Enter(oForm.txtAkt, "1E9")
               ' A·Γ/r² = 1E9 · 9.3E-14 / 1² Sv/h; μ = 0.1136 cm²/g · 11.35 g/cm³ at 0.662 MeV,
               ' B between μd 4 and 7 and between 0.5 and 1 MeV.
               Assert.Equal(Format(0.000093, "0.0E+00"), oForm.txtDLOhne.Text)
               ' μ = 0.1136 · 11.35 = 1.28936 per cm, so lblMyD shows μ·d = 1.28936 · 5 = 6.447.
               Assert.Equal(Format(1.289, "0.000"), oForm.lblMy.Text)
               Assert.Equal(Format(6.447, "0.000"), oForm.lblMyD.Text)
               Assert.Equal(Format(2.25, "0.00"), oForm.lblB.Text)
               ' 9.3E-5 · 2.25 · e^−6.447 ≈ 3.3E-7: the unshielded rate times B and the
               ' exponential attenuation.
               Assert.Equal(Format(0.00000033, "0.0E+00"), oForm.txtDLMit.Text)
               ' 0.54 = ln 2 / 1.28936 and 1.79 = ln 10 / 1.28936, both in cm.
               Assert.Equal(Format(0.54, "0.00"), oForm.lblHWert.Text)
               Assert.Equal(Format(1.79, "0.00"), oForm.lblZWert.Text)
               ' Narrow beam sets B to 1, so the shielded rate falls to 9.3E-5 · e^−6.447 ≈
               ' 1.5E-7.
               oForm.optSchmal.Checked = True
               Raise(oForm.optSchmal, "Click", EventArgs.Empty)
               Assert.Equal(Format(1, "0.00"), oForm.lblB.Text)
               Assert.Equal(Format(0.00000015, "0.0E+00"), oForm.txtDLMit.Text)

               ' Working back: a shielded dose rate gives the activity.
               Enter(oForm.txtDLMit, "3E-7")
               ' With B still 1, the activity is 1E9 · 3E-7 / 1.475E-7 ≈ 2.03E9, shown as 2.0E+09.
               Assert.Equal(Format(2.0E+09, "0.0E+00"), oForm.txtAkt.Text)

               ' The upper arrow raises the thickness by 1 cm and recalculates.
               ClickUpArrow(oForm.scrDicke)
               Assert.Equal("6", oForm.txtDicke.Text)
               Assert.Equal(Format(7.737, "0.000"), oForm.lblMyD.Text)

               Dim eKey As New KeyPressEventArgs("x"c)
               Raise(oForm.txtAkt, "KeyPress", eKey)
               ' A letter typed into txtAkt is swallowed.
               Assert.True(eKey.Handled)

               oForm.Close()
               ' Closing stores the inputs, and a new form reads them back: Cs-137, lead and 6 cm.
               Assert.Equal(6.0, SISyII.My.Settings.rShieldThickness)
               Assert.Equal("Cs-137", SISyII.My.Settings.sShieldNuclide)
               oForm = New SISyII.frmAbschirmrechner
               oForm.Show()
               Assert.Equal("Cs-137", oForm.cmbNuklid.Text)
               Assert.Equal("Blei", oForm.cmbStoff.Text)
               Assert.Equal("6", oForm.txtDicke.Text)
               oForm.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub BuildUpFactorInterpolatesInMydAndEnergy()
        UI(Sub()
               Dim oForm As New SISyII.frmAbschirmrechner
               oForm.Show()
               Pick(oForm.cmbStoff, "Blei")
               Dim oType As Type = oForm.GetType()
               ' SetField writes the private instance fields rEnergie and rMyD through reflection.
               ' This lets the private CalcB be tested without the input boxes.
               Dim SetField = Sub(sName As String, rValue As Double) oType.GetField(sName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(oForm, rValue)
               ' A tabulated point (lead, 1 MeV, μd 4) gives the table value.
               SetField("rEnergie", 1.0) : SetField("rMyD", 4)
               Assert.Equal(2.26, CDbl(CallPrivate(oForm, "CalcB")), 6)
               ' Between: μd 5.5 gives 1.845 at 0.5 MeV and 2.64 at 1 MeV, so 2.2425 at 0.75 MeV.
               SetField("rEnergie", 0.75) : SetField("rMyD", 5.5)
               Assert.Equal(2.2425, CDbl(CallPrivate(oForm, "CalcB")), 6)
               oForm.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub DoseForStayBehindLead()
        UI(Sub()
               ' Set before the form is created, so the form must load 100 into txtDauer.
               SISyII.My.Settings.lShieldDuration = 100
               Dim oForm As New SISyII.frmAbschirmrechner2
               oForm.Show()
               Assert.Equal("100", oForm.txtDauer.Text)
               Pick(oForm.cmbStoff, "Blei")
               Pick(oForm.cmbNuklid, "Cs-137")
               Enter(oForm.txtAkt, "1E9")
               Enter(oForm.txtDicke, "5")
               Enter(oForm.txtAbstand, "1")
               ' Transmission 0.00406 at 5 cm: F = 246.3; 1E9 Bq · 0.093 mSv m²/(h GBq) at 1 m.
               Assert.Equal(Format(246.31, "0.00"), oForm.lblSFaktor.Text)
               Assert.Equal(Format(0.000093, "0.0E+00"), oForm.txtDLOhne.Text)
               ' 9.3E-5 / 246.31 ≈ 3.8E-7, which over 100 hours gives the dose of 3.8E-5; 2000
               ' hours give 7.6E-4.
               Assert.Equal(Format(0.00000038, "0.0E+00"), oForm.txtDLMit.Text)
               Assert.Equal(Format(0.000038, "0.0E+00"), oForm.lblDosis.Text)
               Enter(oForm.txtDauer, "2000")
               Assert.Equal(Format(0.00076, "0.0E+00"), oForm.lblDosis.Text)
               ' A zero distance stops the calculation and leaves no earlier result; leaving the
               ' emptied dose-rate boxes keeps the entered activity.
               Enter(oForm.txtAbstand, "0")
               Assert.Equal({"", "", "", "", ""}, {oForm.txtDLMit.Text, oForm.lblDosis.Text, oForm.lblSFaktor.Text, oForm.lblDR.Text, oForm.dgvVergleich.Rows(0).Cells("F").Value.ToString})
               Raise(oForm.txtDLMit, "Leave", EventArgs.Empty)
               Raise(oForm.txtDLOhne, "Leave", EventArgs.Empty)
               Assert.Equal(Format(1000000000.0, "0.0E+00"), oForm.txtAkt.Text)
               oForm.Close()
               ' Closing saves the last entered duration.
               Assert.Equal(2000, SISyII.My.Settings.lShieldDuration)
           End Sub)
    End Sub

    <Fact>
    Public Sub ShieldingFactorBetweenTableRows()
        UI(Sub()
               Dim oForm As New SISyII.frmAbschirmrechner2
               oForm.Show()
               Pick(oForm.cmbStoff, "Blei")
               Pick(oForm.cmbNuklid, "Cs-137")
               ' 4 cm lies halfway between the 3 and 5 cm rows, so F = (1/0.0417 + 1/0.00406) / 2
               ' = (23.98 + 246.31) / 2.
               Enter(oForm.txtDicke, "4")
               ' F is interpolated linearly between 3 cm (1/0.0417) and 5 cm (1/0.00406): 135.14.
               Assert.Equal(Format(135.14, "0.00"), oForm.lblSFaktor.Text)
               ' Concrete reaches 1/135.14 between 40 cm (0.0103) and 50 cm (0.00216), linear in
               ' transmission: 43.6 cm.
               Dim oBeton As DataGridViewRow = oForm.dgvVergleich.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Material").Value.ToString = "Beton")
               ' 1/135.14 = 0.0074 lies (0.0103 − 0.0074) / (0.0103 − 0.00216) = 0.356 of the way
               ' from 40 to 50 cm, which gives 43.6.
               Assert.Equal(Format(43.6, "0.0"), oBeton.Cells("F").Value.ToString)
               oForm.Close()
           End Sub)
    End Sub

End Class
