''' <summary>
''' Dialog that builds a new square map from a typed size and an optional ground terrain, then makes
''' it the current map. Load lists an "Aucun" entry plus each ground picture, keyed by its picture
''' index; ok reads that key back to fill every cell, appends the map to listMaps, resets selection
''' and undo state, and adds a tree node.
''' </summary>
Public Class NewMap

    Private Sub Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Annuler.Click
        Me.Close()
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Dim x As Integer, y As Integer, c As Integer
        c = CInt(Val(taille.Text))
        ' Only sizes 10 to 50 pass; text such as "25abc" gives 25 through Val and is accepted.
        If c > 9 And c < 51 Then
            w = c
            mapP = New Map(Nothing, w)
            'Lui attribuer les terrains
            If terrain.SelectedItems.Count > 0 Then
                ' Picture items carry their index j (1 or more) as Name, so a positive value picks
                ' a terrain; otherwise cells stay as New Map left them.
                If Val(terrain.SelectedItems(0).Name) > 0 Then
                    For x = 0 To w - 1
                        For y = 0 To w - 1
                            ReDim mapP.map1(x, y).t(0)
                            mapP.map1(x, y).t(0) = CInt(Val(terrain.SelectedItems(0).Name))
                        Next
                    Next
                End If
            End If
            ReDim Preserve listMaps(UBound(listMaps) + 1)
            ' The new map becomes current: with UBound 2 before the append, mapact is 3.
            mapact = UBound(listMaps)
            listMaps(mapact) = mapP
            ReDim mapsel(w, w)
            sauvegardes = 0
            FrmMain.AnnulerToolStripMenuItem.Enabled = False
            ' The node goes after the maps already in the tree; its label matches the new map's
            ' index in listMaps.
            FrmMain.Arbre.Nodes(0).Nodes.Insert(FrmMain.Arbre.Nodes(0).Nodes.Count, "map " & Trim(Str(UBound(listMaps))))
            Me.Close()
        Else : MsgBox("La taille doit être comprise entre 10 et 50 cases.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub NewMap_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim j As Integer
        terrain.Items.Clear()
        terrain.Items.Add("Aucun")
        terrain.LargeImageList.Images.Clear()
        For j = 1 To UBound(FrmMain.pictures)
            If FrmMain.pictures(j).sol Then
                terrain.LargeImageList.Images.Add(FrmMain.pictures(j).nom, FrmMain.pictures(j).image)
                ' The item's Name stores j for ok_Click, and its image key equals nom to show that
                ' picture.
                terrain.Items.Add(Trim(Str(j)), FrmMain.pictures(j).nom, FrmMain.pictures(j).nom)
            End If
        Next
    End Sub

End Class
