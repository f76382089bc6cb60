''' <summary>
''' Holds one square map of side w as five parallel layers, built either empty or as a copy of a
''' previous map that it then links back to.
''' </summary>
Class Map
    Public suivante, precedente As Map
    Public map1(,) As Definitions.tiles
    Public map2(,), mapnum(,), mapalt(,), mapacc(,) As Integer
    Public w As Integer
    Sub New(ByRef prec As Map, Optional ByVal nw As Integer = 0)
        If prec Is Nothing Then ' Si c'est une nouvelle carte
            w = nw
            ' With the default nw of 0, bounds of -1 give empty layers.
            ReDim map1(w - 1, w - 1)
            ReDim map2(w - 1, w - 1)
            ReDim mapnum(w - 1, w - 1)
            ReDim mapalt(w - 1, w - 1)
            ReDim mapacc(w - 1, w - 1)
        Else ' Sinon on recopie
            map1 = prec.map1.Clone
            map2 = prec.map2.Clone
            mapnum = prec.mapnum.Clone
            mapalt = prec.mapalt.Clone
            mapacc = prec.mapacc.Clone
            w = prec.w
        End If
        precedente = prec
    End Sub
End Class
