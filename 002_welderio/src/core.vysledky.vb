Partial Public Class core

    ''' <summary>
    ''' Recalculates the results with the current settings. Written by the results part; until then
    ''' it does nothing.
    ''' </summary>
    Public Sub prepocitatvysledky(ByVal tichy As Boolean)
    End Sub

End Class
