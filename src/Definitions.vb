''' <summary>
''' Types shared by the maps, the pictures and the forced numbers.
''' </summary>
Module Definitions
    ''' <summary>
    ''' One cell of a map layer: t holds indices into FrmMain.pictures, t(0) being the ground.
    ''' </summary>
    Structure tiles
        Public t() As Integer
    End Structure

    ''' <summary>
    ''' A picture read by FrmMain.loadImages: sol is True for a ground picture (images/sol/).
    ''' </summary>
    Structure picture
        Public sol As Boolean
        Public nom As String
        Public image As Image
    End Structure

    ''' <summary>
    ''' A forced number above 9000 (dialogue, map change or quest start) found in a cell.
    ''' </summary>
    Structure numspecial
        Public valeur As Integer
    End Structure
End Module
