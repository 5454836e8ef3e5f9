Partial Class Actor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim MenuStrip1 As System.Windows.Forms.MenuStrip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Actor))
        Me.FileToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadROMToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.QuitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.RecentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LevelsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.TestLevelsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.StrongboxWarpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BambooGrassTest117BoonuruTheScarecrowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TestMap118OcarinaPedestalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TestRoom119ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PreStalfosBossRoom120ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StalfosBossRoom121ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.SutaruObsolete123DarkLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IngameToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.DampesGraveDampeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CraterWarpPadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DesertColossusWarpPadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FishingPondToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GerudoValleyWhiteClothedGerudoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GoronCity3SidedStatueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GreatFairysFountain1GreatFairyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HauntedWastelandCarpetManToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HyruleFieldDrawbridgeChainsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InsideTheDekuTreeDekuBabaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KakarikoGraveyardSquareSignpostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KakarikoVillageHyruleanGuardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LakeHyliaWarpPadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LonLonRanchCrateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SacredForestMeadowLastMoblinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TempleOfTimeWarpPadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZorasDomainSquareSignpostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZorasFountainLJJToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ZorasRiverBrownBoulderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RetrieveActorDataFromROMWhenSelectingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ByteswapperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ActorPositionerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnvironmentModifierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ActorListToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadROMToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LevelsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TestLevelsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.StalfosBossRoom121ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.IngameToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ZorasFountainLJJToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ActorListToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.WebLinksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GSCentralActorHackingThreadToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ZeldasSecretOcarinaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ZeldaChaosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadROMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LevelsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TestLevelsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StalfosBossRoom121ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IngameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZorasDomainLJJToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ActorListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UsefulLinksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GSCentralActorHackingThreadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZeldasSecretOcarinaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZeldaChaosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.defaults = New System.Windows.Forms.Button
        Me.savebox = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.lr = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        MenuStrip1 = New System.Windows.Forms.MenuStrip
        MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        MenuStrip1.BackColor = System.Drawing.SystemColors.ControlLight
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem2, Me.LevelsToolStripMenuItem2, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem2})
        MenuStrip1.Location = New System.Drawing.Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        MenuStrip1.Size = New System.Drawing.Size(477, 24)
        MenuStrip1.TabIndex = 0
        MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem2
        '
        Me.FileToolStripMenuItem2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.FileToolStripMenuItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FileToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadROMToolStripMenuItem2, Me.QuitToolStripMenuItem1, Me.RecentToolStripMenuItem})
        Me.FileToolStripMenuItem2.Name = "FileToolStripMenuItem2"
        Me.FileToolStripMenuItem2.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem2.Text = "File"
        '
        'LoadROMToolStripMenuItem2
        '
        Me.LoadROMToolStripMenuItem2.BackColor = System.Drawing.SystemColors.Control
        Me.LoadROMToolStripMenuItem2.Image = My.Resources.Resources.folder
        Me.LoadROMToolStripMenuItem2.Name = "LoadROMToolStripMenuItem2"
        Me.LoadROMToolStripMenuItem2.Size = New System.Drawing.Size(134, 22)
        Me.LoadROMToolStripMenuItem2.Text = "Load ROM"
        '
        'QuitToolStripMenuItem1
        '
        Me.QuitToolStripMenuItem1.BackColor = System.Drawing.SystemColors.Control
        Me.QuitToolStripMenuItem1.Image = My.Resources.Resources.quit
        Me.QuitToolStripMenuItem1.Name = "QuitToolStripMenuItem1"
        Me.QuitToolStripMenuItem1.Size = New System.Drawing.Size(134, 22)
        Me.QuitToolStripMenuItem1.Text = "Quit"
        '
        'RecentToolStripMenuItem
        '
        Me.RecentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NaToolStripMenuItem})
        Me.RecentToolStripMenuItem.Name = "RecentToolStripMenuItem"
        Me.RecentToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.RecentToolStripMenuItem.Text = "Recent"
        '
        'NaToolStripMenuItem
        '
        Me.NaToolStripMenuItem.Name = "NaToolStripMenuItem"
        Me.NaToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.NaToolStripMenuItem.Text = "n/a"
        '
        'LevelsToolStripMenuItem2
        '
        Me.LevelsToolStripMenuItem2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LevelsToolStripMenuItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LevelsToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestLevelsToolStripMenuItem2, Me.IngameToolStripMenuItem2, Me.RetrieveActorDataFromROMWhenSelectingToolStripMenuItem})
        Me.LevelsToolStripMenuItem2.Name = "LevelsToolStripMenuItem2"
        Me.LevelsToolStripMenuItem2.Size = New System.Drawing.Size(49, 20)
        Me.LevelsToolStripMenuItem2.Text = "Levels"
        '
        'TestLevelsToolStripMenuItem2
        '
        Me.TestLevelsToolStripMenuItem2.BackColor = System.Drawing.SystemColors.Control
        Me.TestLevelsToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StrongboxWarpToolStripMenuItem, Me.BambooGrassTest117BoonuruTheScarecrowToolStripMenuItem, Me.TestMap118OcarinaPedestalToolStripMenuItem, Me.TestRoom119ToolStripMenuItem, Me.PreStalfosBossRoom120ToolStripMenuItem, Me.StalfosBossRoom121ToolStripMenuItem2, Me.SutaruObsolete123DarkLinkToolStripMenuItem})
        Me.TestLevelsToolStripMenuItem2.Name = "TestLevelsToolStripMenuItem2"
        Me.TestLevelsToolStripMenuItem2.Size = New System.Drawing.Size(304, 22)
        Me.TestLevelsToolStripMenuItem2.Text = "Test Levels"
        '
        'StrongboxWarpToolStripMenuItem
        '
        Me.StrongboxWarpToolStripMenuItem.Name = "StrongboxWarpToolStripMenuItem"
        Me.StrongboxWarpToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.StrongboxWarpToolStripMenuItem.Text = "Strongbox Warp (116) [Arwing]"
        '
        'BambooGrassTest117BoonuruTheScarecrowToolStripMenuItem
        '
        Me.BambooGrassTest117BoonuruTheScarecrowToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.BambooGrassTest117BoonuruTheScarecrowToolStripMenuItem.Name = "BambooGrassTest117BoonuruTheScarecrowToolStripMenuItem"
        Me.BambooGrassTest117BoonuruTheScarecrowToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.BambooGrassTest117BoonuruTheScarecrowToolStripMenuItem.Text = "Bamboo Grass Test (117) [Boonuru the Scarecrow]"
        '
        'TestMap118OcarinaPedestalToolStripMenuItem
        '
        Me.TestMap118OcarinaPedestalToolStripMenuItem.Name = "TestMap118OcarinaPedestalToolStripMenuItem"
        Me.TestMap118OcarinaPedestalToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.TestMap118OcarinaPedestalToolStripMenuItem.Text = "Test Map (118) [Ocarina Pedestal]"
        '
        'TestRoom119ToolStripMenuItem
        '
        Me.TestRoom119ToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.TestRoom119ToolStripMenuItem.Name = "TestRoom119ToolStripMenuItem"
        Me.TestRoom119ToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.TestRoom119ToolStripMenuItem.Text = "Test Room (119) [Collectable OoT]"
        '
        'PreStalfosBossRoom120ToolStripMenuItem
        '
        Me.PreStalfosBossRoom120ToolStripMenuItem.Name = "PreStalfosBossRoom120ToolStripMenuItem"
        Me.PreStalfosBossRoom120ToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.PreStalfosBossRoom120ToolStripMenuItem.Text = "Pre Stalfos Boss Room (120) [Stalfos]"
        '
        'StalfosBossRoom121ToolStripMenuItem2
        '
        Me.StalfosBossRoom121ToolStripMenuItem2.BackColor = System.Drawing.SystemColors.Control
        Me.StalfosBossRoom121ToolStripMenuItem2.Name = "StalfosBossRoom121ToolStripMenuItem2"
        Me.StalfosBossRoom121ToolStripMenuItem2.Size = New System.Drawing.Size(329, 22)
        Me.StalfosBossRoom121ToolStripMenuItem2.Text = "Stalfos Boss Room (121) [Blue Warp]"
        '
        'SutaruObsolete123DarkLinkToolStripMenuItem
        '
        Me.SutaruObsolete123DarkLinkToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.SutaruObsolete123DarkLinkToolStripMenuItem.Name = "SutaruObsolete123DarkLinkToolStripMenuItem"
        Me.SutaruObsolete123DarkLinkToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.SutaruObsolete123DarkLinkToolStripMenuItem.Text = "Sutaru/Obsolete (123) [Dark Link]"
        '
        'IngameToolStripMenuItem2
        '
        Me.IngameToolStripMenuItem2.BackColor = System.Drawing.SystemColors.Control
        Me.IngameToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DampesGraveDampeToolStripMenuItem, Me.CraterWarpPadToolStripMenuItem, Me.DesertColossusWarpPadToolStripMenuItem, Me.FishingPondToolStripMenuItem, Me.GerudoValleyWhiteClothedGerudoToolStripMenuItem, Me.GoronCity3SidedStatueToolStripMenuItem, Me.GreatFairysFountain1GreatFairyToolStripMenuItem, Me.HauntedWastelandCarpetManToolStripMenuItem, Me.HyruleFieldDrawbridgeChainsToolStripMenuItem, Me.InsideTheDekuTreeDekuBabaToolStripMenuItem, Me.KakarikoGraveyardSquareSignpostToolStripMenuItem, Me.KakarikoVillageHyruleanGuardToolStripMenuItem, Me.LakeHyliaWarpPadToolStripMenuItem, Me.LonLonRanchCrateToolStripMenuItem, Me.SacredForestMeadowLastMoblinToolStripMenuItem, Me.TempleOfTimeWarpPadToolStripMenuItem, Me.ZorasDomainSquareSignpostToolStripMenuItem, Me.ZorasFountainLJJToolStripMenuItem1, Me.ZorasRiverBrownBoulderToolStripMenuItem})
        Me.IngameToolStripMenuItem2.Name = "IngameToolStripMenuItem2"
        Me.IngameToolStripMenuItem2.Size = New System.Drawing.Size(304, 22)
        Me.IngameToolStripMenuItem2.Text = "Ingame"
        '
        'DampesGraveDampeToolStripMenuItem
        '
        Me.DampesGraveDampeToolStripMenuItem.Name = "DampesGraveDampeToolStripMenuItem"
        Me.DampesGraveDampeToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.DampesGraveDampeToolStripMenuItem.Text = "Dampè's Grave [Dampè]"
        '
        'CraterWarpPadToolStripMenuItem
        '
        Me.CraterWarpPadToolStripMenuItem.Name = "CraterWarpPadToolStripMenuItem"
        Me.CraterWarpPadToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.CraterWarpPadToolStripMenuItem.Text = "Death Mountain Crater [Warp Pad]"
        '
        'DesertColossusWarpPadToolStripMenuItem
        '
        Me.DesertColossusWarpPadToolStripMenuItem.Name = "DesertColossusWarpPadToolStripMenuItem"
        Me.DesertColossusWarpPadToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.DesertColossusWarpPadToolStripMenuItem.Text = "Desert Colossus [Warp Pad]"
        '
        'FishingPondToolStripMenuItem
        '
        Me.FishingPondToolStripMenuItem.Name = "FishingPondToolStripMenuItem"
        Me.FishingPondToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.FishingPondToolStripMenuItem.Text = "Fishing Pond [Clerk and Fish]"
        '
        'GerudoValleyWhiteClothedGerudoToolStripMenuItem
        '
        Me.GerudoValleyWhiteClothedGerudoToolStripMenuItem.Name = "GerudoValleyWhiteClothedGerudoToolStripMenuItem"
        Me.GerudoValleyWhiteClothedGerudoToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.GerudoValleyWhiteClothedGerudoToolStripMenuItem.Text = "Gerudo Valley [White Clothed Gerudo]"
        '
        'GoronCity3SidedStatueToolStripMenuItem
        '
        Me.GoronCity3SidedStatueToolStripMenuItem.Name = "GoronCity3SidedStatueToolStripMenuItem"
        Me.GoronCity3SidedStatueToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.GoronCity3SidedStatueToolStripMenuItem.Text = "Goron City [3 Sided Statue]"
        '
        'GreatFairysFountain1GreatFairyToolStripMenuItem
        '
        Me.GreatFairysFountain1GreatFairyToolStripMenuItem.Name = "GreatFairysFountain1GreatFairyToolStripMenuItem"
        Me.GreatFairysFountain1GreatFairyToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.GreatFairysFountain1GreatFairyToolStripMenuItem.Text = "Great Fairy's Fountain 1 [Great Fairy]"
        '
        'HauntedWastelandCarpetManToolStripMenuItem
        '
        Me.HauntedWastelandCarpetManToolStripMenuItem.Name = "HauntedWastelandCarpetManToolStripMenuItem"
        Me.HauntedWastelandCarpetManToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.HauntedWastelandCarpetManToolStripMenuItem.Text = "Haunted Wasteland [Carpet Man]"
        '
        'HyruleFieldDrawbridgeChainsToolStripMenuItem
        '
        Me.HyruleFieldDrawbridgeChainsToolStripMenuItem.Name = "HyruleFieldDrawbridgeChainsToolStripMenuItem"
        Me.HyruleFieldDrawbridgeChainsToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.HyruleFieldDrawbridgeChainsToolStripMenuItem.Text = "Hyrule Field [Drawbridge Chains]"
        '
        'InsideTheDekuTreeDekuBabaToolStripMenuItem
        '
        Me.InsideTheDekuTreeDekuBabaToolStripMenuItem.Name = "InsideTheDekuTreeDekuBabaToolStripMenuItem"
        Me.InsideTheDekuTreeDekuBabaToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.InsideTheDekuTreeDekuBabaToolStripMenuItem.Text = "Inside the Deku Tree [Deku Baba]"
        '
        'KakarikoGraveyardSquareSignpostToolStripMenuItem
        '
        Me.KakarikoGraveyardSquareSignpostToolStripMenuItem.Name = "KakarikoGraveyardSquareSignpostToolStripMenuItem"
        Me.KakarikoGraveyardSquareSignpostToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.KakarikoGraveyardSquareSignpostToolStripMenuItem.Text = "Kakariko Graveyard [Square Signpost]"
        '
        'KakarikoVillageHyruleanGuardToolStripMenuItem
        '
        Me.KakarikoVillageHyruleanGuardToolStripMenuItem.Name = "KakarikoVillageHyruleanGuardToolStripMenuItem"
        Me.KakarikoVillageHyruleanGuardToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.KakarikoVillageHyruleanGuardToolStripMenuItem.Text = "Kakariko Village [Hyrulean Guard]"
        '
        'LakeHyliaWarpPadToolStripMenuItem
        '
        Me.LakeHyliaWarpPadToolStripMenuItem.Name = "LakeHyliaWarpPadToolStripMenuItem"
        Me.LakeHyliaWarpPadToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.LakeHyliaWarpPadToolStripMenuItem.Text = "Lake Hylia [Square Signpost]"
        '
        'LonLonRanchCrateToolStripMenuItem
        '
        Me.LonLonRanchCrateToolStripMenuItem.Name = "LonLonRanchCrateToolStripMenuItem"
        Me.LonLonRanchCrateToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.LonLonRanchCrateToolStripMenuItem.Text = "Lon-Lon Ranch [Crate]"
        '
        'SacredForestMeadowLastMoblinToolStripMenuItem
        '
        Me.SacredForestMeadowLastMoblinToolStripMenuItem.Name = "SacredForestMeadowLastMoblinToolStripMenuItem"
        Me.SacredForestMeadowLastMoblinToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.SacredForestMeadowLastMoblinToolStripMenuItem.Text = "Sacred Forest Meadow [Last Moblin]"
        '
        'TempleOfTimeWarpPadToolStripMenuItem
        '
        Me.TempleOfTimeWarpPadToolStripMenuItem.Name = "TempleOfTimeWarpPadToolStripMenuItem"
        Me.TempleOfTimeWarpPadToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.TempleOfTimeWarpPadToolStripMenuItem.Text = "Temple of Time [Warp Pad]"
        '
        'ZorasDomainSquareSignpostToolStripMenuItem
        '
        Me.ZorasDomainSquareSignpostToolStripMenuItem.Name = "ZorasDomainSquareSignpostToolStripMenuItem"
        Me.ZorasDomainSquareSignpostToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.ZorasDomainSquareSignpostToolStripMenuItem.Text = "Zora's Domain [Square Signpost]"
        '
        'ZorasFountainLJJToolStripMenuItem1
        '
        Me.ZorasFountainLJJToolStripMenuItem1.Name = "ZorasFountainLJJToolStripMenuItem1"
        Me.ZorasFountainLJJToolStripMenuItem1.Size = New System.Drawing.Size(268, 22)
        Me.ZorasFountainLJJToolStripMenuItem1.Text = "Zora's Fountain [Jabu-Jabu]"
        '
        'ZorasRiverBrownBoulderToolStripMenuItem
        '
        Me.ZorasRiverBrownBoulderToolStripMenuItem.Name = "ZorasRiverBrownBoulderToolStripMenuItem"
        Me.ZorasRiverBrownBoulderToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.ZorasRiverBrownBoulderToolStripMenuItem.Text = "Zora's River [Brown Boulders]"
        '
        'RetrieveActorDataFromROMWhenSelectingToolStripMenuItem
        '
        Me.RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.Name = "RetrieveActorDataFromROMWhenSelectingToolStripMenuItem"
        Me.RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.Size = New System.Drawing.Size(304, 22)
        Me.RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.Text = "Retrieve actor data from ROM when selecting"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ToolsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ByteswapperToolStripMenuItem, Me.ActorPositionerToolStripMenuItem, Me.EnvironmentModifierToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'ByteswapperToolStripMenuItem
        '
        Me.ByteswapperToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.ByteswapperToolStripMenuItem.Image = My.Resources.Resources.reg_dword_big_endian2
        Me.ByteswapperToolStripMenuItem.Name = "ByteswapperToolStripMenuItem"
        Me.ByteswapperToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ByteswapperToolStripMenuItem.Text = "Byte Swapper"
        '
        'ActorPositionerToolStripMenuItem
        '
        Me.ActorPositionerToolStripMenuItem.Image = My.Resources.Resources.buttonswapcells
        Me.ActorPositionerToolStripMenuItem.Name = "ActorPositionerToolStripMenuItem"
        Me.ActorPositionerToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ActorPositionerToolStripMenuItem.Text = "Actor Positioner"
        '
        'EnvironmentModifierToolStripMenuItem
        '
        Me.EnvironmentModifierToolStripMenuItem.Image = My.Resources.Resources.buttonswapcells
        Me.EnvironmentModifierToolStripMenuItem.Name = "EnvironmentModifierToolStripMenuItem"
        Me.EnvironmentModifierToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.EnvironmentModifierToolStripMenuItem.Text = "Environment Modifier"
        '
        'HelpToolStripMenuItem2
        '
        Me.HelpToolStripMenuItem2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.HelpToolStripMenuItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.HelpToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActorListToolStripMenuItem2})
        Me.HelpToolStripMenuItem2.Name = "HelpToolStripMenuItem2"
        Me.HelpToolStripMenuItem2.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem2.Text = "Help"
        '
        'ActorListToolStripMenuItem2
        '
        Me.ActorListToolStripMenuItem2.BackColor = System.Drawing.SystemColors.Control
        Me.ActorListToolStripMenuItem2.Image = My.Resources.Resources.help
        Me.ActorListToolStripMenuItem2.Name = "ActorListToolStripMenuItem2"
        Me.ActorListToolStripMenuItem2.Size = New System.Drawing.Size(130, 22)
        Me.ActorListToolStripMenuItem2.Text = "Actor List"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadROMToolStripMenuItem1})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'LoadROMToolStripMenuItem1
        '
        Me.LoadROMToolStripMenuItem1.Name = "LoadROMToolStripMenuItem1"
        Me.LoadROMToolStripMenuItem1.Size = New System.Drawing.Size(134, 22)
        Me.LoadROMToolStripMenuItem1.Text = "Load ROM"
        '
        'LevelsToolStripMenuItem1
        '
        Me.LevelsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestLevelsToolStripMenuItem1, Me.IngameToolStripMenuItem1})
        Me.LevelsToolStripMenuItem1.Name = "LevelsToolStripMenuItem1"
        Me.LevelsToolStripMenuItem1.Size = New System.Drawing.Size(49, 20)
        Me.LevelsToolStripMenuItem1.Text = "Levels"
        '
        'TestLevelsToolStripMenuItem1
        '
        Me.TestLevelsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StalfosBossRoom121ToolStripMenuItem1})
        Me.TestLevelsToolStripMenuItem1.Name = "TestLevelsToolStripMenuItem1"
        Me.TestLevelsToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.TestLevelsToolStripMenuItem1.Text = "Test Levels"
        '
        'StalfosBossRoom121ToolStripMenuItem1
        '
        Me.StalfosBossRoom121ToolStripMenuItem1.Name = "StalfosBossRoom121ToolStripMenuItem1"
        Me.StalfosBossRoom121ToolStripMenuItem1.Size = New System.Drawing.Size(262, 22)
        Me.StalfosBossRoom121ToolStripMenuItem1.Text = "Stalfos Boss Room (121) [Blue Warp]"
        '
        'IngameToolStripMenuItem1
        '
        Me.IngameToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZorasFountainLJJToolStripMenuItem})
        Me.IngameToolStripMenuItem1.Name = "IngameToolStripMenuItem1"
        Me.IngameToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.IngameToolStripMenuItem1.Text = "Ingame"
        '
        'ZorasFountainLJJToolStripMenuItem
        '
        Me.ZorasFountainLJJToolStripMenuItem.Name = "ZorasFountainLJJToolStripMenuItem"
        Me.ZorasFountainLJJToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ZorasFountainLJJToolStripMenuItem.Text = "Zora's Fountain [LJ-J]"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActorListToolStripMenuItem1, Me.WebLinksToolStripMenuItem})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'ActorListToolStripMenuItem1
        '
        Me.ActorListToolStripMenuItem1.Name = "ActorListToolStripMenuItem1"
        Me.ActorListToolStripMenuItem1.Size = New System.Drawing.Size(133, 22)
        Me.ActorListToolStripMenuItem1.Text = "Actor List"
        '
        'WebLinksToolStripMenuItem
        '
        Me.WebLinksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GSCentralActorHackingThreadToolStripMenuItem1, Me.ZeldasSecretOcarinaToolStripMenuItem1, Me.ZeldaChaosToolStripMenuItem1})
        Me.WebLinksToolStripMenuItem.Name = "WebLinksToolStripMenuItem"
        Me.WebLinksToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.WebLinksToolStripMenuItem.Text = "Web Links"
        '
        'GSCentralActorHackingThreadToolStripMenuItem1
        '
        Me.GSCentralActorHackingThreadToolStripMenuItem1.Name = "GSCentralActorHackingThreadToolStripMenuItem1"
        Me.GSCentralActorHackingThreadToolStripMenuItem1.Size = New System.Drawing.Size(239, 22)
        Me.GSCentralActorHackingThreadToolStripMenuItem1.Text = "GSCentral Actor Hacking Thread"
        '
        'ZeldasSecretOcarinaToolStripMenuItem1
        '
        Me.ZeldasSecretOcarinaToolStripMenuItem1.Name = "ZeldasSecretOcarinaToolStripMenuItem1"
        Me.ZeldasSecretOcarinaToolStripMenuItem1.Size = New System.Drawing.Size(239, 22)
        Me.ZeldasSecretOcarinaToolStripMenuItem1.Text = "Zelda's Secret Ocarina"
        '
        'ZeldaChaosToolStripMenuItem1
        '
        Me.ZeldaChaosToolStripMenuItem1.Name = "ZeldaChaosToolStripMenuItem1"
        Me.ZeldaChaosToolStripMenuItem1.Size = New System.Drawing.Size(239, 22)
        Me.ZeldaChaosToolStripMenuItem1.Text = "Zelda Chaos"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadROMToolStripMenuItem, Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadROMToolStripMenuItem
        '
        Me.LoadROMToolStripMenuItem.Name = "LoadROMToolStripMenuItem"
        Me.LoadROMToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.LoadROMToolStripMenuItem.Text = "Load ROM"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.QuitToolStripMenuItem.Text = "Quit"
        '
        'LevelsToolStripMenuItem
        '
        Me.LevelsToolStripMenuItem.Name = "LevelsToolStripMenuItem"
        Me.LevelsToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.LevelsToolStripMenuItem.Text = "Levels"
        '
        'TestLevelsToolStripMenuItem
        '
        Me.TestLevelsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StalfosBossRoom121ToolStripMenuItem})
        Me.TestLevelsToolStripMenuItem.Name = "TestLevelsToolStripMenuItem"
        Me.TestLevelsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.TestLevelsToolStripMenuItem.Text = "Test Levels"
        '
        'StalfosBossRoom121ToolStripMenuItem
        '
        Me.StalfosBossRoom121ToolStripMenuItem.Name = "StalfosBossRoom121ToolStripMenuItem"
        Me.StalfosBossRoom121ToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.StalfosBossRoom121ToolStripMenuItem.Text = "Stalfos Boss Room (121) [Blue Warp]"
        '
        'IngameToolStripMenuItem
        '
        Me.IngameToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZorasDomainLJJToolStripMenuItem})
        Me.IngameToolStripMenuItem.Name = "IngameToolStripMenuItem"
        Me.IngameToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.IngameToolStripMenuItem.Text = "Ingame"
        '
        'ZorasDomainLJJToolStripMenuItem
        '
        Me.ZorasDomainLJJToolStripMenuItem.Name = "ZorasDomainLJJToolStripMenuItem"
        Me.ZorasDomainLJJToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ZorasDomainLJJToolStripMenuItem.Text = "Zora's Domain [LJ-J]"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActorListToolStripMenuItem, Me.UsefulLinksToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ActorListToolStripMenuItem
        '
        Me.ActorListToolStripMenuItem.Name = "ActorListToolStripMenuItem"
        Me.ActorListToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.ActorListToolStripMenuItem.Text = "Actor List"
        '
        'UsefulLinksToolStripMenuItem
        '
        Me.UsefulLinksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GSCentralActorHackingThreadToolStripMenuItem, Me.ZeldasSecretOcarinaToolStripMenuItem, Me.ZeldaChaosToolStripMenuItem})
        Me.UsefulLinksToolStripMenuItem.Name = "UsefulLinksToolStripMenuItem"
        Me.UsefulLinksToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.UsefulLinksToolStripMenuItem.Text = "Useful Links"
        '
        'GSCentralActorHackingThreadToolStripMenuItem
        '
        Me.GSCentralActorHackingThreadToolStripMenuItem.Name = "GSCentralActorHackingThreadToolStripMenuItem"
        Me.GSCentralActorHackingThreadToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.GSCentralActorHackingThreadToolStripMenuItem.Text = "GSCentral Actor Hacking Thread"
        '
        'ZeldasSecretOcarinaToolStripMenuItem
        '
        Me.ZeldasSecretOcarinaToolStripMenuItem.Name = "ZeldasSecretOcarinaToolStripMenuItem"
        Me.ZeldasSecretOcarinaToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.ZeldasSecretOcarinaToolStripMenuItem.Text = "Zelda's Secret Ocarina"
        '
        'ZeldaChaosToolStripMenuItem
        '
        Me.ZeldaChaosToolStripMenuItem.Name = "ZeldaChaosToolStripMenuItem"
        Me.ZeldaChaosToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.ZeldaChaosToolStripMenuItem.Text = "Zelda Chaos"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "N64 ROMs (*.*64, *.rom, *.bin)|*.*64;*.n64;*.rom;*.bin"
        Me.OpenFileDialog1.Title = "Load ROM"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 251)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Choose a level!"
        '
        'TextBox1
        '
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Location = New System.Drawing.Point(15, 60)
        Me.TextBox1.MaxLength = 4
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(103, 20)
        Me.TextBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Actor Group:"
        '
        'TextBox3
        '
        Me.TextBox3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox3.Location = New System.Drawing.Point(15, 198)
        Me.TextBox3.MaxLength = 4
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(103, 20)
        Me.TextBox3.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 173)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Variable:"
        '
        'TextBox2
        '
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.Location = New System.Drawing.Point(15, 129)
        Me.TextBox2.MaxLength = 4
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(103, 20)
        Me.TextBox2.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Actor Number:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 228)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(106, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Actor to be replaced:"
        '
        'defaults
        '
        Me.defaults.BackColor = System.Drawing.SystemColors.Control
        Me.defaults.Enabled = False
        Me.defaults.Location = New System.Drawing.Point(212, 251)
        Me.defaults.Name = "defaults"
        Me.defaults.Size = New System.Drawing.Size(107, 23)
        Me.defaults.TabIndex = 5
        Me.defaults.Text = "&Default Actor"
        Me.defaults.UseVisualStyleBackColor = True
        '
        'savebox
        '
        Me.savebox.BackColor = System.Drawing.SystemColors.Control
        Me.savebox.Enabled = False
        Me.savebox.Location = New System.Drawing.Point(212, 228)
        Me.savebox.Name = "savebox"
        Me.savebox.Size = New System.Drawing.Size(107, 23)
        Me.savebox.TabIndex = 4
        Me.savebox.Text = "Save &Changes"
        Me.savebox.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(341, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "        "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(201, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(272, 156)
        Me.GroupBox1.TabIndex = 28
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Quick Replace"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(6, 16)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(260, 134)
        Me.ListBox1.TabIndex = 0
        '
        'lr
        '
        Me.lr.AutoSize = True
        Me.lr.Font = New System.Drawing.Font("Palatino Linotype", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lr.Location = New System.Drawing.Point(352, 199)
        Me.lr.Name = "lr"
        Me.lr.Size = New System.Drawing.Size(74, 16)
        Me.lr.TabIndex = 27
        Me.lr.Text = "Load a ROM!"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(212, 195)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button1.Size = New System.Drawing.Size(130, 23)
        Me.Button1.TabIndex = 29
        Me.Button1.Text = "Add to &Quick Replace"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(319, 228)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(107, 23)
        Me.Button2.TabIndex = 30
        Me.Button2.Text = "&Save to all levels"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(319, 251)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(107, 23)
        Me.Button3.TabIndex = 31
        Me.Button3.Text = "Default for &all levels"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Enabled = False
        Me.Button4.Image = My.Resources.Resources.PJIco1
        Me.Button4.Location = New System.Drawing.Point(432, 228)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(37, 46)
        Me.Button4.TabIndex = 32
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Actor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(477, 281)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lr)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.savebox)
        Me.Controls.Add(Me.defaults)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Actor"
        Me.Text = "Zelda Edit - Actor Replacement"
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
