Public Module Basics
End Module
