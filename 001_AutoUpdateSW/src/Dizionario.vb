''' <summary>
''' Text table that AutoUpdate reads by index.
''' </summary>
Public Class Dizionario
    Public Shared StringaTesto(1125) As String

    Shared Sub New()
        StringaTesto(1113) = "Update failed: the update files could not be read or applied."
        StringaTesto(1125) = "Update completed: the program is up to date."
    End Sub
End Class
