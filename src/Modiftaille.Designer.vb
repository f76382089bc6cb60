<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Modiftaille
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Bas = New System.Windows.Forms.RadioButton
        Me.Gauche = New System.Windows.Forms.RadioButton
        Me.Haut = New System.Windows.Forms.RadioButton
        Me.Droite = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.NbreCases = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.WindowsApplication1.My.Resources.Resources.agrandissement
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(421, 100)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Bas
        '
        Me.Bas.AutoSize = True
        Me.Bas.Checked = True
        Me.Bas.Location = New System.Drawing.Point(55, 118)
        Me.Bas.Name = "Bas"
        Me.Bas.Size = New System.Drawing.Size(14, 13)
        Me.Bas.TabIndex = 1
        Me.Bas.TabStop = True
        Me.Bas.UseVisualStyleBackColor = True
        '
        'Gauche
        '
        Me.Gauche.AutoSize = True
        Me.Gauche.Location = New System.Drawing.Point(159, 118)
        Me.Gauche.Name = "Gauche"
        Me.Gauche.Size = New System.Drawing.Size(14, 13)
        Me.Gauche.TabIndex = 2
        Me.Gauche.UseVisualStyleBackColor = True
        '
        'Haut
        '
        Me.Haut.AutoSize = True
        Me.Haut.Location = New System.Drawing.Point(264, 118)
        Me.Haut.Name = "Haut"
        Me.Haut.Size = New System.Drawing.Size(14, 13)
        Me.Haut.TabIndex = 3
        Me.Haut.UseVisualStyleBackColor = True
        '
        'Droite
        '
        Me.Droite.AutoSize = True
        Me.Droite.Location = New System.Drawing.Point(376, 118)
        Me.Droite.Name = "Droite"
        Me.Droite.Size = New System.Drawing.Size(14, 13)
        Me.Droite.TabIndex = 4
        Me.Droite.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(85, 163)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Taille de la carte"
        '
        'NbreCases
        '
        Me.NbreCases.Location = New System.Drawing.Point(190, 160)
        Me.NbreCases.Name = "NbreCases"
        Me.NbreCases.Size = New System.Drawing.Size(70, 20)
        Me.NbreCases.TabIndex = 6
        Me.NbreCases.Text = "20"
        Me.NbreCases.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(279, 163)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "cases de côté"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(116, 197)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(97, 24)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Ok"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(239, 197)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(97, 24)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Annuler"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Modiftaille
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(449, 233)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NbreCases)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Droite)
        Me.Controls.Add(Me.Haut)
        Me.Controls.Add(Me.Gauche)
        Me.Controls.Add(Me.Bas)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "Modiftaille"
        Me.Opacity = 0.95
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modification de la taille de la carte"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Bas As System.Windows.Forms.RadioButton
    Friend WithEvents Gauche As System.Windows.Forms.RadioButton
    Friend WithEvents Haut As System.Windows.Forms.RadioButton
    Friend WithEvents Droite As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NbreCases As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
