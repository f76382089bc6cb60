''' <summary>
''' Tests of the map view and of the map menu items, each run through SurFenetre so the program's
''' forms and shared variables start fresh. Maps are made by answering the Nouvelle carte dialog
''' with CreerCarte, or resized through Modiftaille with Choisir. Each test then checks listMaps,
''' mapact, mapP, w and mapsel, and sometimes the drawn bitmap in Carte.
''' </summary>
Public Class CarteTests

    <Fact>
    Sub LeDemarrageChargeLesImagesPuisOuvreLaFenetrePrincipale()
        SurFenetre(Sub()
                       ' SurFenetre has already loaded the pictures, so they are emptied here; the
                       ' assertions below then show that the splash screen loaded them again.
                       ReDim Principale.pictures(0)
                       Dim splash = Global.WindowsApplication1.My.MyProject.Forms.SplashScreen
                       ' Run blocks until the splash screen's message loop ends, so the checks
                       ' below see the state it leaves.
                       Application.Run(splash)
                       ' Skip(1) passes over the unused slot 0, and the sort makes the check
                       ' independent of the order in which files are listed.
                       Dim sols = Principale.pictures.Skip(1).Where(Function(p) p.sol).Select(Function(p) p.nom).OrderBy(Function(n) n)
                       Assert.Equal({"eau", "herbe", "sable"}, sols)
                       Assert.Contains(Principale.pictures, Function(p) p.nom = "rocher" And Not p.sol)
                       Assert.True(Principale.Visible)
                       Assert.True(splash.IsDisposed)
                       Principale.Close()
                   End Sub)
    End Sub

    <Fact>
    Sub NouvelleCarteRemplitLeTerrainEtAjouteLeNoeudApresLesAutres()
        SurFenetre(Sub()
                       CreerCarte(12, "Aucun")
                       CreerCarte(15, "herbe")
                       Dim herbe = Array.FindIndex(Principale.pictures, Function(p) p.nom = "herbe")
                       ' Slot 0 of listMaps is unused, so the second map made has index 2.
                       Assert.Equal(2, mapact)
                       Assert.Same(listMaps(2), mapP)
                       Assert.Equal(15, listMaps(2).w)
                       Assert.All(listMaps(2).map1.Cast(Of Definitions.tiles), Sub(c) Assert.Equal({herbe}, c.t))
                       ' "Aucun" leaves each cell's t as Nothing, which drawMap skips when
                       ' drawing.
                       Assert.All(listMaps(1).map1.Cast(Of Definitions.tiles), Sub(c) Assert.Null(c.t))
                       Assert.Equal({"map 1", "map 2"}, Principale.Arbre.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                       Assert.False(Principale.AnnulerToolStripMenuItem.Enabled)
                       Assert.True(Principale.ModifierLaTailleToolStripMenuItem.Enabled)
                       ' With 28-pixel cells, pixel (9, 9) lies inside cell (0, 0): away from its
                       ' gray border, with no number drawn and no selection mark.
                       Assert.Equal(CType(Principale.pictures(herbe).image, Bitmap).GetPixel(9, 9), CType(Principale.Carte.Image, Bitmap).GetPixel(9, 9))
                   End Sub)
    End Sub

    ''' <summary>
    ''' The cell (5, 6) of a 12-cell map, resized to taille around the anchor, lands on (x, y).
    ''' </summary>
    <Theory>
    <InlineData("Bas", 20, 5, 6)>
    <InlineData("Gauche", 20, 5, 14)>
    <InlineData("Haut", 20, 13, 14)>
    <InlineData("Droite", 20, 13, 6)>
    <InlineData("Droite", 10, 3, 6)>
    Sub ModifierLaTailleDeplaceLesCasesGardees(ByVal ancre As String, ByVal taille As Integer, ByVal x As Integer, ByVal y As Integer)
        SurFenetre(Sub()
                       CreerCarte(12, "Aucun")
                       listMaps(1).mapnum(5, 6) = 7
                       listMaps(1).mapnum(0, 0) = 8
                       Dim largeur = Principale.Carte.Image.Width
                       Dim dlg = Global.WindowsApplication1.My.MyProject.Forms.Modiftaille
                       ' Choisir clicks the menu item and answers the modal dialog from a timer on
                       ' this thread.
                       Choisir(Principale.ModifierLaTailleToolStripMenuItem, dlg, Sub()
                                                                                       CType(dlg.Controls(ancre), RadioButton).Checked = True
                                                                                       dlg.NbreCases.Text = taille
                                                                                       dlg.Button1.PerformClick()
                                                                                   End Sub)
                       Assert.Equal(taille, w)
                       Assert.Equal(taille, listMaps(1).mapnum.GetLength(0))
                       Assert.Equal(7, listMaps(1).mapnum(x, y))
                       ' When shrinking to 10 with Droite, x moves by -2, so (5, 6) lands on (3,
                       ' 6) and the 8 at (0, 0) falls off, leaving one nonzero cell.
                       Assert.Equal(If(taille < 12, 1, 2), listMaps(1).mapnum.Cast(Of Integer).Count(Function(n) n > 0))
                       ' The original width divided by 12 is one cell (28 pixels), so the view
                       ' must be taille cells wide.
                       Assert.Equal((largeur \ 12) * taille, Principale.Carte.Image.Width)
                   End Sub)
    End Sub

    <Fact>
    Sub ChoisirUneCarteDansLArbreLaRendCourante()
        SurFenetre(Sub()
                       CreerCarte(12, "Aucun")
                       CreerCarte(20, "eau")
                       ' Setting SelectedNode raises AfterSelect, which reads the map number from
                       ' the node text and calls loadmap.
                       Principale.Arbre.SelectedNode = Principale.Arbre.Nodes(0).Nodes(0)
                       Assert.Equal(1, mapact)
                       Assert.Same(listMaps(1), mapP)
                       Assert.Equal(12, w)
                       ' ReDim mapsel(w, w) gives indices 0 to w, so UBound is 12 for a 12-cell
                       ' map.
                       Assert.Equal(12, UBound(mapsel))
                       Principale.Arbre.SelectedNode = Principale.Arbre.Nodes(0).Nodes(1)
                       Assert.Equal(2, mapact)
                       Assert.Equal(20, w)
                   End Sub)
    End Sub
End Class
