<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Cartes")
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.NouvelleCarteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModifierLaTailleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ForcerLaValeurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnnulerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Arbre = New System.Windows.Forms.TreeView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Carte = New System.Windows.Forms.PictureBox
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Carte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NouvelleCarteToolStripMenuItem, Me.ModifierLaTailleToolStripMenuItem, Me.ForcerLaValeurToolStripMenuItem, Me.AnnulerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'NouvelleCarteToolStripMenuItem
        '
        Me.NouvelleCarteToolStripMenuItem.Name = "NouvelleCarteToolStripMenuItem"
        Me.NouvelleCarteToolStripMenuItem.Text = "Nouvelle carte"
        '
        'ModifierLaTailleToolStripMenuItem
        '
        Me.ModifierLaTailleToolStripMenuItem.Enabled = False
        Me.ModifierLaTailleToolStripMenuItem.Name = "ModifierLaTailleToolStripMenuItem"
        Me.ModifierLaTailleToolStripMenuItem.Text = "Modifier la taille"
        '
        'ForcerLaValeurToolStripMenuItem
        '
        Me.ForcerLaValeurToolStripMenuItem.Enabled = False
        Me.ForcerLaValeurToolStripMenuItem.Name = "ForcerLaValeurToolStripMenuItem"
        Me.ForcerLaValeurToolStripMenuItem.Text = "Forcer la valeur"
        '
        'AnnulerToolStripMenuItem
        '
        Me.AnnulerToolStripMenuItem.Enabled = False
        Me.AnnulerToolStripMenuItem.Name = "AnnulerToolStripMenuItem"
        Me.AnnulerToolStripMenuItem.Text = "Annuler"
        '
        'Arbre
        '
        Me.Arbre.Dock = System.Windows.Forms.DockStyle.Left
        Me.Arbre.Location = New System.Drawing.Point(0, 24)
        Me.Arbre.Name = "Arbre"
        TreeNode1.Name = "Cartes"
        TreeNode1.Text = "Cartes"
        Me.Arbre.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1})
        Me.Arbre.Size = New System.Drawing.Size(160, 576)
        Me.Arbre.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Carte)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(160, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(640, 576)
        Me.Panel1.TabIndex = 2
        '
        'Carte
        '
        Me.Carte.Location = New System.Drawing.Point(0, 0)
        Me.Carte.Name = "Carte"
        Me.Carte.Size = New System.Drawing.Size(0, 0)
        Me.Carte.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Carte.TabIndex = 0
        Me.Carte.TabStop = False
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Arbre)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Éditeur de cartes"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Carte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents NouvelleCarteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModifierLaTailleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForcerLaValeurToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnnulerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Arbre As System.Windows.Forms.TreeView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Carte As System.Windows.Forms.PictureBox
End Class
