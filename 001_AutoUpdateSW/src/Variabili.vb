Module Variabili
    ''' <summary>
    ''' Set by AutoUpdate.updateProgram after a good update.
    ''' </summary>
    Public Agg_SW_Eseguito As Boolean = False
End Module
