''' <summary>Eine Zeitspanne, zerlegt von Basics.CalcTimeDiff.</summary>
Public Structure udtTimeDiff
    ''' <summary>
    ''' Years counts whole calendar years, and Days through Seconds hold the remainder after them.
    ''' </summary>
    Public Years As Integer
    Public Days As Integer
    Public Hours As Integer
    Public Minutes As Integer
    Public Seconds As Integer
    Public TotalDays As Double
    Public TotalYears As Double
End Structure
