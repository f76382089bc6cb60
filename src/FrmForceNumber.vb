''' <summary>
''' Lets the user pick one number, which it leaves in the shared numeroforce variable. Load sets
''' numeroforce to 0 and fills two lists from numspeciaux: existing values in 9001–9899, and values
''' in 9902–9999 that occur an odd number of times. OK turns the checked option into a number and
''' then closes the form. That number is a fixed code, a chosen list entry, the lowest unused value
''' in a reserved band, or a typed number. On invalid input OK shows a message and the form stays
''' open. The four CheckedChanged handlers clear the options of the other groups, so OK sees a
''' choice from one group only.
''' </summary>
Public Class FrmForceNumber

    ''' <summary>
    ''' Indexed by value minus 9900, so index 5 stands for 9905. An entry is True when that value
    ''' occurs an odd number of times in numspeciaux.
    ''' </summary>
    Dim listsimple(99) As Boolean
    Private Sub Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Annuler.Click
        ' Closing without OK leaves numeroforce at the 0 set by Load.
        Close()
    End Sub

    Private Sub FrmForceNumber_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' OK_Click relies on this 0 to tell whether a search for a free number found anything.
        numeroforce = 0
        ListDialogues.Items.Clear()
        ' numspeciaux is read from index 1, so element 0 is never considered.
        For i = 1 To UBound(numspeciaux)
            If numspeciaux(i).valeur > 9000 And numspeciaux(i).valeur < 9900 Then ListDialogues.Items.Add(numspeciaux(i).valeur)
            If ListDialogues.Items.Count > 0 Then ListDialogues.SelectedIndex = 0
        Next

        ListChangements.Items.Clear()
        For i = 0 To 99
            ' The array is a field, and the toggling below assumes every entry starts False, so it
            ' is cleared on each load.
            listsimple(i) = False
        Next
        For i = 1 To UBound(numspeciaux)
            ' Each occurrence toggles the entry instead of setting it, so pairs cancel out. With
            ' 9905 present twice, the entry ends False and 9905 is not listed; with three
            ' occurrences it ends True.
            If numspeciaux(i).valeur > 9900 And numspeciaux(i).valeur < 10000 Then listsimple(numspeciaux(i).valeur - 9900) = Not listsimple(numspeciaux(i).valeur - 9900)
        Next
        ' Index 1 is 9901, the value OK uses for CaseDepart. If 9901 is already present, that
        ' option is disabled, and the listing loop starts at 2 so 9901 is never listed.
        CaseDepart.Enabled = Not listsimple(1)
        For i = 2 To 99
            If listsimple(i) Then ListChangements.Items.Add(9900 + i)
        Next
        If ListChangements.Items.Count > 0 Then ListChangements.SelectedIndex = 0
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' The speed options map to fixed codes (1 to 4 and 5001) and need no checks.
        If vitnormale.Checked Then
            numeroforce = 1
        ElseIf vitralentie.Checked Then
            numeroforce = 2
        ElseIf vitfaible.Checked Then
            numeroforce = 3
        ElseIf vittresfaible.Checked Then
            numeroforce = 4
        ElseIf inaccessible.Checked Then
            numeroforce = 5001
        Else

            If NouveauDialogue.Checked Then
                Dim nbr As Integer
                ' Picks the lowest value in 9001–9899 not yet in numspeciaux. With 9001 and 9003
                ' taken, 9002 is chosen. If all 899 values are used, numeroforce stays 0 and the
                ' message below is shown.
                For nbr = 9001 To 9899
                    Dim existe As Boolean = False
                    For i = 1 To UBound(numspeciaux)
                        If numspeciaux(i).valeur = nbr Then existe = True
                    Next
                    If existe = False Then
                        numeroforce = nbr
                        Exit For
                    End If
                Next
                If numeroforce = 0 Then
                    MsgBox("Le nombre de dialogues est limité à 899")
                    Exit Sub
                End If

            ElseIf DialogueExistant.Checked Then
                Dim nbr As Integer
                ' If nothing is selected, nbr stays 0 and fails the range test.
                If ListDialogues.SelectedItem IsNot Nothing Then nbr = Val(ListDialogues.SelectedItem.ToString)
                If nbr > 9000 And nbr < 9900 Then
                    numeroforce = nbr
                Else
                    MsgBox("Choissez un dialogue existant")
                    Exit Sub
                End If
            ElseIf CaseDepart.Checked Then
                numeroforce = 9901
            ElseIf Changement.Checked Then
                Dim nbr As Integer
                ' Same lowest-free search as for dialogues, over the 49 values 9902–9950.
                For nbr = 9902 To 9950
                    Dim existe As Boolean = False
                    For i = 1 To UBound(numspeciaux)
                        If numspeciaux(i).valeur = nbr Then existe = True
                    Next
                    If existe = False Then
                        numeroforce = nbr
                        Exit For
                    End If
                Next
                If numeroforce = 0 Then
                    MsgBox("Le nombre de changement de carte non forcés est limité à 49")
                    Exit Sub
                End If

            ElseIf ChangementForce.Checked Then
                Dim nbr As Integer
                ' Same search over 9951–9999, a band separate from the one above.
                For nbr = 9951 To 9999
                    Dim existe As Boolean = False
                    For i = 1 To UBound(numspeciaux)
                        If numspeciaux(i).valeur = nbr Then existe = True
                    Next
                    If existe = False Then
                        numeroforce = nbr
                        Exit For
                    End If
                Next
                If numeroforce = 0 Then
                    MsgBox("Le nombre de changement de carte forcés est limité à 49")
                    Exit Sub
                End If

            ElseIf ChangementExistant.Checked Then
                Dim nbr As Integer
                If ListChangements.SelectedItem IsNot Nothing Then nbr = Val(ListChangements.SelectedItem.ToString)
                ' Accepts 9902–9999. The list only offers values whose count was odd at load.
                If nbr > 9901 And nbr < 10000 Then
                    numeroforce = nbr
                Else
                    MsgBox("Choissez un changement de carte existant")
                    Exit Sub
                End If

            ElseIf Autreckd.Checked Then
                Dim nbr As Integer
                ' Val reads only the leading number, so "12abc" gives 12. The accepted range is 1
                ' to 9999.
                nbr = Val(autre.Text)
                If nbr > 0 And nbr < 10000 Then
                    numeroforce = nbr
                Else
                    MsgBox("Spécifiez un numéro compris entre 0 et 10000")
                    Exit Sub
                End If
            ElseIf Aucun.Checked Then
                ' -1 marks an explicit "none", distinct from the 0 that cancelling leaves.
                numeroforce = -1
            Else
                MsgBox("Sélectionnez une option")
                Exit Sub
            End If

        End If

        ' Reached only once numeroforce has been set, because every failure path above exits with
        ' the form still open.
        Close()
    End Sub

    Private Sub vitesse(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vitnormale.CheckedChanged, _
    vitralentie.CheckedChanged, vitfaible.CheckedChanged, vittresfaible.CheckedChanged, inaccessible.CheckedChanged
        ' When an option in its group is checked, this handler clears every option outside that
        ' group and leaves its own group alone. Each unchecking raises the other handlers, but
        ' their tests then find nothing checked in their own groups, so the chain of events stops
        ' there.
        If vitnormale.Checked Or vitralentie.Checked Or vitfaible.Checked Or vittresfaible.Checked Or inaccessible.Checked Then
            NouveauDialogue.Checked = False
            DialogueExistant.Checked = False
            CaseDepart.Checked = False
            Changement.Checked = False
            ChangementForce.Checked = False
            ChangementExistant.Checked = False
            Autreckd.Checked = False
            Aucun.Checked = False
        End If
    End Sub

    Private Sub dialogue(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NouveauDialogue.CheckedChanged, DialogueExistant.CheckedChanged
        ' Same clearing rule, for the dialogue group.
        If NouveauDialogue.Checked Or DialogueExistant.Checked Then
            vitnormale.Checked = False
            vitralentie.Checked = False
            vitfaible.Checked = False
            vittresfaible.Checked = False
            inaccessible.Checked = False
            CaseDepart.Checked = False
            Changement.Checked = False
            ChangementForce.Checked = False
            ChangementExistant.Checked = False
            Autreckd.Checked = False
            Aucun.Checked = False
        End If
    End Sub

    Private Sub changementzone(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaseDepart.CheckedChanged, Changement.CheckedChanged, ChangementForce.CheckedChanged, ChangementExistant.CheckedChanged
        ' Same clearing rule, for the start-square and map-change group.
        If Changement.Checked Or CaseDepart.Checked Or ChangementForce.Checked Or ChangementExistant.Checked Then
            vitnormale.Checked = False
            vitralentie.Checked = False
            vitfaible.Checked = False
            vittresfaible.Checked = False
            inaccessible.Checked = False
            NouveauDialogue.Checked = False
            DialogueExistant.Checked = False
            Autreckd.Checked = False
            Aucun.Checked = False
        End If
    End Sub

    Private Sub divers(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Autreckd.CheckedChanged, Aucun.CheckedChanged
        ' Same clearing rule, for the typed-number and "none" group.
        If Autreckd.Checked Or Aucun.Checked Then
            vitnormale.Checked = False
            vitralentie.Checked = False
            vitfaible.Checked = False
            vittresfaible.Checked = False
            inaccessible.Checked = False
            NouveauDialogue.Checked = False
            DialogueExistant.Checked = False
            CaseDepart.Checked = False
            Changement.Checked = False
            ChangementForce.Checked = False
            ChangementExistant.Checked = False
        End If
    End Sub
End Class
