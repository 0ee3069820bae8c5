Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread with its message loop, as the program does, and
''' answers the message boxes they show with eAnswer, keeping their texts in lstMessages.
''' </summary>
Public Module UiHarness

    Public lstMessages As New List(Of String)
    Public eAnswer As DialogResult = DialogResult.OK
    ''' <summary>The next save dialog gets this file name (its extension picks the file type) and is confirmed.</summary>
    Public sSaveFile As String = ""
    ''' <summary>The text typed into an InputBox, which is then confirmed.</summary>
    Public sInput As String = ""
    Private oInvoker As Control

    Public ReadOnly Property frmMain As SISyII.frmMain
        Get
            Return Global.SISyII.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>Runs oAction on the UI thread; its exception is thrown here.</summary>
    Public Sub UI(ByVal oAction As Action)
        Dim oError As Exception = Nothing
        If oInvoker Is Nothing Then StartUiThread()
        oInvoker.Invoke(Sub()
                            Try
                                oAction()
                            Catch ex As Exception
                                oError = ex
                            End Try
                        End Sub)
        If oError IsNot Nothing Then Throw New TargetInvocationException(oError)
    End Sub

    ''' <summary>Shows the main window once, as the program starts it.</summary>
    Public Sub StartProgram()
        UI(Sub()
               If Not frmMain.Visible Then frmMain.Show()
               Application.DoEvents()
           End Sub)
    End Sub

    ''' <summary>Types the nuclide into the main window's search box and presses Enter, as a user does.</summary>
    Public Sub ShowNuclide(ByVal sNuclide As String)
        UI(Sub()
               frmMain.txtSuche.Text = sNuclide
               Raise(frmMain.txtSuche, "KeyDown", New KeyEventArgs(Keys.Enter))
           End Sub)
    End Sub

    ''' <summary>Raises a control's event the way the control does, through its On... method.</summary>
    Public Sub Raise(ByVal oControl As Object, ByVal sEvent As String, ByVal e As EventArgs)
        oControl.GetType().GetMethod("On" & sEvent, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public,
                                     Nothing, {e.GetType()}, Nothing).Invoke(oControl, {e})
    End Sub

    ''' <summary>Calls a form's private method, e.g. a handler that no control raises here.</summary>
    Public Function CallPrivate(ByVal oObject As Object, ByVal sName As String, ParamArray aArgs() As Object) As Object
        Return oObject.GetType().GetMethod(sName, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(oObject, aArgs)
    End Function

    Private Sub StartUiThread()
        Dim oReady As New ManualResetEvent(False)
        Dim oThread As New Thread(Sub()
                                      oInvoker = New Control
                                      oInvoker.CreateControl()
                                      Dim oTimer As New System.Windows.Forms.Timer With {.Interval = 200}
                                      AddHandler oTimer.Tick, AddressOf AnswerMessageBoxes
                                      AddHandler oTimer.Tick, AddressOf AnswerSaveDialogs
                                      oTimer.Start()
                                      oReady.Set()
                                      Application.Run()
                                  End Sub)
        oThread.SetApartmentState(ApartmentState.STA)
        oThread.IsBackground = True
        oThread.Start()
        oReady.WaitOne()
    End Sub

    Private Sub AnswerMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each oForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If oForm.GetType().Name = "MessageBoxForm" AndAlso oForm.Visible Then
                lstMessages.Add(CStr(oForm.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(oForm)))
                oForm.DialogResult = eAnswer
            ElseIf oForm.GetType() Is GetType(Form) AndAlso oForm.AcceptButton IsNot Nothing AndAlso oForm.Visible Then
                oForm.Controls.OfType(Of TextBox)().First().Text = sInput
                oForm.AcceptButton.PerformClick()
            End If
        Next
    End Sub

    ''' <summary>Mono's file dialog is a DialogForm whose owner field holds the SaveFileDialog.</summary>
    Private Sub AnswerSaveDialogs(ByVal sender As Object, ByVal e As EventArgs)
        Const eFlags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        For Each oForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If sSaveFile = "" OrElse oForm.GetType().Name <> "DialogForm" OrElse Not oForm.Visible Then Continue For
            Dim oDlg As SaveFileDialog = TryCast(oForm.GetType().GetField("owner", eFlags).GetValue(oForm), SaveFileDialog)
            If oDlg Is Nothing Then Continue For
            Dim aFilter() As String = oDlg.Filter.Split("|"c)
            Dim lType As Integer = Array.IndexOf(aFilter, "*" & IO.Path.GetExtension(sSaveFile))
            If lType > 0 Then CType(GetType(FileDialog).GetField("fileTypeComboBox", eFlags).GetValue(oDlg), ComboBox).SelectedIndex = lType \ 2
            CType(GetType(FileDialog).GetField("fileNameComboBox", eFlags).GetValue(oDlg), ComboBox).Text = sSaveFile
            sSaveFile = ""
            CType(GetType(FileDialog).GetField("openSaveButton", eFlags).GetValue(oDlg), Button).PerformClick()
        Next
    End Sub

End Module
