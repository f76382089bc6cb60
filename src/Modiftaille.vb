''' <summary>
''' Resizes the current map, listMaps(mapact), to a new side of 10 to 50 cells. It snapshots all
''' five layers and reallocates them at the new size. It then copies each old cell shifted by an
''' offset that depends on the checked direction option. Finally it reloads the map and redraws it.
''' </summary>
Public Class Modiftaille
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim valeur As Integer
        ' Val reads only the leading number, so non-numeric text gives 0 and fails the range
        ' check.
        valeur = CInt(Val(NbreCases.Text))
        If valeur > 9 And valeur < 51 Then

            Dim decalX, decalY
            Dim ancMap1 As Definitions.tiles(,)
            Dim ancAcc(,), ancMap2(,), ancAlt(,) As Integer
            Dim ancW
            Dim ancNum(,) As Integer

            decalX = 0
            decalY = 0
            ' The snapshot is taken before ReDim without Preserve empties every layer.
            ancAlt = listMaps(mapact).mapalt.Clone
            ancAcc = listMaps(mapact).mapacc.Clone
            ancNum = listMaps(mapact).mapnum.Clone
            ancMap1 = listMaps(mapact).map1.Clone
            ancMap2 = listMaps(mapact).map2.Clone
            ancW = listMaps(mapact).w

            ReDim listMaps(mapact).mapalt(valeur - 1, valeur - 1)
            ReDim listMaps(mapact).mapacc(valeur - 1, valeur - 1)
            ReDim listMaps(mapact).mapnum(valeur - 1, valeur - 1)
            ReDim listMaps(mapact).map1(valeur - 1, valeur - 1)
            ReDim listMaps(mapact).map2(valeur - 1, valeur - 1)

            ReDim mapsel(valeur, valeur)
            listMaps(mapact).w = valeur

            Dim moins
            ' moins signs the offset. Going from 20 to 15 with Droite, decalX = 5 * -1 = -5: old
            ' first index 5 lands at 0 and old indices 0 to 4 are dropped. Going from 15 to 20,
            ' decalX = +5: old cells land at 5 to 19.
            If ancW > valeur Then
                moins = -1
            Else
                moins = 1
            End If

            If Droite.Checked Then
                decalX = Math.Abs(ancW - valeur) * moins
                decalY = 0
            End If
            If Gauche.Checked Then
                decalX = 0
                decalY = Math.Abs(ancW - valeur) * moins
            End If
            If Haut.Checked Then
                decalX = Math.Abs(ancW - valeur) * moins
                decalY = Math.Abs(ancW - valeur) * moins
            End If
            ' Bas leaves both offsets at zero, so cells keep their indices. If several options are
            ' checked, the later checks overwrite the earlier offsets.
            If Bas.Checked = True Then
                decalX = 0
                decalY = 0
            End If
            Dim i, j
            For i = 0 To ancW - 1
                For j = 0 To ancW - 1
                    ' Cells that shift outside 0 to valeur-1 are lost. When growing, new cells
                    ' keep their default values.
                    If (i + decalX) < valeur And (i + decalX) >= 0 And (j + decalY) < valeur And (j + decalY) >= 0 Then
                        listMaps(mapact).mapalt(i + decalX, j + decalY) = ancAlt(i, j)
                        listMaps(mapact).mapacc(i + decalX, j + decalY) = ancAcc(i, j)
                        listMaps(mapact).mapnum(i + decalX, j + decalY) = ancNum(i, j)
                        listMaps(mapact).map1(i + decalX, j + decalY) = ancMap1(i, j)
                        listMaps(mapact).map2(i + decalX, j + decalY) = ancMap2(i, j)
                    End If
                Next j
            Next i
            ' Reload and redraw happen only after all layers are filled.
            Call loadmap(mapact)
            FrmMain.drawMap(False, "", False)

            Me.Close()

        Else
            'Si la valeur ne convient pas.
            MsgBox("La taille doit être comprise entre 10 et 50 cases.", MsgBoxStyle.Exclamation)
        End If
    End Sub
End Class
