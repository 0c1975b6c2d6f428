<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WeaponUtility
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Modificator = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EnnemyShield = New System.Windows.Forms.NumericUpDown()
        Me.Recharger = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CalcBase = New System.Windows.Forms.RadioButton()
        Me.Tireur = New System.Windows.Forms.GroupBox()
        Me.TireurSpecific = New System.Windows.Forms.RadioButton()
        Me.Boucliers = New System.Windows.Forms.GroupBox()
        Me.TireurSpe = New System.Windows.Forms.NumericUpDown()
        CType(Me.Modificator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnnemyShield, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tireur.SuspendLayout()
        Me.Boucliers.SuspendLayout()
        CType(Me.TireurSpe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 31
        Me.ListBox1.Location = New System.Drawing.Point(12, 359)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(793, 407)
        Me.ListBox1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 200)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(407, 64)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Faire feu"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Modificator
        '
        Me.Modificator.Location = New System.Drawing.Point(210, 130)
        Me.Modificator.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.Modificator.Name = "Modificator"
        Me.Modificator.Size = New System.Drawing.Size(90, 38)
        Me.Modificator.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(186, 32)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Modificateur :"
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 31
        Me.ListBox2.Location = New System.Drawing.Point(811, 359)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(1223, 407)
        Me.ListBox2.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(241, 32)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Bouclier adverses"
        '
        'EnnemyShield
        '
        Me.EnnemyShield.Location = New System.Drawing.Point(253, 60)
        Me.EnnemyShield.Name = "EnnemyShield"
        Me.EnnemyShield.Size = New System.Drawing.Size(120, 38)
        Me.EnnemyShield.TabIndex = 7
        Me.EnnemyShield.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Recharger
        '
        Me.Recharger.Location = New System.Drawing.Point(267, 142)
        Me.Recharger.Name = "Recharger"
        Me.Recharger.Size = New System.Drawing.Size(238, 135)
        Me.Recharger.TabIndex = 8
        Me.Recharger.Text = "Recharger les boucliers"
        Me.Recharger.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(6, 142)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(246, 135)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Enregistrer la valeur de bouclier"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(510, 177)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(922, 32)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Veuillez noter que le malus de -20 est déjà comptabilisé pour cette arme"
        Me.Label3.Visible = False
        '
        'CalcBase
        '
        Me.CalcBase.AutoSize = True
        Me.CalcBase.Checked = True
        Me.CalcBase.Location = New System.Drawing.Point(6, 37)
        Me.CalcBase.Name = "CalcBase"
        Me.CalcBase.Size = New System.Drawing.Size(235, 36)
        Me.CalcBase.TabIndex = 11
        Me.CalcBase.TabStop = True
        Me.CalcBase.Text = "BaseVaisseau"
        Me.CalcBase.UseVisualStyleBackColor = True
        '
        'Tireur
        '
        Me.Tireur.Controls.Add(Me.TireurSpe)
        Me.Tireur.Controls.Add(Me.TireurSpecific)
        Me.Tireur.Controls.Add(Me.CalcBase)
        Me.Tireur.Controls.Add(Me.Label2)
        Me.Tireur.Controls.Add(Me.Modificator)
        Me.Tireur.Controls.Add(Me.Button1)
        Me.Tireur.Location = New System.Drawing.Point(12, 12)
        Me.Tireur.Name = "Tireur"
        Me.Tireur.Size = New System.Drawing.Size(419, 270)
        Me.Tireur.TabIndex = 12
        Me.Tireur.TabStop = False
        Me.Tireur.Text = "Tireur"
        '
        'TireurSpecific
        '
        Me.TireurSpecific.AutoSize = True
        Me.TireurSpecific.Location = New System.Drawing.Point(6, 79)
        Me.TireurSpecific.Name = "TireurSpecific"
        Me.TireurSpecific.Size = New System.Drawing.Size(283, 36)
        Me.TireurSpecific.TabIndex = 12
        Me.TireurSpecific.Text = "Tireur Spécifique :"
        Me.TireurSpecific.UseVisualStyleBackColor = True
        '
        'Boucliers
        '
        Me.Boucliers.Controls.Add(Me.Recharger)
        Me.Boucliers.Controls.Add(Me.Button2)
        Me.Boucliers.Controls.Add(Me.Label1)
        Me.Boucliers.Controls.Add(Me.EnnemyShield)
        Me.Boucliers.Location = New System.Drawing.Point(1523, 12)
        Me.Boucliers.Name = "Boucliers"
        Me.Boucliers.Size = New System.Drawing.Size(511, 283)
        Me.Boucliers.TabIndex = 13
        Me.Boucliers.TabStop = False
        Me.Boucliers.Text = "Boucliers du Défenseur"
        '
        'TireurSpe
        '
        Me.TireurSpe.Location = New System.Drawing.Point(295, 80)
        Me.TireurSpe.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.TireurSpe.Name = "TireurSpe"
        Me.TireurSpe.Size = New System.Drawing.Size(90, 38)
        Me.TireurSpe.TabIndex = 13
        '
        'WeaponUtility
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(240.0!, 240.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.[Dpi]
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(2046, 778)
        Me.Controls.Add(Me.Boucliers)
        Me.Controls.Add(Me.Tireur)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "WeaponUtility"
        Me.ShowIcon = False
        Me.Text = "Armement"
        CType(Me.Modificator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnnemyShield, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tireur.ResumeLayout(False)
        Me.Tireur.PerformLayout()
        Me.Boucliers.ResumeLayout(False)
        Me.Boucliers.PerformLayout()
        CType(Me.TireurSpe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Modificator As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EnnemyShield As System.Windows.Forms.NumericUpDown
    Friend WithEvents Recharger As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CalcBase As System.Windows.Forms.RadioButton
    Friend WithEvents Tireur As System.Windows.Forms.GroupBox
    Friend WithEvents TireurSpe As System.Windows.Forms.NumericUpDown
    Friend WithEvents TireurSpecific As System.Windows.Forms.RadioButton
    Friend WithEvents Boucliers As System.Windows.Forms.GroupBox
End Class
