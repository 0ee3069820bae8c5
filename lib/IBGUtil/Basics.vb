Imports System.Drawing
Imports System.Windows.Forms

Public Module Basics

    ''' <summary>Malt einen gefüllten Kreis mit Mittelpunkt (lX, lY) auf das Steuerelement.</summary>
    Public Sub DrawCircle(ByVal oControl As Control, ByVal oColor As Color, ByVal lX As Integer, ByVal lY As Integer, ByVal lDiameter As Integer)
        Using g As Graphics = oControl.CreateGraphics(), oBrush As New SolidBrush(oColor)
            g.FillEllipse(oBrush, lX - lDiameter \ 2, lY - lDiameter \ 2, lDiameter, lDiameter)
        End Using
    End Sub

    ''' <summary>
    ''' Sucht die erste Zeile, deren Zelle in Spalte lColumn den Text sText hat (ohne Beachtung der
    ''' Groß-/Kleinschreibung); mit bSelect wird sie zur aktuellen, markierten und sichtbaren Zeile.
    ''' </summary>
    Public Function DGVSelectRow2String(ByVal dgv As DataGridView, ByVal lColumn As Integer, ByVal sText As String, ByVal bSelect As Boolean) As Boolean
        For Each oRow As DataGridViewRow In dgv.Rows
            If String.Equals(CStr(oRow.Cells(lColumn).FormattedValue), sText, StringComparison.OrdinalIgnoreCase) Then
                If bSelect Then
                    dgv.CurrentCell = oRow.Cells(lColumn)
                    oRow.Selected = True
                    dgv.FirstDisplayedScrollingRowIndex = oRow.Index
                End If
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>Die aktuelle Zeile, sonst die erste markierte, sonst Nothing.</summary>
    Public Function DGVGetCurrentRow(ByVal dgv As DataGridView) As DataGridViewRow
        If dgv.CurrentRow IsNot Nothing Then Return dgv.CurrentRow
        If dgv.SelectedRows.Count > 0 Then Return dgv.SelectedRows(0)
        Return Nothing
    End Function

End Module
