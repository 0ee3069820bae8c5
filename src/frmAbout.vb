' Fills the About dialog's labels when it loads by swapping placeholders for the assembly version,
' the current year and license values, and closes it on OK.
Imports JALSANIXUtil
Imports System.Reflection

Public Class frmAbout

  Private Sub cmdOkClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

    Me.Close()
  End Sub

  Private Sub frmAboutLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim ClientKey As String

    '---Version und Copyright aus Assembly
    Dim AssName As AssemblyName = Assembly.GetExecutingAssembly.GetName
    Dim Version As String = AssName.Version.Major.ToString & "." & _
                            AssName.Version.Minor.ToString & "." & _
                            AssName.Version.Build.ToString

    ' Replace swaps every "X" in the label text, not just the first one.
    lblVersion.Text = Replace(lblVersion.Text, "X" _
                              , Version)
    lblCopyright.Text = Replace(lblCopyright.Text, "Y" _
                              , DateAndTime.Now.Year.ToString)


    With oLicense
      ' ReadLicense is called before Clientkey and Art are read for the "[K]" and "[A]"
      ' placeholders.
      .ReadLicense(Setting.LicFile)
      ClientKey = .Clientkey
      lblLicense.Text = Replace(lblLicense.Text, "[K]", ClientKey)
      lblLicense.Text = Replace(lblLicense.Text, "[A]", .Art)
    End With
  End Sub

End Class
