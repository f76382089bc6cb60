<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewMap
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ok = New System.Windows.Forms.Button
        Me.Annuler = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.taille = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.terrain = New System.Windows.Forms.ListView
        Me.Terrains = New System.Windows.Forms.ColumnHeader
        Me.ImagesDesTerrains = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'ok
        '
        Me.ok.Location = New System.Drawing.Point(12, 178)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(216, 27)
        Me.ok.TabIndex = 0
        Me.ok.Text = "Créer"
        Me.ok.UseVisualStyleBackColor = True
        '
        'Annuler
        '
        Me.Annuler.Location = New System.Drawing.Point(234, 178)
        Me.Annuler.Name = "Annuler"
        Me.Annuler.Size = New System.Drawing.Size(216, 26)
        Me.Annuler.TabIndex = 1
        Me.Annuler.Text = "Annuler"
        Me.Annuler.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Taille de la carte :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(276, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "cases de côté"
        '
        'taille
        '
        Me.taille.Location = New System.Drawing.Point(118, 6)
        Me.taille.MaxLength = 2
        Me.taille.Name = "taille"
        Me.taille.Size = New System.Drawing.Size(152, 20)
        Me.taille.TabIndex = 4
        Me.taille.Text = "20"
        Me.taille.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Terrain par défaut :"
        '
        'terrain
        '
        Me.terrain.BackColor = System.Drawing.Color.White
        Me.terrain.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Terrains})
        Me.terrain.LargeImageList = Me.ImagesDesTerrains
        Me.terrain.Location = New System.Drawing.Point(119, 36)
        Me.terrain.MultiSelect = False
        Me.terrain.Name = "terrain"
        Me.terrain.Size = New System.Drawing.Size(330, 136)
        Me.terrain.TabIndex = 6
        Me.terrain.UseCompatibleStateImageBehavior = False
        '
        'Terrains
        '
        '
        'ImagesDesTerrains
        '
        Me.ImagesDesTerrains.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImagesDesTerrains.ImageSize = New System.Drawing.Size(49, 26)
        Me.ImagesDesTerrains.TransparentColor = System.Drawing.Color.Transparent
        '
        'NewMap
        '
        Me.AcceptButton = Me.ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 217)
        Me.ControlBox = False
        Me.Controls.Add(Me.terrain)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.taille)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Annuler)
        Me.Controls.Add(Me.ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "NewMap"
        Me.Opacity = 0.9
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nouvelle carte"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ok As System.Windows.Forms.Button
    Friend WithEvents Annuler As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents taille As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents terrain As System.Windows.Forms.ListView
    Friend WithEvents Terrains As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImagesDesTerrains As System.Windows.Forms.ImageList
End Class
