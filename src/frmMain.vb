' Handles the main window's events. On load it starts the application and restores the saved
' window bounds, and once the window is first shown it checks the key, runs a database step and
' may start a download. Menu items open modal dialogs or start registration, the update check or
' the help text. A nuclide is looked up from the search box, the favourites combo or the element
' and mass grids, and sNuclideShowed ties the shown nuclide to the favourite add and remove
' buttons. Closing is cancelled when AppClose returns False, and a timer keeps the status strip
' clock current.
Option Strict Off
Option Explicit On
Imports System.Threading
Imports Infragistics.Win.Misc
Imports Infragistics.Documents.Excel
Imports IBGBFSODL
Imports System.Environment
Imports IBGUtil

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private rDecayBoxSize As Single
    Private lNMin, lNMax, lPMin, lPMax As Integer
    Private lNTotal, lPTotal As Integer
    Private tdUhr As Thread

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

#Region "Events"

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AppStart()
        ' The default size is set before the saved bounds, so saved bounds win whenever a width
        ' greater than zero was stored.
        ResizeForm(Me, 1317, 801)
        ' The stored window place is taken back only when one was saved.
        With My.Settings
            If .lScreenWidth > 0 Then
                Me.SetBounds(.lScreenLeft, .lScreenTop, .lScreenWidth, .lScreenHeight)
            End If
        End With
    End Sub

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires after the window is first displayed, so the registration prompt appears over
        ' a visible main window and before the database step runs.
        If CheckIsOldKey() Then Registrieren(True)
        DatabaseDowngradeVektor()
        ' The strip comes back as it was saved; the "noodl" argument has set the setting False.
        If My.Settings.bDownloadBfSODL Then
            tsmiBfSODL.Checked = True
            BfSODLDownload()
        End If
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' AppClose returning False sets Cancel to True and keeps the window open; returning True
        ' lets it close.
        e.Cancel = Not AppClose()
    End Sub

    Private Sub TsmiEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsmiEnd.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The search keeps one instance, so a second opening shows the last search; the other dialogs
    ''' start anew each time.
    ''' </summary>
    Private Sub TsmiSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsmiSearch.Click
        frmSearch.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' One handler serves ten menu items, and the sender's Name picks which dialog to build.
    ''' </summary>
    Private Sub TsmiForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsmiAWerte.Click, TsmiGWDeutsch.Click, TsmiGWSchweiz.Click, tsmiDictionary.Click, TsmiInformation.Click, TsmiZerfallsberechnung.Click, TsmiNuklidvektor.Click, TsmiTransportberechnung.Click, TsmiAbschirmberechnung.Click, tsmiDosisLuftHaut.Click
        Dim oForm As Form = Nothing

        ' Each Case string must match the item's Name exactly as written, including the lower-case
        ' "tsmi" prefixes.
        Select Case CType(sender, ToolStripItem).Name
            Case "TsmiAWerte" : oForm = New frmIAEA
            Case "TsmiGWDeutsch" : oForm = New frmSSVDeutsch
            Case "TsmiGWSchweiz" : oForm = New frmSSVSchweiz
            Case "tsmiDictionary" : oForm = New frmDictionary
            Case "TsmiInformation" : oForm = New frmAbout
            Case "TsmiZerfallsberechnung" : oForm = New frmZerfall
            Case "TsmiNuklidvektor" : oForm = New frmNVCalc
            Case "TsmiTransportberechnung" : oForm = New frmTransportrechner
            Case "TsmiAbschirmberechnung" : oForm = New frmAbschirmrechner
            Case "tsmiDosisLuftHaut" : oForm = New frmAbschirmrechner2
        End Select

        ' Each item in the Handles clause has a matching Case, so oForm is set before it is shown.
        oForm.ShowDialog(Me)
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here once
        ' the dialog returns.
        oForm.Dispose()
    End Sub

    Private Sub TsmiUranberechnung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsmiUranberechnung.Click
        ShowComingSoon()
    End Sub

    Private Sub tsmiRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRegister.Click
        Registrieren()
    End Sub

    Private Sub TsmiUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsmiUpdate.Click
        Check4Update(False)
    End Sub

    Private Sub tsmiHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiHelp.Click
        Dim sMsg As String = "Nuklid suchen: Namen wie Co-60 oder Tc-99m eingeben und Enter drücken," & vbCrLf &
                             "oder links Element und Masse wählen." & vbCrLf & vbCrLf &
                             "Menü Suchen: Nuklide nach Alpha-, Beta- oder Gammaenergie." & vbCrLf &
                             "Menü Tabelle: A-Werte IAEA (Transport), Grenzwerte Deutschland und Schweiz." & vbCrLf &
                             "Menü Berechnen: Zerfall, Nuklidvektor, Abschirmung, Dosis und Transport." & vbCrLf &
                             "Menü Unterstützung: Übersetzungen (Wörterbuch)." & vbCrLf & vbCrLf &
                             "Rechtsklick auf eine Tabelle des Hauptfensters speichert sie als Excel-Datei."
        MessageBoxEx.Show(sMsg, Setting.AppName & " - Hilfe", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub lblTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTest.Click
        MessageBoxEx.Show("Testmodus" & vbCrLf & "Daten: " & Setting.AppData, Setting.AppName)
    End Sub

    Private Sub Tmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr.Tick
        ' HH gives a 24-hour clock, so 14:05:09 is shown rather than 02:05:09.
        TslblTime.Text = Format(Now, "HH:mm:ss")
        TslblDate.Text = Format(Now, "dd.MM.yyyy")
    End Sub

    Private Sub txtSuche_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSuche.KeyDown
        ' Only Enter starts a search; other keys just edit the text.
        If e.KeyCode = Keys.Enter Then NewNuclideSearch()
    End Sub

    Private Sub txtSuche_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSuche.Enter
        txtSuche.SelectAll()
    End Sub

    ''' <summary>
    ''' Typing another name than the one shown resets the colours and the shown nuclide as ClearData
    ''' does, so the next search shows the data again.
    ''' </summary>
    Private Sub txtSuche_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSuche.ValueChanged
        ' While the form is loading, text changes made by setup code leave the state untouched.
        If bFormLoad Then Exit Sub
        ' Returning to the text stored in Tag keeps the current nuclide and colours, so nothing is
        ' reset.
        If txtSuche.Text = CStr(txtSuche.Tag) Then Exit Sub
        sNuclideShowed = ""
        With txtSuche.Appearance
            .BackColor = Color.White
            .ForeColor = Color.Black
        End With
    End Sub

    Private Sub cmbFavoriten_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFavoriten.SelectionChanged
        ' Clearing the combo's selection also raises this event, and nothing is searched then.
        If cmbFavoriten.SelectedItem Is Nothing Then Exit Sub
        ' Setting the text first raises ValueChanged, which clears sNuclideShowed and the colours
        ' before the search runs.
        txtSuche.Text = cmbFavoriten.Text
        NewNuclideSearch()
    End Sub

    Private Sub picFavAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFavAdd.Click
        ' A favourite can only be added while a nuclide is shown, and a name already in dtFavs is
        ' not added twice.
        If sNuclideShowed = "" Then Exit Sub
        If GetRowIndex(dtFavs, "Nuklid", sNuclideShowed) >= 0 Then Exit Sub
        FavComboAddRow(sNuclideShowed)
        ' Saving right after each change keeps both XML files in step with the combo.
        FavSave()
    End Sub

    Private Sub picFavRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFavRemove.Click
        ' A negative index means the shown nuclide is not among the favourites, so nothing is
        ' removed or written.
        Dim lIndex As Integer = GetRowIndex(dtFavs, "Nuklid", sNuclideShowed)
        If lIndex < 0 Then Exit Sub
        dtFavs.Rows.RemoveAt(lIndex)
        FavSave()
    End Sub

    ''' <summary>
    ''' Writes the favourites and their x-backup, which AppStart takes back when the file is missing.
    ''' </summary>
    Private Sub FavSave()
        dtFavs.WriteXml(sFavXML)
        dtFavs.WriteXml(Setting.AppData & "xSISyFav.xml")
    End Sub

    Private Sub grdElemente_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles grdElemente.AfterSelectChange
        ' Choosing an element fills the mass grid, and choosing a mass there then shows the
        ' nuclide data.
        ReadMass()
    End Sub

    Private Sub grdMasse_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles grdMasse.AfterSelectChange
        ShowData()
    End Sub

#End Region

End Class
