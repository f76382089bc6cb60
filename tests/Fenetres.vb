''' <summary>
''' Runs each test on a thread of its own, where the program's forms are new, and answers the
''' dialogs that the main window opens.
''' </summary>
Module Fenetres
    ''' <summary>
    ''' Runs corps on a new STA thread with an empty project and the pictures loaded, as the splash
    ''' screen leaves them.
    ''' </summary>
    Sub SurFenetre(ByVal corps As Action)
        Dim erreur As Exception = Nothing
        Dim fil As New Threading.Thread(Sub()
                                            Try
                                                ReDim listMaps(0)
                                                ReDim numspeciaux(0)
                                                mapact = 0
                                                Principale.loadImages(False)
                                                corps()
                                            Catch ex As Exception
                                                erreur = ex
                                            End Try
                                        End Sub)
        fil.IsBackground = True
        fil.SetApartmentState(Threading.ApartmentState.STA)
        fil.Start()
        If Not fil.Join(60000) Then Throw New TimeoutException("Un dialogue est resté ouvert.")
        If erreur IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(erreur).Throw()
    End Sub

    Function Principale() As FrmMain
        Return Global.WindowsApplication1.My.MyProject.Forms.FrmMain
    End Function

    ''' <summary>
    ''' Clicks the menu item; once the dialog that it opens is shown, reponse fills and closes it.
    ''' </summary>
    Sub Choisir(ByVal menu As ToolStripMenuItem, ByVal dialogue As Form, ByVal reponse As Action)
        Dim minuterie As New Timer With {.Interval = 20}
        AddHandler minuterie.Tick, Sub()
                                       If dialogue.Visible Then
                                           minuterie.Stop()
                                           reponse()
                                       End If
                                   End Sub
        minuterie.Start()
        menu.PerformClick()
    End Sub

    ''' <summary>
    ''' Nouvelle carte with the given side and the ground picture named terrain ("Aucun" for none).
    ''' </summary>
    Sub CreerCarte(ByVal taille As Integer, ByVal terrain As String)
        Dim dlg = Global.WindowsApplication1.My.MyProject.Forms.NewMap
        Choisir(Principale.NouvelleCarteToolStripMenuItem, dlg, Sub()
                                                                     dlg.taille.Text = taille
                                                                     dlg.terrain.FindItemWithText(terrain).Selected = True
                                                                     dlg.ok.PerformClick()
                                                                 End Sub)
    End Sub

    ''' <summary>
    ''' Forcer la valeur, answered by checking the option and pressing OK; avant sees the dialog
    ''' first.
    ''' </summary>
    Sub Forcer(ByVal choix As Func(Of FrmForceNumber, RadioButton), Optional ByVal avant As Action(Of FrmForceNumber) = Nothing)
        Dim dlg = Global.WindowsApplication1.My.MyProject.Forms.FrmForceNumber
        Choisir(Principale.ForcerLaValeurToolStripMenuItem, dlg, Sub()
                                                                      If avant IsNot Nothing Then avant(dlg)
                                                                      choix(dlg).Checked = True
                                                                      dlg.OK.PerformClick()
                                                                  End Sub)
    End Sub

    ''' <summary>
    ''' A click of the mouse on cell (x, y) of the map view.
    ''' </summary>
    Sub CliquerCase(ByVal x As Integer, ByVal y As Integer)
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Principale.Carte, {New MouseEventArgs(MouseButtons.Left, 1, x * (Principale.Carte.Image.Width \ w) + 5, y * (Principale.Carte.Image.Width \ w) + 5, 0)})
    End Sub
End Module
