''' <summary>
''' Declares no members itself; the tests read the generated SQL from its Query box.
''' </summary>
Public Class SQLQuery

End Class
