<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmForceNumber
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OK = New System.Windows.Forms.Button
        Me.Annuler = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.vitnormale = New System.Windows.Forms.RadioButton
        Me.vitralentie = New System.Windows.Forms.RadioButton
        Me.vitfaible = New System.Windows.Forms.RadioButton
        Me.vittresfaible = New System.Windows.Forms.RadioButton
        Me.inaccessible = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.NouveauDialogue = New System.Windows.Forms.RadioButton
        Me.DialogueExistant = New System.Windows.Forms.RadioButton
        Me.ListDialogues = New System.Windows.Forms.ComboBox
        Me.Changement = New System.Windows.Forms.RadioButton
        Me.ChangementForce = New System.Windows.Forms.RadioButton
        Me.ChangementExistant = New System.Windows.Forms.RadioButton
        Me.ListChangements = New System.Windows.Forms.ComboBox
        Me.CaseDepart = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.autre = New System.Windows.Forms.TextBox
        Me.Autreckd = New System.Windows.Forms.RadioButton
        Me.Aucun = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(7, 379)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(247, 23)
        Me.OK.TabIndex = 0
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Annuler
        '
        Me.Annuler.Location = New System.Drawing.Point(262, 379)
        Me.Annuler.Name = "Annuler"
        Me.Annuler.Size = New System.Drawing.Size(242, 22)
        Me.Annuler.TabIndex = 1
        Me.Annuler.Text = "Annuler"
        Me.Annuler.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(479, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Il n'est pas possible de forcer la valeur d'une case et d'y spécifier une image n" & _
            "on-fixe simultanément !"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.inaccessible)
        Me.GroupBox1.Controls.Add(Me.vittresfaible)
        Me.GroupBox1.Controls.Add(Me.vitfaible)
        Me.GroupBox1.Controls.Add(Me.vitralentie)
        Me.GroupBox1.Controls.Add(Me.vitnormale)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(497, 86)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Influencer le déplacement"
        '
        'vitnormale
        '
        Me.vitnormale.AutoSize = True
        Me.vitnormale.Location = New System.Drawing.Point(10, 18)
        Me.vitnormale.Name = "vitnormale"
        Me.vitnormale.Size = New System.Drawing.Size(198, 17)
        Me.vitnormale.TabIndex = 0
        Me.vitnormale.Text = "Rendre accessible à vitesse normale"
        Me.vitnormale.UseVisualStyleBackColor = True
        '
        'vitralentie
        '
        Me.vitralentie.AutoSize = True
        Me.vitralentie.Location = New System.Drawing.Point(10, 41)
        Me.vitralentie.Name = "vitralentie"
        Me.vitralentie.Size = New System.Drawing.Size(250, 17)
        Me.vitralentie.TabIndex = 1
        Me.vitralentie.Text = "Rendre accessible à vitesse légèrement ralentie"
        Me.vitralentie.UseVisualStyleBackColor = True
        '
        'vitfaible
        '
        Me.vitfaible.AutoSize = True
        Me.vitfaible.Location = New System.Drawing.Point(269, 18)
        Me.vitfaible.Name = "vitfaible"
        Me.vitfaible.Size = New System.Drawing.Size(186, 17)
        Me.vitfaible.TabIndex = 2
        Me.vitfaible.Text = "Rendre accessible à vitesse faible"
        Me.vitfaible.UseVisualStyleBackColor = True
        '
        'vittresfaible
        '
        Me.vittresfaible.AutoSize = True
        Me.vittresfaible.Location = New System.Drawing.Point(269, 41)
        Me.vittresfaible.Name = "vittresfaible"
        Me.vittresfaible.Size = New System.Drawing.Size(206, 17)
        Me.vittresfaible.TabIndex = 3
        Me.vittresfaible.Text = "Rendre accessible à vitesse très faible"
        Me.vittresfaible.UseVisualStyleBackColor = True
        '
        'inaccessible
        '
        Me.inaccessible.AutoSize = True
        Me.inaccessible.Location = New System.Drawing.Point(269, 64)
        Me.inaccessible.Name = "inaccessible"
        Me.inaccessible.Size = New System.Drawing.Size(121, 17)
        Me.inaccessible.TabIndex = 4
        Me.inaccessible.Text = "Rendre inaccessible"
        Me.inaccessible.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListDialogues)
        Me.GroupBox2.Controls.Add(Me.DialogueExistant)
        Me.GroupBox2.Controls.Add(Me.NouveauDialogue)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 119)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(497, 67)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Spécifier un dialogue"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CaseDepart)
        Me.GroupBox3.Controls.Add(Me.ListChangements)
        Me.GroupBox3.Controls.Add(Me.ChangementExistant)
        Me.GroupBox3.Controls.Add(Me.ChangementForce)
        Me.GroupBox3.Controls.Add(Me.Changement)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 192)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(497, 116)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Spécifier un changement de carte"
        '
        'NouveauDialogue
        '
        Me.NouveauDialogue.AutoSize = True
        Me.NouveauDialogue.Location = New System.Drawing.Point(9, 18)
        Me.NouveauDialogue.Name = "NouveauDialogue"
        Me.NouveauDialogue.Size = New System.Drawing.Size(112, 17)
        Me.NouveauDialogue.TabIndex = 0
        Me.NouveauDialogue.TabStop = True
        Me.NouveauDialogue.Text = "Nouveau dialogue"
        Me.NouveauDialogue.UseVisualStyleBackColor = True
        '
        'DialogueExistant
        '
        Me.DialogueExistant.AutoSize = True
        Me.DialogueExistant.Location = New System.Drawing.Point(8, 41)
        Me.DialogueExistant.Name = "DialogueExistant"
        Me.DialogueExistant.Size = New System.Drawing.Size(107, 17)
        Me.DialogueExistant.TabIndex = 1
        Me.DialogueExistant.TabStop = True
        Me.DialogueExistant.Text = "Dialogue Existant"
        Me.DialogueExistant.UseVisualStyleBackColor = True
        '
        'ListDialogues
        '
        Me.ListDialogues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListDialogues.FormattingEnabled = True
        Me.ListDialogues.Location = New System.Drawing.Point(144, 40)
        Me.ListDialogues.Name = "ListDialogues"
        Me.ListDialogues.Size = New System.Drawing.Size(184, 21)
        Me.ListDialogues.TabIndex = 2
        '
        'Changement
        '
        Me.Changement.AutoSize = True
        Me.Changement.Location = New System.Drawing.Point(10, 48)
        Me.Changement.Name = "Changement"
        Me.Changement.Size = New System.Drawing.Size(221, 17)
        Me.Changement.TabIndex = 1
        Me.Changement.TabStop = True
        Me.Changement.Text = "Nouveau changement de carte non forcé"
        Me.Changement.UseVisualStyleBackColor = True
        '
        'ChangementForce
        '
        Me.ChangementForce.AutoSize = True
        Me.ChangementForce.Location = New System.Drawing.Point(10, 71)
        Me.ChangementForce.Name = "ChangementForce"
        Me.ChangementForce.Size = New System.Drawing.Size(200, 17)
        Me.ChangementForce.TabIndex = 2
        Me.ChangementForce.TabStop = True
        Me.ChangementForce.Text = "Nouveau changement de carte forcé"
        Me.ChangementForce.UseVisualStyleBackColor = True
        '
        'ChangementExistant
        '
        Me.ChangementExistant.AutoSize = True
        Me.ChangementExistant.Location = New System.Drawing.Point(10, 93)
        Me.ChangementExistant.Name = "ChangementExistant"
        Me.ChangementExistant.Size = New System.Drawing.Size(270, 17)
        Me.ChangementExistant.TabIndex = 3
        Me.ChangementExistant.TabStop = True
        Me.ChangementExistant.Text = "Point d'arrivée d'un changement de carte déjà défini"
        Me.ChangementExistant.UseVisualStyleBackColor = True
        '
        'ListChangements
        '
        Me.ListChangements.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListChangements.FormattingEnabled = True
        Me.ListChangements.Location = New System.Drawing.Point(293, 89)
        Me.ListChangements.Name = "ListChangements"
        Me.ListChangements.Size = New System.Drawing.Size(184, 21)
        Me.ListChangements.TabIndex = 4
        '
        'CaseDepart
        '
        Me.CaseDepart.AutoSize = True
        Me.CaseDepart.Location = New System.Drawing.Point(10, 25)
        Me.CaseDepart.Name = "CaseDepart"
        Me.CaseDepart.Size = New System.Drawing.Size(153, 17)
        Me.CaseDepart.TabIndex = 5
        Me.CaseDepart.TabStop = True
        Me.CaseDepart.Text = "Case de départ de la quête"
        Me.CaseDepart.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Aucun)
        Me.GroupBox4.Controls.Add(Me.Autreckd)
        Me.GroupBox4.Controls.Add(Me.autre)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 314)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(496, 59)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Autre"
        '
        'autre
        '
        Me.autre.Location = New System.Drawing.Point(143, 17)
        Me.autre.MaxLength = 4
        Me.autre.Name = "autre"
        Me.autre.Size = New System.Drawing.Size(136, 20)
        Me.autre.TabIndex = 1
        '
        'Autreckd
        '
        Me.Autreckd.AutoSize = True
        Me.Autreckd.Location = New System.Drawing.Point(10, 17)
        Me.Autreckd.Name = "Autreckd"
        Me.Autreckd.Size = New System.Drawing.Size(56, 17)
        Me.Autreckd.TabIndex = 2
        Me.Autreckd.TabStop = True
        Me.Autreckd.Text = "Autre :"
        Me.Autreckd.UseVisualStyleBackColor = True
        '
        'Aucun
        '
        Me.Aucun.AutoSize = True
        Me.Aucun.Location = New System.Drawing.Point(10, 40)
        Me.Aucun.Name = "Aucun"
        Me.Aucun.Size = New System.Drawing.Size(271, 17)
        Me.Aucun.TabIndex = 3
        Me.Aucun.TabStop = True
        Me.Aucun.Text = "Enlever les numéros forcés des cases sélectionnées"
        Me.Aucun.UseVisualStyleBackColor = True
        '
        'FrmForceNumber
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 414)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Annuler)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmForceNumber"
        Me.Opacity = 0.9
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Forcer la valeur d'une case"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Annuler As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents vitnormale As System.Windows.Forms.RadioButton
    Friend WithEvents inaccessible As System.Windows.Forms.RadioButton
    Friend WithEvents vittresfaible As System.Windows.Forms.RadioButton
    Friend WithEvents vitfaible As System.Windows.Forms.RadioButton
    Friend WithEvents vitralentie As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ListDialogues As System.Windows.Forms.ComboBox
    Friend WithEvents DialogueExistant As System.Windows.Forms.RadioButton
    Friend WithEvents NouveauDialogue As System.Windows.Forms.RadioButton
    Friend WithEvents ChangementExistant As System.Windows.Forms.RadioButton
    Friend WithEvents ChangementForce As System.Windows.Forms.RadioButton
    Friend WithEvents Changement As System.Windows.Forms.RadioButton
    Friend WithEvents ListChangements As System.Windows.Forms.ComboBox
    Friend WithEvents CaseDepart As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents autre As System.Windows.Forms.TextBox
    Friend WithEvents Autreckd As System.Windows.Forms.RadioButton
    Friend WithEvents Aucun As System.Windows.Forms.RadioButton
End Class
