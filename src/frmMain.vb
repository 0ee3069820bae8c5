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
    ''' <summary>
    ''' A control may only be touched from the thread that created it, so code running on this
    ''' thread must pass UI updates through Invoke or BeginInvoke. Unless IsBackground is set, a
    ''' started thread keeps the process alive after the form closes.
    ''' </summary>
    Private tdUhr As Thread

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

End Class
