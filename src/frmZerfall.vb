' Designer-generated half of a Windows Forms dialog: it holds the form's nuclide, activity, time
' and table fields, builds the designer controls in the constructor, and releases the designer
' component container before disposing the base form.
#Region "Imports"

Imports JALSANIXUtil.clsUtil

#End Region

''' -----------------------------------------------------------------------------
''' Project	 : SISy
''' Module	 : frmZerfall
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' Berechnung von Aktivität, Zerfall und Radioaktivem Gleichgewicht.
''' </summary>
''' -----------------------------------------------------------------------------

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmZerfall
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Variablen"

    Private bForward As Boolean = True
    Private rActStart, rActEnd, rDauer, rDauerIntervall, rProzent As Double
    Private lIntervalle As Integer
    Private sNuc As String
    ''' <summary>
    ''' Scientific format with three decimals and at least two exponent digits, e.g. 1500 gives
    ''' "1.500E03" and 0.002 gives "2.000E-03".
    ''' </summary>
    Private sFmt As String = "0.000E-00"
    Private sTimeUnit As String

    ''' <summary>
    ''' A VB upper bound of 16 gives 17 slots, indexes 0 through 16.
    ''' </summary>
    Private aColor(16) As Color

    ''' <summary>
    ''' These start as Nothing, like oNuc, while the two tables below exist from construction.
    ''' </summary>
    Private dtActivity, dtAtoms As DataTable
    Private dtDaughters As New DataTable
    Private dtDecay As New DataTable
    Private oNuc As DataRow

    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until dimensioned.
    ''' </summary>
    Private lstDecay(,) As ModGlobal.clsNuclide

    Private uDTDiff As JALSANIXUtil.udtTimeDiff

#End Region

    ''' <summary>
    ''' InitializeComponent runs first so the designer controls exist before other code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on explicit disposal and only when the designer created
            ' the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
