Public Class clsBFSODL
    Public Event Progress(lPercent As Integer)
End Class
