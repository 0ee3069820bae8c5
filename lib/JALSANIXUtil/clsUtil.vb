''' <summary>
''' Wird von frmZerfall.vb importiert; die Hilfsfunktionen, die es aufruft, stehen in Basics.
''' </summary>
Public NotInheritable Class clsUtil
End Class
