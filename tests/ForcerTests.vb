''' <summary>
''' Tests of Forcer la valeur, driven through FrmForceNumber by the Forcer and Choisir helpers after
''' cells are toggled with CliquerCase. They check which number reaches the selected cells of mapP
''' or listMaps and how Annuler and sauvegardes undo those writes. The last test opens its own
''' FrmForceNumber and reads numeroforce directly.
''' </summary>
Public Class ForcerTests

    <Fact>
    Sub UnNouveauDialogueVaDansLesCasesChoisiesEtLeSuivantPrendLeNumeroApres()
        SurFenetre(Sub()
                       CreerCarte(10, "Aucun")
                       CliquerCase(2, 3)
                       CliquerCase(4, 5)
                       CliquerCase(6, 6)
                       ' A second click on (6, 6) unselects it, so only two cells receive the
                       ' number.
                       CliquerCase(6, 6)
                       Forcer(Function(f) f.NouveauDialogue)
                       Assert.Equal(9001, mapP.mapnum(2, 3))
                       Assert.Equal(9001, mapP.mapnum(4, 5))
                       Assert.Equal(2, mapP.mapnum.Cast(Of Integer).Count(Function(n) n <> 0))
                       ' The selection is still held after Forcer, so (2, 3) receives the next
                       ' number.
                       Forcer(Function(f) f.NouveauDialogue)
                       Assert.Equal(9002, mapP.mapnum(2, 3))
                   End Sub)
    End Sub

    <Fact>
    Sub LeDialogueSuivantListeLesChangementsEtBloqueLaCaseDeDepart()
        SurFenetre(Sub()
                       CreerCarte(10, "Aucun")
                       CliquerCase(0, 0)
                       Forcer(Function(f) f.Changement)
                       ' This click unselects (0, 0), so the starting cell goes to (1, 0) alone.
                       CliquerCase(0, 0)
                       CliquerCase(1, 0)
                       Forcer(Function(f) f.CaseDepart)
                       ' The new map becomes current through loadmap, which clears the selection.
                       CreerCarte(10, "Aucun")
                       CliquerCase(0, 0)
                       Dim liste As Object() = Nothing, depart As Boolean
                       ' avant runs before the option is checked, so it reads the dialog as it
                       ' first appears.
                       Forcer(Function(f) f.ChangementExistant, Sub(f)
                                                                    liste = f.ListChangements.Items.Cast(Of Object).ToArray()
                                                                    depart = f.CaseDepart.Enabled
                                                                End Sub)
                       Assert.Equal({9902}, liste)
                       Assert.False(depart)
                       Assert.Equal(9902, listMaps(2).mapnum(0, 0))
                   End Sub)
    End Sub

    <Fact>
    Sub AucunEfface_EtAnnulerRemetLesValeursDAvant()
        SurFenetre(Sub()
                       CreerCarte(10, "Aucun")
                       CliquerCase(1, 1)
                       Forcer(Function(f) f.vitralentie)
                       ' Aucun gives -1, which ForcerLaValeur clamps to 0 with Math.Max.
                       Forcer(Function(f) f.Aucun)
                       Assert.Equal(0, mapP.mapnum(1, 1))
                       ' Each Forcer added one save, so two Annuler steps are open; the first one
                       ' brings back the value written before Aucun.
                       Principale.AnnulerToolStripMenuItem.PerformClick()
                       Assert.Equal(2, mapP.mapnum(1, 1))
                       Assert.True(Principale.AnnulerToolStripMenuItem.Enabled)
                       Principale.AnnulerToolStripMenuItem.PerformClick()
                       Assert.Equal(0, mapP.mapnum(1, 1))
                       ' sauvegardes is back to 0, which disables Annuler.
                       Assert.False(Principale.AnnulerToolStripMenuItem.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Sub AnnulerLeDialogueNeChangeRien()
        SurFenetre(Sub()
                       CreerCarte(10, "Aucun")
                       CliquerCase(1, 1)
                       Forcer(Function(f) f.NouveauDialogue)
                       Dim dlg = Global.WindowsApplication1.My.MyProject.Forms.FrmForceNumber
                       ' Cancelling leaves numeroforce at 0, so ForcerLaValeur exits before
                       ' copying the map, and sauvegardes stays 1.
                       Choisir(Principale.ForcerLaValeurToolStripMenuItem, dlg, Sub() dlg.Annuler.PerformClick())
                       Assert.Equal(9001, mapP.mapnum(1, 1))
                       Assert.Equal(1, sauvegardes)
                   End Sub)
    End Sub

    ''' <summary>
    ''' The number that each option gives; the options of the other groups are unchecked.
    ''' </summary>
    <Theory>
    <InlineData("vitnormale", 1)>
    <InlineData("inaccessible", 5001)>
    <InlineData("DialogueExistant", 9003)>
    <InlineData("ChangementForce", 9951)>
    <InlineData("Autreckd", 42)>
    Sub ChaqueOptionDonneSonNumero(ByVal nom As String, ByVal attendu As Integer)
        SurFenetre(Sub()
                       ' One recorded entry, 9003, gives DialogueExistant a value, and the theory
                       ' expects that value back.
                       ReDim numspeciaux(1)
                       numspeciaux(1).valeur = 9003
                       ' This is a new instance shown without a modal loop, so clicking OK returns
                       ' straight to the test.
                       Dim f As New FrmForceNumber
                       f.Show()
                       ' Aucun is checked first so that the next check shows the options of all
                       ' the groups acting as one set.
                       f.Aucun.Checked = True
                       ' The theory expects 42 from this text when Autreckd is chosen.
                       f.autre.Text = "42a"
                       Dim choix = f.Controls.Find(nom, True).Cast(Of RadioButton).Single()
                       choix.Checked = True
                       Assert.Equal(1, f.Controls.OfType(Of GroupBox).SelectMany(Function(g) g.Controls.OfType(Of RadioButton)).Count(Function(r) r.Checked))
                       f.OK.PerformClick()
                       Assert.Equal(attendu, numeroforce)
                   End Sub)
    End Sub
End Class
