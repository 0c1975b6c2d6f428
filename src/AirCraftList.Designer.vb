<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AirCraftList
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AirCraftList))
        Me.ReadyShip = New System.Windows.Forms.ListBox()
        Me.WingListing = New System.Windows.Forms.ListBox()
        Me.ShipSouteList = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ReadyShip
        '
        Me.ReadyShip.FormattingEnabled = True
        Me.ReadyShip.ItemHeight = 31
        Me.ReadyShip.Location = New System.Drawing.Point(12, 74)
        Me.ReadyShip.Name = "ReadyShip"
        Me.ReadyShip.Size = New System.Drawing.Size(588, 376)
        Me.ReadyShip.TabIndex = 0
        '
        'WingListing
        '
        Me.WingListing.FormattingEnabled = True
        Me.WingListing.ItemHeight = 31
        Me.WingListing.Location = New System.Drawing.Point(1185, 74)
        Me.WingListing.Name = "WingListing"
        Me.WingListing.Size = New System.Drawing.Size(812, 376)
        Me.WingListing.TabIndex = 1
        '
        'ShipSouteList
        '
        Me.ShipSouteList.FormattingEnabled = True
        Me.ShipSouteList.ItemHeight = 31
        Me.ShipSouteList.Location = New System.Drawing.Point(12, 593)
        Me.ShipSouteList.Name = "ShipSouteList"
        Me.ShipSouteList.Size = New System.Drawing.Size(588, 407)
        Me.ShipSouteList.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 456)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(206, 80)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Vers les cales"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(405, 507)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(206, 80)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Vers les ponts"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(793, 74)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(206, 96)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "Ajouter à la wing"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(522, 32)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Vaisseaux disponibles pour l'envoi (X/X)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 555)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 32)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Soute"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1179, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(215, 32)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Liste des Wings"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(617, 538)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(1152, 32)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "- Il ne peut pas y avoir plus d'escadrons disponibles que de Strength point des la" & _
    "unch bays"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(617, 570)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(1357, 32)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "- Un Test de Commandement (+10) est nécessaire pour rajouter des escadrons dispon" & _
    "ibles depuis la soute"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(617, 602)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1097, 32)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "- Chaque Strength Point des launch bays permet le stoquage de 3 escadrons en soute"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(617, 634)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(1212, 32)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "- Un escadron qui ne seraient qu'à la moitié de leur puissance (ou inférieurs) ne " & _
    "donne qu'un +5"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(617, 666)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(706, 32)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "- Un escadron éliminé peut être réparé après le combat"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(617, 730)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(976, 32)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "- Une wing ne peut se déplacer qu'à la vitesse du plus lent de ses vaisseaux."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(617, 698)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(684, 32)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "- Un groupe d'escadrons peut être rassemblé en wing"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(793, 220)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(206, 80)
        Me.Button5.TabIndex = 23
        Me.Button5.Text = "Nouvelle wing"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(1769, 683)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(232, 61)
        Me.Button6.TabIndex = 24
        Me.Button6.Text = "Aide de Jeu"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(1521, 886)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(242, 111)
        Me.Button7.TabIndex = 25
        Me.Button7.Text = "Générer un Set (MJ)"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(1769, 886)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(236, 111)
        Me.Button8.TabIndex = 26
        Me.Button8.Text = "Ajouter un vaisseau"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(1769, 815)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(232, 59)
        Me.Button9.TabIndex = 27
        Me.Button9.Text = "Charger"
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(1769, 750)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(232, 59)
        Me.Button10.TabIndex = 28
        Me.Button10.Text = "Sauvegarder"
        Me.Button10.UseVisualStyleBackColor = True
        Me.Button10.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1350
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(793, 376)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(205, 73)
        Me.Button3.TabIndex = 29
        Me.Button3.Text = "Passer le tour"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(623, 903)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(228, 94)
        Me.Button12.TabIndex = 31
        Me.Button12.Text = "Réparer 1 vaisseau"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(623, 797)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(228, 94)
        Me.Button13.TabIndex = 32
        Me.Button13.Text = "Réparer l'escouade"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'AirCraftList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(240.0!, 240.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(2013, 1009)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ShipSouteList)
        Me.Controls.Add(Me.WingListing)
        Me.Controls.Add(Me.ReadyShip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AirCraftList"
        Me.Text = "Aircraft Management"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReadyShip As System.Windows.Forms.ListBox
    Friend WithEvents WingListing As System.Windows.Forms.ListBox
    Friend WithEvents ShipSouteList As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
End Class
