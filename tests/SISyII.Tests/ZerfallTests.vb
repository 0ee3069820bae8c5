Imports System.Reflection
Imports System.Windows.Forms
Imports JALSANIXUtil

''' <summary>
''' The decay calculator (frmZerfall) through its own controls, and the main window's decay chart
''' mouse, on the shipped data (Co-60: HWZ 1925.38 d; Sr-90 → Y-90 → Zr-90).
''' </summary>
Public Class ZerfallTests

    Public Sub New()
        StartProgram()
    End Sub

    ''' <summary>Opens frmZerfall on the nuclide shown in the main window, runs oAction on it, closes it.</summary>
    Private Shared Sub WithForm(ByVal sNuclide As String, ByVal oAction As Action(Of SISyII.frmZerfall))
        Dim sSearch As String = sNuclideSearch
        ShowNuclide(sNuclide)
        UI(Sub()
               Dim oForm As New SISyII.frmZerfall
               Try
                   oForm.Show()
                   Assert.Equal(sNuclide, oForm.txtNuklid.Text)
                   oAction(oForm)
               Finally
                   oForm.Close()
                   oForm.Dispose()
                   ' PaintDecay hands its nuclide to the main search.
                   sNuclideSearch = sSearch
               End Try
           End Sub)
    End Sub

    ''' <summary>Calculates 1E6 Bq forwards over Co-60's half-life (1925.38 d) from today noon.</summary>
    Private Shared Sub CalculateOneCo60HalfLife(ByVal oForm As SISyII.frmZerfall)
        Dim dStart As Date = Today.AddHours(12)
        oForm.dteBeginn.Value = dStart : oForm.timBeginn.Value = dStart
        oForm.dteEnde.Value = dStart.AddDays(1925.38) : oForm.timEnde.Value = dStart.AddDays(1925.38)
        oForm.txtAktBeginn.Text = "1.000E06"
        Raise(oForm.btnBerechnen, "Click", EventArgs.Empty)
    End Sub

    ''' <summary>Co-60 keeps half after one half-life; Ni-60 is stable: its chart and table show the sum line.</summary>
    <Fact>
    Public Sub ActivityOneHalfLifeLaterIsHalved()
        WithForm("Co-60", Sub(oForm)
                              CalculateOneCo60HalfLife(oForm)
                              Assert.Equal(500000.0, Basics.CTextBoxToDouble(oForm.txtAktEnde), 0)
                          End Sub)
        WithForm("Ni-60", Sub(oForm)
                              CalculateOneCo60HalfLife(oForm)
                              Dim oChart As Object = GetType(SISyII.frmZerfall).GetProperty("chtAktivitaet", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(oForm)
                              Assert.Equal(2, oChart.Series.Count)
                              Assert.Equal("Summe", oForm.lblNuklid.Text)
                          End Sub)
    End Sub

    ''' <summary>Backwards in time mode the start activity is the larger one.</summary>
    <Fact>
    Public Sub TimeBackwardsGivesStartTwoHalfLivesEarlier()
        lstMessages.Clear()
        WithForm("Co-60", Sub(oForm)
                              Dim dEnd As Date = Today.AddHours(12)
                              oForm.optCalcMode.CheckedIndex = 1
                              oForm.optDirection.CheckedIndex = 1
                              oForm.dteEnde.Value = dEnd : oForm.timEnde.Value = dEnd
                              oForm.txtAktBeginn.Text = "1.000E06"
                              oForm.txtAktEnde.Text = "2.500E05"
                              Raise(oForm.btnBerechnen, "Click", EventArgs.Empty)
                              Dim dStart As Date = CDate(oForm.dteBeginn.Text & " " & oForm.timBeginn.Text)
                              Assert.InRange((dEnd.AddDays(-2 * 1925.38) - dStart).TotalSeconds, -1, 1)
                          End Sub)
        Assert.Empty(lstMessages)
    End Sub

    <Fact>
    Public Sub DoubleClickOnDaughterBoxShowsIt()
        ShowNuclide("Sr-90")
        UI(Sub()
               Dim GetField = Function(sName As String) GetType(SISyII.frmMain).GetField(sName, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frmMain)
               Dim rBox As Single = CSng(GetField("rDecayBoxSize"))
               ' Y-90: N 51, P 39
               Dim x As Integer = CInt((51 - CInt(GetField("lNMin")) + 0.5) * rBox)
               Dim y As Integer = CInt((CInt(GetField("lPMax")) - 39 + 0.5) * rBox)
               Raise(frmMain.picZerfall, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
               Raise(frmMain.picZerfall, "DoubleClick", EventArgs.Empty)
               Assert.Equal("Y-90", sNuclideShowed)
               Assert.Equal("Y-90", frmMain.txtSuche.Text)
           End Sub)
    End Sub

End Class
