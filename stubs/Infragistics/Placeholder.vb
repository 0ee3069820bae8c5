Namespace Infragistics.Win
End Namespace
