Public NotInheritable Class clsCrypting

    ''' <summary>Schlüssel ohne Trennzeichen (Bindestriche, Leerzeichen), z. B. "AB12-CD34" → "AB12CD34".</summary>
    Public Shared Function RemoveKeyDelimiter(ByVal sKey As String) As String
        Return Replace(Replace(Trim(Basics.CNull2Str(sKey)), "-", ""), " ", "")
    End Function

End Class
