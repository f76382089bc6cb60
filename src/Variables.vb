''' <summary>
''' State shared by the forms: the maps, the current map and the forced numbers.
''' </summary>
Module Variables
    ''' <summary>
    ''' The maps of the project; index 0 is never used, the first map is "map 1".
    ''' </summary>
    Public listMaps(0) As Map
    ''' <summary>
    ''' The current map: its index in listMaps, the map itself and its side.
    ''' </summary>
    Public mapact As Integer
    Public mapP As Map
    Public w As Integer
    ''' <summary>
    ''' Cells selected on the map view, indexed 0 to w like the current map's cells.
    ''' </summary>
    Public mapsel(,) As Boolean
    ''' <summary>
    ''' How many steps Annuler can take back on the current map.
    ''' </summary>
    Public sauvegardes As Integer
    ''' <summary>
    ''' One entry for each cell of every map that holds a number above 9000; index 0 is never used.
    ''' </summary>
    Public numspeciaux(0) As Definitions.numspecial
    ''' <summary>
    ''' The number chosen in FrmForceNumber: -1 clears the cells, 0 means the dialog was cancelled.
    ''' </summary>
    Public numeroforce As Integer

    ''' <summary>
    ''' Makes listMaps(index) the current map, with no cell selected.
    ''' </summary>
    Sub loadmap(ByVal index As Integer)
        mapact = index
        mapP = listMaps(index)
        w = mapP.w
        ReDim mapsel(w, w)
    End Sub

    ''' <summary>
    ''' Lists again the numbers above 9000 held by the cells of all maps.
    ''' </summary>
    Sub chargerNumspeciaux()
        ReDim numspeciaux(0)
        For i = 1 To UBound(listMaps)
            For Each valeur As Integer In listMaps(i).mapnum
                If valeur > 9000 Then
                    ReDim Preserve numspeciaux(UBound(numspeciaux) + 1)
                    numspeciaux(UBound(numspeciaux)).valeur = valeur
                End If
            Next
        Next
    End Sub
End Module
