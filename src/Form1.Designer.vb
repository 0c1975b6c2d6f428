Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TransportClass = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GrandCruiserClass = New System.Windows.Forms.RadioButton()
        Me.BattleCruiserClass = New System.Windows.Forms.RadioButton()
        Me.CruiserClass = New System.Windows.Forms.RadioButton()
        Me.LightCruiserClass = New System.Windows.Forms.RadioButton()
        Me.FrigateClass = New System.Windows.Forms.RadioButton()
        Me.CorvetteClass = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Es7 = New System.Windows.Forms.RadioButton()
        Me.Es10 = New System.Windows.Forms.RadioButton()
        Me.Es9 = New System.Windows.Forms.RadioButton()
        Me.Es8 = New System.Windows.Forms.RadioButton()
        Me.Es6 = New System.Windows.Forms.RadioButton()
        Me.Es5 = New System.Windows.Forms.RadioButton()
        Me.Es4 = New System.Windows.Forms.RadioButton()
        Me.Es3 = New System.Windows.Forms.RadioButton()
        Me.Es2 = New System.Windows.Forms.RadioButton()
        Me.Es1 = New System.Windows.Forms.RadioButton()
        Me.Es0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Hp10 = New System.Windows.Forms.RadioButton()
        Me.Hp9 = New System.Windows.Forms.RadioButton()
        Me.Hp8 = New System.Windows.Forms.RadioButton()
        Me.Hp7 = New System.Windows.Forms.RadioButton()
        Me.Hp6 = New System.Windows.Forms.RadioButton()
        Me.Hp5 = New System.Windows.Forms.RadioButton()
        Me.Hp4 = New System.Windows.Forms.RadioButton()
        Me.Hp3 = New System.Windows.Forms.RadioButton()
        Me.Hp2 = New System.Windows.Forms.RadioButton()
        Me.Hp1 = New System.Windows.Forms.RadioButton()
        Me.Hp0 = New System.Windows.Forms.RadioButton()
        Me.CreateNewShip = New System.Windows.Forms.Button()
        Me.DlT = New System.Windows.Forms.CheckBox()
        Me.BfK = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MaxPV = New System.Windows.Forms.NumericUpDown()
        Me.NoArmoredProw = New System.Windows.Forms.CheckBox()
        Me.AqHost = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BonusModuleArcheotech = New System.Windows.Forms.NumericUpDown()
        Me.BonusModuleXeno = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NoIndustrial = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ProueTubeOrNova = New System.Windows.Forms.RadioButton()
        Me.ProueTubeOnly = New System.Windows.Forms.RadioButton()
        Me.ProueNovaOnly = New System.Windows.Forms.RadioButton()
        Me.ProueAl = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.MaxPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BonusModuleArcheotech, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BonusModuleXeno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TransportClass
        '
        Me.TransportClass.AutoSize = True
        Me.TransportClass.Location = New System.Drawing.Point(6, 53)
        Me.TransportClass.Name = "TransportClass"
        Me.TransportClass.Size = New System.Drawing.Size(173, 36)
        Me.TransportClass.TabIndex = 0
        Me.TransportClass.TabStop = True
        Me.TransportClass.Text = "Transport"
        Me.TransportClass.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GrandCruiserClass)
        Me.GroupBox1.Controls.Add(Me.BattleCruiserClass)
        Me.GroupBox1.Controls.Add(Me.CruiserClass)
        Me.GroupBox1.Controls.Add(Me.LightCruiserClass)
        Me.GroupBox1.Controls.Add(Me.FrigateClass)
        Me.GroupBox1.Controls.Add(Me.CorvetteClass)
        Me.GroupBox1.Controls.Add(Me.TransportClass)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(281, 356)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Classe"
        '
        'GrandCruiserClass
        '
        Me.GrandCruiserClass.AutoSize = True
        Me.GrandCruiserClass.Location = New System.Drawing.Point(6, 305)
        Me.GrandCruiserClass.Name = "GrandCruiserClass"
        Me.GrandCruiserClass.Size = New System.Drawing.Size(245, 36)
        Me.GrandCruiserClass.TabIndex = 6
        Me.GrandCruiserClass.TabStop = True
        Me.GrandCruiserClass.Text = "Grand Croiseur"
        Me.GrandCruiserClass.UseVisualStyleBackColor = True
        '
        'BattleCruiserClass
        '
        Me.BattleCruiserClass.AutoSize = True
        Me.BattleCruiserClass.Location = New System.Drawing.Point(6, 263)
        Me.BattleCruiserClass.Name = "BattleCruiserClass"
        Me.BattleCruiserClass.Size = New System.Drawing.Size(211, 36)
        Me.BattleCruiserClass.TabIndex = 5
        Me.BattleCruiserClass.TabStop = True
        Me.BattleCruiserClass.Text = "Battlecruiser"
        Me.BattleCruiserClass.UseVisualStyleBackColor = True
        '
        'CruiserClass
        '
        Me.CruiserClass.AutoSize = True
        Me.CruiserClass.Location = New System.Drawing.Point(6, 221)
        Me.CruiserClass.Name = "CruiserClass"
        Me.CruiserClass.Size = New System.Drawing.Size(159, 36)
        Me.CruiserClass.TabIndex = 4
        Me.CruiserClass.TabStop = True
        Me.CruiserClass.Text = "Croiseur"
        Me.CruiserClass.UseVisualStyleBackColor = True
        '
        'LightCruiserClass
        '
        Me.LightCruiserClass.AutoSize = True
        Me.LightCruiserClass.Location = New System.Drawing.Point(6, 179)
        Me.LightCruiserClass.Name = "LightCruiserClass"
        Me.LightCruiserClass.Size = New System.Drawing.Size(239, 36)
        Me.LightCruiserClass.TabIndex = 3
        Me.LightCruiserClass.TabStop = True
        Me.LightCruiserClass.Text = "Croiseur Léger"
        Me.LightCruiserClass.UseVisualStyleBackColor = True
        '
        'FrigateClass
        '
        Me.FrigateClass.AutoSize = True
        Me.FrigateClass.Location = New System.Drawing.Point(6, 137)
        Me.FrigateClass.Name = "FrigateClass"
        Me.FrigateClass.Size = New System.Drawing.Size(150, 36)
        Me.FrigateClass.TabIndex = 2
        Me.FrigateClass.TabStop = True
        Me.FrigateClass.Text = "Frégate"
        Me.FrigateClass.UseVisualStyleBackColor = True
        '
        'CorvetteClass
        '
        Me.CorvetteClass.AutoSize = True
        Me.CorvetteClass.Location = New System.Drawing.Point(6, 95)
        Me.CorvetteClass.Name = "CorvetteClass"
        Me.CorvetteClass.Size = New System.Drawing.Size(159, 36)
        Me.CorvetteClass.TabIndex = 1
        Me.CorvetteClass.TabStop = True
        Me.CorvetteClass.Text = "Corvette"
        Me.CorvetteClass.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Es7)
        Me.GroupBox2.Controls.Add(Me.Es10)
        Me.GroupBox2.Controls.Add(Me.Es9)
        Me.GroupBox2.Controls.Add(Me.Es8)
        Me.GroupBox2.Controls.Add(Me.Es6)
        Me.GroupBox2.Controls.Add(Me.Es5)
        Me.GroupBox2.Controls.Add(Me.Es4)
        Me.GroupBox2.Controls.Add(Me.Es3)
        Me.GroupBox2.Controls.Add(Me.Es2)
        Me.GroupBox2.Controls.Add(Me.Es1)
        Me.GroupBox2.Controls.Add(Me.Es0)
        Me.GroupBox2.Location = New System.Drawing.Point(550, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(533, 538)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Caprice de l'esprit de la machine"
        '
        'Es7
        '
        Me.Es7.AutoSize = True
        Me.Es7.Location = New System.Drawing.Point(6, 347)
        Me.Es7.Name = "Es7"
        Me.Es7.Size = New System.Drawing.Size(173, 36)
        Me.Es7.TabIndex = 7
        Me.Es7.TabStop = True
        Me.Es7.Text = "Batailleur"
        Me.Es7.UseVisualStyleBackColor = True
        '
        'Es10
        '
        Me.Es10.AutoSize = True
        Me.Es10.Location = New System.Drawing.Point(6, 473)
        Me.Es10.Name = "Es10"
        Me.Es10.Size = New System.Drawing.Size(224, 36)
        Me.Es10.TabIndex = 10
        Me.Es10.TabStop = True
        Me.Es10.Text = "Vieux et sage"
        Me.Es10.UseVisualStyleBackColor = True
        '
        'Es9
        '
        Me.Es9.AutoSize = True
        Me.Es9.Location = New System.Drawing.Point(6, 431)
        Me.Es9.Name = "Es9"
        Me.Es9.Size = New System.Drawing.Size(196, 36)
        Me.Es9.TabIndex = 9
        Me.Es9.TabStop = True
        Me.Es9.Text = "Aventureux"
        Me.Es9.UseVisualStyleBackColor = True
        '
        'Es8
        '
        Me.Es8.AutoSize = True
        Me.Es8.Location = New System.Drawing.Point(6, 389)
        Me.Es8.Name = "Es8"
        Me.Es8.Size = New System.Drawing.Size(141, 36)
        Me.Es8.TabIndex = 8
        Me.Es8.TabStop = True
        Me.Es8.Text = "Résolu"
        Me.Es8.UseVisualStyleBackColor = True
        '
        'Es6
        '
        Me.Es6.AutoSize = True
        Me.Es6.Location = New System.Drawing.Point(6, 305)
        Me.Es6.Name = "Es6"
        Me.Es6.Size = New System.Drawing.Size(200, 36)
        Me.Es6.TabIndex = 6
        Me.Es6.TabStop = True
        Me.Es6.Text = "Ombrageux"
        Me.Es6.UseVisualStyleBackColor = True
        '
        'Es5
        '
        Me.Es5.AutoSize = True
        Me.Es5.Location = New System.Drawing.Point(6, 263)
        Me.Es5.Name = "Es5"
        Me.Es5.Size = New System.Drawing.Size(150, 36)
        Me.Es5.TabIndex = 5
        Me.Es5.TabStop = True
        Me.Es5.Text = "Stoïque"
        Me.Es5.UseVisualStyleBackColor = True
        '
        'Es4
        '
        Me.Es4.AutoSize = True
        Me.Es4.Location = New System.Drawing.Point(6, 221)
        Me.Es4.Name = "Es4"
        Me.Es4.Size = New System.Drawing.Size(150, 36)
        Me.Es4.TabIndex = 4
        Me.Es4.TabStop = True
        Me.Es4.Text = "Rebelle"
        Me.Es4.UseVisualStyleBackColor = True
        '
        'Es3
        '
        Me.Es3.AutoSize = True
        Me.Es3.Location = New System.Drawing.Point(6, 179)
        Me.Es3.Name = "Es3"
        Me.Es3.Size = New System.Drawing.Size(238, 36)
        Me.Es3.TabIndex = 3
        Me.Es3.TabStop = True
        Me.Es3.Text = "Orgueil martial"
        Me.Es3.UseVisualStyleBackColor = True
        '
        'Es2
        '
        Me.Es2.AutoSize = True
        Me.Es2.Location = New System.Drawing.Point(6, 137)
        Me.Es2.Name = "Es2"
        Me.Es2.Size = New System.Drawing.Size(382, 36)
        Me.Es2.TabIndex = 2
        Me.Es2.TabStop = True
        Me.Es2.Text = "Tendance blasphématoire"
        Me.Es2.UseVisualStyleBackColor = True
        '
        'Es1
        '
        Me.Es1.AutoSize = True
        Me.Es1.Location = New System.Drawing.Point(6, 95)
        Me.Es1.Name = "Es1"
        Me.Es1.Size = New System.Drawing.Size(492, 36)
        Me.Es1.TabIndex = 1
        Me.Es1.TabStop = True
        Me.Es1.Text = "Un certain goût pour les problèmes"
        Me.Es1.UseVisualStyleBackColor = True
        '
        'Es0
        '
        Me.Es0.AutoSize = True
        Me.Es0.Location = New System.Drawing.Point(6, 53)
        Me.Es0.Name = "Es0"
        Me.Es0.Size = New System.Drawing.Size(166, 36)
        Me.Es0.TabIndex = 0
        Me.Es0.TabStop = True
        Me.Es0.Text = "Aléatoire"
        Me.Es0.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Hp10)
        Me.GroupBox3.Controls.Add(Me.Hp9)
        Me.GroupBox3.Controls.Add(Me.Hp8)
        Me.GroupBox3.Controls.Add(Me.Hp7)
        Me.GroupBox3.Controls.Add(Me.Hp6)
        Me.GroupBox3.Controls.Add(Me.Hp5)
        Me.GroupBox3.Controls.Add(Me.Hp4)
        Me.GroupBox3.Controls.Add(Me.Hp3)
        Me.GroupBox3.Controls.Add(Me.Hp2)
        Me.GroupBox3.Controls.Add(Me.Hp1)
        Me.GroupBox3.Controls.Add(Me.Hp0)
        Me.GroupBox3.Location = New System.Drawing.Point(1089, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(440, 538)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Histoire passée"
        '
        'Hp10
        '
        Me.Hp10.AutoSize = True
        Me.Hp10.Location = New System.Drawing.Point(6, 473)
        Me.Hp10.Name = "Hp10"
        Me.Hp10.Size = New System.Drawing.Size(181, 36)
        Me.Hp10.TabIndex = 10
        Me.Hp10.TabStop = True
        Me.Hp10.Text = "Xenophile"
        Me.Hp10.UseVisualStyleBackColor = True
        '
        'Hp9
        '
        Me.Hp9.AutoSize = True
        Me.Hp9.Location = New System.Drawing.Point(6, 431)
        Me.Hp9.Name = "Hp9"
        Me.Hp9.Size = New System.Drawing.Size(315, 36)
        Me.Hp9.TabIndex = 9
        Me.Hp9.TabStop = True
        Me.Hp9.Text = "Arriérés de paiement"
        Me.Hp9.UseVisualStyleBackColor = True
        '
        'Hp8
        '
        Me.Hp8.AutoSize = True
        Me.Hp8.Location = New System.Drawing.Point(6, 389)
        Me.Hp8.Name = "Hp8"
        Me.Hp8.Size = New System.Drawing.Size(344, 36)
        Me.Hp8.TabIndex = 8
        Me.Hp8.TabStop = True
        Me.Hp8.Text = "Moteur warp capricieux"
        Me.Hp8.UseVisualStyleBackColor = True
        '
        'Hp7
        '
        Me.Hp7.AutoSize = True
        Me.Hp7.Location = New System.Drawing.Point(6, 347)
        Me.Hp7.Name = "Hp7"
        Me.Hp7.Size = New System.Drawing.Size(356, 36)
        Me.Hp7.TabIndex = 7
        Me.Hp7.TabStop = True
        Me.Hp7.Text = "Arraché à un spacehullk"
        Me.Hp7.UseVisualStyleBackColor = True
        '
        'Hp6
        '
        Me.Hp6.AutoSize = True
        Me.Hp6.Location = New System.Drawing.Point(6, 305)
        Me.Hp6.Name = "Hp6"
        Me.Hp6.Size = New System.Drawing.Size(251, 36)
        Me.Hp6.TabIndex = 6
        Me.Hp6.TabStop = True
        Me.Hp6.Text = "Culte de la mort"
        Me.Hp6.UseVisualStyleBackColor = True
        '
        'Hp5
        '
        Me.Hp5.AutoSize = True
        Me.Hp5.Location = New System.Drawing.Point(6, 263)
        Me.Hp5.Name = "Hp5"
        Me.Hp5.Size = New System.Drawing.Size(226, 36)
        Me.Hp5.TabIndex = 5
        Me.Hp5.TabStop = True
        Me.Hp5.Text = "Passé trouble"
        Me.Hp5.UseVisualStyleBackColor = True
        '
        'Hp4
        '
        Me.Hp4.AutoSize = True
        Me.Hp4.Location = New System.Drawing.Point(6, 221)
        Me.Hp4.Name = "Hp4"
        Me.Hp4.Size = New System.Drawing.Size(400, 36)
        Me.Hp4.TabIndex = 4
        Me.Hp4.TabStop = True
        Me.Hp4.Text = "Un loup déguisé en agneau"
        Me.Hp4.UseVisualStyleBackColor = True
        '
        'Hp3
        '
        Me.Hp3.AutoSize = True
        Me.Hp3.Location = New System.Drawing.Point(6, 179)
        Me.Hp3.Name = "Hp3"
        Me.Hp3.Size = New System.Drawing.Size(355, 36)
        Me.Hp3.TabIndex = 3
        Me.Hp3.TabStop = True
        Me.Hp3.Text = "Emissaire de l'Imperator"
        Me.Hp3.UseVisualStyleBackColor = True
        '
        'Hp2
        '
        Me.Hp2.AutoSize = True
        Me.Hp2.Location = New System.Drawing.Point(6, 137)
        Me.Hp2.Name = "Hp2"
        Me.Hp2.Size = New System.Drawing.Size(128, 36)
        Me.Hp2.TabIndex = 2
        Me.Hp2.TabStop = True
        Me.Hp2.Text = "Hanté"
        Me.Hp2.UseVisualStyleBackColor = True
        '
        'Hp1
        '
        Me.Hp1.AutoSize = True
        Me.Hp1.Location = New System.Drawing.Point(6, 95)
        Me.Hp1.Name = "Hp1"
        Me.Hp1.Size = New System.Drawing.Size(290, 36)
        Me.Hp1.TabIndex = 1
        Me.Hp1.TabStop = True
        Me.Hp1.Text = "Reliquaire de Mars"
        Me.Hp1.UseVisualStyleBackColor = True
        '
        'Hp0
        '
        Me.Hp0.AutoSize = True
        Me.Hp0.Location = New System.Drawing.Point(6, 53)
        Me.Hp0.Name = "Hp0"
        Me.Hp0.Size = New System.Drawing.Size(166, 36)
        Me.Hp0.TabIndex = 0
        Me.Hp0.TabStop = True
        Me.Hp0.Text = "Aléatoire"
        Me.Hp0.UseVisualStyleBackColor = True
        '
        'CreateNewShip
        '
        Me.CreateNewShip.Location = New System.Drawing.Point(12, 744)
        Me.CreateNewShip.Name = "CreateNewShip"
        Me.CreateNewShip.Size = New System.Drawing.Size(667, 60)
        Me.CreateNewShip.TabIndex = 12
        Me.CreateNewShip.Text = "Générer un nouveau vaisseau"
        Me.CreateNewShip.UseVisualStyleBackColor = True
        '
        'DlT
        '
        Me.DlT.AutoSize = True
        Me.DlT.Location = New System.Drawing.Point(18, 472)
        Me.DlT.Name = "DlT"
        Me.DlT.Size = New System.Drawing.Size(259, 36)
        Me.DlT.TabIndex = 13
        Me.DlT.Text = "Dans la tempête"
        Me.DlT.UseVisualStyleBackColor = True
        '
        'BfK
        '
        Me.BfK.AutoSize = True
        Me.BfK.Location = New System.Drawing.Point(18, 514)
        Me.BfK.Name = "BfK"
        Me.BfK.Size = New System.Drawing.Size(295, 36)
        Me.BfK.TabIndex = 14
        Me.BfK.Text = "Battlefleet Koronus"
        Me.BfK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 386)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(406, 32)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Points de vaisseau disponibles"
        '
        'MaxPV
        '
        Me.MaxPV.Location = New System.Drawing.Point(424, 384)
        Me.MaxPV.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.MaxPV.Name = "MaxPV"
        Me.MaxPV.Size = New System.Drawing.Size(120, 38)
        Me.MaxPV.TabIndex = 16
        Me.MaxPV.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'NoArmoredProw
        '
        Me.NoArmoredProw.AutoSize = True
        Me.NoArmoredProw.Location = New System.Drawing.Point(18, 598)
        Me.NoArmoredProw.Name = "NoArmoredProw"
        Me.NoArmoredProw.Size = New System.Drawing.Size(374, 36)
        Me.NoArmoredProw.TabIndex = 17
        Me.NoArmoredProw.Text = "Interdire la Proue Blindée"
        Me.NoArmoredProw.UseVisualStyleBackColor = True
        '
        'AqHost
        '
        Me.AqHost.AutoSize = True
        Me.AqHost.Location = New System.Drawing.Point(18, 556)
        Me.AqHost.Name = "AqHost"
        Me.AqHost.Size = New System.Drawing.Size(288, 36)
        Me.AqHost.TabIndex = 19
        Me.AqHost.Text = "Acquisition Hostile"
        Me.AqHost.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 651)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(541, 32)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Bonus de modules Archeotechnologiques"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 695)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(518, 32)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Bonus de modules Xenotechnologiques"
        '
        'BonusModuleArcheotech
        '
        Me.BonusModuleArcheotech.Location = New System.Drawing.Point(559, 649)
        Me.BonusModuleArcheotech.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.BonusModuleArcheotech.Name = "BonusModuleArcheotech"
        Me.BonusModuleArcheotech.Size = New System.Drawing.Size(120, 38)
        Me.BonusModuleArcheotech.TabIndex = 22
        '
        'BonusModuleXeno
        '
        Me.BonusModuleXeno.Location = New System.Drawing.Point(559, 693)
        Me.BonusModuleXeno.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.BonusModuleXeno.Name = "BonusModuleXeno"
        Me.BonusModuleXeno.Size = New System.Drawing.Size(120, 38)
        Me.BonusModuleXeno.TabIndex = 23
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1269, 772)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(260, 32)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Réalisé par Paul Martin"
        '
        'NoIndustrial
        '
        Me.NoIndustrial.AutoSize = True
        Me.NoIndustrial.Location = New System.Drawing.Point(556, 556)
        Me.NoIndustrial.Name = "NoIndustrial"
        Me.NoIndustrial.Size = New System.Drawing.Size(358, 36)
        Me.NoIndustrial.TabIndex = 25
        Me.NoIndustrial.Text = "Aucun module industriel"
        Me.NoIndustrial.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ProueTubeOrNova)
        Me.GroupBox4.Controls.Add(Me.ProueTubeOnly)
        Me.GroupBox4.Controls.Add(Me.ProueNovaOnly)
        Me.GroupBox4.Controls.Add(Me.ProueAl)
        Me.GroupBox4.Location = New System.Drawing.Point(1089, 556)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(440, 213)
        Me.GroupBox4.TabIndex = 26
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Paramètres de Proue"
        '
        'ProueTubeOrNova
        '
        Me.ProueTubeOrNova.AutoSize = True
        Me.ProueTubeOrNova.Location = New System.Drawing.Point(6, 163)
        Me.ProueTubeOrNova.Name = "ProueTubeOrNova"
        Me.ProueTubeOrNova.Size = New System.Drawing.Size(336, 36)
        Me.ProueTubeOrNova.TabIndex = 3
        Me.ProueTubeOrNova.Text = "Tube ou Cannon Nova"
        Me.ProueTubeOrNova.UseVisualStyleBackColor = True
        '
        'ProueTubeOnly
        '
        Me.ProueTubeOnly.AutoSize = True
        Me.ProueTubeOnly.Location = New System.Drawing.Point(6, 121)
        Me.ProueTubeOnly.Name = "ProueTubeOnly"
        Me.ProueTubeOnly.Size = New System.Drawing.Size(256, 36)
        Me.ProueTubeOnly.TabIndex = 2
        Me.ProueTubeOnly.Text = "Tube à Torpilles"
        Me.ProueTubeOnly.UseVisualStyleBackColor = True
        '
        'ProueNovaOnly
        '
        Me.ProueNovaOnly.AutoSize = True
        Me.ProueNovaOnly.Location = New System.Drawing.Point(6, 79)
        Me.ProueNovaOnly.Name = "ProueNovaOnly"
        Me.ProueNovaOnly.Size = New System.Drawing.Size(225, 36)
        Me.ProueNovaOnly.TabIndex = 1
        Me.ProueNovaOnly.Text = "Nova Cannon"
        Me.ProueNovaOnly.UseVisualStyleBackColor = True
        '
        'ProueAl
        '
        Me.ProueAl.AutoSize = True
        Me.ProueAl.Checked = True
        Me.ProueAl.Location = New System.Drawing.Point(6, 37)
        Me.ProueAl.Name = "ProueAl"
        Me.ProueAl.Size = New System.Drawing.Size(166, 36)
        Me.ProueAl.TabIndex = 0
        Me.ProueAl.TabStop = True
        Me.ProueAl.Text = "Aléatoire"
        Me.ProueAl.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(685, 744)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(398, 60)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "Charger un plan"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(685, 680)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(398, 60)
        Me.Button2.TabIndex = 28
        Me.Button2.Text = "Ouvrir le panneau de flotte"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(685, 614)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(398, 60)
        Me.Button3.TabIndex = 29
        Me.Button3.Text = "Ouvrir le panneau de torpilles"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(240.0!, 240.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1541, 812)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.NoIndustrial)
        Me.Controls.Add(Me.BonusModuleXeno)
        Me.Controls.Add(Me.BonusModuleArcheotech)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.AqHost)
        Me.Controls.Add(Me.NoArmoredProw)
        Me.Controls.Add(Me.MaxPV)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BfK)
        Me.Controls.Add(Me.DlT)
        Me.Controls.Add(Me.CreateNewShip)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Générateur de Vaisseau"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.MaxPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonusModuleArcheotech, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonusModuleXeno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
