''' <summary>
''' Main window: the menu, the tree of the maps and the view of the current map, where a click
''' selects or unselects a cell.
''' </summary>
Public Class FrmMain

    ''' <summary>
    ''' The pictures read by loadImages; index 0 is never used.
    ''' </summary>
    Friend pictures(0) As Definitions.picture
    ''' <summary>
    ''' Side of a cell on the map view, in pixels.
    ''' </summary>
    Const taillecase As Integer = 28

    ''' <summary>
    ''' Reads the pictures of the folder images/ beside the program: those of images/sol/ are
    ''' ground pictures. The only caller passes False.
    ''' </summary>
    Public Sub loadImages(ByVal option1 As Boolean)
        Dim dossier As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "images")
        ReDim pictures(0)
        For Each sousdossier In New String() {"", "sol"}
            For Each fichier In IO.Directory.GetFiles(IO.Path.Combine(dossier, sousdossier))
                ReDim Preserve pictures(UBound(pictures) + 1)
                pictures(UBound(pictures)).sol = (sousdossier = "sol")
                pictures(UBound(pictures)).nom = IO.Path.GetFileNameWithoutExtension(fichier)
                pictures(UBound(pictures)).image = Image.FromFile(fichier)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Draws each cell of the current map: its ground picture, its forced number and a mark when
    ''' it is selected. The callers pass False, "" and False.
    ''' </summary>
    Public Sub drawMap(ByVal option1 As Boolean, ByVal option2 As String, ByVal option3 As Boolean)
        Dim dessin As New Bitmap(w * taillecase, w * taillecase)
        Using g As Graphics = Graphics.FromImage(dessin), police As New Font(Font.FontFamily, 7), marque As New SolidBrush(Color.FromArgb(100, Color.Red))
            g.Clear(Color.White)
            For x = 0 To w - 1
                For y = 0 To w - 1
                    Dim cadre As New Rectangle(x * taillecase, y * taillecase, taillecase, taillecase)
                    If mapP.map1(x, y).t IsNot Nothing Then g.DrawImage(pictures(mapP.map1(x, y).t(0)).image, cadre)
                    If mapP.mapnum(x, y) <> 0 Then g.DrawString(mapP.mapnum(x, y), police, Brushes.Black, cadre.Location)
                    If mapsel(x, y) Then g.FillRectangle(marque, cadre)
                    g.DrawRectangle(Pens.Gray, cadre)
                Next
            Next
        End Using
        Carte.Image = dessin
    End Sub

    Private Sub Carte_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Carte.MouseClick
        mapsel(e.X \ taillecase, e.Y \ taillecase) = Not mapsel(e.X \ taillecase, e.Y \ taillecase)
        drawMap(False, "", False)
    End Sub

    Private Sub NouvelleCarteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NouvelleCarteToolStripMenuItem.Click
        NewMap.ShowDialog()
        If mapact = 0 Then Exit Sub
        ' The tree then shows no map as chosen, so a click on any map's node switches to it.
        Arbre.SelectedNode = Nothing
        Arbre.Nodes(0).Expand()
        ModifierLaTailleToolStripMenuItem.Enabled = True
        ForcerLaValeurToolStripMenuItem.Enabled = True
        drawMap(False, "", False)
    End Sub

    Private Sub ModifierLaTailleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifierLaTailleToolStripMenuItem.Click
        Modiftaille.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the number chosen in FrmForceNumber into the selected cells, after keeping the map
    ''' as it was for Annuler.
    ''' </summary>
    Private Sub ForcerLaValeurToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForcerLaValeurToolStripMenuItem.Click
        FrmForceNumber.ShowDialog()
        If numeroforce = 0 Then Exit Sub
        listMaps(mapact) = New Map(listMaps(mapact))
        mapP = listMaps(mapact)
        sauvegardes = sauvegardes + 1
        AnnulerToolStripMenuItem.Enabled = True
        For x = 0 To w - 1
            For y = 0 To w - 1
                ' -1 clears the cell.
                If mapsel(x, y) Then mapP.mapnum(x, y) = Math.Max(numeroforce, 0)
            Next
        Next
        chargerNumspeciaux()
        drawMap(False, "", False)
    End Sub

    Private Sub AnnulerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnnulerToolStripMenuItem.Click
        listMaps(mapact) = listMaps(mapact).precedente
        sauvegardes = sauvegardes - 1
        AnnulerToolStripMenuItem.Enabled = sauvegardes > 0
        Call loadmap(mapact)
        chargerNumspeciaux()
        drawMap(False, "", False)
    End Sub

    ''' <summary>
    ''' Choosing the node "map N" makes listMaps(N) the current map; undo starts again from it.
    ''' </summary>
    Private Sub Arbre_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Arbre.AfterSelect
        If e.Node.Parent Is Nothing Then Exit Sub
        Call loadmap(CInt(Val(Mid(e.Node.Text, 5))))
        sauvegardes = 0
        AnnulerToolStripMenuItem.Enabled = False
        drawMap(False, "", False)
    End Sub
End Class
