Imports System.Windows.Forms

''' <summary>Die Aufrufe von MessageBox.Show, die das Programm benutzt.</summary>
Public NotInheritable Class MessageBoxEx

    ''' <summary>
    ''' Each overload passes its arguments unchanged to the MessageBox.Show overload of the same
    ''' shape and returns that call's DialogResult.
    ''' </summary>
    Public Shared Function Show(ByVal sText As String, ByVal sCaption As String) As DialogResult
        Return MessageBox.Show(sText, sCaption)
    End Function

    ''' <summary>
    ''' Without an owner, the box is tied to the window that is currently active.
    ''' </summary>
    Public Shared Function Show(ByVal sText As String, ByVal sCaption As String, ByVal eButtons As MessageBoxButtons) As DialogResult
        Return MessageBox.Show(sText, sCaption, eButtons)
    End Function

    Public Shared Function Show(ByVal sText As String, ByVal sCaption As String, ByVal eButtons As MessageBoxButtons, ByVal eIcon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(sText, sCaption, eButtons, eIcon)
    End Function

    ''' <summary>
    ''' The owner variants make the box modal to the given window instead of to the active one.
    ''' </summary>
    Public Shared Function Show(ByVal oOwner As IWin32Window, ByVal sText As String, ByVal sCaption As String) As DialogResult
        Return MessageBox.Show(oOwner, sText, sCaption)
    End Function

    Public Shared Function Show(ByVal oOwner As IWin32Window, ByVal sText As String, ByVal sCaption As String, ByVal eButtons As MessageBoxButtons) As DialogResult
        Return MessageBox.Show(oOwner, sText, sCaption, eButtons)
    End Function

End Class
