Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents CommandList As System.Windows.Forms.ListBox
    Friend WithEvents CommandMenu As System.Windows.Forms.ComboBox
    Friend WithEvents CommandTargetSelect As System.Windows.Forms.CheckBox
    Friend WithEvents CommandUnknown As System.Windows.Forms.TextBox
    Friend WithEvents CommandTargetEnemy As System.Windows.Forms.CheckBox
    Friend WithEvents CommandTargetRange As System.Windows.Forms.CheckBox
    Friend WithEvents CommandTargetOneRow As System.Windows.Forms.CheckBox
    Friend WithEvents CommandTargetToggle As System.Windows.Forms.CheckBox
    Friend WithEvents CommandTargetMultiple As System.Windows.Forms.CheckBox
    Friend WithEvents CommandTargetRandom As System.Windows.Forms.CheckBox
    Friend WithEvents CommandTargetAllRows As System.Windows.Forms.CheckBox
    Friend WithEvents CommandCameraMultiple As System.Windows.Forms.TextBox
    Friend WithEvents CommandCameraSingle As System.Windows.Forms.TextBox
    Friend WithEvents AttackTargetRandom As System.Windows.Forms.CheckBox
    Friend WithEvents AttackTargetAllRows As System.Windows.Forms.CheckBox
    Friend WithEvents AttackTargetRange As System.Windows.Forms.CheckBox
    Friend WithEvents AttackTargetOneRow As System.Windows.Forms.CheckBox
    Friend WithEvents AttackTargetToggle As System.Windows.Forms.CheckBox
    Friend WithEvents AttackTargetMultiple As System.Windows.Forms.CheckBox
    Friend WithEvents AttackTargetEnemies As System.Windows.Forms.CheckBox
    Friend WithEvents AttackTargetEnable As System.Windows.Forms.CheckBox
    Friend WithEvents AttackList As System.Windows.Forms.ListBox
    Friend WithEvents ExitWallMarket As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenKERNELBINToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ItemTargetRandom As System.Windows.Forms.CheckBox
    Friend WithEvents ItemTargetAllRows As System.Windows.Forms.CheckBox
    Friend WithEvents ItemTargetRange As System.Windows.Forms.CheckBox
    Friend WithEvents ItemTargetOneRow As System.Windows.Forms.CheckBox
    Friend WithEvents ItemTargetToggle As System.Windows.Forms.CheckBox
    Friend WithEvents ItemTargetMultiple As System.Windows.Forms.CheckBox
    Friend WithEvents ItemTargetEnemies As System.Windows.Forms.CheckBox
    Friend WithEvents ItemTargetEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents ItemList As System.Windows.Forms.ListBox
    Friend WithEvents ArmorList As System.Windows.Forms.ListBox
    Friend WithEvents AccessoryList As System.Windows.Forms.ListBox
    Friend WithEvents MateriaList As System.Windows.Forms.ListBox
    Friend WithEvents RadioButtonPC As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPSX As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BattleTextList As System.Windows.Forms.ListBox
    Friend WithEvents KeyItemList As System.Windows.Forms.ListBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents FormLoaded As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents AttackElemHoly As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New MenuStrip()
        Me.FileToolStripMenuItem = New ToolStripMenuItem()
        Me.OpenKERNELBINToolStripMenuItem = New ToolStripMenuItem()
        Me.ReloadToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New ToolStripSeparator()
        Me.CreateKERNELBINToolStripMenuItem = New ToolStripMenuItem()
        Me.CreateKernel2binToolStripMenuItem = New ToolStripMenuItem()
        Me.CreateKERNELBINKernel2binToolStripMenuItem = New ToolStripMenuItem()
        Me.PieceManagementToolStripMenuItem3 = New ToolStripMenuItem()
        Me.CreateKERNELBINPiecesToolStripMenuItem = New ToolStripMenuItem()
        Me.DeleteKERNELBINPiecesToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New ToolStripSeparator()
        Me.CreateKernel2binPiecesToolStripMenuItem = New ToolStripMenuItem()
        Me.DeleteKernel2binPiecesToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New ToolStripSeparator()
        Me.CreateKERNELBINAndKernel2binPiecesToolStripMenuItem = New ToolStripMenuItem()
        Me.DeleteKERNELBINAndKernel2binPiecesToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New ToolStripSeparator()
        Me.CloseToolStripMenuItem = New ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New ToolStripMenuItem()
        Me.TabControl1 = New TabControl()
        Me.CommandTab = New TabPage()
        Me.CommandList = New ListBox()
        Me.Label27 = New Label()
        Me.Label5 = New Label()
        Me.GroupBox22 = New GroupBox()
        Me.Label43 = New Label()
        Me.CommandMenu = New ComboBox()
        Me.Label44 = New Label()
        Me.CommandUnknown = New TextBox()
        Me.Label45 = New Label()
        Me.CommandCameraSingle = New TextBox()
        Me.Label46 = New Label()
        Me.CommandCameraMultiple = New TextBox()
        Me.GroupBox23 = New GroupBox()
        Me.CommandTargetSelect = New CheckBox()
        Me.CommandTargetEnemy = New CheckBox()
        Me.CommandTargetMultiple = New CheckBox()
        Me.CommandTargetToggle = New CheckBox()
        Me.CommandTargetOneRow = New CheckBox()
        Me.CommandTargetRange = New CheckBox()
        Me.CommandTargetAllRows = New CheckBox()
        Me.CommandTargetRandom = New CheckBox()
        Me.AttackTab = New TabPage()
        Me.AttackList = New ListBox()
        Me.AttackIDLabel = New Label()
        Me.Label6 = New Label()
        Me.GroupBox24 = New GroupBox()
        Me.Label99 = New Label()
        Me.AttackAttackPerc = New TextBox()
        Me.Label100 = New Label()
        Me.AttackImpactAnim = New TextBox()
        Me.Label101 = New Label()
        Me.AttackTargetAnim = New TextBox()
        Me.Label102 = New Label()
        Me.AttackMPCost = New TextBox()
        Me.Label103 = New Label()
        Me.AttackImpactSound = New TextBox()
        Me.Label104 = New Label()
        Me.AttackCameraSing = New TextBox()
        Me.Label107 = New Label()
        Me.AttackCameraMult = New TextBox()
        Me.Label108 = New Label()
        Me.AttackAnimID = New TextBox()
        Me.Label109 = New Label()
        Me.AttackStrength = New TextBox()
        Me.Label110 = New Label()
        Me.AttackStatusChance = New TextBox()
        Me.Label111 = New Label()
        Me.AttackEffectMod = New TextBox()
        Me.GroupBox25 = New GroupBox()
        Me.Label112 = New Label()
        Me.AttackDamage = New ComboBox()
        Me.Label113 = New Label()
        Me.AttackRestore = New ComboBox()
        Me.Label114 = New Label()
        Me.AttackEffects = New ComboBox()
        Me.AttackStatusToggle = New CheckBox()
        Me.AttackStatusCure = New CheckBox()
        Me.GroupBox26 = New GroupBox()
        Me.AttackTargetEnable = New CheckBox()
        Me.AttackTargetEnemies = New CheckBox()
        Me.AttackTargetMultiple = New CheckBox()
        Me.AttackTargetToggle = New CheckBox()
        Me.AttackTargetOneRow = New CheckBox()
        Me.AttackTargetRange = New CheckBox()
        Me.AttackTargetAllRows = New CheckBox()
        Me.AttackTargetRandom = New CheckBox()
        Me.GroupBox5 = New GroupBox()
        Me.AttackElemFire = New CheckBox()
        Me.AttackElemIce = New CheckBox()
        Me.AttackElemBolt = New CheckBox()
        Me.AttackElemEarth = New CheckBox()
        Me.AttackElemPoison = New CheckBox()
        Me.AttackElemGravity = New CheckBox()
        Me.AttackElemWater = New CheckBox()
        Me.AttackElemWind = New CheckBox()
        Me.AttackElemHoly = New CheckBox()
        Me.AttackElemHealth = New CheckBox()
        Me.AttackElemCut = New CheckBox()
        Me.AttackElemHit = New CheckBox()
        Me.AttackElemPunch = New CheckBox()
        Me.AttackElemShoot = New CheckBox()
        Me.AttackElemShout = New CheckBox()
        Me.AttackElemHidden = New CheckBox()
        Me.GroupBox11 = New GroupBox()
        Me.AttackPropMP = New CheckBox()
        Me.AttackProp0002 = New CheckBox()
        Me.AttackPropUnused1 = New CheckBox()
        Me.AttackPropUnused2 = New CheckBox()
        Me.AttackPropDrain = New CheckBox()
        Me.AttackPropDrainMP = New CheckBox()
        Me.AttackPropBBeam = New CheckBox()
        Me.AttackPropIgnoreStatDef = New CheckBox()
        Me.AttackPropMiss = New CheckBox()
        Me.AttackPropReflect = New CheckBox()
        Me.AttackPropDefIgnore = New CheckBox()
        Me.AttackPropNoReTarget = New CheckBox()
        Me.AttackPropUnused3 = New CheckBox()
        Me.AttackPropCritical = New CheckBox()
        Me.AttackPropUnused4 = New CheckBox()
        Me.AttackPropUnused5 = New CheckBox()
        Me.GroupBox10 = New GroupBox()
        Me.AttackStatusDeath = New CheckBox()
        Me.AttackStatusNearDeath = New CheckBox()
        Me.AttackStatusSleep = New CheckBox()
        Me.AttackStatusPoison = New CheckBox()
        Me.AttackStatusSadness = New CheckBox()
        Me.AttackStatusFury = New CheckBox()
        Me.AttackStatusConfusion = New CheckBox()
        Me.AttackStatusSilence = New CheckBox()
        Me.AttackStatusHaste = New CheckBox()
        Me.AttackStatusSlow = New CheckBox()
        Me.AttackStatusStop = New CheckBox()
        Me.AttackStatusFrog = New CheckBox()
        Me.AttackStatusMini = New CheckBox()
        Me.AttackStatusSlowNumb = New CheckBox()
        Me.AttackStatusPetrify = New CheckBox()
        Me.AttackStatusRegen = New CheckBox()
        Me.AttackStatusBarrier = New CheckBox()
        Me.AttackStatusMBarrier = New CheckBox()
        Me.AttackStatusReflect = New CheckBox()
        Me.AttackStatusDual = New CheckBox()
        Me.AttackStatusShield = New CheckBox()
        Me.AttackStatusDSentence = New CheckBox()
        Me.AttackStatusManip = New CheckBox()
        Me.AttackStatusBerserk = New CheckBox()
        Me.AttackStatusPeerless = New CheckBox()
        Me.AttackStatusParalysis = New CheckBox()
        Me.AttackStatusDarkness = New CheckBox()
        Me.AttackStatusDualDrain = New CheckBox()
        Me.AttackStatusDeathForce = New CheckBox()
        Me.AttackStatusResist = New CheckBox()
        Me.AttackStatusLuckyGirl = New CheckBox()
        Me.AttackStatusImprisoned = New CheckBox()
        Me.ItemTab = New TabPage()
        Me.ItemList = New ListBox()
        Me.Label37 = New Label()
        Me.Label8 = New Label()
        Me.GroupBox27 = New GroupBox()
        Me.Label115 = New Label()
        Me.ItemCamera = New TextBox()
        Me.Label116 = New Label()
        Me.ItemAnimID = New TextBox()
        Me.Label117 = New Label()
        Me.ItemStrength = New TextBox()
        Me.Label118 = New Label()
        Me.ItemStatusChance = New TextBox()
        Me.Label119 = New Label()
        Me.ItemEffectMod = New TextBox()
        Me.ItemUseItem = New CheckBox()
        Me.ItemUseBattle = New CheckBox()
        Me.ItemSellable = New CheckBox()
        Me.GroupBox28 = New GroupBox()
        Me.Label120 = New Label()
        Me.ItemDamage = New ComboBox()
        Me.Label121 = New Label()
        Me.ItemRestore = New ComboBox()
        Me.Label122 = New Label()
        Me.ItemEffects = New ComboBox()
        Me.ItemStatusToggle = New CheckBox()
        Me.ItemStatusCure = New CheckBox()
        Me.GroupBox3 = New GroupBox()
        Me.ItemTargetEnabled = New CheckBox()
        Me.ItemTargetEnemies = New CheckBox()
        Me.ItemTargetMultiple = New CheckBox()
        Me.ItemTargetToggle = New CheckBox()
        Me.ItemTargetOneRow = New CheckBox()
        Me.ItemTargetRange = New CheckBox()
        Me.ItemTargetAllRows = New CheckBox()
        Me.ItemTargetRandom = New CheckBox()
        Me.GroupBox6 = New GroupBox()
        Me.ItemElemFire = New CheckBox()
        Me.ItemElemIce = New CheckBox()
        Me.ItemElemBolt = New CheckBox()
        Me.ItemElemEarth = New CheckBox()
        Me.ItemElemPoison = New CheckBox()
        Me.ItemElemGravity = New CheckBox()
        Me.ItemElemWater = New CheckBox()
        Me.ItemElemWind = New CheckBox()
        Me.ItemElemHoly = New CheckBox()
        Me.ItemElemHealth = New CheckBox()
        Me.ItemElemCut = New CheckBox()
        Me.ItemElemHit = New CheckBox()
        Me.ItemElemPunch = New CheckBox()
        Me.ItemElemShoot = New CheckBox()
        Me.ItemElemShout = New CheckBox()
        Me.ItemElemHidden = New CheckBox()
        Me.GroupBox12 = New GroupBox()
        Me.ItemPropAffectMP = New CheckBox()
        Me.ItemProp0002 = New CheckBox()
        Me.ItemPropUnused1 = New CheckBox()
        Me.ItemPropUnused2 = New CheckBox()
        Me.ItemPropDrain = New CheckBox()
        Me.ItemPropDrainMP = New CheckBox()
        Me.ItemPropBBeam = New CheckBox()
        Me.ItemPropIgnoreStatDef = New CheckBox()
        Me.ItemPropMiss = New CheckBox()
        Me.ItemPropReflect = New CheckBox()
        Me.ItemPropDefIgnore = New CheckBox()
        Me.ItemPropNoReTarget = New CheckBox()
        Me.ItemPropUnused3 = New CheckBox()
        Me.ItemPropCritical = New CheckBox()
        Me.ItemPropUnused4 = New CheckBox()
        Me.ItemPropUnused5 = New CheckBox()
        Me.GroupBox13 = New GroupBox()
        Me.ItemStatusDeath = New CheckBox()
        Me.ItemStatusNearDeath = New CheckBox()
        Me.ItemStatusSleep = New CheckBox()
        Me.ItemStatusPoison = New CheckBox()
        Me.ItemStatusSadness = New CheckBox()
        Me.ItemStatusFury = New CheckBox()
        Me.ItemStatusConfusion = New CheckBox()
        Me.ItemStatusSilence = New CheckBox()
        Me.ItemStatusHaste = New CheckBox()
        Me.ItemStatusSlow = New CheckBox()
        Me.ItemStatusStop = New CheckBox()
        Me.ItemStatusFrog = New CheckBox()
        Me.ItemStatusMini = New CheckBox()
        Me.ItemStatusSlowNumb = New CheckBox()
        Me.ItemStatusPetrify = New CheckBox()
        Me.ItemStatusRegen = New CheckBox()
        Me.ItemStatusBarrier = New CheckBox()
        Me.ItemStatusMBarrier = New CheckBox()
        Me.ItemStatusReflect = New CheckBox()
        Me.ItemStatusDual = New CheckBox()
        Me.ItemStatusShield = New CheckBox()
        Me.ItemStatusDSentence = New CheckBox()
        Me.ItemStatusManip = New CheckBox()
        Me.ItemStatusBerserk = New CheckBox()
        Me.ItemStatusPeerless = New CheckBox()
        Me.ItemStatusParalysis = New CheckBox()
        Me.ItemStatusDarkness = New CheckBox()
        Me.ItemStatusDualDrain = New CheckBox()
        Me.ItemStatusDeathForce = New CheckBox()
        Me.ItemStatusResist = New CheckBox()
        Me.ItemStatusLuckyGirl = New CheckBox()
        Me.ItemStatusImprisoned = New CheckBox()
        Me.WeaponTab = New TabPage()
        Me.WeaponList = New ListBox()
        Me.Label47 = New Label()
        Me.Label7 = New Label()
        Me.GroupBox29 = New GroupBox()
        Me.Label123 = New Label()
        Me.WeaponAttack = New TextBox()
        Me.Label124 = New Label()
        Me.WeaponHit = New TextBox()
        Me.Label125 = New Label()
        Me.WeaponCritHit = New TextBox()
        Me.Label126 = New Label()
        Me.WeaponModel = New TextBox()
        Me.Label127 = New Label()
        Me.WeaponSoundHit = New TextBox()
        Me.Label128 = New Label()
        Me.WeaponSoundCritical = New TextBox()
        Me.Label129 = New Label()
        Me.WeaponSoundMiss = New TextBox()
        Me.Label130 = New Label()
        Me.WeaponAttackTex = New TextBox()
        Me.WeaponUseItem = New CheckBox()
        Me.WeaponUseBattle = New CheckBox()
        Me.WeaponSellable = New CheckBox()
        Me.GroupBox30 = New GroupBox()
        Me.Label131 = New Label()
        Me.WeaponDamage = New ComboBox()
        Me.Label132 = New Label()
        Me.WeaponStatusAttack = New ComboBox()
        Me.Label133 = New Label()
        Me.WeaponMateriaGrowth = New ComboBox()
        Me.Label134 = New Label()
        Me.WeaponMateria0 = New PictureBox()
        Me.WeaponMateria1 = New PictureBox()
        Me.WeaponMateria2 = New PictureBox()
        Me.WeaponMateria3 = New PictureBox()
        Me.WeaponMateria4 = New PictureBox()
        Me.WeaponMateria5 = New PictureBox()
        Me.WeaponMateria6 = New PictureBox()
        Me.WeaponMateria7 = New PictureBox()
        Me.GroupBox31 = New GroupBox()
        Me.Label135 = New Label()
        Me.WeaponStat1 = New ComboBox()
        Me.Label136 = New Label()
        Me.WeaponStatInc1 = New TextBox()
        Me.Label137 = New Label()
        Me.WeaponStat2 = New ComboBox()
        Me.Label138 = New Label()
        Me.WeaponStatInc2 = New TextBox()
        Me.Label139 = New Label()
        Me.WeaponStat3 = New ComboBox()
        Me.Label140 = New Label()
        Me.WeaponStatInc3 = New TextBox()
        Me.Label141 = New Label()
        Me.WeaponStat4 = New ComboBox()
        Me.Label142 = New Label()
        Me.WeaponStatInc4 = New TextBox()
        Me.GroupBox4 = New GroupBox()
        Me.WeaponTargetEnable = New CheckBox()
        Me.WeaponTargetEnemies = New CheckBox()
        Me.WeaponTargetMultiple = New CheckBox()
        Me.WeaponTargetToggle = New CheckBox()
        Me.WeaponTargetOneRow = New CheckBox()
        Me.WeaponTargetRange = New CheckBox()
        Me.WeaponTargetAllRows = New CheckBox()
        Me.WeaponTargetRandom = New CheckBox()
        Me.GroupBox7 = New GroupBox()
        Me.WeaponElemFire = New CheckBox()
        Me.WeaponElemIce = New CheckBox()
        Me.WeaponElemBolt = New CheckBox()
        Me.WeaponElemEarth = New CheckBox()
        Me.WeaponElemPoison = New CheckBox()
        Me.WeaponElemGravity = New CheckBox()
        Me.WeaponElemWater = New CheckBox()
        Me.WeaponElemWind = New CheckBox()
        Me.WeaponElemHoly = New CheckBox()
        Me.WeaponElemHealth = New CheckBox()
        Me.WeaponElemCut = New CheckBox()
        Me.WeaponElemHit = New CheckBox()
        Me.WeaponElemPunch = New CheckBox()
        Me.WeaponElemShoot = New CheckBox()
        Me.WeaponElemShout = New CheckBox()
        Me.WeaponElemHidden = New CheckBox()
        Me.GroupBox32 = New GroupBox()
        Me.WeaponEquipCloud = New CheckBox()
        Me.WeaponEquipBarret = New CheckBox()
        Me.WeaponEquipTifa = New CheckBox()
        Me.WeaponEquipAeris = New CheckBox()
        Me.WeaponEquipRed = New CheckBox()
        Me.WeaponEquipYuffie = New CheckBox()
        Me.WeaponEquipCait = New CheckBox()
        Me.WeaponEquipVincent = New CheckBox()
        Me.WeaponEquipCid = New CheckBox()
        Me.WeaponEquipYoungCloud = New CheckBox()
        Me.WeaponEquipSephiroth = New CheckBox()
        Me.GroupBox14 = New GroupBox()
        Me.WeaponPropMP = New CheckBox()
        Me.WeaponProp0002 = New CheckBox()
        Me.WeaponPropUnused1 = New CheckBox()
        Me.WeaponPropUnused2 = New CheckBox()
        Me.WeaponPropDrain = New CheckBox()
        Me.WeaponPropDrainMP = New CheckBox()
        Me.WeaponPropBBeam = New CheckBox()
        Me.WeaponPropIgnoreStat = New CheckBox()
        Me.WeaponPropMiss = New CheckBox()
        Me.WeaponPropReflect = New CheckBox()
        Me.WeaponPropDefIgnore = New CheckBox()
        Me.WeaponPropNoReTarget = New CheckBox()
        Me.WeaponPropUnused3 = New CheckBox()
        Me.WeaponPropCritical = New CheckBox()
        Me.WeaponPropUnused4 = New CheckBox()
        Me.WeaponPropUnused5 = New CheckBox()
        Me.ArmorTab = New TabPage()
        Me.ArmorList = New ListBox()
        Me.Label66 = New Label()
        Me.Label9 = New Label()
        Me.GroupBox33 = New GroupBox()
        Me.Label143 = New Label()
        Me.ArmorDefense = New TextBox()
        Me.Label144 = New Label()
        Me.ArmorMDefense = New TextBox()
        Me.Label145 = New Label()
        Me.ArmorDefenseMiss = New TextBox()
        Me.Label146 = New Label()
        Me.ArmorMDefenseMiss = New TextBox()
        Me.ArmorUseItem = New CheckBox()
        Me.ArmorUseBattle = New CheckBox()
        Me.ArmorUseShops = New CheckBox()
        Me.GroupBox15 = New GroupBox()
        Me.ArmorElemDefAbsorb = New RadioButton()
        Me.ArmorElemDefNullify = New RadioButton()
        Me.ArmorElemDefHalve = New RadioButton()
        Me.ArmorElemDefNone = New RadioButton()
        Me.GroupBox34 = New GroupBox()
        Me.Label147 = New Label()
        Me.ArmorStatusDef = New ComboBox()
        Me.Label148 = New Label()
        Me.ArmorMateriaGrowth = New ComboBox()
        Me.Label149 = New Label()
        Me.ArmorMateria0 = New PictureBox()
        Me.ArmorMateria1 = New PictureBox()
        Me.ArmorMateria2 = New PictureBox()
        Me.ArmorMateria3 = New PictureBox()
        Me.ArmorMateria4 = New PictureBox()
        Me.ArmorMateria5 = New PictureBox()
        Me.ArmorMateria6 = New PictureBox()
        Me.ArmorMateria7 = New PictureBox()
        Me.GroupBox35 = New GroupBox()
        Me.Label150 = New Label()
        Me.ArmorStat1 = New ComboBox()
        Me.Label151 = New Label()
        Me.ArmorStatInc0 = New TextBox()
        Me.Label152 = New Label()
        Me.ArmorStat2 = New ComboBox()
        Me.Label153 = New Label()
        Me.ArmorStatInc1 = New TextBox()
        Me.Label154 = New Label()
        Me.ArmorStat3 = New ComboBox()
        Me.Label155 = New Label()
        Me.ArmorStatInc2 = New TextBox()
        Me.Label156 = New Label()
        Me.ArmorStat4 = New ComboBox()
        Me.Label157 = New Label()
        Me.ArmorStatInc3 = New TextBox()
        Me.GroupBox8 = New GroupBox()
        Me.ArmorElemFire = New CheckBox()
        Me.ArmorElemIce = New CheckBox()
        Me.ArmorElemBolt = New CheckBox()
        Me.ArmorElemEarth = New CheckBox()
        Me.ArmorElemPoison = New CheckBox()
        Me.ArmorElemGravity = New CheckBox()
        Me.ArmorElemWater = New CheckBox()
        Me.ArmorElemWind = New CheckBox()
        Me.ArmorElemHoly = New CheckBox()
        Me.ArmorElemHealth = New CheckBox()
        Me.ArmorElemCut = New CheckBox()
        Me.ArmorElemHit = New CheckBox()
        Me.ArmorElemPunch = New CheckBox()
        Me.ArmorElemShoot = New CheckBox()
        Me.ArmorElemShout = New CheckBox()
        Me.ArmorElemHidden = New CheckBox()
        Me.GroupBox36 = New GroupBox()
        Me.ArmorEquipCloud = New CheckBox()
        Me.ArmorEquipBarret = New CheckBox()
        Me.ArmorEquipTifa = New CheckBox()
        Me.ArmorEquipAeris = New CheckBox()
        Me.ArmorEquipRed = New CheckBox()
        Me.ArmorEquipYuffie = New CheckBox()
        Me.ArmorEquipCait = New CheckBox()
        Me.ArmorEquipVincent = New CheckBox()
        Me.ArmorEquipCid = New CheckBox()
        Me.ArmorEquipYoungCloud = New CheckBox()
        Me.ArmorEquipSephiroth = New CheckBox()
        Me.AccessoryTab = New TabPage()
        Me.AccessoryList = New ListBox()
        Me.Label62 = New Label()
        Me.Label10 = New Label()
        Me.GroupBox37 = New GroupBox()
        Me.Label158 = New Label()
        Me.AccessoryStat0 = New ComboBox()
        Me.Label159 = New Label()
        Me.AccessoryStatInc0 = New TextBox()
        Me.Label160 = New Label()
        Me.AccessoryStat1 = New ComboBox()
        Me.Label161 = New Label()
        Me.AccessoryStatInc1 = New TextBox()
        Me.Label162 = New Label()
        Me.AccessorySpecial = New ComboBox()
        Me.AccessoryUseItem = New CheckBox()
        Me.AccessoryUseBattle = New CheckBox()
        Me.AccessoryUseShops = New CheckBox()
        Me.GroupBox38 = New GroupBox()
        Me.AccessoryElemDefAbsorb = New RadioButton()
        Me.AccessoryElemDefNullify = New RadioButton()
        Me.AccessoryElemDefHalve = New RadioButton()
        Me.AccessoryElemDefNone = New RadioButton()
        Me.GroupBox9 = New GroupBox()
        Me.AccessoryElemFire = New CheckBox()
        Me.AccessoryElemIce = New CheckBox()
        Me.AccessoryElemBolt = New CheckBox()
        Me.AccessoryElemEarth = New CheckBox()
        Me.AccessoryElemPoison = New CheckBox()
        Me.AccessoryElemGravity = New CheckBox()
        Me.AccessoryElemWater = New CheckBox()
        Me.AccessoryElemWind = New CheckBox()
        Me.AccessoryElemHoly = New CheckBox()
        Me.AccessoryElemHealth = New CheckBox()
        Me.AccessoryElemCut = New CheckBox()
        Me.AccessoryElemHit = New CheckBox()
        Me.AccessoryElemPunch = New CheckBox()
        Me.AccessoryElemShoot = New CheckBox()
        Me.AccessoryElemShout = New CheckBox()
        Me.AccessoryElemHidden = New CheckBox()
        Me.GroupBox39 = New GroupBox()
        Me.AccessoryEquipCloud = New CheckBox()
        Me.AccessoryEquipBarret = New CheckBox()
        Me.AccessoryEquipTifa = New CheckBox()
        Me.AccessoryEquipAeris = New CheckBox()
        Me.AccessoryEquipRed = New CheckBox()
        Me.AccessoryEquipYuffie = New CheckBox()
        Me.AccessoryEquipCait = New CheckBox()
        Me.AccessoryEquipVincent = New CheckBox()
        Me.AccessoryEquipCid = New CheckBox()
        Me.AccessoryEquipYoungCloud = New CheckBox()
        Me.AccessoryEquipSephiroth = New CheckBox()
        Me.GroupBox17 = New GroupBox()
        Me.AccessoryStatusDeath = New CheckBox()
        Me.AccessoryStatusNearDeath = New CheckBox()
        Me.AccessoryStatusSleep = New CheckBox()
        Me.AccessoryStatusPoison = New CheckBox()
        Me.AccessoryStatusSadness = New CheckBox()
        Me.AccessoryStatusFury = New CheckBox()
        Me.AccessoryStatusConfusion = New CheckBox()
        Me.AccessoryStatusSilence = New CheckBox()
        Me.AccessoryStatusHaste = New CheckBox()
        Me.AccessoryStatusSlow = New CheckBox()
        Me.AccessoryStatusStop = New CheckBox()
        Me.AccessoryStatusFrog = New CheckBox()
        Me.AccessoryStatusMini = New CheckBox()
        Me.AccessoryStatusSlowNumb = New CheckBox()
        Me.AccessoryStatusPetrify = New CheckBox()
        Me.AccessoryStatusRegen = New CheckBox()
        Me.AccessoryStatusBarrier = New CheckBox()
        Me.AccessoryStatusMBarrier = New CheckBox()
        Me.AccessoryStatusReflect = New CheckBox()
        Me.AccessoryStatusDual = New CheckBox()
        Me.AccessoryStatusShield = New CheckBox()
        Me.AccessoryStatusDSentence = New CheckBox()
        Me.AccessoryStatusManip = New CheckBox()
        Me.AccessoryStatusBerserk = New CheckBox()
        Me.AccessoryStatusPeerless = New CheckBox()
        Me.AccessoryStatusParalysis = New CheckBox()
        Me.AccessoryStatusDarkness = New CheckBox()
        Me.AccessoryStatusDualDrain = New CheckBox()
        Me.AccessoryStatusDeathForce = New CheckBox()
        Me.AccessoryStatusResist = New CheckBox()
        Me.AccessoryStatusLuckyGirl = New CheckBox()
        Me.AccessoryStatusImprisoned = New CheckBox()
        Me.MateriaTab = New TabPage()
        Me.MateriaList = New ListBox()
        Me.Label73 = New Label()
        Me.Label11 = New Label()
        Me.GroupBox40 = New GroupBox()
        Me.Label163 = New Label()
        Me.MateriaAPLevel2 = New TextBox()
        Me.Label164 = New Label()
        Me.MateriaAPLevel3 = New TextBox()
        Me.Label165 = New Label()
        Me.MateriaAPLevel4 = New TextBox()
        Me.Label166 = New Label()
        Me.MateriaAPLevel5 = New TextBox()
        Me.Label167 = New Label()
        Me.MateriaElement = New ComboBox()
        Me.Label168 = New Label()
        Me.MateriaType = New ComboBox()
        Me.GroupBox41 = New GroupBox()
        Me.Label169 = New Label()
        Me.MateriaMod0 = New TextBox()
        Me.Label170 = New Label()
        Me.MateriaMod1 = New TextBox()
        Me.Label171 = New Label()
        Me.MateriaMod2 = New TextBox()
        Me.Label172 = New Label()
        Me.MateriaMod3 = New TextBox()
        Me.Label173 = New Label()
        Me.MateriaMod4 = New TextBox()
        Me.Label174 = New Label()
        Me.MateriaMod5 = New TextBox()
        Me.GroupBox42 = New GroupBox()
        Me.Label175 = New Label()
        Me.MateriaEquipEffect = New ComboBox()
        Me.Label176 = New Label()
        Me.MateriaEffectSTR = New Label()
        Me.Label177 = New Label()
        Me.MateriaEffectVit = New Label()
        Me.Label178 = New Label()
        Me.MateriaEffectMag = New Label()
        Me.Label179 = New Label()
        Me.MateriaEffectMDef = New Label()
        Me.Label180 = New Label()
        Me.MateriaEffectDex = New Label()
        Me.Label181 = New Label()
        Me.MateriaEffectLuk = New Label()
        Me.Label182 = New Label()
        Me.MateriaEffectMHP = New Label()
        Me.Label183 = New Label()
        Me.MateriaEffectMMP = New Label()
        Me.GroupBox18 = New GroupBox()
        Me.MateriaStatusDeath = New CheckBox()
        Me.MateriaStatusNearDeath = New CheckBox()
        Me.MateriaStatusSleep = New CheckBox()
        Me.MateriaStatusPoison = New CheckBox()
        Me.MateriaStatusSadness = New CheckBox()
        Me.MateriaStatusFury = New CheckBox()
        Me.MateriaStatusConfusion = New CheckBox()
        Me.MateriaStatusSilence = New CheckBox()
        Me.MateriaStatusHaste = New CheckBox()
        Me.MateriaStatusSlow = New CheckBox()
        Me.MateriaStatusStop = New CheckBox()
        Me.MateriaStatusFrog = New CheckBox()
        Me.MateriaStatusMini = New CheckBox()
        Me.MateriaStatusSlowNumb = New CheckBox()
        Me.MateriaStatusPetrify = New CheckBox()
        Me.MateriaStatusRegen = New CheckBox()
        Me.MateriaStatusBarrier = New CheckBox()
        Me.MateriaStatusMBarrier = New CheckBox()
        Me.MateriaStatusReflect = New CheckBox()
        Me.MateriaStatusDual = New CheckBox()
        Me.MateriaStatusShield = New CheckBox()
        Me.MateriaStatusDSentence = New CheckBox()
        Me.MateriaStatusManip = New CheckBox()
        Me.MateriaStatusBerserk = New CheckBox()
        Me.InitialDataTab = New TabPage()
        Me.InitialDataTabs = New TabControl()
        Me.Characters = New TabPage()
        Me.InitialCharacterNames = New ListBox()
        Me.CharacterPanel = New Panel()
        Me.GroupBox43 = New GroupBox()
        Me.Label184 = New Label()
        Me.InitialCharacterName = New TextBox()
        Me.Label185 = New Label()
        Me.InitialCharacterPortrait = New ComboBox()
        Me.Label186 = New Label()
        Me.InitialCharacterLevel = New TextBox()
        Me.Label187 = New Label()
        Me.InitialCharacterCurrentHP = New TextBox()
        Me.Label188 = New Label()
        Me.InitialCharacterBaseMHP = New TextBox()
        Me.Label189 = New Label()
        Me.InitialCharacterAdjMHP = New TextBox()
        Me.Label190 = New Label()
        Me.InitialCharacterCurrentMP = New TextBox()
        Me.Label191 = New Label()
        Me.InitialCharacterBaseMMP = New TextBox()
        Me.Label192 = New Label()
        Me.InitialCharacterAdjMMP = New TextBox()
        Me.Label193 = New Label()
        Me.InitialCharacterCurrentEXP = New TextBox()
        Me.Label194 = New Label()
        Me.InitialCharacterNeededEXP = New TextBox()
        Me.Label195 = New Label()
        Me.InitialCharacterKills = New TextBox()
        Me.Label196 = New Label()
        Me.InitialCharacterUnknown = New TextBox()
        Me.Label197 = New Label()
        Me.InitialCharacterLevelProgress = New TrackBar()
        Me.GroupBox44 = New GroupBox()
        Me.Label198 = New Label()
        Me.InitialCharacterBaseStrength = New TextBox()
        Me.Label199 = New Label()
        Me.InitialCharacterSourceStrength = New TextBox()
        Me.Label200 = New Label()
        Me.InitialCharacterBaseVitality = New TextBox()
        Me.Label201 = New Label()
        Me.InitialCharacterSourceVitality = New TextBox()
        Me.Label202 = New Label()
        Me.InitialCharacterBaseMagic = New TextBox()
        Me.Label203 = New Label()
        Me.InitialCharacterSourceMagic = New TextBox()
        Me.Label204 = New Label()
        Me.InitialCharacterBaseSpirit = New TextBox()
        Me.Label205 = New Label()
        Me.InitialCharacterSourceSpirit = New TextBox()
        Me.Label206 = New Label()
        Me.InitialCharacterBaseDexterity = New TextBox()
        Me.Label207 = New Label()
        Me.InitialCharacterSourceDexterity = New TextBox()
        Me.Label208 = New Label()
        Me.InitialCharacterBaseLuck = New TextBox()
        Me.Label209 = New Label()
        Me.InitialCharacterSourceLuck = New TextBox()
        Me.GroupBox21 = New GroupBox()
        Me.Label210 = New Label()
        Me.InitialCharacterWeapon = New ComboBox()
        Me.Label211 = New Label()
        Me.InitialCharacterArmor = New ComboBox()
        Me.Label212 = New Label()
        Me.InitialCharacterAccessory = New ComboBox()
        Me.Label213 = New Label()
        Me.InitialCharacterWeaponMateria1 = New PictureBox()
        Me.InitialCharacterWeaponMateria2 = New PictureBox()
        Me.InitialCharacterWeaponMateria3 = New PictureBox()
        Me.InitialCharacterWeaponMateria4 = New PictureBox()
        Me.InitialCharacterWeaponMateria5 = New PictureBox()
        Me.InitialCharacterWeaponMateria6 = New PictureBox()
        Me.InitialCharacterWeaponMateria7 = New PictureBox()
        Me.InitialCharacterWeaponMateria8 = New PictureBox()
        Me.Label214 = New Label()
        Me.InitialCharacterArmorMateria1 = New PictureBox()
        Me.InitialCharacterArmorMateria2 = New PictureBox()
        Me.InitialCharacterArmorMateria3 = New PictureBox()
        Me.InitialCharacterArmorMateria4 = New PictureBox()
        Me.InitialCharacterArmorMateria5 = New PictureBox()
        Me.InitialCharacterArmorMateria6 = New PictureBox()
        Me.InitialCharacterArmorMateria7 = New PictureBox()
        Me.InitialCharacterArmorMateria8 = New PictureBox()
        Me.Label215 = New Label()
        Me.InitialCharacterSelectedMateria = New ComboBox()
        Me.Label216 = New Label()
        Me.InitialCharacterSelectedMateriaAP = New TextBox()
        Me.Label217 = New Label()
        Me.MateriaSlot = New TrackBar()
        Me.GroupBox20 = New GroupBox()
        Me.Label218 = New Label()
        Me.InitialCharacterLimitLevel = New TextBox()
        Me.Label219 = New Label()
        Me.InitialLimit11Uses = New TextBox()
        Me.Label220 = New Label()
        Me.InitialLimit21Uses = New TextBox()
        Me.Label221 = New Label()
        Me.InitialLimit31Uses = New TextBox()
        Me.Label222 = New Label()
        Me.InitialCharacterLimitBar = New TrackBar()
        Me.InitialLimit11 = New CheckBox()
        Me.InitialLimit12 = New CheckBox()
        Me.InitialLimit13 = New CheckBox()
        Me.InitialLimit21 = New CheckBox()
        Me.InitialLimit22 = New CheckBox()
        Me.InitialLimit23 = New CheckBox()
        Me.InitialLimit31 = New CheckBox()
        Me.InitialLimit32 = New CheckBox()
        Me.InitialLimit33 = New CheckBox()
        Me.InitialLimit41 = New CheckBox()
        Me.InitialLimit42 = New CheckBox()
        Me.InitialLimit43 = New CheckBox()
        Me.GroupBox45 = New GroupBox()
        Me.InitialCharacterFlag0 = New CheckBox()
        Me.InitialCharacterFlag1 = New CheckBox()
        Me.InitialCharacterFlag2 = New CheckBox()
        Me.InitialCharacterFlag3 = New CheckBox()
        Me.InitialCharacterFlag4 = New CheckBox()
        Me.InitialCharacterFlag5 = New CheckBox()
        Me.InitialCharacterFlag6 = New CheckBox()
        Me.InitialCharacterFlag7 = New CheckBox()
        Me.InitialCharacterBackRow = New CheckBox()
        Me.PartyData = New TabPage()
        Me.GroupBox46 = New GroupBox()
        Me.Label223 = New Label()
        Me.Member1 = New ComboBox()
        Me.Label224 = New Label()
        Me.Member2 = New ComboBox()
        Me.Label225 = New Label()
        Me.Member3 = New ComboBox()
        Me.Label226 = New Label()
        Me.InitialGilCount = New TextBox()
        Me.GroupBox47 = New GroupBox()
        Me.ItemGrid = New DataGridView()
        Me.StartingItem = New ListBox()
        Me.Label227 = New Label()
        Me.StartingItemCount = New TrackBar()
        Me.Label106 = New Label()
        Me.AddStartingItem = New Button()
        Me.RemoveStartingItem = New Button()
        Me.GroupBox48 = New GroupBox()
        Me.MateriaGrid = New DataGridView()
        Me.StartingMateria = New ListBox()
        Me.Label228 = New Label()
        Me.StartingMateriaAP = New TrackBar()
        Me.Label105 = New Label()
        Me.AddStartingMateria = New Button()
        Me.RemoveStartingMateria = New Button()
        Me.DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New DataGridViewTextBoxColumn()
        Me.MateriaName = New DataGridViewTextBoxColumn()
        Me.MateriaAP = New DataGridViewTextBoxColumn()
        Me.KeyItemTab = New TabPage()
        Me.Label229 = New Label()
        Me.KeyItemNameList = New ListBox()
        Me.KeyItemName = New TextBox()
        Me.Label230 = New Label()
        Me.KeyItemList = New ListBox()
        Me.KeyItemDesc = New TextBox()
        Me.Label231 = New Label()
        Me.BattleTextTab = New TabPage()
        Me.BattleTextList = New ListBox()
        Me.BattleText = New TextBox()
        Me.Label232 = New Label()
        Me.SummonTab = New TabPage()
        Me.SummonAttackNamesList = New ListBox()
        Me.SummonAttackName = New TextBox()
        Me.Label233 = New Label()
        Me.GroupBox49 = New GroupBox()
        Me.RadioButtonPSX = New RadioButton()
        Me.RadioButtonPC = New RadioButton()
        Me.WithText = New CheckBox()
        Me.ExitWallMarket = New Button()
        Me.ProgressBar1 = New ProgressBar()
        Me.FormLoaded = New CheckBox()
        Me.MateriaLinks = New ImageList(Me.components)
        Me.Materias = New ImageList(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.CommandTab.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.AttackTab.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.ItemTab.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.WeaponTab.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.ArmorTab.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.AccessoryTab.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.MateriaTab.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.InitialDataTab.SuspendLayout()
        Me.InitialDataTabs.SuspendLayout()
        Me.Characters.SuspendLayout()
        Me.CharacterPanel.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.PartyData.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.KeyItemTab.SuspendLayout()
        Me.BattleTextTab.SuspendLayout()
        Me.SummonTab.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.SuspendLayout()
        Me.MenuStrip1.Items.AddRange(New ToolStripItem() {Me.FileToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.OpenKERNELBINToolStripMenuItem, Me.ReloadToolStripMenuItem, Me.ToolStripMenuItem1, Me.CreateKERNELBINToolStripMenuItem, Me.CreateKernel2binToolStripMenuItem, Me.CreateKERNELBINKernel2binToolStripMenuItem, Me.PieceManagementToolStripMenuItem3, Me.ToolStripMenuItem2, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "&File"
        Me.OpenKERNELBINToolStripMenuItem.Name = "OpenKERNELBINToolStripMenuItem"
        Me.OpenKERNELBINToolStripMenuItem.Text = "&Open KERNEL.BIN"
        Me.ReloadToolStripMenuItem.Name = "ReloadToolStripMenuItem"
        Me.ReloadToolStripMenuItem.Text = "&Reload"
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.CreateKERNELBINToolStripMenuItem.Name = "CreateKERNELBINToolStripMenuItem"
        Me.CreateKERNELBINToolStripMenuItem.Text = "Create &KERNEL.BIN"
        Me.CreateKernel2binToolStripMenuItem.Enabled = False
        Me.CreateKernel2binToolStripMenuItem.Name = "CreateKernel2binToolStripMenuItem"
        Me.CreateKernel2binToolStripMenuItem.Text = "Create kernel&2.bin"
        Me.CreateKERNELBINKernel2binToolStripMenuItem.Enabled = False
        Me.CreateKERNELBINKernel2binToolStripMenuItem.Name = "CreateKERNELBINKernel2binToolStripMenuItem"
        Me.CreateKERNELBINKernel2binToolStripMenuItem.Text = "Create KERNEL.BIN + kernel2.bin"
        Me.PieceManagementToolStripMenuItem3.DropDownItems.AddRange(New ToolStripItem() {Me.CreateKERNELBINPiecesToolStripMenuItem, Me.DeleteKERNELBINPiecesToolStripMenuItem, Me.ToolStripMenuItem3, Me.CreateKernel2binPiecesToolStripMenuItem, Me.DeleteKernel2binPiecesToolStripMenuItem, Me.ToolStripMenuItem4, Me.CreateKERNELBINAndKernel2binPiecesToolStripMenuItem, Me.DeleteKERNELBINAndKernel2binPiecesToolStripMenuItem})
        Me.PieceManagementToolStripMenuItem3.Name = "PieceManagementToolStripMenuItem3"
        Me.PieceManagementToolStripMenuItem3.Text = "&Piece management"
        Me.CreateKERNELBINPiecesToolStripMenuItem.Name = "CreateKERNELBINPiecesToolStripMenuItem"
        Me.CreateKERNELBINPiecesToolStripMenuItem.Text = "Create KERNEL.BIN pieces"
        Me.DeleteKERNELBINPiecesToolStripMenuItem.Enabled = False
        Me.DeleteKERNELBINPiecesToolStripMenuItem.Name = "DeleteKERNELBINPiecesToolStripMenuItem"
        Me.DeleteKERNELBINPiecesToolStripMenuItem.Text = "Delete KERNEL.BIN pieces"
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.CreateKernel2binPiecesToolStripMenuItem.Enabled = False
        Me.CreateKernel2binPiecesToolStripMenuItem.Name = "CreateKernel2binPiecesToolStripMenuItem"
        Me.CreateKernel2binPiecesToolStripMenuItem.Text = "Create kernel2.bin pieces"
        Me.DeleteKernel2binPiecesToolStripMenuItem.Enabled = False
        Me.DeleteKernel2binPiecesToolStripMenuItem.Name = "DeleteKernel2binPiecesToolStripMenuItem"
        Me.DeleteKernel2binPiecesToolStripMenuItem.Text = "Delete kernel2.bin pieces"
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.CreateKERNELBINAndKernel2binPiecesToolStripMenuItem.Enabled = False
        Me.CreateKERNELBINAndKernel2binPiecesToolStripMenuItem.Name = "CreateKERNELBINAndKernel2binPiecesToolStripMenuItem"
        Me.CreateKERNELBINAndKernel2binPiecesToolStripMenuItem.Text = "Create KERNEL.BIN and kernel2.bin pieces"
        Me.DeleteKERNELBINAndKernel2binPiecesToolStripMenuItem.Enabled = False
        Me.DeleteKERNELBINAndKernel2binPiecesToolStripMenuItem.Name = "DeleteKERNELBINAndKernel2binPiecesToolStripMenuItem"
        Me.DeleteKERNELBINAndKernel2binPiecesToolStripMenuItem.Text = "Delete KERNEL.BIN and kernel2.bin pieces"
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Text = "&Close"
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "&About"
        Me.TabControl1.Controls.Add(Me.CommandTab)
        Me.TabControl1.Controls.Add(Me.AttackTab)
        Me.TabControl1.Controls.Add(Me.ItemTab)
        Me.TabControl1.Controls.Add(Me.WeaponTab)
        Me.TabControl1.Controls.Add(Me.ArmorTab)
        Me.TabControl1.Controls.Add(Me.AccessoryTab)
        Me.TabControl1.Controls.Add(Me.MateriaTab)
        Me.TabControl1.Controls.Add(Me.InitialDataTab)
        Me.TabControl1.Controls.Add(Me.KeyItemTab)
        Me.TabControl1.Controls.Add(Me.BattleTextTab)
        Me.TabControl1.Controls.Add(Me.SummonTab)
        Me.TabControl1.Location = New Point(0, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New Size(1180, 742)
        Me.CommandTab.Controls.Add(Me.CommandList)
        Me.CommandTab.Controls.Add(Me.Label27)
        Me.CommandTab.Controls.Add(Me.Label5)
        Me.CommandTab.Controls.Add(Me.GroupBox22)
        Me.CommandTab.Controls.Add(Me.GroupBox23)
        Me.CommandTab.Name = "CommandTab"
        Me.CommandTab.Text = "Command"
        Me.CommandTab.UseVisualStyleBackColor = True
        Me.CommandList.IntegralHeight = False
        Me.CommandList.Location = New Point(6, 6)
        Me.CommandList.Name = "CommandList"
        Me.CommandList.Size = New Size(200, 706)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New Point(220, 10)
        Me.Label27.Name = "Label27"
        Me.Label5.Location = New Point(220, 30)
        Me.Label5.Size = New Size(700, 30)
        Me.Label5.Name = "Label5"
        Me.GroupBox22.Controls.Add(Me.Label43)
        Me.GroupBox22.Controls.Add(Me.CommandMenu)
        Me.GroupBox22.Controls.Add(Me.Label44)
        Me.GroupBox22.Controls.Add(Me.CommandUnknown)
        Me.GroupBox22.Controls.Add(Me.Label45)
        Me.GroupBox22.Controls.Add(Me.CommandCameraSingle)
        Me.GroupBox22.Controls.Add(Me.Label46)
        Me.GroupBox22.Controls.Add(Me.CommandCameraMultiple)
        Me.GroupBox22.Location = New Point(220, 70)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New Size(342, 128)
        Me.GroupBox22.Text = "Command"
        Me.Label43.AutoSize = True
        Me.Label43.Location = New Point(8, 21)
        Me.Label43.Text = "Menu"
        Me.CommandMenu.DropDownStyle = ComboBoxStyle.DropDownList
        Me.CommandMenu.Location = New Point(108, 18)
        Me.CommandMenu.Name = "CommandMenu"
        Me.CommandMenu.Size = New Size(220, 21)
        Me.Label44.AutoSize = True
        Me.Label44.Location = New Point(8, 47)
        Me.Label44.Text = "Unknown"
        Me.CommandUnknown.Location = New Point(108, 44)
        Me.CommandUnknown.MaxLength = 4
        Me.CommandUnknown.Name = "CommandUnknown"
        Me.CommandUnknown.Size = New Size(220, 20)
        Me.Label45.AutoSize = True
        Me.Label45.Location = New Point(8, 73)
        Me.Label45.Text = "Camera single"
        Me.CommandCameraSingle.Location = New Point(108, 70)
        Me.CommandCameraSingle.MaxLength = 4
        Me.CommandCameraSingle.Name = "CommandCameraSingle"
        Me.CommandCameraSingle.Size = New Size(220, 20)
        Me.Label46.AutoSize = True
        Me.Label46.Location = New Point(8, 99)
        Me.Label46.Text = "Camera multiple"
        Me.CommandCameraMultiple.Location = New Point(108, 96)
        Me.CommandCameraMultiple.MaxLength = 4
        Me.CommandCameraMultiple.Name = "CommandCameraMultiple"
        Me.CommandCameraMultiple.Size = New Size(220, 20)
        Me.GroupBox23.Controls.Add(Me.CommandTargetSelect)
        Me.GroupBox23.Controls.Add(Me.CommandTargetEnemy)
        Me.GroupBox23.Controls.Add(Me.CommandTargetMultiple)
        Me.GroupBox23.Controls.Add(Me.CommandTargetToggle)
        Me.GroupBox23.Controls.Add(Me.CommandTargetOneRow)
        Me.GroupBox23.Controls.Add(Me.CommandTargetRange)
        Me.GroupBox23.Controls.Add(Me.CommandTargetAllRows)
        Me.GroupBox23.Controls.Add(Me.CommandTargetRandom)
        Me.GroupBox23.Location = New Point(220, 208)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New Size(330, 106)
        Me.GroupBox23.Text = "Target"
        Me.CommandTargetSelect.AccessibleDescription = "0"
        Me.CommandTargetSelect.AutoSize = True
        Me.CommandTargetSelect.Location = New Point(8, 18)
        Me.CommandTargetSelect.Name = "CommandTargetSelect"
        Me.CommandTargetSelect.Text = "Enable selection"
        Me.CommandTargetEnemy.AccessibleDescription = "1"
        Me.CommandTargetEnemy.AutoSize = True
        Me.CommandTargetEnemy.Location = New Point(168, 18)
        Me.CommandTargetEnemy.Name = "CommandTargetEnemy"
        Me.CommandTargetEnemy.Text = "Start on enemies"
        Me.CommandTargetMultiple.AccessibleDescription = "2"
        Me.CommandTargetMultiple.AutoSize = True
        Me.CommandTargetMultiple.Location = New Point(8, 38)
        Me.CommandTargetMultiple.Name = "CommandTargetMultiple"
        Me.CommandTargetMultiple.Text = "Multiple targets"
        Me.CommandTargetToggle.AccessibleDescription = "3"
        Me.CommandTargetToggle.AutoSize = True
        Me.CommandTargetToggle.Location = New Point(168, 38)
        Me.CommandTargetToggle.Name = "CommandTargetToggle"
        Me.CommandTargetToggle.Text = "Toggle single/multiple"
        Me.CommandTargetOneRow.AccessibleDescription = "4"
        Me.CommandTargetOneRow.AutoSize = True
        Me.CommandTargetOneRow.Location = New Point(8, 58)
        Me.CommandTargetOneRow.Name = "CommandTargetOneRow"
        Me.CommandTargetOneRow.Text = "One row only"
        Me.CommandTargetRange.AccessibleDescription = "5"
        Me.CommandTargetRange.AutoSize = True
        Me.CommandTargetRange.Location = New Point(168, 58)
        Me.CommandTargetRange.Name = "CommandTargetRange"
        Me.CommandTargetRange.Text = "Short range"
        Me.CommandTargetAllRows.AccessibleDescription = "6"
        Me.CommandTargetAllRows.AutoSize = True
        Me.CommandTargetAllRows.Location = New Point(8, 78)
        Me.CommandTargetAllRows.Name = "CommandTargetAllRows"
        Me.CommandTargetAllRows.Text = "All rows"
        Me.CommandTargetRandom.AccessibleDescription = "7"
        Me.CommandTargetRandom.AutoSize = True
        Me.CommandTargetRandom.Location = New Point(168, 78)
        Me.CommandTargetRandom.Name = "CommandTargetRandom"
        Me.CommandTargetRandom.Text = "Random target"
        Me.AttackTab.Controls.Add(Me.AttackList)
        Me.AttackTab.Controls.Add(Me.AttackIDLabel)
        Me.AttackTab.Controls.Add(Me.Label6)
        Me.AttackTab.Controls.Add(Me.GroupBox24)
        Me.AttackTab.Controls.Add(Me.GroupBox25)
        Me.AttackTab.Controls.Add(Me.GroupBox26)
        Me.AttackTab.Controls.Add(Me.GroupBox5)
        Me.AttackTab.Controls.Add(Me.GroupBox11)
        Me.AttackTab.Controls.Add(Me.GroupBox10)
        Me.AttackTab.Name = "AttackTab"
        Me.AttackTab.Text = "Attack"
        Me.AttackTab.UseVisualStyleBackColor = True
        Me.AttackList.IntegralHeight = False
        Me.AttackList.Location = New Point(6, 6)
        Me.AttackList.Name = "AttackList"
        Me.AttackList.Size = New Size(200, 706)
        Me.AttackIDLabel.AutoSize = True
        Me.AttackIDLabel.Location = New Point(220, 10)
        Me.AttackIDLabel.Name = "AttackIDLabel"
        Me.Label6.Location = New Point(220, 30)
        Me.Label6.Size = New Size(900, 30)
        Me.Label6.Name = "Label6"
        Me.GroupBox24.Controls.Add(Me.Label99)
        Me.GroupBox24.Controls.Add(Me.AttackAttackPerc)
        Me.GroupBox24.Controls.Add(Me.Label100)
        Me.GroupBox24.Controls.Add(Me.AttackImpactAnim)
        Me.GroupBox24.Controls.Add(Me.Label101)
        Me.GroupBox24.Controls.Add(Me.AttackTargetAnim)
        Me.GroupBox24.Controls.Add(Me.Label102)
        Me.GroupBox24.Controls.Add(Me.AttackMPCost)
        Me.GroupBox24.Controls.Add(Me.Label103)
        Me.GroupBox24.Controls.Add(Me.AttackImpactSound)
        Me.GroupBox24.Controls.Add(Me.Label104)
        Me.GroupBox24.Controls.Add(Me.AttackCameraSing)
        Me.GroupBox24.Controls.Add(Me.Label107)
        Me.GroupBox24.Controls.Add(Me.AttackCameraMult)
        Me.GroupBox24.Controls.Add(Me.Label108)
        Me.GroupBox24.Controls.Add(Me.AttackAnimID)
        Me.GroupBox24.Controls.Add(Me.Label109)
        Me.GroupBox24.Controls.Add(Me.AttackStrength)
        Me.GroupBox24.Controls.Add(Me.Label110)
        Me.GroupBox24.Controls.Add(Me.AttackStatusChance)
        Me.GroupBox24.Controls.Add(Me.Label111)
        Me.GroupBox24.Controls.Add(Me.AttackEffectMod)
        Me.GroupBox24.Location = New Point(220, 70)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New Size(192, 310)
        Me.GroupBox24.Text = "Attack"
        Me.Label99.AutoSize = True
        Me.Label99.Location = New Point(8, 21)
        Me.Label99.Text = "Attack %"
        Me.AttackAttackPerc.AccessibleDescription = "255"
        Me.AttackAttackPerc.Location = New Point(118, 18)
        Me.AttackAttackPerc.Name = "AttackAttackPerc"
        Me.AttackAttackPerc.Size = New Size(60, 20)
        Me.Label100.AutoSize = True
        Me.Label100.Location = New Point(8, 47)
        Me.Label100.Text = "Impact effect"
        Me.AttackImpactAnim.Location = New Point(118, 44)
        Me.AttackImpactAnim.MaxLength = 2
        Me.AttackImpactAnim.Name = "AttackImpactAnim"
        Me.AttackImpactAnim.Size = New Size(60, 20)
        Me.Label101.AutoSize = True
        Me.Label101.Location = New Point(8, 73)
        Me.Label101.Text = "Target hurt anim"
        Me.AttackTargetAnim.Location = New Point(118, 70)
        Me.AttackTargetAnim.MaxLength = 4
        Me.AttackTargetAnim.Name = "AttackTargetAnim"
        Me.AttackTargetAnim.Size = New Size(60, 20)
        Me.Label102.AutoSize = True
        Me.Label102.Location = New Point(8, 99)
        Me.Label102.Text = "MP cost"
        Me.AttackMPCost.AccessibleDescription = "65535"
        Me.AttackMPCost.Location = New Point(118, 96)
        Me.AttackMPCost.Name = "AttackMPCost"
        Me.AttackMPCost.Size = New Size(60, 20)
        Me.Label103.AutoSize = True
        Me.Label103.Location = New Point(8, 125)
        Me.Label103.Text = "Impact sound"
        Me.AttackImpactSound.Location = New Point(118, 122)
        Me.AttackImpactSound.MaxLength = 4
        Me.AttackImpactSound.Name = "AttackImpactSound"
        Me.AttackImpactSound.Size = New Size(60, 20)
        Me.Label104.AutoSize = True
        Me.Label104.Location = New Point(8, 151)
        Me.Label104.Text = "Camera single"
        Me.AttackCameraSing.Location = New Point(118, 148)
        Me.AttackCameraSing.MaxLength = 4
        Me.AttackCameraSing.Name = "AttackCameraSing"
        Me.AttackCameraSing.Size = New Size(60, 20)
        Me.Label107.AutoSize = True
        Me.Label107.Location = New Point(8, 177)
        Me.Label107.Text = "Camera multiple"
        Me.AttackCameraMult.Location = New Point(118, 174)
        Me.AttackCameraMult.MaxLength = 4
        Me.AttackCameraMult.Name = "AttackCameraMult"
        Me.AttackCameraMult.Size = New Size(60, 20)
        Me.Label108.AutoSize = True
        Me.Label108.Location = New Point(8, 203)
        Me.Label108.Text = "Animation"
        Me.AttackAnimID.Location = New Point(118, 200)
        Me.AttackAnimID.MaxLength = 2
        Me.AttackAnimID.Name = "AttackAnimID"
        Me.AttackAnimID.Size = New Size(60, 20)
        Me.Label109.AutoSize = True
        Me.Label109.Location = New Point(8, 229)
        Me.Label109.Text = "Strength"
        Me.AttackStrength.AccessibleDescription = "255"
        Me.AttackStrength.Location = New Point(118, 226)
        Me.AttackStrength.Name = "AttackStrength"
        Me.AttackStrength.Size = New Size(60, 20)
        Me.Label110.AutoSize = True
        Me.Label110.Location = New Point(8, 255)
        Me.Label110.Text = "Status chance"
        Me.AttackStatusChance.AccessibleDescription = "63"
        Me.AttackStatusChance.Location = New Point(118, 252)
        Me.AttackStatusChance.Name = "AttackStatusChance"
        Me.AttackStatusChance.Size = New Size(60, 20)
        Me.Label111.AutoSize = True
        Me.Label111.Location = New Point(8, 281)
        Me.Label111.Text = "Effect modifier"
        Me.AttackEffectMod.AccessibleDescription = "255"
        Me.AttackEffectMod.Location = New Point(118, 278)
        Me.AttackEffectMod.Name = "AttackEffectMod"
        Me.AttackEffectMod.Size = New Size(60, 20)
        Me.GroupBox25.Controls.Add(Me.Label112)
        Me.GroupBox25.Controls.Add(Me.AttackDamage)
        Me.GroupBox25.Controls.Add(Me.Label113)
        Me.GroupBox25.Controls.Add(Me.AttackRestore)
        Me.GroupBox25.Controls.Add(Me.Label114)
        Me.GroupBox25.Controls.Add(Me.AttackEffects)
        Me.GroupBox25.Controls.Add(Me.AttackStatusToggle)
        Me.GroupBox25.Controls.Add(Me.AttackStatusCure)
        Me.GroupBox25.Location = New Point(418, 70)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New Size(412, 102)
        Me.GroupBox25.Text = "Formula"
        Me.GroupBox25.Size = New Size(412, 128)
        Me.Label112.AutoSize = True
        Me.Label112.Location = New Point(8, 21)
        Me.Label112.Text = "Damage"
        Me.AttackDamage.AccessibleDescription = "14"
        Me.AttackDamage.DropDownStyle = ComboBoxStyle.DropDownList
        Me.AttackDamage.Location = New Point(68, 18)
        Me.AttackDamage.Name = "AttackDamage"
        Me.AttackDamage.Size = New Size(330, 21)
        Me.Label113.AutoSize = True
        Me.Label113.Location = New Point(8, 47)
        Me.Label113.Text = "Restore"
        Me.AttackRestore.AccessibleDescription = "16"
        Me.AttackRestore.DropDownStyle = ComboBoxStyle.DropDownList
        Me.AttackRestore.Location = New Point(68, 44)
        Me.AttackRestore.Name = "AttackRestore"
        Me.AttackRestore.Size = New Size(330, 21)
        Me.Label114.AutoSize = True
        Me.Label114.Location = New Point(8, 73)
        Me.Label114.Text = "Effect"
        Me.AttackEffects.AccessibleDescription = "18"
        Me.AttackEffects.DropDownStyle = ComboBoxStyle.DropDownList
        Me.AttackEffects.Location = New Point(68, 70)
        Me.AttackEffects.Name = "AttackEffects"
        Me.AttackEffects.Size = New Size(330, 21)
        Me.AttackStatusToggle.AutoSize = True
        Me.AttackStatusToggle.Location = New Point(8, 96)
        Me.AttackStatusToggle.Name = "AttackStatusToggle"
        Me.AttackStatusToggle.Text = "Toggle status"
        Me.AttackStatusCure.AutoSize = True
        Me.AttackStatusCure.Location = New Point(130, 96)
        Me.AttackStatusCure.Name = "AttackStatusCure"
        Me.AttackStatusCure.Text = "Cure status"
        Me.GroupBox26.Controls.Add(Me.AttackTargetEnable)
        Me.GroupBox26.Controls.Add(Me.AttackTargetEnemies)
        Me.GroupBox26.Controls.Add(Me.AttackTargetMultiple)
        Me.GroupBox26.Controls.Add(Me.AttackTargetToggle)
        Me.GroupBox26.Controls.Add(Me.AttackTargetOneRow)
        Me.GroupBox26.Controls.Add(Me.AttackTargetRange)
        Me.GroupBox26.Controls.Add(Me.AttackTargetAllRows)
        Me.GroupBox26.Controls.Add(Me.AttackTargetRandom)
        Me.GroupBox26.Location = New Point(418, 204)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New Size(410, 106)
        Me.GroupBox26.Text = "Target"
        Me.AttackTargetEnable.AccessibleDescription = "0"
        Me.AttackTargetEnable.AutoSize = True
        Me.AttackTargetEnable.Location = New Point(8, 18)
        Me.AttackTargetEnable.Name = "AttackTargetEnable"
        Me.AttackTargetEnable.Text = "Enable selection"
        Me.AttackTargetEnemies.AccessibleDescription = "1"
        Me.AttackTargetEnemies.AutoSize = True
        Me.AttackTargetEnemies.Location = New Point(208, 18)
        Me.AttackTargetEnemies.Name = "AttackTargetEnemies"
        Me.AttackTargetEnemies.Text = "Start on enemies"
        Me.AttackTargetMultiple.AccessibleDescription = "2"
        Me.AttackTargetMultiple.AutoSize = True
        Me.AttackTargetMultiple.Location = New Point(8, 38)
        Me.AttackTargetMultiple.Name = "AttackTargetMultiple"
        Me.AttackTargetMultiple.Text = "Multiple targets"
        Me.AttackTargetToggle.AccessibleDescription = "3"
        Me.AttackTargetToggle.AutoSize = True
        Me.AttackTargetToggle.Location = New Point(208, 38)
        Me.AttackTargetToggle.Name = "AttackTargetToggle"
        Me.AttackTargetToggle.Text = "Toggle single/multiple"
        Me.AttackTargetOneRow.AccessibleDescription = "4"
        Me.AttackTargetOneRow.AutoSize = True
        Me.AttackTargetOneRow.Location = New Point(8, 58)
        Me.AttackTargetOneRow.Name = "AttackTargetOneRow"
        Me.AttackTargetOneRow.Text = "One row only"
        Me.AttackTargetRange.AccessibleDescription = "5"
        Me.AttackTargetRange.AutoSize = True
        Me.AttackTargetRange.Location = New Point(208, 58)
        Me.AttackTargetRange.Name = "AttackTargetRange"
        Me.AttackTargetRange.Text = "Short range"
        Me.AttackTargetAllRows.AccessibleDescription = "6"
        Me.AttackTargetAllRows.AutoSize = True
        Me.AttackTargetAllRows.Location = New Point(8, 78)
        Me.AttackTargetAllRows.Name = "AttackTargetAllRows"
        Me.AttackTargetAllRows.Text = "All rows"
        Me.AttackTargetRandom.AccessibleDescription = "7"
        Me.AttackTargetRandom.AutoSize = True
        Me.AttackTargetRandom.Location = New Point(208, 78)
        Me.AttackTargetRandom.Name = "AttackTargetRandom"
        Me.AttackTargetRandom.Text = "Random target"
        Me.GroupBox5.Controls.Add(Me.AttackElemFire)
        Me.GroupBox5.Controls.Add(Me.AttackElemIce)
        Me.GroupBox5.Controls.Add(Me.AttackElemBolt)
        Me.GroupBox5.Controls.Add(Me.AttackElemEarth)
        Me.GroupBox5.Controls.Add(Me.AttackElemPoison)
        Me.GroupBox5.Controls.Add(Me.AttackElemGravity)
        Me.GroupBox5.Controls.Add(Me.AttackElemWater)
        Me.GroupBox5.Controls.Add(Me.AttackElemWind)
        Me.GroupBox5.Controls.Add(Me.AttackElemHoly)
        Me.GroupBox5.Controls.Add(Me.AttackElemHealth)
        Me.GroupBox5.Controls.Add(Me.AttackElemCut)
        Me.GroupBox5.Controls.Add(Me.AttackElemHit)
        Me.GroupBox5.Controls.Add(Me.AttackElemPunch)
        Me.GroupBox5.Controls.Add(Me.AttackElemShoot)
        Me.GroupBox5.Controls.Add(Me.AttackElemShout)
        Me.GroupBox5.Controls.Add(Me.AttackElemHidden)
        Me.GroupBox5.Location = New Point(418, 316)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New Size(410, 106)
        Me.GroupBox5.Text = "Elements"
        Me.AttackElemFire.AccessibleDescription = "0"
        Me.AttackElemFire.AutoSize = True
        Me.AttackElemFire.Location = New Point(8, 18)
        Me.AttackElemFire.Name = "AttackElemFire"
        Me.AttackElemFire.Text = "Fire"
        Me.AttackElemIce.AccessibleDescription = "1"
        Me.AttackElemIce.AutoSize = True
        Me.AttackElemIce.Location = New Point(108, 18)
        Me.AttackElemIce.Name = "AttackElemIce"
        Me.AttackElemIce.Text = "Ice"
        Me.AttackElemBolt.AccessibleDescription = "2"
        Me.AttackElemBolt.AutoSize = True
        Me.AttackElemBolt.Location = New Point(208, 18)
        Me.AttackElemBolt.Name = "AttackElemBolt"
        Me.AttackElemBolt.Text = "Bolt"
        Me.AttackElemEarth.AccessibleDescription = "3"
        Me.AttackElemEarth.AutoSize = True
        Me.AttackElemEarth.Location = New Point(308, 18)
        Me.AttackElemEarth.Name = "AttackElemEarth"
        Me.AttackElemEarth.Text = "Earth"
        Me.AttackElemPoison.AccessibleDescription = "4"
        Me.AttackElemPoison.AutoSize = True
        Me.AttackElemPoison.Location = New Point(8, 38)
        Me.AttackElemPoison.Name = "AttackElemPoison"
        Me.AttackElemPoison.Text = "Poison"
        Me.AttackElemGravity.AccessibleDescription = "5"
        Me.AttackElemGravity.AutoSize = True
        Me.AttackElemGravity.Location = New Point(108, 38)
        Me.AttackElemGravity.Name = "AttackElemGravity"
        Me.AttackElemGravity.Text = "Gravity"
        Me.AttackElemWater.AccessibleDescription = "6"
        Me.AttackElemWater.AutoSize = True
        Me.AttackElemWater.Location = New Point(208, 38)
        Me.AttackElemWater.Name = "AttackElemWater"
        Me.AttackElemWater.Text = "Water"
        Me.AttackElemWind.AccessibleDescription = "7"
        Me.AttackElemWind.AutoSize = True
        Me.AttackElemWind.Location = New Point(308, 38)
        Me.AttackElemWind.Name = "AttackElemWind"
        Me.AttackElemWind.Text = "Wind"
        Me.AttackElemHoly.AccessibleDescription = "8"
        Me.AttackElemHoly.AutoSize = True
        Me.AttackElemHoly.Location = New Point(8, 58)
        Me.AttackElemHoly.Name = "AttackElemHoly"
        Me.AttackElemHoly.Text = "Holy"
        Me.AttackElemHealth.AccessibleDescription = "9"
        Me.AttackElemHealth.AutoSize = True
        Me.AttackElemHealth.Location = New Point(108, 58)
        Me.AttackElemHealth.Name = "AttackElemHealth"
        Me.AttackElemHealth.Text = "Health"
        Me.AttackElemCut.AccessibleDescription = "10"
        Me.AttackElemCut.AutoSize = True
        Me.AttackElemCut.Location = New Point(208, 58)
        Me.AttackElemCut.Name = "AttackElemCut"
        Me.AttackElemCut.Text = "Cut"
        Me.AttackElemHit.AccessibleDescription = "11"
        Me.AttackElemHit.AutoSize = True
        Me.AttackElemHit.Location = New Point(308, 58)
        Me.AttackElemHit.Name = "AttackElemHit"
        Me.AttackElemHit.Text = "Hit"
        Me.AttackElemPunch.AccessibleDescription = "12"
        Me.AttackElemPunch.AutoSize = True
        Me.AttackElemPunch.Location = New Point(8, 78)
        Me.AttackElemPunch.Name = "AttackElemPunch"
        Me.AttackElemPunch.Text = "Punch"
        Me.AttackElemShoot.AccessibleDescription = "13"
        Me.AttackElemShoot.AutoSize = True
        Me.AttackElemShoot.Location = New Point(108, 78)
        Me.AttackElemShoot.Name = "AttackElemShoot"
        Me.AttackElemShoot.Text = "Shoot"
        Me.AttackElemShout.AccessibleDescription = "14"
        Me.AttackElemShout.AutoSize = True
        Me.AttackElemShout.Location = New Point(208, 78)
        Me.AttackElemShout.Name = "AttackElemShout"
        Me.AttackElemShout.Text = "Shout"
        Me.AttackElemHidden.AccessibleDescription = "15"
        Me.AttackElemHidden.AutoSize = True
        Me.AttackElemHidden.Location = New Point(308, 78)
        Me.AttackElemHidden.Name = "AttackElemHidden"
        Me.AttackElemHidden.Text = "Hidden"
        Me.GroupBox11.Controls.Add(Me.AttackPropMP)
        Me.GroupBox11.Controls.Add(Me.AttackProp0002)
        Me.GroupBox11.Controls.Add(Me.AttackPropUnused1)
        Me.GroupBox11.Controls.Add(Me.AttackPropUnused2)
        Me.GroupBox11.Controls.Add(Me.AttackPropDrain)
        Me.GroupBox11.Controls.Add(Me.AttackPropDrainMP)
        Me.GroupBox11.Controls.Add(Me.AttackPropBBeam)
        Me.GroupBox11.Controls.Add(Me.AttackPropIgnoreStatDef)
        Me.GroupBox11.Controls.Add(Me.AttackPropMiss)
        Me.GroupBox11.Controls.Add(Me.AttackPropReflect)
        Me.GroupBox11.Controls.Add(Me.AttackPropDefIgnore)
        Me.GroupBox11.Controls.Add(Me.AttackPropNoReTarget)
        Me.GroupBox11.Controls.Add(Me.AttackPropUnused3)
        Me.GroupBox11.Controls.Add(Me.AttackPropCritical)
        Me.GroupBox11.Controls.Add(Me.AttackPropUnused4)
        Me.GroupBox11.Controls.Add(Me.AttackPropUnused5)
        Me.GroupBox11.Location = New Point(418, 428)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New Size(310, 186)
        Me.GroupBox11.Text = "Properties (checked: on)"
        Me.AttackPropMP.AccessibleDescription = "0"
        Me.AttackPropMP.AutoSize = True
        Me.AttackPropMP.Location = New Point(8, 18)
        Me.AttackPropMP.Name = "AttackPropMP"
        Me.AttackPropMP.Text = "Affects MP"
        Me.AttackProp0002.AccessibleDescription = "1"
        Me.AttackProp0002.AutoSize = True
        Me.AttackProp0002.Location = New Point(158, 18)
        Me.AttackProp0002.Name = "AttackProp0002"
        Me.AttackProp0002.Text = "Flag 0002"
        Me.AttackPropUnused1.AccessibleDescription = "2"
        Me.AttackPropUnused1.AutoSize = True
        Me.AttackPropUnused1.Location = New Point(8, 38)
        Me.AttackPropUnused1.Name = "AttackPropUnused1"
        Me.AttackPropUnused1.Text = "Unused 1"
        Me.AttackPropUnused2.AccessibleDescription = "3"
        Me.AttackPropUnused2.AutoSize = True
        Me.AttackPropUnused2.Location = New Point(158, 38)
        Me.AttackPropUnused2.Name = "AttackPropUnused2"
        Me.AttackPropUnused2.Text = "Unused 2"
        Me.AttackPropDrain.AccessibleDescription = "4"
        Me.AttackPropDrain.AutoSize = True
        Me.AttackPropDrain.Location = New Point(8, 58)
        Me.AttackPropDrain.Name = "AttackPropDrain"
        Me.AttackPropDrain.Text = "Drains damage"
        Me.AttackPropDrainMP.AccessibleDescription = "5"
        Me.AttackPropDrainMP.AutoSize = True
        Me.AttackPropDrainMP.Location = New Point(158, 58)
        Me.AttackPropDrainMP.Name = "AttackPropDrainMP"
        Me.AttackPropDrainMP.Text = "Drains MP"
        Me.AttackPropBBeam.AccessibleDescription = "6"
        Me.AttackPropBBeam.AutoSize = True
        Me.AttackPropBBeam.Location = New Point(8, 78)
        Me.AttackPropBBeam.Name = "AttackPropBBeam"
        Me.AttackPropBBeam.Text = "Blade beam"
        Me.AttackPropIgnoreStatDef.AccessibleDescription = "7"
        Me.AttackPropIgnoreStatDef.AutoSize = True
        Me.AttackPropIgnoreStatDef.Location = New Point(158, 78)
        Me.AttackPropIgnoreStatDef.Name = "AttackPropIgnoreStatDef"
        Me.AttackPropIgnoreStatDef.Text = "Ignore status defence"
        Me.AttackPropMiss.AccessibleDescription = "8"
        Me.AttackPropMiss.AutoSize = True
        Me.AttackPropMiss.Location = New Point(8, 98)
        Me.AttackPropMiss.Name = "AttackPropMiss"
        Me.AttackPropMiss.Text = "Can miss"
        Me.AttackPropReflect.AccessibleDescription = "9"
        Me.AttackPropReflect.AutoSize = True
        Me.AttackPropReflect.Location = New Point(158, 98)
        Me.AttackPropReflect.Name = "AttackPropReflect"
        Me.AttackPropReflect.Text = "Reflectable"
        Me.AttackPropDefIgnore.AccessibleDescription = "10"
        Me.AttackPropDefIgnore.AutoSize = True
        Me.AttackPropDefIgnore.Location = New Point(8, 118)
        Me.AttackPropDefIgnore.Name = "AttackPropDefIgnore"
        Me.AttackPropDefIgnore.Text = "Ignore defence"
        Me.AttackPropNoReTarget.AccessibleDescription = "11"
        Me.AttackPropNoReTarget.AutoSize = True
        Me.AttackPropNoReTarget.Location = New Point(158, 118)
        Me.AttackPropNoReTarget.Name = "AttackPropNoReTarget"
        Me.AttackPropNoReTarget.Text = "No re-target"
        Me.AttackPropUnused3.AccessibleDescription = "12"
        Me.AttackPropUnused3.AutoSize = True
        Me.AttackPropUnused3.Location = New Point(8, 138)
        Me.AttackPropUnused3.Name = "AttackPropUnused3"
        Me.AttackPropUnused3.Text = "Unused 3"
        Me.AttackPropCritical.AccessibleDescription = "13"
        Me.AttackPropCritical.AutoSize = True
        Me.AttackPropCritical.Location = New Point(158, 138)
        Me.AttackPropCritical.Name = "AttackPropCritical"
        Me.AttackPropCritical.Text = "Always critical"
        Me.AttackPropUnused4.AccessibleDescription = "14"
        Me.AttackPropUnused4.AutoSize = True
        Me.AttackPropUnused4.Location = New Point(8, 158)
        Me.AttackPropUnused4.Name = "AttackPropUnused4"
        Me.AttackPropUnused4.Text = "Unused 4"
        Me.AttackPropUnused5.AccessibleDescription = "15"
        Me.AttackPropUnused5.AutoSize = True
        Me.AttackPropUnused5.Location = New Point(158, 158)
        Me.AttackPropUnused5.Name = "AttackPropUnused5"
        Me.AttackPropUnused5.Text = "Unused 5"
        Me.GroupBox10.Controls.Add(Me.AttackStatusDeath)
        Me.GroupBox10.Controls.Add(Me.AttackStatusNearDeath)
        Me.GroupBox10.Controls.Add(Me.AttackStatusSleep)
        Me.GroupBox10.Controls.Add(Me.AttackStatusPoison)
        Me.GroupBox10.Controls.Add(Me.AttackStatusSadness)
        Me.GroupBox10.Controls.Add(Me.AttackStatusFury)
        Me.GroupBox10.Controls.Add(Me.AttackStatusConfusion)
        Me.GroupBox10.Controls.Add(Me.AttackStatusSilence)
        Me.GroupBox10.Controls.Add(Me.AttackStatusHaste)
        Me.GroupBox10.Controls.Add(Me.AttackStatusSlow)
        Me.GroupBox10.Controls.Add(Me.AttackStatusStop)
        Me.GroupBox10.Controls.Add(Me.AttackStatusFrog)
        Me.GroupBox10.Controls.Add(Me.AttackStatusMini)
        Me.GroupBox10.Controls.Add(Me.AttackStatusSlowNumb)
        Me.GroupBox10.Controls.Add(Me.AttackStatusPetrify)
        Me.GroupBox10.Controls.Add(Me.AttackStatusRegen)
        Me.GroupBox10.Controls.Add(Me.AttackStatusBarrier)
        Me.GroupBox10.Controls.Add(Me.AttackStatusMBarrier)
        Me.GroupBox10.Controls.Add(Me.AttackStatusReflect)
        Me.GroupBox10.Controls.Add(Me.AttackStatusDual)
        Me.GroupBox10.Controls.Add(Me.AttackStatusShield)
        Me.GroupBox10.Controls.Add(Me.AttackStatusDSentence)
        Me.GroupBox10.Controls.Add(Me.AttackStatusManip)
        Me.GroupBox10.Controls.Add(Me.AttackStatusBerserk)
        Me.GroupBox10.Controls.Add(Me.AttackStatusPeerless)
        Me.GroupBox10.Controls.Add(Me.AttackStatusParalysis)
        Me.GroupBox10.Controls.Add(Me.AttackStatusDarkness)
        Me.GroupBox10.Controls.Add(Me.AttackStatusDualDrain)
        Me.GroupBox10.Controls.Add(Me.AttackStatusDeathForce)
        Me.GroupBox10.Controls.Add(Me.AttackStatusResist)
        Me.GroupBox10.Controls.Add(Me.AttackStatusLuckyGirl)
        Me.GroupBox10.Controls.Add(Me.AttackStatusImprisoned)
        Me.GroupBox10.Location = New Point(834, 70)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New Size(210, 346)
        Me.GroupBox10.Text = "Statuses"
        Me.AttackStatusDeath.AccessibleDescription = "0"
        Me.AttackStatusDeath.AutoSize = True
        Me.AttackStatusDeath.Location = New Point(8, 18)
        Me.AttackStatusDeath.Name = "AttackStatusDeath"
        Me.AttackStatusDeath.Text = "Death"
        Me.AttackStatusNearDeath.AccessibleDescription = "1"
        Me.AttackStatusNearDeath.AutoSize = True
        Me.AttackStatusNearDeath.Location = New Point(108, 18)
        Me.AttackStatusNearDeath.Name = "AttackStatusNearDeath"
        Me.AttackStatusNearDeath.Text = "Near-death"
        Me.AttackStatusSleep.AccessibleDescription = "2"
        Me.AttackStatusSleep.AutoSize = True
        Me.AttackStatusSleep.Location = New Point(8, 38)
        Me.AttackStatusSleep.Name = "AttackStatusSleep"
        Me.AttackStatusSleep.Text = "Sleep"
        Me.AttackStatusPoison.AccessibleDescription = "3"
        Me.AttackStatusPoison.AutoSize = True
        Me.AttackStatusPoison.Location = New Point(108, 38)
        Me.AttackStatusPoison.Name = "AttackStatusPoison"
        Me.AttackStatusPoison.Text = "Poison"
        Me.AttackStatusSadness.AccessibleDescription = "4"
        Me.AttackStatusSadness.AutoSize = True
        Me.AttackStatusSadness.Location = New Point(8, 58)
        Me.AttackStatusSadness.Name = "AttackStatusSadness"
        Me.AttackStatusSadness.Text = "Sadness"
        Me.AttackStatusFury.AccessibleDescription = "5"
        Me.AttackStatusFury.AutoSize = True
        Me.AttackStatusFury.Location = New Point(108, 58)
        Me.AttackStatusFury.Name = "AttackStatusFury"
        Me.AttackStatusFury.Text = "Fury"
        Me.AttackStatusConfusion.AccessibleDescription = "6"
        Me.AttackStatusConfusion.AutoSize = True
        Me.AttackStatusConfusion.Location = New Point(8, 78)
        Me.AttackStatusConfusion.Name = "AttackStatusConfusion"
        Me.AttackStatusConfusion.Text = "Confusion"
        Me.AttackStatusSilence.AccessibleDescription = "7"
        Me.AttackStatusSilence.AutoSize = True
        Me.AttackStatusSilence.Location = New Point(108, 78)
        Me.AttackStatusSilence.Name = "AttackStatusSilence"
        Me.AttackStatusSilence.Text = "Silence"
        Me.AttackStatusHaste.AccessibleDescription = "8"
        Me.AttackStatusHaste.AutoSize = True
        Me.AttackStatusHaste.Location = New Point(8, 98)
        Me.AttackStatusHaste.Name = "AttackStatusHaste"
        Me.AttackStatusHaste.Text = "Haste"
        Me.AttackStatusSlow.AccessibleDescription = "9"
        Me.AttackStatusSlow.AutoSize = True
        Me.AttackStatusSlow.Location = New Point(108, 98)
        Me.AttackStatusSlow.Name = "AttackStatusSlow"
        Me.AttackStatusSlow.Text = "Slow"
        Me.AttackStatusStop.AccessibleDescription = "10"
        Me.AttackStatusStop.AutoSize = True
        Me.AttackStatusStop.Location = New Point(8, 118)
        Me.AttackStatusStop.Name = "AttackStatusStop"
        Me.AttackStatusStop.Text = "Stop"
        Me.AttackStatusFrog.AccessibleDescription = "11"
        Me.AttackStatusFrog.AutoSize = True
        Me.AttackStatusFrog.Location = New Point(108, 118)
        Me.AttackStatusFrog.Name = "AttackStatusFrog"
        Me.AttackStatusFrog.Text = "Frog"
        Me.AttackStatusMini.AccessibleDescription = "12"
        Me.AttackStatusMini.AutoSize = True
        Me.AttackStatusMini.Location = New Point(8, 138)
        Me.AttackStatusMini.Name = "AttackStatusMini"
        Me.AttackStatusMini.Text = "Mini"
        Me.AttackStatusSlowNumb.AccessibleDescription = "13"
        Me.AttackStatusSlowNumb.AutoSize = True
        Me.AttackStatusSlowNumb.Location = New Point(108, 138)
        Me.AttackStatusSlowNumb.Name = "AttackStatusSlowNumb"
        Me.AttackStatusSlowNumb.Text = "Slow-numb"
        Me.AttackStatusPetrify.AccessibleDescription = "14"
        Me.AttackStatusPetrify.AutoSize = True
        Me.AttackStatusPetrify.Location = New Point(8, 158)
        Me.AttackStatusPetrify.Name = "AttackStatusPetrify"
        Me.AttackStatusPetrify.Text = "Petrify"
        Me.AttackStatusRegen.AccessibleDescription = "15"
        Me.AttackStatusRegen.AutoSize = True
        Me.AttackStatusRegen.Location = New Point(108, 158)
        Me.AttackStatusRegen.Name = "AttackStatusRegen"
        Me.AttackStatusRegen.Text = "Regen"
        Me.AttackStatusBarrier.AccessibleDescription = "16"
        Me.AttackStatusBarrier.AutoSize = True
        Me.AttackStatusBarrier.Location = New Point(8, 178)
        Me.AttackStatusBarrier.Name = "AttackStatusBarrier"
        Me.AttackStatusBarrier.Text = "Barrier"
        Me.AttackStatusMBarrier.AccessibleDescription = "17"
        Me.AttackStatusMBarrier.AutoSize = True
        Me.AttackStatusMBarrier.Location = New Point(108, 178)
        Me.AttackStatusMBarrier.Name = "AttackStatusMBarrier"
        Me.AttackStatusMBarrier.Text = "MBarrier"
        Me.AttackStatusReflect.AccessibleDescription = "18"
        Me.AttackStatusReflect.AutoSize = True
        Me.AttackStatusReflect.Location = New Point(8, 198)
        Me.AttackStatusReflect.Name = "AttackStatusReflect"
        Me.AttackStatusReflect.Text = "Reflect"
        Me.AttackStatusDual.AccessibleDescription = "19"
        Me.AttackStatusDual.AutoSize = True
        Me.AttackStatusDual.Location = New Point(108, 198)
        Me.AttackStatusDual.Name = "AttackStatusDual"
        Me.AttackStatusDual.Text = "Dual"
        Me.AttackStatusShield.AccessibleDescription = "20"
        Me.AttackStatusShield.AutoSize = True
        Me.AttackStatusShield.Location = New Point(8, 218)
        Me.AttackStatusShield.Name = "AttackStatusShield"
        Me.AttackStatusShield.Text = "Shield"
        Me.AttackStatusDSentence.AccessibleDescription = "21"
        Me.AttackStatusDSentence.AutoSize = True
        Me.AttackStatusDSentence.Location = New Point(108, 218)
        Me.AttackStatusDSentence.Name = "AttackStatusDSentence"
        Me.AttackStatusDSentence.Text = "D.Sentence"
        Me.AttackStatusManip.AccessibleDescription = "22"
        Me.AttackStatusManip.AutoSize = True
        Me.AttackStatusManip.Location = New Point(8, 238)
        Me.AttackStatusManip.Name = "AttackStatusManip"
        Me.AttackStatusManip.Text = "Manipulate"
        Me.AttackStatusBerserk.AccessibleDescription = "23"
        Me.AttackStatusBerserk.AutoSize = True
        Me.AttackStatusBerserk.Location = New Point(108, 238)
        Me.AttackStatusBerserk.Name = "AttackStatusBerserk"
        Me.AttackStatusBerserk.Text = "Berserk"
        Me.AttackStatusPeerless.AccessibleDescription = "24"
        Me.AttackStatusPeerless.AutoSize = True
        Me.AttackStatusPeerless.Location = New Point(8, 258)
        Me.AttackStatusPeerless.Name = "AttackStatusPeerless"
        Me.AttackStatusPeerless.Text = "Peerless"
        Me.AttackStatusParalysis.AccessibleDescription = "25"
        Me.AttackStatusParalysis.AutoSize = True
        Me.AttackStatusParalysis.Location = New Point(108, 258)
        Me.AttackStatusParalysis.Name = "AttackStatusParalysis"
        Me.AttackStatusParalysis.Text = "Paralysis"
        Me.AttackStatusDarkness.AccessibleDescription = "26"
        Me.AttackStatusDarkness.AutoSize = True
        Me.AttackStatusDarkness.Location = New Point(8, 278)
        Me.AttackStatusDarkness.Name = "AttackStatusDarkness"
        Me.AttackStatusDarkness.Text = "Darkness"
        Me.AttackStatusDualDrain.AccessibleDescription = "27"
        Me.AttackStatusDualDrain.AutoSize = True
        Me.AttackStatusDualDrain.Location = New Point(108, 278)
        Me.AttackStatusDualDrain.Name = "AttackStatusDualDrain"
        Me.AttackStatusDualDrain.Text = "Dual drain"
        Me.AttackStatusDeathForce.AccessibleDescription = "28"
        Me.AttackStatusDeathForce.AutoSize = True
        Me.AttackStatusDeathForce.Location = New Point(8, 298)
        Me.AttackStatusDeathForce.Name = "AttackStatusDeathForce"
        Me.AttackStatusDeathForce.Text = "Death force"
        Me.AttackStatusResist.AccessibleDescription = "29"
        Me.AttackStatusResist.AutoSize = True
        Me.AttackStatusResist.Location = New Point(108, 298)
        Me.AttackStatusResist.Name = "AttackStatusResist"
        Me.AttackStatusResist.Text = "Resist"
        Me.AttackStatusLuckyGirl.AccessibleDescription = "30"
        Me.AttackStatusLuckyGirl.AutoSize = True
        Me.AttackStatusLuckyGirl.Location = New Point(8, 318)
        Me.AttackStatusLuckyGirl.Name = "AttackStatusLuckyGirl"
        Me.AttackStatusLuckyGirl.Text = "Lucky girl"
        Me.AttackStatusImprisoned.AccessibleDescription = "31"
        Me.AttackStatusImprisoned.AutoSize = True
        Me.AttackStatusImprisoned.Location = New Point(108, 318)
        Me.AttackStatusImprisoned.Name = "AttackStatusImprisoned"
        Me.AttackStatusImprisoned.Text = "Imprisoned"
        Me.ItemTab.Controls.Add(Me.ItemList)
        Me.ItemTab.Controls.Add(Me.Label37)
        Me.ItemTab.Controls.Add(Me.Label8)
        Me.ItemTab.Controls.Add(Me.GroupBox27)
        Me.ItemTab.Controls.Add(Me.GroupBox28)
        Me.ItemTab.Controls.Add(Me.GroupBox3)
        Me.ItemTab.Controls.Add(Me.GroupBox6)
        Me.ItemTab.Controls.Add(Me.GroupBox12)
        Me.ItemTab.Controls.Add(Me.GroupBox13)
        Me.ItemTab.Name = "ItemTab"
        Me.ItemTab.Text = "Item"
        Me.ItemTab.UseVisualStyleBackColor = True
        Me.ItemList.IntegralHeight = False
        Me.ItemList.Location = New Point(6, 6)
        Me.ItemList.Name = "ItemList"
        Me.ItemList.Size = New Size(200, 706)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New Point(220, 10)
        Me.Label37.Name = "Label37"
        Me.Label8.Location = New Point(220, 30)
        Me.Label8.Size = New Size(900, 30)
        Me.Label8.Name = "Label8"
        Me.GroupBox27.Controls.Add(Me.Label115)
        Me.GroupBox27.Controls.Add(Me.ItemCamera)
        Me.GroupBox27.Controls.Add(Me.Label116)
        Me.GroupBox27.Controls.Add(Me.ItemAnimID)
        Me.GroupBox27.Controls.Add(Me.Label117)
        Me.GroupBox27.Controls.Add(Me.ItemStrength)
        Me.GroupBox27.Controls.Add(Me.Label118)
        Me.GroupBox27.Controls.Add(Me.ItemStatusChance)
        Me.GroupBox27.Controls.Add(Me.Label119)
        Me.GroupBox27.Controls.Add(Me.ItemEffectMod)
        Me.GroupBox27.Controls.Add(Me.ItemUseItem)
        Me.GroupBox27.Controls.Add(Me.ItemUseBattle)
        Me.GroupBox27.Controls.Add(Me.ItemSellable)
        Me.GroupBox27.Location = New Point(220, 70)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New Size(192, 154)
        Me.GroupBox27.Text = "Item"
        Me.GroupBox27.Size = New Size(192, 216)
        Me.Label115.AutoSize = True
        Me.Label115.Location = New Point(8, 21)
        Me.Label115.Text = "Camera"
        Me.ItemCamera.Location = New Point(118, 18)
        Me.ItemCamera.MaxLength = 4
        Me.ItemCamera.Name = "ItemCamera"
        Me.ItemCamera.Size = New Size(60, 20)
        Me.Label116.AutoSize = True
        Me.Label116.Location = New Point(8, 47)
        Me.Label116.Text = "Animation"
        Me.ItemAnimID.Location = New Point(118, 44)
        Me.ItemAnimID.MaxLength = 2
        Me.ItemAnimID.Name = "ItemAnimID"
        Me.ItemAnimID.Size = New Size(60, 20)
        Me.Label117.AutoSize = True
        Me.Label117.Location = New Point(8, 73)
        Me.Label117.Text = "Strength"
        Me.ItemStrength.AccessibleDescription = "255"
        Me.ItemStrength.Location = New Point(118, 70)
        Me.ItemStrength.Name = "ItemStrength"
        Me.ItemStrength.Size = New Size(60, 20)
        Me.Label118.AutoSize = True
        Me.Label118.Location = New Point(8, 99)
        Me.Label118.Text = "Status chance"
        Me.ItemStatusChance.AccessibleDescription = "63"
        Me.ItemStatusChance.Location = New Point(118, 96)
        Me.ItemStatusChance.Name = "ItemStatusChance"
        Me.ItemStatusChance.Size = New Size(60, 20)
        Me.Label119.AutoSize = True
        Me.Label119.Location = New Point(8, 125)
        Me.Label119.Text = "Effect modifier"
        Me.ItemEffectMod.AccessibleDescription = "255"
        Me.ItemEffectMod.Location = New Point(118, 122)
        Me.ItemEffectMod.Name = "ItemEffectMod"
        Me.ItemEffectMod.Size = New Size(60, 20)
        Me.ItemUseItem.AccessibleDescription = "2"
        Me.ItemUseItem.AutoSize = True
        Me.ItemUseItem.Location = New Point(8, 148)
        Me.ItemUseItem.Name = "ItemUseItem"
        Me.ItemUseItem.Text = "Usable in menu"
        Me.ItemUseBattle.AccessibleDescription = "1"
        Me.ItemUseBattle.AutoSize = True
        Me.ItemUseBattle.Location = New Point(8, 168)
        Me.ItemUseBattle.Name = "ItemUseBattle"
        Me.ItemUseBattle.Text = "Usable in battle"
        Me.ItemSellable.AccessibleDescription = "0"
        Me.ItemSellable.AutoSize = True
        Me.ItemSellable.Location = New Point(8, 188)
        Me.ItemSellable.Name = "ItemSellable"
        Me.ItemSellable.Text = "Sellable"
        Me.GroupBox28.Controls.Add(Me.Label120)
        Me.GroupBox28.Controls.Add(Me.ItemDamage)
        Me.GroupBox28.Controls.Add(Me.Label121)
        Me.GroupBox28.Controls.Add(Me.ItemRestore)
        Me.GroupBox28.Controls.Add(Me.Label122)
        Me.GroupBox28.Controls.Add(Me.ItemEffects)
        Me.GroupBox28.Controls.Add(Me.ItemStatusToggle)
        Me.GroupBox28.Controls.Add(Me.ItemStatusCure)
        Me.GroupBox28.Location = New Point(418, 70)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New Size(412, 102)
        Me.GroupBox28.Text = "Formula"
        Me.GroupBox28.Size = New Size(412, 128)
        Me.Label120.AutoSize = True
        Me.Label120.Location = New Point(8, 21)
        Me.Label120.Text = "Damage"
        Me.ItemDamage.AccessibleDescription = "14"
        Me.ItemDamage.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ItemDamage.Location = New Point(68, 18)
        Me.ItemDamage.Name = "ItemDamage"
        Me.ItemDamage.Size = New Size(330, 21)
        Me.Label121.AutoSize = True
        Me.Label121.Location = New Point(8, 47)
        Me.Label121.Text = "Restore"
        Me.ItemRestore.AccessibleDescription = "16"
        Me.ItemRestore.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ItemRestore.Location = New Point(68, 44)
        Me.ItemRestore.Name = "ItemRestore"
        Me.ItemRestore.Size = New Size(330, 21)
        Me.Label122.AutoSize = True
        Me.Label122.Location = New Point(8, 73)
        Me.Label122.Text = "Effect"
        Me.ItemEffects.AccessibleDescription = "18"
        Me.ItemEffects.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ItemEffects.Location = New Point(68, 70)
        Me.ItemEffects.Name = "ItemEffects"
        Me.ItemEffects.Size = New Size(330, 21)
        Me.ItemStatusToggle.AutoSize = True
        Me.ItemStatusToggle.Location = New Point(8, 96)
        Me.ItemStatusToggle.Name = "ItemStatusToggle"
        Me.ItemStatusToggle.Text = "Toggle status"
        Me.ItemStatusCure.AutoSize = True
        Me.ItemStatusCure.Location = New Point(130, 96)
        Me.ItemStatusCure.Name = "ItemStatusCure"
        Me.ItemStatusCure.Text = "Cure status"
        Me.GroupBox3.Controls.Add(Me.ItemTargetEnabled)
        Me.GroupBox3.Controls.Add(Me.ItemTargetEnemies)
        Me.GroupBox3.Controls.Add(Me.ItemTargetMultiple)
        Me.GroupBox3.Controls.Add(Me.ItemTargetToggle)
        Me.GroupBox3.Controls.Add(Me.ItemTargetOneRow)
        Me.GroupBox3.Controls.Add(Me.ItemTargetRange)
        Me.GroupBox3.Controls.Add(Me.ItemTargetAllRows)
        Me.GroupBox3.Controls.Add(Me.ItemTargetRandom)
        Me.GroupBox3.Location = New Point(418, 204)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New Size(410, 106)
        Me.GroupBox3.Text = "Target"
        Me.ItemTargetEnabled.AccessibleDescription = "0"
        Me.ItemTargetEnabled.AutoSize = True
        Me.ItemTargetEnabled.Location = New Point(8, 18)
        Me.ItemTargetEnabled.Name = "ItemTargetEnabled"
        Me.ItemTargetEnabled.Text = "Enable selection"
        Me.ItemTargetEnemies.AccessibleDescription = "1"
        Me.ItemTargetEnemies.AutoSize = True
        Me.ItemTargetEnemies.Location = New Point(208, 18)
        Me.ItemTargetEnemies.Name = "ItemTargetEnemies"
        Me.ItemTargetEnemies.Text = "Start on enemies"
        Me.ItemTargetMultiple.AccessibleDescription = "2"
        Me.ItemTargetMultiple.AutoSize = True
        Me.ItemTargetMultiple.Location = New Point(8, 38)
        Me.ItemTargetMultiple.Name = "ItemTargetMultiple"
        Me.ItemTargetMultiple.Text = "Multiple targets"
        Me.ItemTargetToggle.AccessibleDescription = "3"
        Me.ItemTargetToggle.AutoSize = True
        Me.ItemTargetToggle.Location = New Point(208, 38)
        Me.ItemTargetToggle.Name = "ItemTargetToggle"
        Me.ItemTargetToggle.Text = "Toggle single/multiple"
        Me.ItemTargetOneRow.AccessibleDescription = "4"
        Me.ItemTargetOneRow.AutoSize = True
        Me.ItemTargetOneRow.Location = New Point(8, 58)
        Me.ItemTargetOneRow.Name = "ItemTargetOneRow"
        Me.ItemTargetOneRow.Text = "One row only"
        Me.ItemTargetRange.AccessibleDescription = "5"
        Me.ItemTargetRange.AutoSize = True
        Me.ItemTargetRange.Location = New Point(208, 58)
        Me.ItemTargetRange.Name = "ItemTargetRange"
        Me.ItemTargetRange.Text = "Short range"
        Me.ItemTargetAllRows.AccessibleDescription = "6"
        Me.ItemTargetAllRows.AutoSize = True
        Me.ItemTargetAllRows.Location = New Point(8, 78)
        Me.ItemTargetAllRows.Name = "ItemTargetAllRows"
        Me.ItemTargetAllRows.Text = "All rows"
        Me.ItemTargetRandom.AccessibleDescription = "7"
        Me.ItemTargetRandom.AutoSize = True
        Me.ItemTargetRandom.Location = New Point(208, 78)
        Me.ItemTargetRandom.Name = "ItemTargetRandom"
        Me.ItemTargetRandom.Text = "Random target"
        Me.GroupBox6.Controls.Add(Me.ItemElemFire)
        Me.GroupBox6.Controls.Add(Me.ItemElemIce)
        Me.GroupBox6.Controls.Add(Me.ItemElemBolt)
        Me.GroupBox6.Controls.Add(Me.ItemElemEarth)
        Me.GroupBox6.Controls.Add(Me.ItemElemPoison)
        Me.GroupBox6.Controls.Add(Me.ItemElemGravity)
        Me.GroupBox6.Controls.Add(Me.ItemElemWater)
        Me.GroupBox6.Controls.Add(Me.ItemElemWind)
        Me.GroupBox6.Controls.Add(Me.ItemElemHoly)
        Me.GroupBox6.Controls.Add(Me.ItemElemHealth)
        Me.GroupBox6.Controls.Add(Me.ItemElemCut)
        Me.GroupBox6.Controls.Add(Me.ItemElemHit)
        Me.GroupBox6.Controls.Add(Me.ItemElemPunch)
        Me.GroupBox6.Controls.Add(Me.ItemElemShoot)
        Me.GroupBox6.Controls.Add(Me.ItemElemShout)
        Me.GroupBox6.Controls.Add(Me.ItemElemHidden)
        Me.GroupBox6.Location = New Point(418, 316)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New Size(410, 106)
        Me.GroupBox6.Text = "Elements"
        Me.ItemElemFire.AccessibleDescription = "0"
        Me.ItemElemFire.AutoSize = True
        Me.ItemElemFire.Location = New Point(8, 18)
        Me.ItemElemFire.Name = "ItemElemFire"
        Me.ItemElemFire.Text = "Fire"
        Me.ItemElemIce.AccessibleDescription = "1"
        Me.ItemElemIce.AutoSize = True
        Me.ItemElemIce.Location = New Point(108, 18)
        Me.ItemElemIce.Name = "ItemElemIce"
        Me.ItemElemIce.Text = "Ice"
        Me.ItemElemBolt.AccessibleDescription = "2"
        Me.ItemElemBolt.AutoSize = True
        Me.ItemElemBolt.Location = New Point(208, 18)
        Me.ItemElemBolt.Name = "ItemElemBolt"
        Me.ItemElemBolt.Text = "Bolt"
        Me.ItemElemEarth.AccessibleDescription = "3"
        Me.ItemElemEarth.AutoSize = True
        Me.ItemElemEarth.Location = New Point(308, 18)
        Me.ItemElemEarth.Name = "ItemElemEarth"
        Me.ItemElemEarth.Text = "Earth"
        Me.ItemElemPoison.AccessibleDescription = "4"
        Me.ItemElemPoison.AutoSize = True
        Me.ItemElemPoison.Location = New Point(8, 38)
        Me.ItemElemPoison.Name = "ItemElemPoison"
        Me.ItemElemPoison.Text = "Poison"
        Me.ItemElemGravity.AccessibleDescription = "5"
        Me.ItemElemGravity.AutoSize = True
        Me.ItemElemGravity.Location = New Point(108, 38)
        Me.ItemElemGravity.Name = "ItemElemGravity"
        Me.ItemElemGravity.Text = "Gravity"
        Me.ItemElemWater.AccessibleDescription = "6"
        Me.ItemElemWater.AutoSize = True
        Me.ItemElemWater.Location = New Point(208, 38)
        Me.ItemElemWater.Name = "ItemElemWater"
        Me.ItemElemWater.Text = "Water"
        Me.ItemElemWind.AccessibleDescription = "7"
        Me.ItemElemWind.AutoSize = True
        Me.ItemElemWind.Location = New Point(308, 38)
        Me.ItemElemWind.Name = "ItemElemWind"
        Me.ItemElemWind.Text = "Wind"
        Me.ItemElemHoly.AccessibleDescription = "8"
        Me.ItemElemHoly.AutoSize = True
        Me.ItemElemHoly.Location = New Point(8, 58)
        Me.ItemElemHoly.Name = "ItemElemHoly"
        Me.ItemElemHoly.Text = "Holy"
        Me.ItemElemHealth.AccessibleDescription = "9"
        Me.ItemElemHealth.AutoSize = True
        Me.ItemElemHealth.Location = New Point(108, 58)
        Me.ItemElemHealth.Name = "ItemElemHealth"
        Me.ItemElemHealth.Text = "Health"
        Me.ItemElemCut.AccessibleDescription = "10"
        Me.ItemElemCut.AutoSize = True
        Me.ItemElemCut.Location = New Point(208, 58)
        Me.ItemElemCut.Name = "ItemElemCut"
        Me.ItemElemCut.Text = "Cut"
        Me.ItemElemHit.AccessibleDescription = "11"
        Me.ItemElemHit.AutoSize = True
        Me.ItemElemHit.Location = New Point(308, 58)
        Me.ItemElemHit.Name = "ItemElemHit"
        Me.ItemElemHit.Text = "Hit"
        Me.ItemElemPunch.AccessibleDescription = "12"
        Me.ItemElemPunch.AutoSize = True
        Me.ItemElemPunch.Location = New Point(8, 78)
        Me.ItemElemPunch.Name = "ItemElemPunch"
        Me.ItemElemPunch.Text = "Punch"
        Me.ItemElemShoot.AccessibleDescription = "13"
        Me.ItemElemShoot.AutoSize = True
        Me.ItemElemShoot.Location = New Point(108, 78)
        Me.ItemElemShoot.Name = "ItemElemShoot"
        Me.ItemElemShoot.Text = "Shoot"
        Me.ItemElemShout.AccessibleDescription = "14"
        Me.ItemElemShout.AutoSize = True
        Me.ItemElemShout.Location = New Point(208, 78)
        Me.ItemElemShout.Name = "ItemElemShout"
        Me.ItemElemShout.Text = "Shout"
        Me.ItemElemHidden.AccessibleDescription = "15"
        Me.ItemElemHidden.AutoSize = True
        Me.ItemElemHidden.Location = New Point(308, 78)
        Me.ItemElemHidden.Name = "ItemElemHidden"
        Me.ItemElemHidden.Text = "Hidden"
        Me.GroupBox12.Controls.Add(Me.ItemPropAffectMP)
        Me.GroupBox12.Controls.Add(Me.ItemProp0002)
        Me.GroupBox12.Controls.Add(Me.ItemPropUnused1)
        Me.GroupBox12.Controls.Add(Me.ItemPropUnused2)
        Me.GroupBox12.Controls.Add(Me.ItemPropDrain)
        Me.GroupBox12.Controls.Add(Me.ItemPropDrainMP)
        Me.GroupBox12.Controls.Add(Me.ItemPropBBeam)
        Me.GroupBox12.Controls.Add(Me.ItemPropIgnoreStatDef)
        Me.GroupBox12.Controls.Add(Me.ItemPropMiss)
        Me.GroupBox12.Controls.Add(Me.ItemPropReflect)
        Me.GroupBox12.Controls.Add(Me.ItemPropDefIgnore)
        Me.GroupBox12.Controls.Add(Me.ItemPropNoReTarget)
        Me.GroupBox12.Controls.Add(Me.ItemPropUnused3)
        Me.GroupBox12.Controls.Add(Me.ItemPropCritical)
        Me.GroupBox12.Controls.Add(Me.ItemPropUnused4)
        Me.GroupBox12.Controls.Add(Me.ItemPropUnused5)
        Me.GroupBox12.Location = New Point(418, 428)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New Size(310, 186)
        Me.GroupBox12.Text = "Properties (checked: on)"
        Me.ItemPropAffectMP.AccessibleDescription = "0"
        Me.ItemPropAffectMP.AutoSize = True
        Me.ItemPropAffectMP.Location = New Point(8, 18)
        Me.ItemPropAffectMP.Name = "ItemPropAffectMP"
        Me.ItemPropAffectMP.Text = "Affects MP"
        Me.ItemProp0002.AccessibleDescription = "1"
        Me.ItemProp0002.AutoSize = True
        Me.ItemProp0002.Location = New Point(158, 18)
        Me.ItemProp0002.Name = "ItemProp0002"
        Me.ItemProp0002.Text = "Flag 0002"
        Me.ItemPropUnused1.AccessibleDescription = "2"
        Me.ItemPropUnused1.AutoSize = True
        Me.ItemPropUnused1.Location = New Point(8, 38)
        Me.ItemPropUnused1.Name = "ItemPropUnused1"
        Me.ItemPropUnused1.Text = "Unused 1"
        Me.ItemPropUnused2.AccessibleDescription = "3"
        Me.ItemPropUnused2.AutoSize = True
        Me.ItemPropUnused2.Location = New Point(158, 38)
        Me.ItemPropUnused2.Name = "ItemPropUnused2"
        Me.ItemPropUnused2.Text = "Unused 2"
        Me.ItemPropDrain.AccessibleDescription = "4"
        Me.ItemPropDrain.AutoSize = True
        Me.ItemPropDrain.Location = New Point(8, 58)
        Me.ItemPropDrain.Name = "ItemPropDrain"
        Me.ItemPropDrain.Text = "Drains damage"
        Me.ItemPropDrainMP.AccessibleDescription = "5"
        Me.ItemPropDrainMP.AutoSize = True
        Me.ItemPropDrainMP.Location = New Point(158, 58)
        Me.ItemPropDrainMP.Name = "ItemPropDrainMP"
        Me.ItemPropDrainMP.Text = "Drains MP"
        Me.ItemPropBBeam.AccessibleDescription = "6"
        Me.ItemPropBBeam.AutoSize = True
        Me.ItemPropBBeam.Location = New Point(8, 78)
        Me.ItemPropBBeam.Name = "ItemPropBBeam"
        Me.ItemPropBBeam.Text = "Blade beam"
        Me.ItemPropIgnoreStatDef.AccessibleDescription = "7"
        Me.ItemPropIgnoreStatDef.AutoSize = True
        Me.ItemPropIgnoreStatDef.Location = New Point(158, 78)
        Me.ItemPropIgnoreStatDef.Name = "ItemPropIgnoreStatDef"
        Me.ItemPropIgnoreStatDef.Text = "Ignore status defence"
        Me.ItemPropMiss.AccessibleDescription = "8"
        Me.ItemPropMiss.AutoSize = True
        Me.ItemPropMiss.Location = New Point(8, 98)
        Me.ItemPropMiss.Name = "ItemPropMiss"
        Me.ItemPropMiss.Text = "Can miss"
        Me.ItemPropReflect.AccessibleDescription = "9"
        Me.ItemPropReflect.AutoSize = True
        Me.ItemPropReflect.Location = New Point(158, 98)
        Me.ItemPropReflect.Name = "ItemPropReflect"
        Me.ItemPropReflect.Text = "Reflectable"
        Me.ItemPropDefIgnore.AccessibleDescription = "10"
        Me.ItemPropDefIgnore.AutoSize = True
        Me.ItemPropDefIgnore.Location = New Point(8, 118)
        Me.ItemPropDefIgnore.Name = "ItemPropDefIgnore"
        Me.ItemPropDefIgnore.Text = "Ignore defence"
        Me.ItemPropNoReTarget.AccessibleDescription = "11"
        Me.ItemPropNoReTarget.AutoSize = True
        Me.ItemPropNoReTarget.Location = New Point(158, 118)
        Me.ItemPropNoReTarget.Name = "ItemPropNoReTarget"
        Me.ItemPropNoReTarget.Text = "No re-target"
        Me.ItemPropUnused3.AccessibleDescription = "12"
        Me.ItemPropUnused3.AutoSize = True
        Me.ItemPropUnused3.Location = New Point(8, 138)
        Me.ItemPropUnused3.Name = "ItemPropUnused3"
        Me.ItemPropUnused3.Text = "Unused 3"
        Me.ItemPropCritical.AccessibleDescription = "13"
        Me.ItemPropCritical.AutoSize = True
        Me.ItemPropCritical.Location = New Point(158, 138)
        Me.ItemPropCritical.Name = "ItemPropCritical"
        Me.ItemPropCritical.Text = "Always critical"
        Me.ItemPropUnused4.AccessibleDescription = "14"
        Me.ItemPropUnused4.AutoSize = True
        Me.ItemPropUnused4.Location = New Point(8, 158)
        Me.ItemPropUnused4.Name = "ItemPropUnused4"
        Me.ItemPropUnused4.Text = "Unused 4"
        Me.ItemPropUnused5.AccessibleDescription = "15"
        Me.ItemPropUnused5.AutoSize = True
        Me.ItemPropUnused5.Location = New Point(158, 158)
        Me.ItemPropUnused5.Name = "ItemPropUnused5"
        Me.ItemPropUnused5.Text = "Unused 5"
        Me.GroupBox13.Controls.Add(Me.ItemStatusDeath)
        Me.GroupBox13.Controls.Add(Me.ItemStatusNearDeath)
        Me.GroupBox13.Controls.Add(Me.ItemStatusSleep)
        Me.GroupBox13.Controls.Add(Me.ItemStatusPoison)
        Me.GroupBox13.Controls.Add(Me.ItemStatusSadness)
        Me.GroupBox13.Controls.Add(Me.ItemStatusFury)
        Me.GroupBox13.Controls.Add(Me.ItemStatusConfusion)
        Me.GroupBox13.Controls.Add(Me.ItemStatusSilence)
        Me.GroupBox13.Controls.Add(Me.ItemStatusHaste)
        Me.GroupBox13.Controls.Add(Me.ItemStatusSlow)
        Me.GroupBox13.Controls.Add(Me.ItemStatusStop)
        Me.GroupBox13.Controls.Add(Me.ItemStatusFrog)
        Me.GroupBox13.Controls.Add(Me.ItemStatusMini)
        Me.GroupBox13.Controls.Add(Me.ItemStatusSlowNumb)
        Me.GroupBox13.Controls.Add(Me.ItemStatusPetrify)
        Me.GroupBox13.Controls.Add(Me.ItemStatusRegen)
        Me.GroupBox13.Controls.Add(Me.ItemStatusBarrier)
        Me.GroupBox13.Controls.Add(Me.ItemStatusMBarrier)
        Me.GroupBox13.Controls.Add(Me.ItemStatusReflect)
        Me.GroupBox13.Controls.Add(Me.ItemStatusDual)
        Me.GroupBox13.Controls.Add(Me.ItemStatusShield)
        Me.GroupBox13.Controls.Add(Me.ItemStatusDSentence)
        Me.GroupBox13.Controls.Add(Me.ItemStatusManip)
        Me.GroupBox13.Controls.Add(Me.ItemStatusBerserk)
        Me.GroupBox13.Controls.Add(Me.ItemStatusPeerless)
        Me.GroupBox13.Controls.Add(Me.ItemStatusParalysis)
        Me.GroupBox13.Controls.Add(Me.ItemStatusDarkness)
        Me.GroupBox13.Controls.Add(Me.ItemStatusDualDrain)
        Me.GroupBox13.Controls.Add(Me.ItemStatusDeathForce)
        Me.GroupBox13.Controls.Add(Me.ItemStatusResist)
        Me.GroupBox13.Controls.Add(Me.ItemStatusLuckyGirl)
        Me.GroupBox13.Controls.Add(Me.ItemStatusImprisoned)
        Me.GroupBox13.Location = New Point(834, 70)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New Size(210, 346)
        Me.GroupBox13.Text = "Statuses"
        Me.ItemStatusDeath.AccessibleDescription = "0"
        Me.ItemStatusDeath.AutoSize = True
        Me.ItemStatusDeath.Location = New Point(8, 18)
        Me.ItemStatusDeath.Name = "ItemStatusDeath"
        Me.ItemStatusDeath.Text = "Death"
        Me.ItemStatusNearDeath.AccessibleDescription = "1"
        Me.ItemStatusNearDeath.AutoSize = True
        Me.ItemStatusNearDeath.Location = New Point(108, 18)
        Me.ItemStatusNearDeath.Name = "ItemStatusNearDeath"
        Me.ItemStatusNearDeath.Text = "Near-death"
        Me.ItemStatusSleep.AccessibleDescription = "2"
        Me.ItemStatusSleep.AutoSize = True
        Me.ItemStatusSleep.Location = New Point(8, 38)
        Me.ItemStatusSleep.Name = "ItemStatusSleep"
        Me.ItemStatusSleep.Text = "Sleep"
        Me.ItemStatusPoison.AccessibleDescription = "3"
        Me.ItemStatusPoison.AutoSize = True
        Me.ItemStatusPoison.Location = New Point(108, 38)
        Me.ItemStatusPoison.Name = "ItemStatusPoison"
        Me.ItemStatusPoison.Text = "Poison"
        Me.ItemStatusSadness.AccessibleDescription = "4"
        Me.ItemStatusSadness.AutoSize = True
        Me.ItemStatusSadness.Location = New Point(8, 58)
        Me.ItemStatusSadness.Name = "ItemStatusSadness"
        Me.ItemStatusSadness.Text = "Sadness"
        Me.ItemStatusFury.AccessibleDescription = "5"
        Me.ItemStatusFury.AutoSize = True
        Me.ItemStatusFury.Location = New Point(108, 58)
        Me.ItemStatusFury.Name = "ItemStatusFury"
        Me.ItemStatusFury.Text = "Fury"
        Me.ItemStatusConfusion.AccessibleDescription = "6"
        Me.ItemStatusConfusion.AutoSize = True
        Me.ItemStatusConfusion.Location = New Point(8, 78)
        Me.ItemStatusConfusion.Name = "ItemStatusConfusion"
        Me.ItemStatusConfusion.Text = "Confusion"
        Me.ItemStatusSilence.AccessibleDescription = "7"
        Me.ItemStatusSilence.AutoSize = True
        Me.ItemStatusSilence.Location = New Point(108, 78)
        Me.ItemStatusSilence.Name = "ItemStatusSilence"
        Me.ItemStatusSilence.Text = "Silence"
        Me.ItemStatusHaste.AccessibleDescription = "8"
        Me.ItemStatusHaste.AutoSize = True
        Me.ItemStatusHaste.Location = New Point(8, 98)
        Me.ItemStatusHaste.Name = "ItemStatusHaste"
        Me.ItemStatusHaste.Text = "Haste"
        Me.ItemStatusSlow.AccessibleDescription = "9"
        Me.ItemStatusSlow.AutoSize = True
        Me.ItemStatusSlow.Location = New Point(108, 98)
        Me.ItemStatusSlow.Name = "ItemStatusSlow"
        Me.ItemStatusSlow.Text = "Slow"
        Me.ItemStatusStop.AccessibleDescription = "10"
        Me.ItemStatusStop.AutoSize = True
        Me.ItemStatusStop.Location = New Point(8, 118)
        Me.ItemStatusStop.Name = "ItemStatusStop"
        Me.ItemStatusStop.Text = "Stop"
        Me.ItemStatusFrog.AccessibleDescription = "11"
        Me.ItemStatusFrog.AutoSize = True
        Me.ItemStatusFrog.Location = New Point(108, 118)
        Me.ItemStatusFrog.Name = "ItemStatusFrog"
        Me.ItemStatusFrog.Text = "Frog"
        Me.ItemStatusMini.AccessibleDescription = "12"
        Me.ItemStatusMini.AutoSize = True
        Me.ItemStatusMini.Location = New Point(8, 138)
        Me.ItemStatusMini.Name = "ItemStatusMini"
        Me.ItemStatusMini.Text = "Mini"
        Me.ItemStatusSlowNumb.AccessibleDescription = "13"
        Me.ItemStatusSlowNumb.AutoSize = True
        Me.ItemStatusSlowNumb.Location = New Point(108, 138)
        Me.ItemStatusSlowNumb.Name = "ItemStatusSlowNumb"
        Me.ItemStatusSlowNumb.Text = "Slow-numb"
        Me.ItemStatusPetrify.AccessibleDescription = "14"
        Me.ItemStatusPetrify.AutoSize = True
        Me.ItemStatusPetrify.Location = New Point(8, 158)
        Me.ItemStatusPetrify.Name = "ItemStatusPetrify"
        Me.ItemStatusPetrify.Text = "Petrify"
        Me.ItemStatusRegen.AccessibleDescription = "15"
        Me.ItemStatusRegen.AutoSize = True
        Me.ItemStatusRegen.Location = New Point(108, 158)
        Me.ItemStatusRegen.Name = "ItemStatusRegen"
        Me.ItemStatusRegen.Text = "Regen"
        Me.ItemStatusBarrier.AccessibleDescription = "16"
        Me.ItemStatusBarrier.AutoSize = True
        Me.ItemStatusBarrier.Location = New Point(8, 178)
        Me.ItemStatusBarrier.Name = "ItemStatusBarrier"
        Me.ItemStatusBarrier.Text = "Barrier"
        Me.ItemStatusMBarrier.AccessibleDescription = "17"
        Me.ItemStatusMBarrier.AutoSize = True
        Me.ItemStatusMBarrier.Location = New Point(108, 178)
        Me.ItemStatusMBarrier.Name = "ItemStatusMBarrier"
        Me.ItemStatusMBarrier.Text = "MBarrier"
        Me.ItemStatusReflect.AccessibleDescription = "18"
        Me.ItemStatusReflect.AutoSize = True
        Me.ItemStatusReflect.Location = New Point(8, 198)
        Me.ItemStatusReflect.Name = "ItemStatusReflect"
        Me.ItemStatusReflect.Text = "Reflect"
        Me.ItemStatusDual.AccessibleDescription = "19"
        Me.ItemStatusDual.AutoSize = True
        Me.ItemStatusDual.Location = New Point(108, 198)
        Me.ItemStatusDual.Name = "ItemStatusDual"
        Me.ItemStatusDual.Text = "Dual"
        Me.ItemStatusShield.AccessibleDescription = "20"
        Me.ItemStatusShield.AutoSize = True
        Me.ItemStatusShield.Location = New Point(8, 218)
        Me.ItemStatusShield.Name = "ItemStatusShield"
        Me.ItemStatusShield.Text = "Shield"
        Me.ItemStatusDSentence.AccessibleDescription = "21"
        Me.ItemStatusDSentence.AutoSize = True
        Me.ItemStatusDSentence.Location = New Point(108, 218)
        Me.ItemStatusDSentence.Name = "ItemStatusDSentence"
        Me.ItemStatusDSentence.Text = "D.Sentence"
        Me.ItemStatusManip.AccessibleDescription = "22"
        Me.ItemStatusManip.AutoSize = True
        Me.ItemStatusManip.Location = New Point(8, 238)
        Me.ItemStatusManip.Name = "ItemStatusManip"
        Me.ItemStatusManip.Text = "Manipulate"
        Me.ItemStatusBerserk.AccessibleDescription = "23"
        Me.ItemStatusBerserk.AutoSize = True
        Me.ItemStatusBerserk.Location = New Point(108, 238)
        Me.ItemStatusBerserk.Name = "ItemStatusBerserk"
        Me.ItemStatusBerserk.Text = "Berserk"
        Me.ItemStatusPeerless.AccessibleDescription = "24"
        Me.ItemStatusPeerless.AutoSize = True
        Me.ItemStatusPeerless.Location = New Point(8, 258)
        Me.ItemStatusPeerless.Name = "ItemStatusPeerless"
        Me.ItemStatusPeerless.Text = "Peerless"
        Me.ItemStatusParalysis.AccessibleDescription = "25"
        Me.ItemStatusParalysis.AutoSize = True
        Me.ItemStatusParalysis.Location = New Point(108, 258)
        Me.ItemStatusParalysis.Name = "ItemStatusParalysis"
        Me.ItemStatusParalysis.Text = "Paralysis"
        Me.ItemStatusDarkness.AccessibleDescription = "26"
        Me.ItemStatusDarkness.AutoSize = True
        Me.ItemStatusDarkness.Location = New Point(8, 278)
        Me.ItemStatusDarkness.Name = "ItemStatusDarkness"
        Me.ItemStatusDarkness.Text = "Darkness"
        Me.ItemStatusDualDrain.AccessibleDescription = "27"
        Me.ItemStatusDualDrain.AutoSize = True
        Me.ItemStatusDualDrain.Location = New Point(108, 278)
        Me.ItemStatusDualDrain.Name = "ItemStatusDualDrain"
        Me.ItemStatusDualDrain.Text = "Dual drain"
        Me.ItemStatusDeathForce.AccessibleDescription = "28"
        Me.ItemStatusDeathForce.AutoSize = True
        Me.ItemStatusDeathForce.Location = New Point(8, 298)
        Me.ItemStatusDeathForce.Name = "ItemStatusDeathForce"
        Me.ItemStatusDeathForce.Text = "Death force"
        Me.ItemStatusResist.AccessibleDescription = "29"
        Me.ItemStatusResist.AutoSize = True
        Me.ItemStatusResist.Location = New Point(108, 298)
        Me.ItemStatusResist.Name = "ItemStatusResist"
        Me.ItemStatusResist.Text = "Resist"
        Me.ItemStatusLuckyGirl.AccessibleDescription = "30"
        Me.ItemStatusLuckyGirl.AutoSize = True
        Me.ItemStatusLuckyGirl.Location = New Point(8, 318)
        Me.ItemStatusLuckyGirl.Name = "ItemStatusLuckyGirl"
        Me.ItemStatusLuckyGirl.Text = "Lucky girl"
        Me.ItemStatusImprisoned.AccessibleDescription = "31"
        Me.ItemStatusImprisoned.AutoSize = True
        Me.ItemStatusImprisoned.Location = New Point(108, 318)
        Me.ItemStatusImprisoned.Name = "ItemStatusImprisoned"
        Me.ItemStatusImprisoned.Text = "Imprisoned"
        Me.WeaponTab.Controls.Add(Me.WeaponList)
        Me.WeaponTab.Controls.Add(Me.Label47)
        Me.WeaponTab.Controls.Add(Me.Label7)
        Me.WeaponTab.Controls.Add(Me.GroupBox29)
        Me.WeaponTab.Controls.Add(Me.GroupBox30)
        Me.WeaponTab.Controls.Add(Me.GroupBox31)
        Me.WeaponTab.Controls.Add(Me.GroupBox4)
        Me.WeaponTab.Controls.Add(Me.GroupBox7)
        Me.WeaponTab.Controls.Add(Me.GroupBox32)
        Me.WeaponTab.Controls.Add(Me.GroupBox14)
        Me.WeaponTab.Name = "WeaponTab"
        Me.WeaponTab.Text = "Weapon"
        Me.WeaponTab.UseVisualStyleBackColor = True
        Me.WeaponList.IntegralHeight = False
        Me.WeaponList.Location = New Point(6, 6)
        Me.WeaponList.Name = "WeaponList"
        Me.WeaponList.Size = New Size(200, 706)
        Me.Label47.AutoSize = True
        Me.Label47.Location = New Point(220, 10)
        Me.Label47.Name = "Label47"
        Me.Label7.Location = New Point(220, 30)
        Me.Label7.Size = New Size(900, 30)
        Me.Label7.Name = "Label7"
        Me.GroupBox29.Controls.Add(Me.Label123)
        Me.GroupBox29.Controls.Add(Me.WeaponAttack)
        Me.GroupBox29.Controls.Add(Me.Label124)
        Me.GroupBox29.Controls.Add(Me.WeaponHit)
        Me.GroupBox29.Controls.Add(Me.Label125)
        Me.GroupBox29.Controls.Add(Me.WeaponCritHit)
        Me.GroupBox29.Controls.Add(Me.Label126)
        Me.GroupBox29.Controls.Add(Me.WeaponModel)
        Me.GroupBox29.Controls.Add(Me.Label127)
        Me.GroupBox29.Controls.Add(Me.WeaponSoundHit)
        Me.GroupBox29.Controls.Add(Me.Label128)
        Me.GroupBox29.Controls.Add(Me.WeaponSoundCritical)
        Me.GroupBox29.Controls.Add(Me.Label129)
        Me.GroupBox29.Controls.Add(Me.WeaponSoundMiss)
        Me.GroupBox29.Controls.Add(Me.Label130)
        Me.GroupBox29.Controls.Add(Me.WeaponAttackTex)
        Me.GroupBox29.Controls.Add(Me.WeaponUseItem)
        Me.GroupBox29.Controls.Add(Me.WeaponUseBattle)
        Me.GroupBox29.Controls.Add(Me.WeaponSellable)
        Me.GroupBox29.Location = New Point(220, 70)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New Size(182, 232)
        Me.GroupBox29.Text = "Weapon"
        Me.GroupBox29.Size = New Size(182, 294)
        Me.Label123.AutoSize = True
        Me.Label123.Location = New Point(8, 21)
        Me.Label123.Text = "Attack"
        Me.WeaponAttack.AccessibleDescription = "255"
        Me.WeaponAttack.Location = New Point(108, 18)
        Me.WeaponAttack.Name = "WeaponAttack"
        Me.WeaponAttack.Size = New Size(60, 20)
        Me.Label124.AutoSize = True
        Me.Label124.Location = New Point(8, 47)
        Me.Label124.Text = "Hit %"
        Me.WeaponHit.AccessibleDescription = "255"
        Me.WeaponHit.Location = New Point(108, 44)
        Me.WeaponHit.Name = "WeaponHit"
        Me.WeaponHit.Size = New Size(60, 20)
        Me.Label125.AutoSize = True
        Me.Label125.Location = New Point(8, 73)
        Me.Label125.Text = "Critical %"
        Me.WeaponCritHit.AccessibleDescription = "255"
        Me.WeaponCritHit.Location = New Point(108, 70)
        Me.WeaponCritHit.Name = "WeaponCritHit"
        Me.WeaponCritHit.Size = New Size(60, 20)
        Me.Label126.AutoSize = True
        Me.Label126.Location = New Point(8, 99)
        Me.Label126.Text = "Model"
        Me.WeaponModel.Location = New Point(108, 96)
        Me.WeaponModel.MaxLength = 6
        Me.WeaponModel.Name = "WeaponModel"
        Me.WeaponModel.Size = New Size(60, 20)
        Me.Label127.AutoSize = True
        Me.Label127.Location = New Point(8, 125)
        Me.Label127.Text = "Hit sound"
        Me.WeaponSoundHit.AccessibleDescription = "2"
        Me.WeaponSoundHit.Location = New Point(108, 122)
        Me.WeaponSoundHit.MaxLength = 2
        Me.WeaponSoundHit.Name = "WeaponSoundHit"
        Me.WeaponSoundHit.Size = New Size(60, 20)
        Me.Label128.AutoSize = True
        Me.Label128.Location = New Point(8, 151)
        Me.Label128.Text = "Critical sound"
        Me.WeaponSoundCritical.AccessibleDescription = "2"
        Me.WeaponSoundCritical.Location = New Point(108, 148)
        Me.WeaponSoundCritical.MaxLength = 2
        Me.WeaponSoundCritical.Name = "WeaponSoundCritical"
        Me.WeaponSoundCritical.Size = New Size(60, 20)
        Me.Label129.AutoSize = True
        Me.Label129.Location = New Point(8, 177)
        Me.Label129.Text = "Miss sound"
        Me.WeaponSoundMiss.AccessibleDescription = "2"
        Me.WeaponSoundMiss.Location = New Point(108, 174)
        Me.WeaponSoundMiss.MaxLength = 2
        Me.WeaponSoundMiss.Name = "WeaponSoundMiss"
        Me.WeaponSoundMiss.Size = New Size(60, 20)
        Me.Label130.AutoSize = True
        Me.Label130.Location = New Point(8, 203)
        Me.Label130.Text = "Attack effect"
        Me.WeaponAttackTex.AccessibleDescription = "2"
        Me.WeaponAttackTex.Location = New Point(108, 200)
        Me.WeaponAttackTex.MaxLength = 2
        Me.WeaponAttackTex.Name = "WeaponAttackTex"
        Me.WeaponAttackTex.Size = New Size(60, 20)
        Me.WeaponUseItem.AccessibleDescription = "2"
        Me.WeaponUseItem.AutoSize = True
        Me.WeaponUseItem.Location = New Point(8, 226)
        Me.WeaponUseItem.Name = "WeaponUseItem"
        Me.WeaponUseItem.Text = "Usable in menu"
        Me.WeaponUseBattle.AccessibleDescription = "1"
        Me.WeaponUseBattle.AutoSize = True
        Me.WeaponUseBattle.Location = New Point(8, 246)
        Me.WeaponUseBattle.Name = "WeaponUseBattle"
        Me.WeaponUseBattle.Text = "Usable in battle"
        Me.WeaponSellable.AccessibleDescription = "0"
        Me.WeaponSellable.AutoSize = True
        Me.WeaponSellable.Location = New Point(8, 266)
        Me.WeaponSellable.Name = "WeaponSellable"
        Me.WeaponSellable.Text = "Sellable"
        Me.GroupBox30.Controls.Add(Me.Label131)
        Me.GroupBox30.Controls.Add(Me.WeaponDamage)
        Me.GroupBox30.Controls.Add(Me.Label132)
        Me.GroupBox30.Controls.Add(Me.WeaponStatusAttack)
        Me.GroupBox30.Controls.Add(Me.Label133)
        Me.GroupBox30.Controls.Add(Me.WeaponMateriaGrowth)
        Me.GroupBox30.Controls.Add(Me.Label134)
        Me.GroupBox30.Controls.Add(Me.WeaponMateria0)
        Me.GroupBox30.Controls.Add(Me.WeaponMateria1)
        Me.GroupBox30.Controls.Add(Me.WeaponMateria2)
        Me.GroupBox30.Controls.Add(Me.WeaponMateria3)
        Me.GroupBox30.Controls.Add(Me.WeaponMateria4)
        Me.GroupBox30.Controls.Add(Me.WeaponMateria5)
        Me.GroupBox30.Controls.Add(Me.WeaponMateria6)
        Me.GroupBox30.Controls.Add(Me.WeaponMateria7)
        Me.GroupBox30.Location = New Point(408, 70)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New Size(412, 102)
        Me.GroupBox30.Text = "Formula and growth"
        Me.GroupBox30.Size = New Size(412, 136)
        Me.Label131.AutoSize = True
        Me.Label131.Location = New Point(8, 21)
        Me.Label131.Text = "Damage"
        Me.WeaponDamage.DropDownStyle = ComboBoxStyle.DropDownList
        Me.WeaponDamage.Location = New Point(98, 18)
        Me.WeaponDamage.Name = "WeaponDamage"
        Me.WeaponDamage.Size = New Size(300, 21)
        Me.Label132.AutoSize = True
        Me.Label132.Location = New Point(8, 47)
        Me.Label132.Text = "Status attack"
        Me.WeaponStatusAttack.DropDownStyle = ComboBoxStyle.DropDownList
        Me.WeaponStatusAttack.Location = New Point(98, 44)
        Me.WeaponStatusAttack.Name = "WeaponStatusAttack"
        Me.WeaponStatusAttack.Size = New Size(300, 21)
        Me.Label133.AutoSize = True
        Me.Label133.Location = New Point(8, 73)
        Me.Label133.Text = "Materia growth"
        Me.WeaponMateriaGrowth.DropDownStyle = ComboBoxStyle.DropDownList
        Me.WeaponMateriaGrowth.Items.AddRange(New Object() {"0  None", "1  Normal", "2  Double", "3  Triple"})
        Me.WeaponMateriaGrowth.Location = New Point(98, 70)
        Me.WeaponMateriaGrowth.Name = "WeaponMateriaGrowth"
        Me.WeaponMateriaGrowth.Size = New Size(300, 21)
        Me.Label134.AutoSize = True
        Me.Label134.Location = New Point(8, 99)
        Me.Label134.Text = "Materia slots"
        Me.WeaponMateria0.BorderStyle = BorderStyle.Fixed3D
        Me.WeaponMateria0.Location = New Point(98, 94)
        Me.WeaponMateria0.Name = "WeaponMateria0"
        Me.WeaponMateria0.Size = New Size(24, 24)
        Me.WeaponMateria0.BackColor = SystemColors.ControlDark
        Me.WeaponMateria1.BorderStyle = BorderStyle.Fixed3D
        Me.WeaponMateria1.Location = New Point(128, 94)
        Me.WeaponMateria1.Name = "WeaponMateria1"
        Me.WeaponMateria1.Size = New Size(24, 24)
        Me.WeaponMateria1.BackColor = SystemColors.ControlDark
        Me.WeaponMateria2.BorderStyle = BorderStyle.Fixed3D
        Me.WeaponMateria2.Location = New Point(158, 94)
        Me.WeaponMateria2.Name = "WeaponMateria2"
        Me.WeaponMateria2.Size = New Size(24, 24)
        Me.WeaponMateria2.BackColor = SystemColors.ControlDark
        Me.WeaponMateria3.BorderStyle = BorderStyle.Fixed3D
        Me.WeaponMateria3.Location = New Point(188, 94)
        Me.WeaponMateria3.Name = "WeaponMateria3"
        Me.WeaponMateria3.Size = New Size(24, 24)
        Me.WeaponMateria3.BackColor = SystemColors.ControlDark
        Me.WeaponMateria4.BorderStyle = BorderStyle.Fixed3D
        Me.WeaponMateria4.Location = New Point(218, 94)
        Me.WeaponMateria4.Name = "WeaponMateria4"
        Me.WeaponMateria4.Size = New Size(24, 24)
        Me.WeaponMateria4.BackColor = SystemColors.ControlDark
        Me.WeaponMateria5.BorderStyle = BorderStyle.Fixed3D
        Me.WeaponMateria5.Location = New Point(248, 94)
        Me.WeaponMateria5.Name = "WeaponMateria5"
        Me.WeaponMateria5.Size = New Size(24, 24)
        Me.WeaponMateria5.BackColor = SystemColors.ControlDark
        Me.WeaponMateria6.BorderStyle = BorderStyle.Fixed3D
        Me.WeaponMateria6.Location = New Point(278, 94)
        Me.WeaponMateria6.Name = "WeaponMateria6"
        Me.WeaponMateria6.Size = New Size(24, 24)
        Me.WeaponMateria6.BackColor = SystemColors.ControlDark
        Me.WeaponMateria7.BorderStyle = BorderStyle.Fixed3D
        Me.WeaponMateria7.Location = New Point(308, 94)
        Me.WeaponMateria7.Name = "WeaponMateria7"
        Me.WeaponMateria7.Size = New Size(24, 24)
        Me.WeaponMateria7.BackColor = SystemColors.ControlDark
        Me.GroupBox31.Controls.Add(Me.Label135)
        Me.GroupBox31.Controls.Add(Me.WeaponStat1)
        Me.GroupBox31.Controls.Add(Me.Label136)
        Me.GroupBox31.Controls.Add(Me.WeaponStatInc1)
        Me.GroupBox31.Controls.Add(Me.Label137)
        Me.GroupBox31.Controls.Add(Me.WeaponStat2)
        Me.GroupBox31.Controls.Add(Me.Label138)
        Me.GroupBox31.Controls.Add(Me.WeaponStatInc2)
        Me.GroupBox31.Controls.Add(Me.Label139)
        Me.GroupBox31.Controls.Add(Me.WeaponStat3)
        Me.GroupBox31.Controls.Add(Me.Label140)
        Me.GroupBox31.Controls.Add(Me.WeaponStatInc3)
        Me.GroupBox31.Controls.Add(Me.Label141)
        Me.GroupBox31.Controls.Add(Me.WeaponStat4)
        Me.GroupBox31.Controls.Add(Me.Label142)
        Me.GroupBox31.Controls.Add(Me.WeaponStatInc4)
        Me.GroupBox31.Location = New Point(408, 212)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New Size(354, 128)
        Me.GroupBox31.Text = "Stat bonuses"
        Me.Label135.AutoSize = True
        Me.Label135.Location = New Point(8, 21)
        Me.Label135.Text = "Stat 1"
        Me.WeaponStat1.AccessibleDescription = "0"
        Me.WeaponStat1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.WeaponStat1.Items.AddRange(New Object() {"Strength", "Vitality", "Magic", "Spirit", "Dexterity", "Luck", "None"})
        Me.WeaponStat1.Location = New Point(68, 18)
        Me.WeaponStat1.Name = "WeaponStat1"
        Me.WeaponStat1.Size = New Size(100, 21)
        Me.Label136.AutoSize = True
        Me.Label136.Location = New Point(180, 21)
        Me.Label136.Text = "Bonus 1"
        Me.WeaponStatInc1.AccessibleDescription = "255"
        Me.WeaponStatInc1.Location = New Point(240, 18)
        Me.WeaponStatInc1.Name = "WeaponStatInc1"
        Me.WeaponStatInc1.Size = New Size(100, 20)
        Me.Label137.AutoSize = True
        Me.Label137.Location = New Point(8, 47)
        Me.Label137.Text = "Stat 2"
        Me.WeaponStat2.AccessibleDescription = "1"
        Me.WeaponStat2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.WeaponStat2.Items.AddRange(New Object() {"Strength", "Vitality", "Magic", "Spirit", "Dexterity", "Luck", "None"})
        Me.WeaponStat2.Location = New Point(68, 44)
        Me.WeaponStat2.Name = "WeaponStat2"
        Me.WeaponStat2.Size = New Size(100, 21)
        Me.Label138.AutoSize = True
        Me.Label138.Location = New Point(180, 47)
        Me.Label138.Text = "Bonus 2"
        Me.WeaponStatInc2.AccessibleDescription = "255"
        Me.WeaponStatInc2.Location = New Point(240, 44)
        Me.WeaponStatInc2.Name = "WeaponStatInc2"
        Me.WeaponStatInc2.Size = New Size(100, 20)
        Me.Label139.AutoSize = True
        Me.Label139.Location = New Point(8, 73)
        Me.Label139.Text = "Stat 3"
        Me.WeaponStat3.AccessibleDescription = "2"
        Me.WeaponStat3.DropDownStyle = ComboBoxStyle.DropDownList
        Me.WeaponStat3.Items.AddRange(New Object() {"Strength", "Vitality", "Magic", "Spirit", "Dexterity", "Luck", "None"})
        Me.WeaponStat3.Location = New Point(68, 70)
        Me.WeaponStat3.Name = "WeaponStat3"
        Me.WeaponStat3.Size = New Size(100, 21)
        Me.Label140.AutoSize = True
        Me.Label140.Location = New Point(180, 73)
        Me.Label140.Text = "Bonus 3"
        Me.WeaponStatInc3.AccessibleDescription = "255"
        Me.WeaponStatInc3.Location = New Point(240, 70)
        Me.WeaponStatInc3.Name = "WeaponStatInc3"
        Me.WeaponStatInc3.Size = New Size(100, 20)
        Me.Label141.AutoSize = True
        Me.Label141.Location = New Point(8, 99)
        Me.Label141.Text = "Stat 4"
        Me.WeaponStat4.AccessibleDescription = "3"
        Me.WeaponStat4.DropDownStyle = ComboBoxStyle.DropDownList
        Me.WeaponStat4.Items.AddRange(New Object() {"Strength", "Vitality", "Magic", "Spirit", "Dexterity", "Luck", "None"})
        Me.WeaponStat4.Location = New Point(68, 96)
        Me.WeaponStat4.Name = "WeaponStat4"
        Me.WeaponStat4.Size = New Size(100, 21)
        Me.Label142.AutoSize = True
        Me.Label142.Location = New Point(180, 99)
        Me.Label142.Text = "Bonus 4"
        Me.WeaponStatInc4.AccessibleDescription = "255"
        Me.WeaponStatInc4.Location = New Point(240, 96)
        Me.WeaponStatInc4.Name = "WeaponStatInc4"
        Me.WeaponStatInc4.Size = New Size(100, 20)
        Me.GroupBox4.Controls.Add(Me.WeaponTargetEnable)
        Me.GroupBox4.Controls.Add(Me.WeaponTargetEnemies)
        Me.GroupBox4.Controls.Add(Me.WeaponTargetMultiple)
        Me.GroupBox4.Controls.Add(Me.WeaponTargetToggle)
        Me.GroupBox4.Controls.Add(Me.WeaponTargetOneRow)
        Me.GroupBox4.Controls.Add(Me.WeaponTargetRange)
        Me.GroupBox4.Controls.Add(Me.WeaponTargetAllRows)
        Me.GroupBox4.Controls.Add(Me.WeaponTargetRandom)
        Me.GroupBox4.Location = New Point(408, 346)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New Size(410, 106)
        Me.GroupBox4.Text = "Target"
        Me.WeaponTargetEnable.AccessibleDescription = "0"
        Me.WeaponTargetEnable.AutoSize = True
        Me.WeaponTargetEnable.Location = New Point(8, 18)
        Me.WeaponTargetEnable.Name = "WeaponTargetEnable"
        Me.WeaponTargetEnable.Text = "Enable selection"
        Me.WeaponTargetEnemies.AccessibleDescription = "1"
        Me.WeaponTargetEnemies.AutoSize = True
        Me.WeaponTargetEnemies.Location = New Point(208, 18)
        Me.WeaponTargetEnemies.Name = "WeaponTargetEnemies"
        Me.WeaponTargetEnemies.Text = "Start on enemies"
        Me.WeaponTargetMultiple.AccessibleDescription = "2"
        Me.WeaponTargetMultiple.AutoSize = True
        Me.WeaponTargetMultiple.Location = New Point(8, 38)
        Me.WeaponTargetMultiple.Name = "WeaponTargetMultiple"
        Me.WeaponTargetMultiple.Text = "Multiple targets"
        Me.WeaponTargetToggle.AccessibleDescription = "3"
        Me.WeaponTargetToggle.AutoSize = True
        Me.WeaponTargetToggle.Location = New Point(208, 38)
        Me.WeaponTargetToggle.Name = "WeaponTargetToggle"
        Me.WeaponTargetToggle.Text = "Toggle single/multiple"
        Me.WeaponTargetOneRow.AccessibleDescription = "4"
        Me.WeaponTargetOneRow.AutoSize = True
        Me.WeaponTargetOneRow.Location = New Point(8, 58)
        Me.WeaponTargetOneRow.Name = "WeaponTargetOneRow"
        Me.WeaponTargetOneRow.Text = "One row only"
        Me.WeaponTargetRange.AccessibleDescription = "5"
        Me.WeaponTargetRange.AutoSize = True
        Me.WeaponTargetRange.Location = New Point(208, 58)
        Me.WeaponTargetRange.Name = "WeaponTargetRange"
        Me.WeaponTargetRange.Text = "Short range"
        Me.WeaponTargetAllRows.AccessibleDescription = "6"
        Me.WeaponTargetAllRows.AutoSize = True
        Me.WeaponTargetAllRows.Location = New Point(8, 78)
        Me.WeaponTargetAllRows.Name = "WeaponTargetAllRows"
        Me.WeaponTargetAllRows.Text = "All rows"
        Me.WeaponTargetRandom.AccessibleDescription = "7"
        Me.WeaponTargetRandom.AutoSize = True
        Me.WeaponTargetRandom.Location = New Point(208, 78)
        Me.WeaponTargetRandom.Name = "WeaponTargetRandom"
        Me.WeaponTargetRandom.Text = "Random target"
        Me.GroupBox7.Controls.Add(Me.WeaponElemFire)
        Me.GroupBox7.Controls.Add(Me.WeaponElemIce)
        Me.GroupBox7.Controls.Add(Me.WeaponElemBolt)
        Me.GroupBox7.Controls.Add(Me.WeaponElemEarth)
        Me.GroupBox7.Controls.Add(Me.WeaponElemPoison)
        Me.GroupBox7.Controls.Add(Me.WeaponElemGravity)
        Me.GroupBox7.Controls.Add(Me.WeaponElemWater)
        Me.GroupBox7.Controls.Add(Me.WeaponElemWind)
        Me.GroupBox7.Controls.Add(Me.WeaponElemHoly)
        Me.GroupBox7.Controls.Add(Me.WeaponElemHealth)
        Me.GroupBox7.Controls.Add(Me.WeaponElemCut)
        Me.GroupBox7.Controls.Add(Me.WeaponElemHit)
        Me.GroupBox7.Controls.Add(Me.WeaponElemPunch)
        Me.GroupBox7.Controls.Add(Me.WeaponElemShoot)
        Me.GroupBox7.Controls.Add(Me.WeaponElemShout)
        Me.GroupBox7.Controls.Add(Me.WeaponElemHidden)
        Me.GroupBox7.Location = New Point(408, 458)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New Size(410, 106)
        Me.GroupBox7.Text = "Elements"
        Me.WeaponElemFire.AccessibleDescription = "0"
        Me.WeaponElemFire.AutoSize = True
        Me.WeaponElemFire.Location = New Point(8, 18)
        Me.WeaponElemFire.Name = "WeaponElemFire"
        Me.WeaponElemFire.Text = "Fire"
        Me.WeaponElemIce.AccessibleDescription = "1"
        Me.WeaponElemIce.AutoSize = True
        Me.WeaponElemIce.Location = New Point(108, 18)
        Me.WeaponElemIce.Name = "WeaponElemIce"
        Me.WeaponElemIce.Text = "Ice"
        Me.WeaponElemBolt.AccessibleDescription = "2"
        Me.WeaponElemBolt.AutoSize = True
        Me.WeaponElemBolt.Location = New Point(208, 18)
        Me.WeaponElemBolt.Name = "WeaponElemBolt"
        Me.WeaponElemBolt.Text = "Bolt"
        Me.WeaponElemEarth.AccessibleDescription = "3"
        Me.WeaponElemEarth.AutoSize = True
        Me.WeaponElemEarth.Location = New Point(308, 18)
        Me.WeaponElemEarth.Name = "WeaponElemEarth"
        Me.WeaponElemEarth.Text = "Earth"
        Me.WeaponElemPoison.AccessibleDescription = "4"
        Me.WeaponElemPoison.AutoSize = True
        Me.WeaponElemPoison.Location = New Point(8, 38)
        Me.WeaponElemPoison.Name = "WeaponElemPoison"
        Me.WeaponElemPoison.Text = "Poison"
        Me.WeaponElemGravity.AccessibleDescription = "5"
        Me.WeaponElemGravity.AutoSize = True
        Me.WeaponElemGravity.Location = New Point(108, 38)
        Me.WeaponElemGravity.Name = "WeaponElemGravity"
        Me.WeaponElemGravity.Text = "Gravity"
        Me.WeaponElemWater.AccessibleDescription = "6"
        Me.WeaponElemWater.AutoSize = True
        Me.WeaponElemWater.Location = New Point(208, 38)
        Me.WeaponElemWater.Name = "WeaponElemWater"
        Me.WeaponElemWater.Text = "Water"
        Me.WeaponElemWind.AccessibleDescription = "7"
        Me.WeaponElemWind.AutoSize = True
        Me.WeaponElemWind.Location = New Point(308, 38)
        Me.WeaponElemWind.Name = "WeaponElemWind"
        Me.WeaponElemWind.Text = "Wind"
        Me.WeaponElemHoly.AccessibleDescription = "8"
        Me.WeaponElemHoly.AutoSize = True
        Me.WeaponElemHoly.Location = New Point(8, 58)
        Me.WeaponElemHoly.Name = "WeaponElemHoly"
        Me.WeaponElemHoly.Text = "Holy"
        Me.WeaponElemHealth.AccessibleDescription = "9"
        Me.WeaponElemHealth.AutoSize = True
        Me.WeaponElemHealth.Location = New Point(108, 58)
        Me.WeaponElemHealth.Name = "WeaponElemHealth"
        Me.WeaponElemHealth.Text = "Health"
        Me.WeaponElemCut.AccessibleDescription = "10"
        Me.WeaponElemCut.AutoSize = True
        Me.WeaponElemCut.Location = New Point(208, 58)
        Me.WeaponElemCut.Name = "WeaponElemCut"
        Me.WeaponElemCut.Text = "Cut"
        Me.WeaponElemHit.AccessibleDescription = "11"
        Me.WeaponElemHit.AutoSize = True
        Me.WeaponElemHit.Location = New Point(308, 58)
        Me.WeaponElemHit.Name = "WeaponElemHit"
        Me.WeaponElemHit.Text = "Hit"
        Me.WeaponElemPunch.AccessibleDescription = "12"
        Me.WeaponElemPunch.AutoSize = True
        Me.WeaponElemPunch.Location = New Point(8, 78)
        Me.WeaponElemPunch.Name = "WeaponElemPunch"
        Me.WeaponElemPunch.Text = "Punch"
        Me.WeaponElemShoot.AccessibleDescription = "13"
        Me.WeaponElemShoot.AutoSize = True
        Me.WeaponElemShoot.Location = New Point(108, 78)
        Me.WeaponElemShoot.Name = "WeaponElemShoot"
        Me.WeaponElemShoot.Text = "Shoot"
        Me.WeaponElemShout.AccessibleDescription = "14"
        Me.WeaponElemShout.AutoSize = True
        Me.WeaponElemShout.Location = New Point(208, 78)
        Me.WeaponElemShout.Name = "WeaponElemShout"
        Me.WeaponElemShout.Text = "Shout"
        Me.WeaponElemHidden.AccessibleDescription = "15"
        Me.WeaponElemHidden.AutoSize = True
        Me.WeaponElemHidden.Location = New Point(308, 78)
        Me.WeaponElemHidden.Name = "WeaponElemHidden"
        Me.WeaponElemHidden.Text = "Hidden"
        Me.GroupBox32.Controls.Add(Me.WeaponEquipCloud)
        Me.GroupBox32.Controls.Add(Me.WeaponEquipBarret)
        Me.GroupBox32.Controls.Add(Me.WeaponEquipTifa)
        Me.GroupBox32.Controls.Add(Me.WeaponEquipAeris)
        Me.GroupBox32.Controls.Add(Me.WeaponEquipRed)
        Me.GroupBox32.Controls.Add(Me.WeaponEquipYuffie)
        Me.GroupBox32.Controls.Add(Me.WeaponEquipCait)
        Me.GroupBox32.Controls.Add(Me.WeaponEquipVincent)
        Me.GroupBox32.Controls.Add(Me.WeaponEquipCid)
        Me.GroupBox32.Controls.Add(Me.WeaponEquipYoungCloud)
        Me.GroupBox32.Controls.Add(Me.WeaponEquipSephiroth)
        Me.GroupBox32.Location = New Point(826, 70)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New Size(120, 246)
        Me.GroupBox32.Text = "Equipped by"
        Me.WeaponEquipCloud.AccessibleDescription = "0"
        Me.WeaponEquipCloud.AutoSize = True
        Me.WeaponEquipCloud.Location = New Point(8, 18)
        Me.WeaponEquipCloud.Name = "WeaponEquipCloud"
        Me.WeaponEquipCloud.Text = "Cloud"
        Me.WeaponEquipBarret.AccessibleDescription = "1"
        Me.WeaponEquipBarret.AutoSize = True
        Me.WeaponEquipBarret.Location = New Point(8, 38)
        Me.WeaponEquipBarret.Name = "WeaponEquipBarret"
        Me.WeaponEquipBarret.Text = "Barret"
        Me.WeaponEquipTifa.AccessibleDescription = "2"
        Me.WeaponEquipTifa.AutoSize = True
        Me.WeaponEquipTifa.Location = New Point(8, 58)
        Me.WeaponEquipTifa.Name = "WeaponEquipTifa"
        Me.WeaponEquipTifa.Text = "Tifa"
        Me.WeaponEquipAeris.AccessibleDescription = "3"
        Me.WeaponEquipAeris.AutoSize = True
        Me.WeaponEquipAeris.Location = New Point(8, 78)
        Me.WeaponEquipAeris.Name = "WeaponEquipAeris"
        Me.WeaponEquipAeris.Text = "Aeris"
        Me.WeaponEquipRed.AccessibleDescription = "4"
        Me.WeaponEquipRed.AutoSize = True
        Me.WeaponEquipRed.Location = New Point(8, 98)
        Me.WeaponEquipRed.Name = "WeaponEquipRed"
        Me.WeaponEquipRed.Text = "Red"
        Me.WeaponEquipYuffie.AccessibleDescription = "5"
        Me.WeaponEquipYuffie.AutoSize = True
        Me.WeaponEquipYuffie.Location = New Point(8, 118)
        Me.WeaponEquipYuffie.Name = "WeaponEquipYuffie"
        Me.WeaponEquipYuffie.Text = "Yuffie"
        Me.WeaponEquipCait.AccessibleDescription = "6"
        Me.WeaponEquipCait.AutoSize = True
        Me.WeaponEquipCait.Location = New Point(8, 138)
        Me.WeaponEquipCait.Name = "WeaponEquipCait"
        Me.WeaponEquipCait.Text = "Cait"
        Me.WeaponEquipVincent.AccessibleDescription = "7"
        Me.WeaponEquipVincent.AutoSize = True
        Me.WeaponEquipVincent.Location = New Point(8, 158)
        Me.WeaponEquipVincent.Name = "WeaponEquipVincent"
        Me.WeaponEquipVincent.Text = "Vincent"
        Me.WeaponEquipCid.AccessibleDescription = "8"
        Me.WeaponEquipCid.AutoSize = True
        Me.WeaponEquipCid.Location = New Point(8, 178)
        Me.WeaponEquipCid.Name = "WeaponEquipCid"
        Me.WeaponEquipCid.Text = "Cid"
        Me.WeaponEquipYoungCloud.AccessibleDescription = "9"
        Me.WeaponEquipYoungCloud.AutoSize = True
        Me.WeaponEquipYoungCloud.Location = New Point(8, 198)
        Me.WeaponEquipYoungCloud.Name = "WeaponEquipYoungCloud"
        Me.WeaponEquipYoungCloud.Text = "Young Cloud"
        Me.WeaponEquipSephiroth.AccessibleDescription = "10"
        Me.WeaponEquipSephiroth.AutoSize = True
        Me.WeaponEquipSephiroth.Location = New Point(8, 218)
        Me.WeaponEquipSephiroth.Name = "WeaponEquipSephiroth"
        Me.WeaponEquipSephiroth.Text = "Sephiroth"
        Me.GroupBox14.Controls.Add(Me.WeaponPropMP)
        Me.GroupBox14.Controls.Add(Me.WeaponProp0002)
        Me.GroupBox14.Controls.Add(Me.WeaponPropUnused1)
        Me.GroupBox14.Controls.Add(Me.WeaponPropUnused2)
        Me.GroupBox14.Controls.Add(Me.WeaponPropDrain)
        Me.GroupBox14.Controls.Add(Me.WeaponPropDrainMP)
        Me.GroupBox14.Controls.Add(Me.WeaponPropBBeam)
        Me.GroupBox14.Controls.Add(Me.WeaponPropIgnoreStat)
        Me.GroupBox14.Controls.Add(Me.WeaponPropMiss)
        Me.GroupBox14.Controls.Add(Me.WeaponPropReflect)
        Me.GroupBox14.Controls.Add(Me.WeaponPropDefIgnore)
        Me.GroupBox14.Controls.Add(Me.WeaponPropNoReTarget)
        Me.GroupBox14.Controls.Add(Me.WeaponPropUnused3)
        Me.GroupBox14.Controls.Add(Me.WeaponPropCritical)
        Me.GroupBox14.Controls.Add(Me.WeaponPropUnused4)
        Me.GroupBox14.Controls.Add(Me.WeaponPropUnused5)
        Me.GroupBox14.Location = New Point(826, 322)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New Size(180, 346)
        Me.GroupBox14.Text = "Properties (checked: on)"
        Me.WeaponPropMP.AccessibleDescription = "0"
        Me.WeaponPropMP.AutoSize = True
        Me.WeaponPropMP.Location = New Point(8, 18)
        Me.WeaponPropMP.Name = "WeaponPropMP"
        Me.WeaponPropMP.Text = "Affects MP"
        Me.WeaponProp0002.AccessibleDescription = "1"
        Me.WeaponProp0002.AutoSize = True
        Me.WeaponProp0002.Location = New Point(8, 38)
        Me.WeaponProp0002.Name = "WeaponProp0002"
        Me.WeaponProp0002.Text = "Flag 0002"
        Me.WeaponPropUnused1.AccessibleDescription = "2"
        Me.WeaponPropUnused1.AutoSize = True
        Me.WeaponPropUnused1.Location = New Point(8, 58)
        Me.WeaponPropUnused1.Name = "WeaponPropUnused1"
        Me.WeaponPropUnused1.Text = "Unused 1"
        Me.WeaponPropUnused2.AccessibleDescription = "3"
        Me.WeaponPropUnused2.AutoSize = True
        Me.WeaponPropUnused2.Location = New Point(8, 78)
        Me.WeaponPropUnused2.Name = "WeaponPropUnused2"
        Me.WeaponPropUnused2.Text = "Unused 2"
        Me.WeaponPropDrain.AccessibleDescription = "4"
        Me.WeaponPropDrain.AutoSize = True
        Me.WeaponPropDrain.Location = New Point(8, 98)
        Me.WeaponPropDrain.Name = "WeaponPropDrain"
        Me.WeaponPropDrain.Text = "Drains damage"
        Me.WeaponPropDrainMP.AccessibleDescription = "5"
        Me.WeaponPropDrainMP.AutoSize = True
        Me.WeaponPropDrainMP.Location = New Point(8, 118)
        Me.WeaponPropDrainMP.Name = "WeaponPropDrainMP"
        Me.WeaponPropDrainMP.Text = "Drains MP"
        Me.WeaponPropBBeam.AccessibleDescription = "6"
        Me.WeaponPropBBeam.AutoSize = True
        Me.WeaponPropBBeam.Location = New Point(8, 138)
        Me.WeaponPropBBeam.Name = "WeaponPropBBeam"
        Me.WeaponPropBBeam.Text = "Blade beam"
        Me.WeaponPropIgnoreStat.AccessibleDescription = "7"
        Me.WeaponPropIgnoreStat.AutoSize = True
        Me.WeaponPropIgnoreStat.Location = New Point(8, 158)
        Me.WeaponPropIgnoreStat.Name = "WeaponPropIgnoreStat"
        Me.WeaponPropIgnoreStat.Text = "Ignore status defence"
        Me.WeaponPropMiss.AccessibleDescription = "8"
        Me.WeaponPropMiss.AutoSize = True
        Me.WeaponPropMiss.Location = New Point(8, 178)
        Me.WeaponPropMiss.Name = "WeaponPropMiss"
        Me.WeaponPropMiss.Text = "Can miss"
        Me.WeaponPropReflect.AccessibleDescription = "9"
        Me.WeaponPropReflect.AutoSize = True
        Me.WeaponPropReflect.Location = New Point(8, 198)
        Me.WeaponPropReflect.Name = "WeaponPropReflect"
        Me.WeaponPropReflect.Text = "Reflectable"
        Me.WeaponPropDefIgnore.AccessibleDescription = "10"
        Me.WeaponPropDefIgnore.AutoSize = True
        Me.WeaponPropDefIgnore.Location = New Point(8, 218)
        Me.WeaponPropDefIgnore.Name = "WeaponPropDefIgnore"
        Me.WeaponPropDefIgnore.Text = "Ignore defence"
        Me.WeaponPropNoReTarget.AccessibleDescription = "11"
        Me.WeaponPropNoReTarget.AutoSize = True
        Me.WeaponPropNoReTarget.Location = New Point(8, 238)
        Me.WeaponPropNoReTarget.Name = "WeaponPropNoReTarget"
        Me.WeaponPropNoReTarget.Text = "No re-target"
        Me.WeaponPropUnused3.AccessibleDescription = "12"
        Me.WeaponPropUnused3.AutoSize = True
        Me.WeaponPropUnused3.Location = New Point(8, 258)
        Me.WeaponPropUnused3.Name = "WeaponPropUnused3"
        Me.WeaponPropUnused3.Text = "Unused 3"
        Me.WeaponPropCritical.AccessibleDescription = "13"
        Me.WeaponPropCritical.AutoSize = True
        Me.WeaponPropCritical.Location = New Point(8, 278)
        Me.WeaponPropCritical.Name = "WeaponPropCritical"
        Me.WeaponPropCritical.Text = "Always critical"
        Me.WeaponPropUnused4.AccessibleDescription = "14"
        Me.WeaponPropUnused4.AutoSize = True
        Me.WeaponPropUnused4.Location = New Point(8, 298)
        Me.WeaponPropUnused4.Name = "WeaponPropUnused4"
        Me.WeaponPropUnused4.Text = "Unused 4"
        Me.WeaponPropUnused5.AccessibleDescription = "15"
        Me.WeaponPropUnused5.AutoSize = True
        Me.WeaponPropUnused5.Location = New Point(8, 318)
        Me.WeaponPropUnused5.Name = "WeaponPropUnused5"
        Me.WeaponPropUnused5.Text = "Unused 5"
        Me.ArmorTab.Controls.Add(Me.ArmorList)
        Me.ArmorTab.Controls.Add(Me.Label66)
        Me.ArmorTab.Controls.Add(Me.Label9)
        Me.ArmorTab.Controls.Add(Me.GroupBox33)
        Me.ArmorTab.Controls.Add(Me.GroupBox15)
        Me.ArmorTab.Controls.Add(Me.GroupBox34)
        Me.ArmorTab.Controls.Add(Me.GroupBox35)
        Me.ArmorTab.Controls.Add(Me.GroupBox8)
        Me.ArmorTab.Controls.Add(Me.GroupBox36)
        Me.ArmorTab.Name = "ArmorTab"
        Me.ArmorTab.Text = "Armor"
        Me.ArmorTab.UseVisualStyleBackColor = True
        Me.ArmorList.IntegralHeight = False
        Me.ArmorList.Location = New Point(6, 6)
        Me.ArmorList.Name = "ArmorList"
        Me.ArmorList.Size = New Size(200, 706)
        Me.Label66.AutoSize = True
        Me.Label66.Location = New Point(220, 10)
        Me.Label66.Name = "Label66"
        Me.Label9.Location = New Point(220, 30)
        Me.Label9.Size = New Size(900, 30)
        Me.Label9.Name = "Label9"
        Me.GroupBox33.Controls.Add(Me.Label143)
        Me.GroupBox33.Controls.Add(Me.ArmorDefense)
        Me.GroupBox33.Controls.Add(Me.Label144)
        Me.GroupBox33.Controls.Add(Me.ArmorMDefense)
        Me.GroupBox33.Controls.Add(Me.Label145)
        Me.GroupBox33.Controls.Add(Me.ArmorDefenseMiss)
        Me.GroupBox33.Controls.Add(Me.Label146)
        Me.GroupBox33.Controls.Add(Me.ArmorMDefenseMiss)
        Me.GroupBox33.Controls.Add(Me.ArmorUseItem)
        Me.GroupBox33.Controls.Add(Me.ArmorUseBattle)
        Me.GroupBox33.Controls.Add(Me.ArmorUseShops)
        Me.GroupBox33.Location = New Point(220, 70)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New Size(182, 128)
        Me.GroupBox33.Text = "Armor"
        Me.GroupBox33.Size = New Size(182, 190)
        Me.Label143.AutoSize = True
        Me.Label143.Location = New Point(8, 21)
        Me.Label143.Text = "Defence"
        Me.ArmorDefense.AccessibleDescription = "255"
        Me.ArmorDefense.Location = New Point(108, 18)
        Me.ArmorDefense.Name = "ArmorDefense"
        Me.ArmorDefense.Size = New Size(60, 20)
        Me.Label144.AutoSize = True
        Me.Label144.Location = New Point(8, 47)
        Me.Label144.Text = "Magic defence"
        Me.ArmorMDefense.AccessibleDescription = "255"
        Me.ArmorMDefense.Location = New Point(108, 44)
        Me.ArmorMDefense.Name = "ArmorMDefense"
        Me.ArmorMDefense.Size = New Size(60, 20)
        Me.Label145.AutoSize = True
        Me.Label145.Location = New Point(8, 73)
        Me.Label145.Text = "Defence %"
        Me.ArmorDefenseMiss.AccessibleDescription = "255"
        Me.ArmorDefenseMiss.Location = New Point(108, 70)
        Me.ArmorDefenseMiss.Name = "ArmorDefenseMiss"
        Me.ArmorDefenseMiss.Size = New Size(60, 20)
        Me.Label146.AutoSize = True
        Me.Label146.Location = New Point(8, 99)
        Me.Label146.Text = "Magic defence %"
        Me.ArmorMDefenseMiss.AccessibleDescription = "255"
        Me.ArmorMDefenseMiss.Location = New Point(108, 96)
        Me.ArmorMDefenseMiss.Name = "ArmorMDefenseMiss"
        Me.ArmorMDefenseMiss.Size = New Size(60, 20)
        Me.ArmorUseItem.AccessibleDescription = "2"
        Me.ArmorUseItem.AutoSize = True
        Me.ArmorUseItem.Location = New Point(8, 122)
        Me.ArmorUseItem.Name = "ArmorUseItem"
        Me.ArmorUseItem.Text = "Usable in menu"
        Me.ArmorUseBattle.AccessibleDescription = "1"
        Me.ArmorUseBattle.AutoSize = True
        Me.ArmorUseBattle.Location = New Point(8, 142)
        Me.ArmorUseBattle.Name = "ArmorUseBattle"
        Me.ArmorUseBattle.Text = "Usable in battle"
        Me.ArmorUseShops.AccessibleDescription = "0"
        Me.ArmorUseShops.AutoSize = True
        Me.ArmorUseShops.Location = New Point(8, 162)
        Me.ArmorUseShops.Name = "ArmorUseShops"
        Me.ArmorUseShops.Text = "Sellable"
        Me.GroupBox15.Controls.Add(Me.ArmorElemDefAbsorb)
        Me.GroupBox15.Controls.Add(Me.ArmorElemDefNullify)
        Me.GroupBox15.Controls.Add(Me.ArmorElemDefHalve)
        Me.GroupBox15.Controls.Add(Me.ArmorElemDefNone)
        Me.GroupBox15.Location = New Point(220, 266)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New Size(182, 110)
        Me.GroupBox15.Text = "Element defence"
        Me.ArmorElemDefAbsorb.AccessibleDescription = "0"
        Me.ArmorElemDefAbsorb.AutoSize = True
        Me.ArmorElemDefAbsorb.Location = New Point(8, 18)
        Me.ArmorElemDefAbsorb.Name = "ArmorElemDefAbsorb"
        Me.ArmorElemDefAbsorb.Text = "Absorb"
        Me.ArmorElemDefNullify.AccessibleDescription = "1"
        Me.ArmorElemDefNullify.AutoSize = True
        Me.ArmorElemDefNullify.Location = New Point(8, 39)
        Me.ArmorElemDefNullify.Name = "ArmorElemDefNullify"
        Me.ArmorElemDefNullify.Text = "Nullify"
        Me.ArmorElemDefHalve.AccessibleDescription = "2"
        Me.ArmorElemDefHalve.AutoSize = True
        Me.ArmorElemDefHalve.Location = New Point(8, 60)
        Me.ArmorElemDefHalve.Name = "ArmorElemDefHalve"
        Me.ArmorElemDefHalve.Text = "Halve"
        Me.ArmorElemDefNone.AccessibleDescription = "255"
        Me.ArmorElemDefNone.AutoSize = True
        Me.ArmorElemDefNone.Location = New Point(8, 81)
        Me.ArmorElemDefNone.Name = "ArmorElemDefNone"
        Me.ArmorElemDefNone.Text = "None"
        Me.GroupBox34.Controls.Add(Me.Label147)
        Me.GroupBox34.Controls.Add(Me.ArmorStatusDef)
        Me.GroupBox34.Controls.Add(Me.Label148)
        Me.GroupBox34.Controls.Add(Me.ArmorMateriaGrowth)
        Me.GroupBox34.Controls.Add(Me.Label149)
        Me.GroupBox34.Controls.Add(Me.ArmorMateria0)
        Me.GroupBox34.Controls.Add(Me.ArmorMateria1)
        Me.GroupBox34.Controls.Add(Me.ArmorMateria2)
        Me.GroupBox34.Controls.Add(Me.ArmorMateria3)
        Me.GroupBox34.Controls.Add(Me.ArmorMateria4)
        Me.GroupBox34.Controls.Add(Me.ArmorMateria5)
        Me.GroupBox34.Controls.Add(Me.ArmorMateria6)
        Me.GroupBox34.Controls.Add(Me.ArmorMateria7)
        Me.GroupBox34.Location = New Point(408, 70)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New Size(352, 76)
        Me.GroupBox34.Text = "Status and growth"
        Me.GroupBox34.Size = New Size(352, 110)
        Me.Label147.AutoSize = True
        Me.Label147.Location = New Point(8, 21)
        Me.Label147.Text = "Status defence"
        Me.ArmorStatusDef.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ArmorStatusDef.Location = New Point(108, 18)
        Me.ArmorStatusDef.Name = "ArmorStatusDef"
        Me.ArmorStatusDef.Size = New Size(230, 21)
        Me.Label148.AutoSize = True
        Me.Label148.Location = New Point(8, 47)
        Me.Label148.Text = "Materia growth"
        Me.ArmorMateriaGrowth.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ArmorMateriaGrowth.Items.AddRange(New Object() {"0  None", "1  Normal", "2  Double", "3  Triple"})
        Me.ArmorMateriaGrowth.Location = New Point(108, 44)
        Me.ArmorMateriaGrowth.Name = "ArmorMateriaGrowth"
        Me.ArmorMateriaGrowth.Size = New Size(230, 21)
        Me.Label149.AutoSize = True
        Me.Label149.Location = New Point(8, 73)
        Me.Label149.Text = "Materia slots"
        Me.ArmorMateria0.BorderStyle = BorderStyle.Fixed3D
        Me.ArmorMateria0.Location = New Point(98, 68)
        Me.ArmorMateria0.Name = "ArmorMateria0"
        Me.ArmorMateria0.Size = New Size(24, 24)
        Me.ArmorMateria0.BackColor = SystemColors.ControlDark
        Me.ArmorMateria1.BorderStyle = BorderStyle.Fixed3D
        Me.ArmorMateria1.Location = New Point(128, 68)
        Me.ArmorMateria1.Name = "ArmorMateria1"
        Me.ArmorMateria1.Size = New Size(24, 24)
        Me.ArmorMateria1.BackColor = SystemColors.ControlDark
        Me.ArmorMateria2.BorderStyle = BorderStyle.Fixed3D
        Me.ArmorMateria2.Location = New Point(158, 68)
        Me.ArmorMateria2.Name = "ArmorMateria2"
        Me.ArmorMateria2.Size = New Size(24, 24)
        Me.ArmorMateria2.BackColor = SystemColors.ControlDark
        Me.ArmorMateria3.BorderStyle = BorderStyle.Fixed3D
        Me.ArmorMateria3.Location = New Point(188, 68)
        Me.ArmorMateria3.Name = "ArmorMateria3"
        Me.ArmorMateria3.Size = New Size(24, 24)
        Me.ArmorMateria3.BackColor = SystemColors.ControlDark
        Me.ArmorMateria4.BorderStyle = BorderStyle.Fixed3D
        Me.ArmorMateria4.Location = New Point(218, 68)
        Me.ArmorMateria4.Name = "ArmorMateria4"
        Me.ArmorMateria4.Size = New Size(24, 24)
        Me.ArmorMateria4.BackColor = SystemColors.ControlDark
        Me.ArmorMateria5.BorderStyle = BorderStyle.Fixed3D
        Me.ArmorMateria5.Location = New Point(248, 68)
        Me.ArmorMateria5.Name = "ArmorMateria5"
        Me.ArmorMateria5.Size = New Size(24, 24)
        Me.ArmorMateria5.BackColor = SystemColors.ControlDark
        Me.ArmorMateria6.BorderStyle = BorderStyle.Fixed3D
        Me.ArmorMateria6.Location = New Point(278, 68)
        Me.ArmorMateria6.Name = "ArmorMateria6"
        Me.ArmorMateria6.Size = New Size(24, 24)
        Me.ArmorMateria6.BackColor = SystemColors.ControlDark
        Me.ArmorMateria7.BorderStyle = BorderStyle.Fixed3D
        Me.ArmorMateria7.Location = New Point(308, 68)
        Me.ArmorMateria7.Name = "ArmorMateria7"
        Me.ArmorMateria7.Size = New Size(24, 24)
        Me.ArmorMateria7.BackColor = SystemColors.ControlDark
        Me.GroupBox35.Controls.Add(Me.Label150)
        Me.GroupBox35.Controls.Add(Me.ArmorStat1)
        Me.GroupBox35.Controls.Add(Me.Label151)
        Me.GroupBox35.Controls.Add(Me.ArmorStatInc0)
        Me.GroupBox35.Controls.Add(Me.Label152)
        Me.GroupBox35.Controls.Add(Me.ArmorStat2)
        Me.GroupBox35.Controls.Add(Me.Label153)
        Me.GroupBox35.Controls.Add(Me.ArmorStatInc1)
        Me.GroupBox35.Controls.Add(Me.Label154)
        Me.GroupBox35.Controls.Add(Me.ArmorStat3)
        Me.GroupBox35.Controls.Add(Me.Label155)
        Me.GroupBox35.Controls.Add(Me.ArmorStatInc2)
        Me.GroupBox35.Controls.Add(Me.Label156)
        Me.GroupBox35.Controls.Add(Me.ArmorStat4)
        Me.GroupBox35.Controls.Add(Me.Label157)
        Me.GroupBox35.Controls.Add(Me.ArmorStatInc3)
        Me.GroupBox35.Location = New Point(408, 186)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New Size(354, 128)
        Me.GroupBox35.Text = "Stat bonuses"
        Me.Label150.AutoSize = True
        Me.Label150.Location = New Point(8, 21)
        Me.Label150.Text = "Stat 1"
        Me.ArmorStat1.AccessibleDescription = "0"
        Me.ArmorStat1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ArmorStat1.Items.AddRange(New Object() {"Strength", "Vitality", "Magic", "Spirit", "Dexterity", "Luck", "None"})
        Me.ArmorStat1.Location = New Point(68, 18)
        Me.ArmorStat1.Name = "ArmorStat1"
        Me.ArmorStat1.Size = New Size(100, 21)
        Me.Label151.AutoSize = True
        Me.Label151.Location = New Point(180, 21)
        Me.Label151.Text = "Bonus 1"
        Me.ArmorStatInc0.AccessibleDescription = "255"
        Me.ArmorStatInc0.Location = New Point(240, 18)
        Me.ArmorStatInc0.Name = "ArmorStatInc0"
        Me.ArmorStatInc0.Size = New Size(100, 20)
        Me.Label152.AutoSize = True
        Me.Label152.Location = New Point(8, 47)
        Me.Label152.Text = "Stat 2"
        Me.ArmorStat2.AccessibleDescription = "1"
        Me.ArmorStat2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ArmorStat2.Items.AddRange(New Object() {"Strength", "Vitality", "Magic", "Spirit", "Dexterity", "Luck", "None"})
        Me.ArmorStat2.Location = New Point(68, 44)
        Me.ArmorStat2.Name = "ArmorStat2"
        Me.ArmorStat2.Size = New Size(100, 21)
        Me.Label153.AutoSize = True
        Me.Label153.Location = New Point(180, 47)
        Me.Label153.Text = "Bonus 2"
        Me.ArmorStatInc1.AccessibleDescription = "255"
        Me.ArmorStatInc1.Location = New Point(240, 44)
        Me.ArmorStatInc1.Name = "ArmorStatInc1"
        Me.ArmorStatInc1.Size = New Size(100, 20)
        Me.Label154.AutoSize = True
        Me.Label154.Location = New Point(8, 73)
        Me.Label154.Text = "Stat 3"
        Me.ArmorStat3.AccessibleDescription = "2"
        Me.ArmorStat3.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ArmorStat3.Items.AddRange(New Object() {"Strength", "Vitality", "Magic", "Spirit", "Dexterity", "Luck", "None"})
        Me.ArmorStat3.Location = New Point(68, 70)
        Me.ArmorStat3.Name = "ArmorStat3"
        Me.ArmorStat3.Size = New Size(100, 21)
        Me.Label155.AutoSize = True
        Me.Label155.Location = New Point(180, 73)
        Me.Label155.Text = "Bonus 3"
        Me.ArmorStatInc2.AccessibleDescription = "255"
        Me.ArmorStatInc2.Location = New Point(240, 70)
        Me.ArmorStatInc2.Name = "ArmorStatInc2"
        Me.ArmorStatInc2.Size = New Size(100, 20)
        Me.Label156.AutoSize = True
        Me.Label156.Location = New Point(8, 99)
        Me.Label156.Text = "Stat 4"
        Me.ArmorStat4.AccessibleDescription = "3"
        Me.ArmorStat4.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ArmorStat4.Items.AddRange(New Object() {"Strength", "Vitality", "Magic", "Spirit", "Dexterity", "Luck", "None"})
        Me.ArmorStat4.Location = New Point(68, 96)
        Me.ArmorStat4.Name = "ArmorStat4"
        Me.ArmorStat4.Size = New Size(100, 21)
        Me.Label157.AutoSize = True
        Me.Label157.Location = New Point(180, 99)
        Me.Label157.Text = "Bonus 4"
        Me.ArmorStatInc3.AccessibleDescription = "255"
        Me.ArmorStatInc3.Location = New Point(240, 96)
        Me.ArmorStatInc3.Name = "ArmorStatInc3"
        Me.ArmorStatInc3.Size = New Size(100, 20)
        Me.GroupBox8.Controls.Add(Me.ArmorElemFire)
        Me.GroupBox8.Controls.Add(Me.ArmorElemIce)
        Me.GroupBox8.Controls.Add(Me.ArmorElemBolt)
        Me.GroupBox8.Controls.Add(Me.ArmorElemEarth)
        Me.GroupBox8.Controls.Add(Me.ArmorElemPoison)
        Me.GroupBox8.Controls.Add(Me.ArmorElemGravity)
        Me.GroupBox8.Controls.Add(Me.ArmorElemWater)
        Me.GroupBox8.Controls.Add(Me.ArmorElemWind)
        Me.GroupBox8.Controls.Add(Me.ArmorElemHoly)
        Me.GroupBox8.Controls.Add(Me.ArmorElemHealth)
        Me.GroupBox8.Controls.Add(Me.ArmorElemCut)
        Me.GroupBox8.Controls.Add(Me.ArmorElemHit)
        Me.GroupBox8.Controls.Add(Me.ArmorElemPunch)
        Me.GroupBox8.Controls.Add(Me.ArmorElemShoot)
        Me.GroupBox8.Controls.Add(Me.ArmorElemShout)
        Me.GroupBox8.Controls.Add(Me.ArmorElemHidden)
        Me.GroupBox8.Location = New Point(408, 320)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New Size(410, 106)
        Me.GroupBox8.Text = "Elements"
        Me.ArmorElemFire.AccessibleDescription = "0"
        Me.ArmorElemFire.AutoSize = True
        Me.ArmorElemFire.Location = New Point(8, 18)
        Me.ArmorElemFire.Name = "ArmorElemFire"
        Me.ArmorElemFire.Text = "Fire"
        Me.ArmorElemIce.AccessibleDescription = "1"
        Me.ArmorElemIce.AutoSize = True
        Me.ArmorElemIce.Location = New Point(108, 18)
        Me.ArmorElemIce.Name = "ArmorElemIce"
        Me.ArmorElemIce.Text = "Ice"
        Me.ArmorElemBolt.AccessibleDescription = "2"
        Me.ArmorElemBolt.AutoSize = True
        Me.ArmorElemBolt.Location = New Point(208, 18)
        Me.ArmorElemBolt.Name = "ArmorElemBolt"
        Me.ArmorElemBolt.Text = "Bolt"
        Me.ArmorElemEarth.AccessibleDescription = "3"
        Me.ArmorElemEarth.AutoSize = True
        Me.ArmorElemEarth.Location = New Point(308, 18)
        Me.ArmorElemEarth.Name = "ArmorElemEarth"
        Me.ArmorElemEarth.Text = "Earth"
        Me.ArmorElemPoison.AccessibleDescription = "4"
        Me.ArmorElemPoison.AutoSize = True
        Me.ArmorElemPoison.Location = New Point(8, 38)
        Me.ArmorElemPoison.Name = "ArmorElemPoison"
        Me.ArmorElemPoison.Text = "Poison"
        Me.ArmorElemGravity.AccessibleDescription = "5"
        Me.ArmorElemGravity.AutoSize = True
        Me.ArmorElemGravity.Location = New Point(108, 38)
        Me.ArmorElemGravity.Name = "ArmorElemGravity"
        Me.ArmorElemGravity.Text = "Gravity"
        Me.ArmorElemWater.AccessibleDescription = "6"
        Me.ArmorElemWater.AutoSize = True
        Me.ArmorElemWater.Location = New Point(208, 38)
        Me.ArmorElemWater.Name = "ArmorElemWater"
        Me.ArmorElemWater.Text = "Water"
        Me.ArmorElemWind.AccessibleDescription = "7"
        Me.ArmorElemWind.AutoSize = True
        Me.ArmorElemWind.Location = New Point(308, 38)
        Me.ArmorElemWind.Name = "ArmorElemWind"
        Me.ArmorElemWind.Text = "Wind"
        Me.ArmorElemHoly.AccessibleDescription = "8"
        Me.ArmorElemHoly.AutoSize = True
        Me.ArmorElemHoly.Location = New Point(8, 58)
        Me.ArmorElemHoly.Name = "ArmorElemHoly"
        Me.ArmorElemHoly.Text = "Holy"
        Me.ArmorElemHealth.AccessibleDescription = "9"
        Me.ArmorElemHealth.AutoSize = True
        Me.ArmorElemHealth.Location = New Point(108, 58)
        Me.ArmorElemHealth.Name = "ArmorElemHealth"
        Me.ArmorElemHealth.Text = "Health"
        Me.ArmorElemCut.AccessibleDescription = "10"
        Me.ArmorElemCut.AutoSize = True
        Me.ArmorElemCut.Location = New Point(208, 58)
        Me.ArmorElemCut.Name = "ArmorElemCut"
        Me.ArmorElemCut.Text = "Cut"
        Me.ArmorElemHit.AccessibleDescription = "11"
        Me.ArmorElemHit.AutoSize = True
        Me.ArmorElemHit.Location = New Point(308, 58)
        Me.ArmorElemHit.Name = "ArmorElemHit"
        Me.ArmorElemHit.Text = "Hit"
        Me.ArmorElemPunch.AccessibleDescription = "12"
        Me.ArmorElemPunch.AutoSize = True
        Me.ArmorElemPunch.Location = New Point(8, 78)
        Me.ArmorElemPunch.Name = "ArmorElemPunch"
        Me.ArmorElemPunch.Text = "Punch"
        Me.ArmorElemShoot.AccessibleDescription = "13"
        Me.ArmorElemShoot.AutoSize = True
        Me.ArmorElemShoot.Location = New Point(108, 78)
        Me.ArmorElemShoot.Name = "ArmorElemShoot"
        Me.ArmorElemShoot.Text = "Shoot"
        Me.ArmorElemShout.AccessibleDescription = "14"
        Me.ArmorElemShout.AutoSize = True
        Me.ArmorElemShout.Location = New Point(208, 78)
        Me.ArmorElemShout.Name = "ArmorElemShout"
        Me.ArmorElemShout.Text = "Shout"
        Me.ArmorElemHidden.AccessibleDescription = "15"
        Me.ArmorElemHidden.AutoSize = True
        Me.ArmorElemHidden.Location = New Point(308, 78)
        Me.ArmorElemHidden.Name = "ArmorElemHidden"
        Me.ArmorElemHidden.Text = "Hidden"
        Me.GroupBox36.Controls.Add(Me.ArmorEquipCloud)
        Me.GroupBox36.Controls.Add(Me.ArmorEquipBarret)
        Me.GroupBox36.Controls.Add(Me.ArmorEquipTifa)
        Me.GroupBox36.Controls.Add(Me.ArmorEquipAeris)
        Me.GroupBox36.Controls.Add(Me.ArmorEquipRed)
        Me.GroupBox36.Controls.Add(Me.ArmorEquipYuffie)
        Me.GroupBox36.Controls.Add(Me.ArmorEquipCait)
        Me.GroupBox36.Controls.Add(Me.ArmorEquipVincent)
        Me.GroupBox36.Controls.Add(Me.ArmorEquipCid)
        Me.GroupBox36.Controls.Add(Me.ArmorEquipYoungCloud)
        Me.GroupBox36.Controls.Add(Me.ArmorEquipSephiroth)
        Me.GroupBox36.Location = New Point(824, 70)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New Size(120, 246)
        Me.GroupBox36.Text = "Equipped by"
        Me.ArmorEquipCloud.AccessibleDescription = "0"
        Me.ArmorEquipCloud.AutoSize = True
        Me.ArmorEquipCloud.Location = New Point(8, 18)
        Me.ArmorEquipCloud.Name = "ArmorEquipCloud"
        Me.ArmorEquipCloud.Text = "Cloud"
        Me.ArmorEquipBarret.AccessibleDescription = "1"
        Me.ArmorEquipBarret.AutoSize = True
        Me.ArmorEquipBarret.Location = New Point(8, 38)
        Me.ArmorEquipBarret.Name = "ArmorEquipBarret"
        Me.ArmorEquipBarret.Text = "Barret"
        Me.ArmorEquipTifa.AccessibleDescription = "2"
        Me.ArmorEquipTifa.AutoSize = True
        Me.ArmorEquipTifa.Location = New Point(8, 58)
        Me.ArmorEquipTifa.Name = "ArmorEquipTifa"
        Me.ArmorEquipTifa.Text = "Tifa"
        Me.ArmorEquipAeris.AccessibleDescription = "3"
        Me.ArmorEquipAeris.AutoSize = True
        Me.ArmorEquipAeris.Location = New Point(8, 78)
        Me.ArmorEquipAeris.Name = "ArmorEquipAeris"
        Me.ArmorEquipAeris.Text = "Aeris"
        Me.ArmorEquipRed.AccessibleDescription = "4"
        Me.ArmorEquipRed.AutoSize = True
        Me.ArmorEquipRed.Location = New Point(8, 98)
        Me.ArmorEquipRed.Name = "ArmorEquipRed"
        Me.ArmorEquipRed.Text = "Red"
        Me.ArmorEquipYuffie.AccessibleDescription = "5"
        Me.ArmorEquipYuffie.AutoSize = True
        Me.ArmorEquipYuffie.Location = New Point(8, 118)
        Me.ArmorEquipYuffie.Name = "ArmorEquipYuffie"
        Me.ArmorEquipYuffie.Text = "Yuffie"
        Me.ArmorEquipCait.AccessibleDescription = "6"
        Me.ArmorEquipCait.AutoSize = True
        Me.ArmorEquipCait.Location = New Point(8, 138)
        Me.ArmorEquipCait.Name = "ArmorEquipCait"
        Me.ArmorEquipCait.Text = "Cait"
        Me.ArmorEquipVincent.AccessibleDescription = "7"
        Me.ArmorEquipVincent.AutoSize = True
        Me.ArmorEquipVincent.Location = New Point(8, 158)
        Me.ArmorEquipVincent.Name = "ArmorEquipVincent"
        Me.ArmorEquipVincent.Text = "Vincent"
        Me.ArmorEquipCid.AccessibleDescription = "8"
        Me.ArmorEquipCid.AutoSize = True
        Me.ArmorEquipCid.Location = New Point(8, 178)
        Me.ArmorEquipCid.Name = "ArmorEquipCid"
        Me.ArmorEquipCid.Text = "Cid"
        Me.ArmorEquipYoungCloud.AccessibleDescription = "9"
        Me.ArmorEquipYoungCloud.AutoSize = True
        Me.ArmorEquipYoungCloud.Location = New Point(8, 198)
        Me.ArmorEquipYoungCloud.Name = "ArmorEquipYoungCloud"
        Me.ArmorEquipYoungCloud.Text = "Young Cloud"
        Me.ArmorEquipSephiroth.AccessibleDescription = "10"
        Me.ArmorEquipSephiroth.AutoSize = True
        Me.ArmorEquipSephiroth.Location = New Point(8, 218)
        Me.ArmorEquipSephiroth.Name = "ArmorEquipSephiroth"
        Me.ArmorEquipSephiroth.Text = "Sephiroth"
        Me.AccessoryTab.Controls.Add(Me.AccessoryList)
        Me.AccessoryTab.Controls.Add(Me.Label62)
        Me.AccessoryTab.Controls.Add(Me.Label10)
        Me.AccessoryTab.Controls.Add(Me.GroupBox37)
        Me.AccessoryTab.Controls.Add(Me.GroupBox38)
        Me.AccessoryTab.Controls.Add(Me.GroupBox9)
        Me.AccessoryTab.Controls.Add(Me.GroupBox39)
        Me.AccessoryTab.Controls.Add(Me.GroupBox17)
        Me.AccessoryTab.Name = "AccessoryTab"
        Me.AccessoryTab.Text = "Accessory"
        Me.AccessoryTab.UseVisualStyleBackColor = True
        Me.AccessoryList.IntegralHeight = False
        Me.AccessoryList.Location = New Point(6, 6)
        Me.AccessoryList.Name = "AccessoryList"
        Me.AccessoryList.Size = New Size(200, 706)
        Me.Label62.AutoSize = True
        Me.Label62.Location = New Point(220, 10)
        Me.Label62.Name = "Label62"
        Me.Label10.Location = New Point(220, 30)
        Me.Label10.Size = New Size(900, 30)
        Me.Label10.Name = "Label10"
        Me.GroupBox37.Controls.Add(Me.Label158)
        Me.GroupBox37.Controls.Add(Me.AccessoryStat0)
        Me.GroupBox37.Controls.Add(Me.Label159)
        Me.GroupBox37.Controls.Add(Me.AccessoryStatInc0)
        Me.GroupBox37.Controls.Add(Me.Label160)
        Me.GroupBox37.Controls.Add(Me.AccessoryStat1)
        Me.GroupBox37.Controls.Add(Me.Label161)
        Me.GroupBox37.Controls.Add(Me.AccessoryStatInc1)
        Me.GroupBox37.Controls.Add(Me.Label162)
        Me.GroupBox37.Controls.Add(Me.AccessorySpecial)
        Me.GroupBox37.Controls.Add(Me.AccessoryUseItem)
        Me.GroupBox37.Controls.Add(Me.AccessoryUseBattle)
        Me.GroupBox37.Controls.Add(Me.AccessoryUseShops)
        Me.GroupBox37.Location = New Point(220, 70)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New Size(202, 154)
        Me.GroupBox37.Text = "Accessory"
        Me.GroupBox37.Size = New Size(202, 216)
        Me.Label158.AutoSize = True
        Me.Label158.Location = New Point(8, 21)
        Me.Label158.Text = "Stat 1"
        Me.AccessoryStat0.AccessibleDescription = "0"
        Me.AccessoryStat0.DropDownStyle = ComboBoxStyle.DropDownList
        Me.AccessoryStat0.Items.AddRange(New Object() {"Strength", "Vitality", "Magic", "Spirit", "Dexterity", "Luck", "None"})
        Me.AccessoryStat0.Location = New Point(88, 18)
        Me.AccessoryStat0.Name = "AccessoryStat0"
        Me.AccessoryStat0.Size = New Size(100, 21)
        Me.Label159.AutoSize = True
        Me.Label159.Location = New Point(8, 47)
        Me.Label159.Text = "Bonus 1"
        Me.AccessoryStatInc0.AccessibleDescription = "255"
        Me.AccessoryStatInc0.Location = New Point(88, 44)
        Me.AccessoryStatInc0.Name = "AccessoryStatInc0"
        Me.AccessoryStatInc0.Size = New Size(100, 20)
        Me.Label160.AutoSize = True
        Me.Label160.Location = New Point(8, 73)
        Me.Label160.Text = "Stat 2"
        Me.AccessoryStat1.AccessibleDescription = "1"
        Me.AccessoryStat1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.AccessoryStat1.Items.AddRange(New Object() {"Strength", "Vitality", "Magic", "Spirit", "Dexterity", "Luck", "None"})
        Me.AccessoryStat1.Location = New Point(88, 70)
        Me.AccessoryStat1.Name = "AccessoryStat1"
        Me.AccessoryStat1.Size = New Size(100, 21)
        Me.Label161.AutoSize = True
        Me.Label161.Location = New Point(8, 99)
        Me.Label161.Text = "Bonus 2"
        Me.AccessoryStatInc1.AccessibleDescription = "255"
        Me.AccessoryStatInc1.Location = New Point(88, 96)
        Me.AccessoryStatInc1.Name = "AccessoryStatInc1"
        Me.AccessoryStatInc1.Size = New Size(100, 20)
        Me.Label162.AutoSize = True
        Me.Label162.Location = New Point(8, 125)
        Me.Label162.Text = "Special"
        Me.AccessorySpecial.DropDownStyle = ComboBoxStyle.DropDownList
        Me.AccessorySpecial.Items.AddRange(New Object() {"00  ??", "01  ??", "02  ??", "03  ??", "04  ??", "05  ??", "06  ??", "07  ??", "08  ??", "09  ??", "0A  ??", "0B  ??", "0C  ??", "0D  ??", "0E  ??", "0F  ??", "FF  None"})
        Me.AccessorySpecial.Location = New Point(88, 122)
        Me.AccessorySpecial.Name = "AccessorySpecial"
        Me.AccessorySpecial.Size = New Size(100, 21)
        Me.AccessoryUseItem.AccessibleDescription = "2"
        Me.AccessoryUseItem.AutoSize = True
        Me.AccessoryUseItem.Location = New Point(8, 148)
        Me.AccessoryUseItem.Name = "AccessoryUseItem"
        Me.AccessoryUseItem.Text = "Usable in menu"
        Me.AccessoryUseBattle.AccessibleDescription = "1"
        Me.AccessoryUseBattle.AutoSize = True
        Me.AccessoryUseBattle.Location = New Point(8, 168)
        Me.AccessoryUseBattle.Name = "AccessoryUseBattle"
        Me.AccessoryUseBattle.Text = "Usable in battle"
        Me.AccessoryUseShops.AccessibleDescription = "0"
        Me.AccessoryUseShops.AutoSize = True
        Me.AccessoryUseShops.Location = New Point(8, 188)
        Me.AccessoryUseShops.Name = "AccessoryUseShops"
        Me.AccessoryUseShops.Text = "Sellable"
        Me.GroupBox38.Controls.Add(Me.AccessoryElemDefAbsorb)
        Me.GroupBox38.Controls.Add(Me.AccessoryElemDefNullify)
        Me.GroupBox38.Controls.Add(Me.AccessoryElemDefHalve)
        Me.GroupBox38.Controls.Add(Me.AccessoryElemDefNone)
        Me.GroupBox38.Location = New Point(220, 292)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New Size(202, 110)
        Me.GroupBox38.Text = "Element defence"
        Me.AccessoryElemDefAbsorb.AccessibleDescription = "0"
        Me.AccessoryElemDefAbsorb.AutoSize = True
        Me.AccessoryElemDefAbsorb.Location = New Point(8, 18)
        Me.AccessoryElemDefAbsorb.Name = "AccessoryElemDefAbsorb"
        Me.AccessoryElemDefAbsorb.Text = "Absorb"
        Me.AccessoryElemDefNullify.AccessibleDescription = "1"
        Me.AccessoryElemDefNullify.AutoSize = True
        Me.AccessoryElemDefNullify.Location = New Point(8, 39)
        Me.AccessoryElemDefNullify.Name = "AccessoryElemDefNullify"
        Me.AccessoryElemDefNullify.Text = "Nullify"
        Me.AccessoryElemDefHalve.AccessibleDescription = "2"
        Me.AccessoryElemDefHalve.AutoSize = True
        Me.AccessoryElemDefHalve.Location = New Point(8, 60)
        Me.AccessoryElemDefHalve.Name = "AccessoryElemDefHalve"
        Me.AccessoryElemDefHalve.Text = "Halve"
        Me.AccessoryElemDefNone.AccessibleDescription = "255"
        Me.AccessoryElemDefNone.AutoSize = True
        Me.AccessoryElemDefNone.Location = New Point(8, 81)
        Me.AccessoryElemDefNone.Name = "AccessoryElemDefNone"
        Me.AccessoryElemDefNone.Text = "None"
        Me.GroupBox9.Controls.Add(Me.AccessoryElemFire)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemIce)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemBolt)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemEarth)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemPoison)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemGravity)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemWater)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemWind)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemHoly)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemHealth)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemCut)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemHit)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemPunch)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemShoot)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemShout)
        Me.GroupBox9.Controls.Add(Me.AccessoryElemHidden)
        Me.GroupBox9.Location = New Point(428, 70)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New Size(410, 106)
        Me.GroupBox9.Text = "Elements"
        Me.AccessoryElemFire.AccessibleDescription = "0"
        Me.AccessoryElemFire.AutoSize = True
        Me.AccessoryElemFire.Location = New Point(8, 18)
        Me.AccessoryElemFire.Name = "AccessoryElemFire"
        Me.AccessoryElemFire.Text = "Fire"
        Me.AccessoryElemIce.AccessibleDescription = "1"
        Me.AccessoryElemIce.AutoSize = True
        Me.AccessoryElemIce.Location = New Point(108, 18)
        Me.AccessoryElemIce.Name = "AccessoryElemIce"
        Me.AccessoryElemIce.Text = "Ice"
        Me.AccessoryElemBolt.AccessibleDescription = "2"
        Me.AccessoryElemBolt.AutoSize = True
        Me.AccessoryElemBolt.Location = New Point(208, 18)
        Me.AccessoryElemBolt.Name = "AccessoryElemBolt"
        Me.AccessoryElemBolt.Text = "Bolt"
        Me.AccessoryElemEarth.AccessibleDescription = "3"
        Me.AccessoryElemEarth.AutoSize = True
        Me.AccessoryElemEarth.Location = New Point(308, 18)
        Me.AccessoryElemEarth.Name = "AccessoryElemEarth"
        Me.AccessoryElemEarth.Text = "Earth"
        Me.AccessoryElemPoison.AccessibleDescription = "4"
        Me.AccessoryElemPoison.AutoSize = True
        Me.AccessoryElemPoison.Location = New Point(8, 38)
        Me.AccessoryElemPoison.Name = "AccessoryElemPoison"
        Me.AccessoryElemPoison.Text = "Poison"
        Me.AccessoryElemGravity.AccessibleDescription = "5"
        Me.AccessoryElemGravity.AutoSize = True
        Me.AccessoryElemGravity.Location = New Point(108, 38)
        Me.AccessoryElemGravity.Name = "AccessoryElemGravity"
        Me.AccessoryElemGravity.Text = "Gravity"
        Me.AccessoryElemWater.AccessibleDescription = "6"
        Me.AccessoryElemWater.AutoSize = True
        Me.AccessoryElemWater.Location = New Point(208, 38)
        Me.AccessoryElemWater.Name = "AccessoryElemWater"
        Me.AccessoryElemWater.Text = "Water"
        Me.AccessoryElemWind.AccessibleDescription = "7"
        Me.AccessoryElemWind.AutoSize = True
        Me.AccessoryElemWind.Location = New Point(308, 38)
        Me.AccessoryElemWind.Name = "AccessoryElemWind"
        Me.AccessoryElemWind.Text = "Wind"
        Me.AccessoryElemHoly.AccessibleDescription = "8"
        Me.AccessoryElemHoly.AutoSize = True
        Me.AccessoryElemHoly.Location = New Point(8, 58)
        Me.AccessoryElemHoly.Name = "AccessoryElemHoly"
        Me.AccessoryElemHoly.Text = "Holy"
        Me.AccessoryElemHealth.AccessibleDescription = "9"
        Me.AccessoryElemHealth.AutoSize = True
        Me.AccessoryElemHealth.Location = New Point(108, 58)
        Me.AccessoryElemHealth.Name = "AccessoryElemHealth"
        Me.AccessoryElemHealth.Text = "Health"
        Me.AccessoryElemCut.AccessibleDescription = "10"
        Me.AccessoryElemCut.AutoSize = True
        Me.AccessoryElemCut.Location = New Point(208, 58)
        Me.AccessoryElemCut.Name = "AccessoryElemCut"
        Me.AccessoryElemCut.Text = "Cut"
        Me.AccessoryElemHit.AccessibleDescription = "11"
        Me.AccessoryElemHit.AutoSize = True
        Me.AccessoryElemHit.Location = New Point(308, 58)
        Me.AccessoryElemHit.Name = "AccessoryElemHit"
        Me.AccessoryElemHit.Text = "Hit"
        Me.AccessoryElemPunch.AccessibleDescription = "12"
        Me.AccessoryElemPunch.AutoSize = True
        Me.AccessoryElemPunch.Location = New Point(8, 78)
        Me.AccessoryElemPunch.Name = "AccessoryElemPunch"
        Me.AccessoryElemPunch.Text = "Punch"
        Me.AccessoryElemShoot.AccessibleDescription = "13"
        Me.AccessoryElemShoot.AutoSize = True
        Me.AccessoryElemShoot.Location = New Point(108, 78)
        Me.AccessoryElemShoot.Name = "AccessoryElemShoot"
        Me.AccessoryElemShoot.Text = "Shoot"
        Me.AccessoryElemShout.AccessibleDescription = "14"
        Me.AccessoryElemShout.AutoSize = True
        Me.AccessoryElemShout.Location = New Point(208, 78)
        Me.AccessoryElemShout.Name = "AccessoryElemShout"
        Me.AccessoryElemShout.Text = "Shout"
        Me.AccessoryElemHidden.AccessibleDescription = "15"
        Me.AccessoryElemHidden.AutoSize = True
        Me.AccessoryElemHidden.Location = New Point(308, 78)
        Me.AccessoryElemHidden.Name = "AccessoryElemHidden"
        Me.AccessoryElemHidden.Text = "Hidden"
        Me.GroupBox39.Controls.Add(Me.AccessoryEquipCloud)
        Me.GroupBox39.Controls.Add(Me.AccessoryEquipBarret)
        Me.GroupBox39.Controls.Add(Me.AccessoryEquipTifa)
        Me.GroupBox39.Controls.Add(Me.AccessoryEquipAeris)
        Me.GroupBox39.Controls.Add(Me.AccessoryEquipRed)
        Me.GroupBox39.Controls.Add(Me.AccessoryEquipYuffie)
        Me.GroupBox39.Controls.Add(Me.AccessoryEquipCait)
        Me.GroupBox39.Controls.Add(Me.AccessoryEquipVincent)
        Me.GroupBox39.Controls.Add(Me.AccessoryEquipCid)
        Me.GroupBox39.Controls.Add(Me.AccessoryEquipYoungCloud)
        Me.GroupBox39.Controls.Add(Me.AccessoryEquipSephiroth)
        Me.GroupBox39.Location = New Point(428, 182)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New Size(410, 86)
        Me.GroupBox39.Text = "Equipped by"
        Me.AccessoryEquipCloud.AccessibleDescription = "0"
        Me.AccessoryEquipCloud.AutoSize = True
        Me.AccessoryEquipCloud.Location = New Point(8, 18)
        Me.AccessoryEquipCloud.Name = "AccessoryEquipCloud"
        Me.AccessoryEquipCloud.Text = "Cloud"
        Me.AccessoryEquipBarret.AccessibleDescription = "1"
        Me.AccessoryEquipBarret.AutoSize = True
        Me.AccessoryEquipBarret.Location = New Point(108, 18)
        Me.AccessoryEquipBarret.Name = "AccessoryEquipBarret"
        Me.AccessoryEquipBarret.Text = "Barret"
        Me.AccessoryEquipTifa.AccessibleDescription = "2"
        Me.AccessoryEquipTifa.AutoSize = True
        Me.AccessoryEquipTifa.Location = New Point(208, 18)
        Me.AccessoryEquipTifa.Name = "AccessoryEquipTifa"
        Me.AccessoryEquipTifa.Text = "Tifa"
        Me.AccessoryEquipAeris.AccessibleDescription = "3"
        Me.AccessoryEquipAeris.AutoSize = True
        Me.AccessoryEquipAeris.Location = New Point(308, 18)
        Me.AccessoryEquipAeris.Name = "AccessoryEquipAeris"
        Me.AccessoryEquipAeris.Text = "Aeris"
        Me.AccessoryEquipRed.AccessibleDescription = "4"
        Me.AccessoryEquipRed.AutoSize = True
        Me.AccessoryEquipRed.Location = New Point(8, 38)
        Me.AccessoryEquipRed.Name = "AccessoryEquipRed"
        Me.AccessoryEquipRed.Text = "Red"
        Me.AccessoryEquipYuffie.AccessibleDescription = "5"
        Me.AccessoryEquipYuffie.AutoSize = True
        Me.AccessoryEquipYuffie.Location = New Point(108, 38)
        Me.AccessoryEquipYuffie.Name = "AccessoryEquipYuffie"
        Me.AccessoryEquipYuffie.Text = "Yuffie"
        Me.AccessoryEquipCait.AccessibleDescription = "6"
        Me.AccessoryEquipCait.AutoSize = True
        Me.AccessoryEquipCait.Location = New Point(208, 38)
        Me.AccessoryEquipCait.Name = "AccessoryEquipCait"
        Me.AccessoryEquipCait.Text = "Cait"
        Me.AccessoryEquipVincent.AccessibleDescription = "7"
        Me.AccessoryEquipVincent.AutoSize = True
        Me.AccessoryEquipVincent.Location = New Point(308, 38)
        Me.AccessoryEquipVincent.Name = "AccessoryEquipVincent"
        Me.AccessoryEquipVincent.Text = "Vincent"
        Me.AccessoryEquipCid.AccessibleDescription = "8"
        Me.AccessoryEquipCid.AutoSize = True
        Me.AccessoryEquipCid.Location = New Point(8, 58)
        Me.AccessoryEquipCid.Name = "AccessoryEquipCid"
        Me.AccessoryEquipCid.Text = "Cid"
        Me.AccessoryEquipYoungCloud.AccessibleDescription = "9"
        Me.AccessoryEquipYoungCloud.AutoSize = True
        Me.AccessoryEquipYoungCloud.Location = New Point(108, 58)
        Me.AccessoryEquipYoungCloud.Name = "AccessoryEquipYoungCloud"
        Me.AccessoryEquipYoungCloud.Text = "Young Cloud"
        Me.AccessoryEquipSephiroth.AccessibleDescription = "10"
        Me.AccessoryEquipSephiroth.AutoSize = True
        Me.AccessoryEquipSephiroth.Location = New Point(208, 58)
        Me.AccessoryEquipSephiroth.Name = "AccessoryEquipSephiroth"
        Me.AccessoryEquipSephiroth.Text = "Sephiroth"
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusDeath)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusNearDeath)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusSleep)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusPoison)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusSadness)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusFury)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusConfusion)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusSilence)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusHaste)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusSlow)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusStop)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusFrog)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusMini)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusSlowNumb)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusPetrify)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusRegen)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusBarrier)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusMBarrier)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusReflect)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusDual)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusShield)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusDSentence)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusManip)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusBerserk)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusPeerless)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusParalysis)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusDarkness)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusDualDrain)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusDeathForce)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusResist)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusLuckyGirl)
        Me.GroupBox17.Controls.Add(Me.AccessoryStatusImprisoned)
        Me.GroupBox17.Location = New Point(844, 70)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New Size(210, 346)
        Me.GroupBox17.Text = "Statuses"
        Me.AccessoryStatusDeath.AccessibleDescription = "0"
        Me.AccessoryStatusDeath.AutoSize = True
        Me.AccessoryStatusDeath.Location = New Point(8, 18)
        Me.AccessoryStatusDeath.Name = "AccessoryStatusDeath"
        Me.AccessoryStatusDeath.Text = "Death"
        Me.AccessoryStatusNearDeath.AccessibleDescription = "1"
        Me.AccessoryStatusNearDeath.AutoSize = True
        Me.AccessoryStatusNearDeath.Location = New Point(108, 18)
        Me.AccessoryStatusNearDeath.Name = "AccessoryStatusNearDeath"
        Me.AccessoryStatusNearDeath.Text = "Near-death"
        Me.AccessoryStatusSleep.AccessibleDescription = "2"
        Me.AccessoryStatusSleep.AutoSize = True
        Me.AccessoryStatusSleep.Location = New Point(8, 38)
        Me.AccessoryStatusSleep.Name = "AccessoryStatusSleep"
        Me.AccessoryStatusSleep.Text = "Sleep"
        Me.AccessoryStatusPoison.AccessibleDescription = "3"
        Me.AccessoryStatusPoison.AutoSize = True
        Me.AccessoryStatusPoison.Location = New Point(108, 38)
        Me.AccessoryStatusPoison.Name = "AccessoryStatusPoison"
        Me.AccessoryStatusPoison.Text = "Poison"
        Me.AccessoryStatusSadness.AccessibleDescription = "4"
        Me.AccessoryStatusSadness.AutoSize = True
        Me.AccessoryStatusSadness.Location = New Point(8, 58)
        Me.AccessoryStatusSadness.Name = "AccessoryStatusSadness"
        Me.AccessoryStatusSadness.Text = "Sadness"
        Me.AccessoryStatusFury.AccessibleDescription = "5"
        Me.AccessoryStatusFury.AutoSize = True
        Me.AccessoryStatusFury.Location = New Point(108, 58)
        Me.AccessoryStatusFury.Name = "AccessoryStatusFury"
        Me.AccessoryStatusFury.Text = "Fury"
        Me.AccessoryStatusConfusion.AccessibleDescription = "6"
        Me.AccessoryStatusConfusion.AutoSize = True
        Me.AccessoryStatusConfusion.Location = New Point(8, 78)
        Me.AccessoryStatusConfusion.Name = "AccessoryStatusConfusion"
        Me.AccessoryStatusConfusion.Text = "Confusion"
        Me.AccessoryStatusSilence.AccessibleDescription = "7"
        Me.AccessoryStatusSilence.AutoSize = True
        Me.AccessoryStatusSilence.Location = New Point(108, 78)
        Me.AccessoryStatusSilence.Name = "AccessoryStatusSilence"
        Me.AccessoryStatusSilence.Text = "Silence"
        Me.AccessoryStatusHaste.AccessibleDescription = "8"
        Me.AccessoryStatusHaste.AutoSize = True
        Me.AccessoryStatusHaste.Location = New Point(8, 98)
        Me.AccessoryStatusHaste.Name = "AccessoryStatusHaste"
        Me.AccessoryStatusHaste.Text = "Haste"
        Me.AccessoryStatusSlow.AccessibleDescription = "9"
        Me.AccessoryStatusSlow.AutoSize = True
        Me.AccessoryStatusSlow.Location = New Point(108, 98)
        Me.AccessoryStatusSlow.Name = "AccessoryStatusSlow"
        Me.AccessoryStatusSlow.Text = "Slow"
        Me.AccessoryStatusStop.AccessibleDescription = "10"
        Me.AccessoryStatusStop.AutoSize = True
        Me.AccessoryStatusStop.Location = New Point(8, 118)
        Me.AccessoryStatusStop.Name = "AccessoryStatusStop"
        Me.AccessoryStatusStop.Text = "Stop"
        Me.AccessoryStatusFrog.AccessibleDescription = "11"
        Me.AccessoryStatusFrog.AutoSize = True
        Me.AccessoryStatusFrog.Location = New Point(108, 118)
        Me.AccessoryStatusFrog.Name = "AccessoryStatusFrog"
        Me.AccessoryStatusFrog.Text = "Frog"
        Me.AccessoryStatusMini.AccessibleDescription = "12"
        Me.AccessoryStatusMini.AutoSize = True
        Me.AccessoryStatusMini.Location = New Point(8, 138)
        Me.AccessoryStatusMini.Name = "AccessoryStatusMini"
        Me.AccessoryStatusMini.Text = "Mini"
        Me.AccessoryStatusSlowNumb.AccessibleDescription = "13"
        Me.AccessoryStatusSlowNumb.AutoSize = True
        Me.AccessoryStatusSlowNumb.Location = New Point(108, 138)
        Me.AccessoryStatusSlowNumb.Name = "AccessoryStatusSlowNumb"
        Me.AccessoryStatusSlowNumb.Text = "Slow-numb"
        Me.AccessoryStatusPetrify.AccessibleDescription = "14"
        Me.AccessoryStatusPetrify.AutoSize = True
        Me.AccessoryStatusPetrify.Location = New Point(8, 158)
        Me.AccessoryStatusPetrify.Name = "AccessoryStatusPetrify"
        Me.AccessoryStatusPetrify.Text = "Petrify"
        Me.AccessoryStatusRegen.AccessibleDescription = "15"
        Me.AccessoryStatusRegen.AutoSize = True
        Me.AccessoryStatusRegen.Location = New Point(108, 158)
        Me.AccessoryStatusRegen.Name = "AccessoryStatusRegen"
        Me.AccessoryStatusRegen.Text = "Regen"
        Me.AccessoryStatusBarrier.AccessibleDescription = "16"
        Me.AccessoryStatusBarrier.AutoSize = True
        Me.AccessoryStatusBarrier.Location = New Point(8, 178)
        Me.AccessoryStatusBarrier.Name = "AccessoryStatusBarrier"
        Me.AccessoryStatusBarrier.Text = "Barrier"
        Me.AccessoryStatusMBarrier.AccessibleDescription = "17"
        Me.AccessoryStatusMBarrier.AutoSize = True
        Me.AccessoryStatusMBarrier.Location = New Point(108, 178)
        Me.AccessoryStatusMBarrier.Name = "AccessoryStatusMBarrier"
        Me.AccessoryStatusMBarrier.Text = "MBarrier"
        Me.AccessoryStatusReflect.AccessibleDescription = "18"
        Me.AccessoryStatusReflect.AutoSize = True
        Me.AccessoryStatusReflect.Location = New Point(8, 198)
        Me.AccessoryStatusReflect.Name = "AccessoryStatusReflect"
        Me.AccessoryStatusReflect.Text = "Reflect"
        Me.AccessoryStatusDual.AccessibleDescription = "19"
        Me.AccessoryStatusDual.AutoSize = True
        Me.AccessoryStatusDual.Location = New Point(108, 198)
        Me.AccessoryStatusDual.Name = "AccessoryStatusDual"
        Me.AccessoryStatusDual.Text = "Dual"
        Me.AccessoryStatusShield.AccessibleDescription = "20"
        Me.AccessoryStatusShield.AutoSize = True
        Me.AccessoryStatusShield.Location = New Point(8, 218)
        Me.AccessoryStatusShield.Name = "AccessoryStatusShield"
        Me.AccessoryStatusShield.Text = "Shield"
        Me.AccessoryStatusDSentence.AccessibleDescription = "21"
        Me.AccessoryStatusDSentence.AutoSize = True
        Me.AccessoryStatusDSentence.Location = New Point(108, 218)
        Me.AccessoryStatusDSentence.Name = "AccessoryStatusDSentence"
        Me.AccessoryStatusDSentence.Text = "D.Sentence"
        Me.AccessoryStatusManip.AccessibleDescription = "22"
        Me.AccessoryStatusManip.AutoSize = True
        Me.AccessoryStatusManip.Location = New Point(8, 238)
        Me.AccessoryStatusManip.Name = "AccessoryStatusManip"
        Me.AccessoryStatusManip.Text = "Manipulate"
        Me.AccessoryStatusBerserk.AccessibleDescription = "23"
        Me.AccessoryStatusBerserk.AutoSize = True
        Me.AccessoryStatusBerserk.Location = New Point(108, 238)
        Me.AccessoryStatusBerserk.Name = "AccessoryStatusBerserk"
        Me.AccessoryStatusBerserk.Text = "Berserk"
        Me.AccessoryStatusPeerless.AccessibleDescription = "24"
        Me.AccessoryStatusPeerless.AutoSize = True
        Me.AccessoryStatusPeerless.Location = New Point(8, 258)
        Me.AccessoryStatusPeerless.Name = "AccessoryStatusPeerless"
        Me.AccessoryStatusPeerless.Text = "Peerless"
        Me.AccessoryStatusParalysis.AccessibleDescription = "25"
        Me.AccessoryStatusParalysis.AutoSize = True
        Me.AccessoryStatusParalysis.Location = New Point(108, 258)
        Me.AccessoryStatusParalysis.Name = "AccessoryStatusParalysis"
        Me.AccessoryStatusParalysis.Text = "Paralysis"
        Me.AccessoryStatusDarkness.AccessibleDescription = "26"
        Me.AccessoryStatusDarkness.AutoSize = True
        Me.AccessoryStatusDarkness.Location = New Point(8, 278)
        Me.AccessoryStatusDarkness.Name = "AccessoryStatusDarkness"
        Me.AccessoryStatusDarkness.Text = "Darkness"
        Me.AccessoryStatusDualDrain.AccessibleDescription = "27"
        Me.AccessoryStatusDualDrain.AutoSize = True
        Me.AccessoryStatusDualDrain.Location = New Point(108, 278)
        Me.AccessoryStatusDualDrain.Name = "AccessoryStatusDualDrain"
        Me.AccessoryStatusDualDrain.Text = "Dual drain"
        Me.AccessoryStatusDeathForce.AccessibleDescription = "28"
        Me.AccessoryStatusDeathForce.AutoSize = True
        Me.AccessoryStatusDeathForce.Location = New Point(8, 298)
        Me.AccessoryStatusDeathForce.Name = "AccessoryStatusDeathForce"
        Me.AccessoryStatusDeathForce.Text = "Death force"
        Me.AccessoryStatusResist.AccessibleDescription = "29"
        Me.AccessoryStatusResist.AutoSize = True
        Me.AccessoryStatusResist.Location = New Point(108, 298)
        Me.AccessoryStatusResist.Name = "AccessoryStatusResist"
        Me.AccessoryStatusResist.Text = "Resist"
        Me.AccessoryStatusLuckyGirl.AccessibleDescription = "30"
        Me.AccessoryStatusLuckyGirl.AutoSize = True
        Me.AccessoryStatusLuckyGirl.Location = New Point(8, 318)
        Me.AccessoryStatusLuckyGirl.Name = "AccessoryStatusLuckyGirl"
        Me.AccessoryStatusLuckyGirl.Text = "Lucky girl"
        Me.AccessoryStatusImprisoned.AccessibleDescription = "31"
        Me.AccessoryStatusImprisoned.AutoSize = True
        Me.AccessoryStatusImprisoned.Location = New Point(108, 318)
        Me.AccessoryStatusImprisoned.Name = "AccessoryStatusImprisoned"
        Me.AccessoryStatusImprisoned.Text = "Imprisoned"
        Me.MateriaTab.Controls.Add(Me.MateriaList)
        Me.MateriaTab.Controls.Add(Me.Label73)
        Me.MateriaTab.Controls.Add(Me.Label11)
        Me.MateriaTab.Controls.Add(Me.GroupBox40)
        Me.MateriaTab.Controls.Add(Me.GroupBox41)
        Me.MateriaTab.Controls.Add(Me.GroupBox42)
        Me.MateriaTab.Controls.Add(Me.GroupBox18)
        Me.MateriaTab.Name = "MateriaTab"
        Me.MateriaTab.Text = "Materia"
        Me.MateriaTab.UseVisualStyleBackColor = True
        Me.MateriaList.IntegralHeight = False
        Me.MateriaList.Location = New Point(6, 6)
        Me.MateriaList.Name = "MateriaList"
        Me.MateriaList.Size = New Size(200, 706)
        Me.Label73.AutoSize = True
        Me.Label73.Location = New Point(220, 10)
        Me.Label73.Name = "Label73"
        Me.Label11.Location = New Point(220, 30)
        Me.Label11.Size = New Size(900, 30)
        Me.Label11.Name = "Label11"
        Me.GroupBox40.Controls.Add(Me.Label163)
        Me.GroupBox40.Controls.Add(Me.MateriaAPLevel2)
        Me.GroupBox40.Controls.Add(Me.Label164)
        Me.GroupBox40.Controls.Add(Me.MateriaAPLevel3)
        Me.GroupBox40.Controls.Add(Me.Label165)
        Me.GroupBox40.Controls.Add(Me.MateriaAPLevel4)
        Me.GroupBox40.Controls.Add(Me.Label166)
        Me.GroupBox40.Controls.Add(Me.MateriaAPLevel5)
        Me.GroupBox40.Controls.Add(Me.Label167)
        Me.GroupBox40.Controls.Add(Me.MateriaElement)
        Me.GroupBox40.Controls.Add(Me.Label168)
        Me.GroupBox40.Controls.Add(Me.MateriaType)
        Me.GroupBox40.Location = New Point(220, 70)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New Size(222, 180)
        Me.GroupBox40.Text = "Materia"
        Me.Label163.AutoSize = True
        Me.Label163.Location = New Point(8, 21)
        Me.Label163.Text = "AP level 2"
        Me.MateriaAPLevel2.AccessibleDescription = "65535"
        Me.MateriaAPLevel2.Location = New Point(88, 18)
        Me.MateriaAPLevel2.Name = "MateriaAPLevel2"
        Me.MateriaAPLevel2.Size = New Size(120, 20)
        Me.Label164.AutoSize = True
        Me.Label164.Location = New Point(8, 47)
        Me.Label164.Text = "AP level 3"
        Me.MateriaAPLevel3.AccessibleDescription = "65535"
        Me.MateriaAPLevel3.Location = New Point(88, 44)
        Me.MateriaAPLevel3.Name = "MateriaAPLevel3"
        Me.MateriaAPLevel3.Size = New Size(120, 20)
        Me.Label165.AutoSize = True
        Me.Label165.Location = New Point(8, 73)
        Me.Label165.Text = "AP level 4"
        Me.MateriaAPLevel4.AccessibleDescription = "65535"
        Me.MateriaAPLevel4.Location = New Point(88, 70)
        Me.MateriaAPLevel4.Name = "MateriaAPLevel4"
        Me.MateriaAPLevel4.Size = New Size(120, 20)
        Me.Label166.AutoSize = True
        Me.Label166.Location = New Point(8, 99)
        Me.Label166.Text = "AP level 5"
        Me.MateriaAPLevel5.AccessibleDescription = "65535"
        Me.MateriaAPLevel5.Location = New Point(88, 96)
        Me.MateriaAPLevel5.Name = "MateriaAPLevel5"
        Me.MateriaAPLevel5.Size = New Size(120, 20)
        Me.Label167.AutoSize = True
        Me.Label167.Location = New Point(8, 125)
        Me.Label167.Text = "Element"
        Me.MateriaElement.DropDownStyle = ComboBoxStyle.DropDownList
        Me.MateriaElement.Items.AddRange(New Object() {"00  Fire", "01  Ice", "02  Bolt", "03  Earth", "04  Poison", "05  Gravity", "06  Water", "07  Wind", "08  Holy", "09  Health", "0A  Cut", "0B  Hit", "0C  Punch", "0D  Shoot", "0E  Shout", "0F  Hidden", "FF  None"})
        Me.MateriaElement.Location = New Point(88, 122)
        Me.MateriaElement.Name = "MateriaElement"
        Me.MateriaElement.Size = New Size(120, 21)
        Me.Label168.AutoSize = True
        Me.Label168.Location = New Point(8, 151)
        Me.Label168.Text = "Type"
        Me.MateriaType.DropDownStyle = ComboBoxStyle.DropDownList
        Me.MateriaType.Items.AddRange(New Object() {"00  Type 0", "01  Type 1", "02  Type 2", "03  Type 3", "04  Type 4", "05  Type 5", "06  Type 6", "07  Type 7", "08  Type 8", "09  Type 9", "0A  Type 10", "0B  Type 11", "0C  Type 12", "??  Other"})
        Me.MateriaType.Location = New Point(88, 148)
        Me.MateriaType.Name = "MateriaType"
        Me.MateriaType.Size = New Size(120, 21)
        Me.GroupBox41.Controls.Add(Me.Label169)
        Me.GroupBox41.Controls.Add(Me.MateriaMod0)
        Me.GroupBox41.Controls.Add(Me.Label170)
        Me.GroupBox41.Controls.Add(Me.MateriaMod1)
        Me.GroupBox41.Controls.Add(Me.Label171)
        Me.GroupBox41.Controls.Add(Me.MateriaMod2)
        Me.GroupBox41.Controls.Add(Me.Label172)
        Me.GroupBox41.Controls.Add(Me.MateriaMod3)
        Me.GroupBox41.Controls.Add(Me.Label173)
        Me.GroupBox41.Controls.Add(Me.MateriaMod4)
        Me.GroupBox41.Controls.Add(Me.Label174)
        Me.GroupBox41.Controls.Add(Me.MateriaMod5)
        Me.GroupBox41.Location = New Point(220, 256)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New Size(162, 180)
        Me.GroupBox41.Text = "Modifiers"
        Me.Label169.AutoSize = True
        Me.Label169.Location = New Point(8, 21)
        Me.Label169.Text = "Modifier 0"
        Me.MateriaMod0.AccessibleDescription = "255"
        Me.MateriaMod0.Location = New Point(88, 18)
        Me.MateriaMod0.Name = "MateriaMod0"
        Me.MateriaMod0.Size = New Size(60, 20)
        Me.Label170.AutoSize = True
        Me.Label170.Location = New Point(8, 47)
        Me.Label170.Text = "Modifier 1"
        Me.MateriaMod1.AccessibleDescription = "255"
        Me.MateriaMod1.Location = New Point(88, 44)
        Me.MateriaMod1.Name = "MateriaMod1"
        Me.MateriaMod1.Size = New Size(60, 20)
        Me.Label171.AutoSize = True
        Me.Label171.Location = New Point(8, 73)
        Me.Label171.Text = "Modifier 2"
        Me.MateriaMod2.AccessibleDescription = "255"
        Me.MateriaMod2.Location = New Point(88, 70)
        Me.MateriaMod2.Name = "MateriaMod2"
        Me.MateriaMod2.Size = New Size(60, 20)
        Me.Label172.AutoSize = True
        Me.Label172.Location = New Point(8, 99)
        Me.Label172.Text = "Modifier 3"
        Me.MateriaMod3.AccessibleDescription = "255"
        Me.MateriaMod3.Location = New Point(88, 96)
        Me.MateriaMod3.Name = "MateriaMod3"
        Me.MateriaMod3.Size = New Size(60, 20)
        Me.Label173.AutoSize = True
        Me.Label173.Location = New Point(8, 125)
        Me.Label173.Text = "Modifier 4"
        Me.MateriaMod4.AccessibleDescription = "255"
        Me.MateriaMod4.Location = New Point(88, 122)
        Me.MateriaMod4.Name = "MateriaMod4"
        Me.MateriaMod4.Size = New Size(60, 20)
        Me.Label174.AutoSize = True
        Me.Label174.Location = New Point(8, 151)
        Me.Label174.Text = "Modifier 5"
        Me.MateriaMod5.AccessibleDescription = "255"
        Me.MateriaMod5.Location = New Point(88, 148)
        Me.MateriaMod5.Name = "MateriaMod5"
        Me.MateriaMod5.Size = New Size(60, 20)
        Me.GroupBox42.Controls.Add(Me.Label175)
        Me.GroupBox42.Controls.Add(Me.MateriaEquipEffect)
        Me.GroupBox42.Controls.Add(Me.Label176)
        Me.GroupBox42.Controls.Add(Me.MateriaEffectSTR)
        Me.GroupBox42.Controls.Add(Me.Label177)
        Me.GroupBox42.Controls.Add(Me.MateriaEffectVit)
        Me.GroupBox42.Controls.Add(Me.Label178)
        Me.GroupBox42.Controls.Add(Me.MateriaEffectMag)
        Me.GroupBox42.Controls.Add(Me.Label179)
        Me.GroupBox42.Controls.Add(Me.MateriaEffectMDef)
        Me.GroupBox42.Controls.Add(Me.Label180)
        Me.GroupBox42.Controls.Add(Me.MateriaEffectDex)
        Me.GroupBox42.Controls.Add(Me.Label181)
        Me.GroupBox42.Controls.Add(Me.MateriaEffectLuk)
        Me.GroupBox42.Controls.Add(Me.Label182)
        Me.GroupBox42.Controls.Add(Me.MateriaEffectMHP)
        Me.GroupBox42.Controls.Add(Me.Label183)
        Me.GroupBox42.Controls.Add(Me.MateriaEffectMMP)
        Me.GroupBox42.Location = New Point(448, 70)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New Size(152, 258)
        Me.GroupBox42.Text = "Equip effect"
        Me.Label175.AutoSize = True
        Me.Label175.Location = New Point(8, 21)
        Me.Label175.Text = "Effect"
        Me.MateriaEquipEffect.DropDownStyle = ComboBoxStyle.DropDownList
        Me.MateriaEquipEffect.Location = New Point(78, 18)
        Me.MateriaEquipEffect.Name = "MateriaEquipEffect"
        Me.MateriaEquipEffect.Size = New Size(60, 21)
        Me.Label176.AutoSize = True
        Me.Label176.Location = New Point(8, 47)
        Me.Label176.Text = "Strength"
        Me.MateriaEffectSTR.AutoSize = True
        Me.MateriaEffectSTR.Location = New Point(78, 47)
        Me.MateriaEffectSTR.Name = "MateriaEffectSTR"
        Me.Label177.AutoSize = True
        Me.Label177.Location = New Point(8, 73)
        Me.Label177.Text = "Vitality"
        Me.MateriaEffectVit.AutoSize = True
        Me.MateriaEffectVit.Location = New Point(78, 73)
        Me.MateriaEffectVit.Name = "MateriaEffectVit"
        Me.Label178.AutoSize = True
        Me.Label178.Location = New Point(8, 99)
        Me.Label178.Text = "Magic"
        Me.MateriaEffectMag.AutoSize = True
        Me.MateriaEffectMag.Location = New Point(78, 99)
        Me.MateriaEffectMag.Name = "MateriaEffectMag"
        Me.Label179.AutoSize = True
        Me.Label179.Location = New Point(8, 125)
        Me.Label179.Text = "Spirit"
        Me.MateriaEffectMDef.AutoSize = True
        Me.MateriaEffectMDef.Location = New Point(78, 125)
        Me.MateriaEffectMDef.Name = "MateriaEffectMDef"
        Me.Label180.AutoSize = True
        Me.Label180.Location = New Point(8, 151)
        Me.Label180.Text = "Dexterity"
        Me.MateriaEffectDex.AutoSize = True
        Me.MateriaEffectDex.Location = New Point(78, 151)
        Me.MateriaEffectDex.Name = "MateriaEffectDex"
        Me.Label181.AutoSize = True
        Me.Label181.Location = New Point(8, 177)
        Me.Label181.Text = "Luck"
        Me.MateriaEffectLuk.AutoSize = True
        Me.MateriaEffectLuk.Location = New Point(78, 177)
        Me.MateriaEffectLuk.Name = "MateriaEffectLuk"
        Me.Label182.AutoSize = True
        Me.Label182.Location = New Point(8, 203)
        Me.Label182.Text = "Max HP"
        Me.MateriaEffectMHP.AutoSize = True
        Me.MateriaEffectMHP.Location = New Point(78, 203)
        Me.MateriaEffectMHP.Name = "MateriaEffectMHP"
        Me.Label183.AutoSize = True
        Me.Label183.Location = New Point(8, 229)
        Me.Label183.Text = "Max MP"
        Me.MateriaEffectMMP.AutoSize = True
        Me.MateriaEffectMMP.Location = New Point(78, 229)
        Me.MateriaEffectMMP.Name = "MateriaEffectMMP"
        Me.GroupBox18.Controls.Add(Me.MateriaStatusDeath)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusNearDeath)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusSleep)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusPoison)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusSadness)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusFury)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusConfusion)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusSilence)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusHaste)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusSlow)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusStop)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusFrog)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusMini)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusSlowNumb)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusPetrify)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusRegen)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusBarrier)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusMBarrier)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusReflect)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusDual)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusShield)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusDSentence)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusManip)
        Me.GroupBox18.Controls.Add(Me.MateriaStatusBerserk)
        Me.GroupBox18.Location = New Point(606, 70)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New Size(210, 266)
        Me.GroupBox18.Text = "Statuses"
        Me.MateriaStatusDeath.AccessibleDescription = "0"
        Me.MateriaStatusDeath.AutoSize = True
        Me.MateriaStatusDeath.Location = New Point(8, 18)
        Me.MateriaStatusDeath.Name = "MateriaStatusDeath"
        Me.MateriaStatusDeath.Text = "Death"
        Me.MateriaStatusNearDeath.AccessibleDescription = "1"
        Me.MateriaStatusNearDeath.AutoSize = True
        Me.MateriaStatusNearDeath.Location = New Point(108, 18)
        Me.MateriaStatusNearDeath.Name = "MateriaStatusNearDeath"
        Me.MateriaStatusNearDeath.Text = "Near-death"
        Me.MateriaStatusSleep.AccessibleDescription = "2"
        Me.MateriaStatusSleep.AutoSize = True
        Me.MateriaStatusSleep.Location = New Point(8, 38)
        Me.MateriaStatusSleep.Name = "MateriaStatusSleep"
        Me.MateriaStatusSleep.Text = "Sleep"
        Me.MateriaStatusPoison.AccessibleDescription = "3"
        Me.MateriaStatusPoison.AutoSize = True
        Me.MateriaStatusPoison.Location = New Point(108, 38)
        Me.MateriaStatusPoison.Name = "MateriaStatusPoison"
        Me.MateriaStatusPoison.Text = "Poison"
        Me.MateriaStatusSadness.AccessibleDescription = "4"
        Me.MateriaStatusSadness.AutoSize = True
        Me.MateriaStatusSadness.Location = New Point(8, 58)
        Me.MateriaStatusSadness.Name = "MateriaStatusSadness"
        Me.MateriaStatusSadness.Text = "Sadness"
        Me.MateriaStatusFury.AccessibleDescription = "5"
        Me.MateriaStatusFury.AutoSize = True
        Me.MateriaStatusFury.Location = New Point(108, 58)
        Me.MateriaStatusFury.Name = "MateriaStatusFury"
        Me.MateriaStatusFury.Text = "Fury"
        Me.MateriaStatusConfusion.AccessibleDescription = "6"
        Me.MateriaStatusConfusion.AutoSize = True
        Me.MateriaStatusConfusion.Location = New Point(8, 78)
        Me.MateriaStatusConfusion.Name = "MateriaStatusConfusion"
        Me.MateriaStatusConfusion.Text = "Confusion"
        Me.MateriaStatusSilence.AccessibleDescription = "7"
        Me.MateriaStatusSilence.AutoSize = True
        Me.MateriaStatusSilence.Location = New Point(108, 78)
        Me.MateriaStatusSilence.Name = "MateriaStatusSilence"
        Me.MateriaStatusSilence.Text = "Silence"
        Me.MateriaStatusHaste.AccessibleDescription = "8"
        Me.MateriaStatusHaste.AutoSize = True
        Me.MateriaStatusHaste.Location = New Point(8, 98)
        Me.MateriaStatusHaste.Name = "MateriaStatusHaste"
        Me.MateriaStatusHaste.Text = "Haste"
        Me.MateriaStatusSlow.AccessibleDescription = "9"
        Me.MateriaStatusSlow.AutoSize = True
        Me.MateriaStatusSlow.Location = New Point(108, 98)
        Me.MateriaStatusSlow.Name = "MateriaStatusSlow"
        Me.MateriaStatusSlow.Text = "Slow"
        Me.MateriaStatusStop.AccessibleDescription = "10"
        Me.MateriaStatusStop.AutoSize = True
        Me.MateriaStatusStop.Location = New Point(8, 118)
        Me.MateriaStatusStop.Name = "MateriaStatusStop"
        Me.MateriaStatusStop.Text = "Stop"
        Me.MateriaStatusFrog.AccessibleDescription = "11"
        Me.MateriaStatusFrog.AutoSize = True
        Me.MateriaStatusFrog.Location = New Point(108, 118)
        Me.MateriaStatusFrog.Name = "MateriaStatusFrog"
        Me.MateriaStatusFrog.Text = "Frog"
        Me.MateriaStatusMini.AccessibleDescription = "12"
        Me.MateriaStatusMini.AutoSize = True
        Me.MateriaStatusMini.Location = New Point(8, 138)
        Me.MateriaStatusMini.Name = "MateriaStatusMini"
        Me.MateriaStatusMini.Text = "Mini"
        Me.MateriaStatusSlowNumb.AccessibleDescription = "13"
        Me.MateriaStatusSlowNumb.AutoSize = True
        Me.MateriaStatusSlowNumb.Location = New Point(108, 138)
        Me.MateriaStatusSlowNumb.Name = "MateriaStatusSlowNumb"
        Me.MateriaStatusSlowNumb.Text = "Slow-numb"
        Me.MateriaStatusPetrify.AccessibleDescription = "14"
        Me.MateriaStatusPetrify.AutoSize = True
        Me.MateriaStatusPetrify.Location = New Point(8, 158)
        Me.MateriaStatusPetrify.Name = "MateriaStatusPetrify"
        Me.MateriaStatusPetrify.Text = "Petrify"
        Me.MateriaStatusRegen.AccessibleDescription = "15"
        Me.MateriaStatusRegen.AutoSize = True
        Me.MateriaStatusRegen.Location = New Point(108, 158)
        Me.MateriaStatusRegen.Name = "MateriaStatusRegen"
        Me.MateriaStatusRegen.Text = "Regen"
        Me.MateriaStatusBarrier.AccessibleDescription = "16"
        Me.MateriaStatusBarrier.AutoSize = True
        Me.MateriaStatusBarrier.Location = New Point(8, 178)
        Me.MateriaStatusBarrier.Name = "MateriaStatusBarrier"
        Me.MateriaStatusBarrier.Text = "Barrier"
        Me.MateriaStatusMBarrier.AccessibleDescription = "17"
        Me.MateriaStatusMBarrier.AutoSize = True
        Me.MateriaStatusMBarrier.Location = New Point(108, 178)
        Me.MateriaStatusMBarrier.Name = "MateriaStatusMBarrier"
        Me.MateriaStatusMBarrier.Text = "MBarrier"
        Me.MateriaStatusReflect.AccessibleDescription = "18"
        Me.MateriaStatusReflect.AutoSize = True
        Me.MateriaStatusReflect.Location = New Point(8, 198)
        Me.MateriaStatusReflect.Name = "MateriaStatusReflect"
        Me.MateriaStatusReflect.Text = "Reflect"
        Me.MateriaStatusDual.AccessibleDescription = "19"
        Me.MateriaStatusDual.AutoSize = True
        Me.MateriaStatusDual.Location = New Point(108, 198)
        Me.MateriaStatusDual.Name = "MateriaStatusDual"
        Me.MateriaStatusDual.Text = "Dual"
        Me.MateriaStatusShield.AccessibleDescription = "20"
        Me.MateriaStatusShield.AutoSize = True
        Me.MateriaStatusShield.Location = New Point(8, 218)
        Me.MateriaStatusShield.Name = "MateriaStatusShield"
        Me.MateriaStatusShield.Text = "Shield"
        Me.MateriaStatusDSentence.AccessibleDescription = "21"
        Me.MateriaStatusDSentence.AutoSize = True
        Me.MateriaStatusDSentence.Location = New Point(108, 218)
        Me.MateriaStatusDSentence.Name = "MateriaStatusDSentence"
        Me.MateriaStatusDSentence.Text = "D.Sentence"
        Me.MateriaStatusManip.AccessibleDescription = "22"
        Me.MateriaStatusManip.AutoSize = True
        Me.MateriaStatusManip.Location = New Point(8, 238)
        Me.MateriaStatusManip.Name = "MateriaStatusManip"
        Me.MateriaStatusManip.Text = "Manipulate"
        Me.MateriaStatusBerserk.AccessibleDescription = "23"
        Me.MateriaStatusBerserk.AutoSize = True
        Me.MateriaStatusBerserk.Location = New Point(108, 238)
        Me.MateriaStatusBerserk.Name = "MateriaStatusBerserk"
        Me.MateriaStatusBerserk.Text = "Berserk"
        Me.InitialDataTab.Controls.Add(Me.InitialDataTabs)
        Me.InitialDataTab.Name = "InitialDataTab"
        Me.InitialDataTab.Text = "Initial data"
        Me.InitialDataTab.UseVisualStyleBackColor = True
        Me.InitialDataTabs.Controls.Add(Me.Characters)
        Me.InitialDataTabs.Controls.Add(Me.PartyData)
        Me.InitialDataTabs.Dock = DockStyle.Fill
        Me.InitialDataTabs.Name = "InitialDataTabs"
        Me.Characters.Controls.Add(Me.InitialCharacterNames)
        Me.Characters.Controls.Add(Me.CharacterPanel)
        Me.Characters.Name = "Characters"
        Me.Characters.Text = "Characters"
        Me.Characters.UseVisualStyleBackColor = True
        Me.InitialCharacterNames.IntegralHeight = False
        Me.InitialCharacterNames.Location = New Point(6, 6)
        Me.InitialCharacterNames.Name = "InitialCharacterNames"
        Me.InitialCharacterNames.Size = New Size(150, 300)
        Me.CharacterPanel.Controls.Add(Me.GroupBox43)
        Me.CharacterPanel.Controls.Add(Me.GroupBox44)
        Me.CharacterPanel.Controls.Add(Me.GroupBox21)
        Me.CharacterPanel.Controls.Add(Me.GroupBox20)
        Me.CharacterPanel.Controls.Add(Me.GroupBox45)
        Me.CharacterPanel.Location = New Point(162, 0)
        Me.CharacterPanel.Name = "CharacterPanel"
        Me.CharacterPanel.Size = New Size(990, 680)
        Me.GroupBox43.Controls.Add(Me.Label184)
        Me.GroupBox43.Controls.Add(Me.InitialCharacterName)
        Me.GroupBox43.Controls.Add(Me.Label185)
        Me.GroupBox43.Controls.Add(Me.InitialCharacterPortrait)
        Me.GroupBox43.Controls.Add(Me.Label186)
        Me.GroupBox43.Controls.Add(Me.InitialCharacterLevel)
        Me.GroupBox43.Controls.Add(Me.Label187)
        Me.GroupBox43.Controls.Add(Me.InitialCharacterCurrentHP)
        Me.GroupBox43.Controls.Add(Me.Label188)
        Me.GroupBox43.Controls.Add(Me.InitialCharacterBaseMHP)
        Me.GroupBox43.Controls.Add(Me.Label189)
        Me.GroupBox43.Controls.Add(Me.InitialCharacterAdjMHP)
        Me.GroupBox43.Controls.Add(Me.Label190)
        Me.GroupBox43.Controls.Add(Me.InitialCharacterCurrentMP)
        Me.GroupBox43.Controls.Add(Me.Label191)
        Me.GroupBox43.Controls.Add(Me.InitialCharacterBaseMMP)
        Me.GroupBox43.Controls.Add(Me.Label192)
        Me.GroupBox43.Controls.Add(Me.InitialCharacterAdjMMP)
        Me.GroupBox43.Controls.Add(Me.Label193)
        Me.GroupBox43.Controls.Add(Me.InitialCharacterCurrentEXP)
        Me.GroupBox43.Controls.Add(Me.Label194)
        Me.GroupBox43.Controls.Add(Me.InitialCharacterNeededEXP)
        Me.GroupBox43.Controls.Add(Me.Label195)
        Me.GroupBox43.Controls.Add(Me.InitialCharacterKills)
        Me.GroupBox43.Controls.Add(Me.Label196)
        Me.GroupBox43.Controls.Add(Me.InitialCharacterUnknown)
        Me.GroupBox43.Controls.Add(Me.Label197)
        Me.GroupBox43.Controls.Add(Me.InitialCharacterLevelProgress)
        Me.GroupBox43.Location = New Point(0, 6)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New Size(212, 362)
        Me.GroupBox43.Text = "Character"
        Me.GroupBox43.Size = New Size(212, 392)
        Me.Label184.AutoSize = True
        Me.Label184.Location = New Point(8, 21)
        Me.Label184.Text = "Name"
        Me.InitialCharacterName.Location = New Point(98, 18)
        Me.InitialCharacterName.MaxLength = 12
        Me.InitialCharacterName.Name = "InitialCharacterName"
        Me.InitialCharacterName.Size = New Size(100, 20)
        Me.Label185.AutoSize = True
        Me.Label185.Location = New Point(8, 47)
        Me.Label185.Text = "Portrait"
        Me.InitialCharacterPortrait.DropDownStyle = ComboBoxStyle.DropDownList
        Me.InitialCharacterPortrait.Items.AddRange(New Object() {"Cloud", "Barret", "Tifa", "Aeris", "Red", "Yuffie", "Cait", "Vincent", "Cid", "Young Cloud", "Sephiroth"})
        Me.InitialCharacterPortrait.Location = New Point(98, 44)
        Me.InitialCharacterPortrait.Name = "InitialCharacterPortrait"
        Me.InitialCharacterPortrait.Size = New Size(100, 21)
        Me.Label186.AutoSize = True
        Me.Label186.Location = New Point(8, 73)
        Me.Label186.Text = "Level"
        Me.InitialCharacterLevel.AccessibleDescription = "255"
        Me.InitialCharacterLevel.Location = New Point(98, 70)
        Me.InitialCharacterLevel.Name = "InitialCharacterLevel"
        Me.InitialCharacterLevel.Size = New Size(100, 20)
        Me.InitialCharacterLevel.Tag = "0"
        Me.Label187.AutoSize = True
        Me.Label187.Location = New Point(8, 99)
        Me.Label187.Text = "Current HP"
        Me.InitialCharacterCurrentHP.AccessibleDescription = "65535"
        Me.InitialCharacterCurrentHP.Location = New Point(98, 96)
        Me.InitialCharacterCurrentHP.Name = "InitialCharacterCurrentHP"
        Me.InitialCharacterCurrentHP.Size = New Size(100, 20)
        Me.Label188.AutoSize = True
        Me.Label188.Location = New Point(8, 125)
        Me.Label188.Text = "Base max HP"
        Me.InitialCharacterBaseMHP.AccessibleDescription = "65535"
        Me.InitialCharacterBaseMHP.Location = New Point(98, 122)
        Me.InitialCharacterBaseMHP.Name = "InitialCharacterBaseMHP"
        Me.InitialCharacterBaseMHP.Size = New Size(100, 20)
        Me.Label189.AutoSize = True
        Me.Label189.Location = New Point(8, 151)
        Me.Label189.Text = "Max HP"
        Me.InitialCharacterAdjMHP.AccessibleDescription = "65535"
        Me.InitialCharacterAdjMHP.Location = New Point(98, 148)
        Me.InitialCharacterAdjMHP.Name = "InitialCharacterAdjMHP"
        Me.InitialCharacterAdjMHP.Size = New Size(100, 20)
        Me.Label190.AutoSize = True
        Me.Label190.Location = New Point(8, 177)
        Me.Label190.Text = "Current MP"
        Me.InitialCharacterCurrentMP.AccessibleDescription = "65535"
        Me.InitialCharacterCurrentMP.Location = New Point(98, 174)
        Me.InitialCharacterCurrentMP.Name = "InitialCharacterCurrentMP"
        Me.InitialCharacterCurrentMP.Size = New Size(100, 20)
        Me.Label191.AutoSize = True
        Me.Label191.Location = New Point(8, 203)
        Me.Label191.Text = "Base max MP"
        Me.InitialCharacterBaseMMP.AccessibleDescription = "65535"
        Me.InitialCharacterBaseMMP.Location = New Point(98, 200)
        Me.InitialCharacterBaseMMP.Name = "InitialCharacterBaseMMP"
        Me.InitialCharacterBaseMMP.Size = New Size(100, 20)
        Me.Label192.AutoSize = True
        Me.Label192.Location = New Point(8, 229)
        Me.Label192.Text = "Max MP"
        Me.InitialCharacterAdjMMP.AccessibleDescription = "65535"
        Me.InitialCharacterAdjMMP.Location = New Point(98, 226)
        Me.InitialCharacterAdjMMP.Name = "InitialCharacterAdjMMP"
        Me.InitialCharacterAdjMMP.Size = New Size(100, 20)
        Me.Label193.AutoSize = True
        Me.Label193.Location = New Point(8, 255)
        Me.Label193.Text = "Current EXP"
        Me.InitialCharacterCurrentEXP.AccessibleDescription = "4294967295"
        Me.InitialCharacterCurrentEXP.Location = New Point(98, 252)
        Me.InitialCharacterCurrentEXP.Name = "InitialCharacterCurrentEXP"
        Me.InitialCharacterCurrentEXP.Size = New Size(100, 20)
        Me.Label194.AutoSize = True
        Me.Label194.Location = New Point(8, 281)
        Me.Label194.Text = "EXP for next"
        Me.InitialCharacterNeededEXP.AccessibleDescription = "4294967295"
        Me.InitialCharacterNeededEXP.Location = New Point(98, 278)
        Me.InitialCharacterNeededEXP.Name = "InitialCharacterNeededEXP"
        Me.InitialCharacterNeededEXP.Size = New Size(100, 20)
        Me.Label195.AutoSize = True
        Me.Label195.Location = New Point(8, 307)
        Me.Label195.Text = "Kills"
        Me.InitialCharacterKills.AccessibleDescription = "65535"
        Me.InitialCharacterKills.Location = New Point(98, 304)
        Me.InitialCharacterKills.Name = "InitialCharacterKills"
        Me.InitialCharacterKills.Size = New Size(100, 20)
        Me.Label196.AutoSize = True
        Me.Label196.Location = New Point(8, 333)
        Me.Label196.Text = "Unknown"
        Me.InitialCharacterUnknown.Location = New Point(98, 330)
        Me.InitialCharacterUnknown.MaxLength = 8
        Me.InitialCharacterUnknown.Name = "InitialCharacterUnknown"
        Me.InitialCharacterUnknown.Size = New Size(100, 20)
        Me.Label197.AutoSize = True
        Me.Label197.Location = New Point(8, 359)
        Me.Label197.Text = "Level progress"
        Me.InitialCharacterLevelProgress.AutoSize = False
        Me.InitialCharacterLevelProgress.Location = New Point(98, 356)
        Me.InitialCharacterLevelProgress.Maximum = 255
        Me.InitialCharacterLevelProgress.Name = "InitialCharacterLevelProgress"
        Me.InitialCharacterLevelProgress.Size = New Size(100, 24)
        Me.InitialCharacterLevelProgress.TickStyle = TickStyle.None
        Me.GroupBox44.Controls.Add(Me.Label198)
        Me.GroupBox44.Controls.Add(Me.InitialCharacterBaseStrength)
        Me.GroupBox44.Controls.Add(Me.Label199)
        Me.GroupBox44.Controls.Add(Me.InitialCharacterSourceStrength)
        Me.GroupBox44.Controls.Add(Me.Label200)
        Me.GroupBox44.Controls.Add(Me.InitialCharacterBaseVitality)
        Me.GroupBox44.Controls.Add(Me.Label201)
        Me.GroupBox44.Controls.Add(Me.InitialCharacterSourceVitality)
        Me.GroupBox44.Controls.Add(Me.Label202)
        Me.GroupBox44.Controls.Add(Me.InitialCharacterBaseMagic)
        Me.GroupBox44.Controls.Add(Me.Label203)
        Me.GroupBox44.Controls.Add(Me.InitialCharacterSourceMagic)
        Me.GroupBox44.Controls.Add(Me.Label204)
        Me.GroupBox44.Controls.Add(Me.InitialCharacterBaseSpirit)
        Me.GroupBox44.Controls.Add(Me.Label205)
        Me.GroupBox44.Controls.Add(Me.InitialCharacterSourceSpirit)
        Me.GroupBox44.Controls.Add(Me.Label206)
        Me.GroupBox44.Controls.Add(Me.InitialCharacterBaseDexterity)
        Me.GroupBox44.Controls.Add(Me.Label207)
        Me.GroupBox44.Controls.Add(Me.InitialCharacterSourceDexterity)
        Me.GroupBox44.Controls.Add(Me.Label208)
        Me.GroupBox44.Controls.Add(Me.InitialCharacterBaseLuck)
        Me.GroupBox44.Controls.Add(Me.Label209)
        Me.GroupBox44.Controls.Add(Me.InitialCharacterSourceLuck)
        Me.GroupBox44.Location = New Point(218, 6)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New Size(274, 180)
        Me.GroupBox44.Text = "Stats"
        Me.Label198.AutoSize = True
        Me.Label198.Location = New Point(8, 21)
        Me.Label198.Text = "Strength"
        Me.InitialCharacterBaseStrength.AccessibleDescription = "255"
        Me.InitialCharacterBaseStrength.Location = New Point(78, 18)
        Me.InitialCharacterBaseStrength.Name = "InitialCharacterBaseStrength"
        Me.InitialCharacterBaseStrength.Size = New Size(50, 20)
        Me.InitialCharacterBaseStrength.Tag = "1"
        Me.Label199.AutoSize = True
        Me.Label199.Location = New Point(140, 21)
        Me.Label199.Text = "+ sources"
        Me.InitialCharacterSourceStrength.AccessibleDescription = "255"
        Me.InitialCharacterSourceStrength.Location = New Point(210, 18)
        Me.InitialCharacterSourceStrength.Name = "InitialCharacterSourceStrength"
        Me.InitialCharacterSourceStrength.Size = New Size(50, 20)
        Me.InitialCharacterSourceStrength.Tag = "7"
        Me.Label200.AutoSize = True
        Me.Label200.Location = New Point(8, 47)
        Me.Label200.Text = "Vitality"
        Me.InitialCharacterBaseVitality.AccessibleDescription = "255"
        Me.InitialCharacterBaseVitality.Location = New Point(78, 44)
        Me.InitialCharacterBaseVitality.Name = "InitialCharacterBaseVitality"
        Me.InitialCharacterBaseVitality.Size = New Size(50, 20)
        Me.InitialCharacterBaseVitality.Tag = "2"
        Me.Label201.AutoSize = True
        Me.Label201.Location = New Point(140, 47)
        Me.Label201.Text = "+ sources"
        Me.InitialCharacterSourceVitality.AccessibleDescription = "255"
        Me.InitialCharacterSourceVitality.Location = New Point(210, 44)
        Me.InitialCharacterSourceVitality.Name = "InitialCharacterSourceVitality"
        Me.InitialCharacterSourceVitality.Size = New Size(50, 20)
        Me.InitialCharacterSourceVitality.Tag = "8"
        Me.Label202.AutoSize = True
        Me.Label202.Location = New Point(8, 73)
        Me.Label202.Text = "Magic"
        Me.InitialCharacterBaseMagic.AccessibleDescription = "255"
        Me.InitialCharacterBaseMagic.Location = New Point(78, 70)
        Me.InitialCharacterBaseMagic.Name = "InitialCharacterBaseMagic"
        Me.InitialCharacterBaseMagic.Size = New Size(50, 20)
        Me.InitialCharacterBaseMagic.Tag = "3"
        Me.Label203.AutoSize = True
        Me.Label203.Location = New Point(140, 73)
        Me.Label203.Text = "+ sources"
        Me.InitialCharacterSourceMagic.AccessibleDescription = "255"
        Me.InitialCharacterSourceMagic.Location = New Point(210, 70)
        Me.InitialCharacterSourceMagic.Name = "InitialCharacterSourceMagic"
        Me.InitialCharacterSourceMagic.Size = New Size(50, 20)
        Me.InitialCharacterSourceMagic.Tag = "9"
        Me.Label204.AutoSize = True
        Me.Label204.Location = New Point(8, 99)
        Me.Label204.Text = "Spirit"
        Me.InitialCharacterBaseSpirit.AccessibleDescription = "255"
        Me.InitialCharacterBaseSpirit.Location = New Point(78, 96)
        Me.InitialCharacterBaseSpirit.Name = "InitialCharacterBaseSpirit"
        Me.InitialCharacterBaseSpirit.Size = New Size(50, 20)
        Me.InitialCharacterBaseSpirit.Tag = "4"
        Me.Label205.AutoSize = True
        Me.Label205.Location = New Point(140, 99)
        Me.Label205.Text = "+ sources"
        Me.InitialCharacterSourceSpirit.AccessibleDescription = "255"
        Me.InitialCharacterSourceSpirit.Location = New Point(210, 96)
        Me.InitialCharacterSourceSpirit.Name = "InitialCharacterSourceSpirit"
        Me.InitialCharacterSourceSpirit.Size = New Size(50, 20)
        Me.InitialCharacterSourceSpirit.Tag = "10"
        Me.Label206.AutoSize = True
        Me.Label206.Location = New Point(8, 125)
        Me.Label206.Text = "Dexterity"
        Me.InitialCharacterBaseDexterity.AccessibleDescription = "255"
        Me.InitialCharacterBaseDexterity.Location = New Point(78, 122)
        Me.InitialCharacterBaseDexterity.Name = "InitialCharacterBaseDexterity"
        Me.InitialCharacterBaseDexterity.Size = New Size(50, 20)
        Me.InitialCharacterBaseDexterity.Tag = "5"
        Me.Label207.AutoSize = True
        Me.Label207.Location = New Point(140, 125)
        Me.Label207.Text = "+ sources"
        Me.InitialCharacterSourceDexterity.AccessibleDescription = "255"
        Me.InitialCharacterSourceDexterity.Location = New Point(210, 122)
        Me.InitialCharacterSourceDexterity.Name = "InitialCharacterSourceDexterity"
        Me.InitialCharacterSourceDexterity.Size = New Size(50, 20)
        Me.InitialCharacterSourceDexterity.Tag = "11"
        Me.Label208.AutoSize = True
        Me.Label208.Location = New Point(8, 151)
        Me.Label208.Text = "Luck"
        Me.InitialCharacterBaseLuck.AccessibleDescription = "255"
        Me.InitialCharacterBaseLuck.Location = New Point(78, 148)
        Me.InitialCharacterBaseLuck.Name = "InitialCharacterBaseLuck"
        Me.InitialCharacterBaseLuck.Size = New Size(50, 20)
        Me.InitialCharacterBaseLuck.Tag = "6"
        Me.Label209.AutoSize = True
        Me.Label209.Location = New Point(140, 151)
        Me.Label209.Text = "+ sources"
        Me.InitialCharacterSourceLuck.AccessibleDescription = "255"
        Me.InitialCharacterSourceLuck.Location = New Point(210, 148)
        Me.InitialCharacterSourceLuck.Name = "InitialCharacterSourceLuck"
        Me.InitialCharacterSourceLuck.Size = New Size(50, 20)
        Me.InitialCharacterSourceLuck.Tag = "12"
        Me.GroupBox21.Controls.Add(Me.Label210)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterWeapon)
        Me.GroupBox21.Controls.Add(Me.Label211)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterArmor)
        Me.GroupBox21.Controls.Add(Me.Label212)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterAccessory)
        Me.GroupBox21.Controls.Add(Me.Label213)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterWeaponMateria1)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterWeaponMateria2)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterWeaponMateria3)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterWeaponMateria4)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterWeaponMateria5)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterWeaponMateria6)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterWeaponMateria7)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterWeaponMateria8)
        Me.GroupBox21.Controls.Add(Me.Label214)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterArmorMateria1)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterArmorMateria2)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterArmorMateria3)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterArmorMateria4)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterArmorMateria5)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterArmorMateria6)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterArmorMateria7)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterArmorMateria8)
        Me.GroupBox21.Controls.Add(Me.Label215)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterSelectedMateria)
        Me.GroupBox21.Controls.Add(Me.Label216)
        Me.GroupBox21.Controls.Add(Me.InitialCharacterSelectedMateriaAP)
        Me.GroupBox21.Controls.Add(Me.Label217)
        Me.GroupBox21.Controls.Add(Me.MateriaSlot)
        Me.GroupBox21.Location = New Point(218, 192)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New Size(242, 102)
        Me.GroupBox21.Text = "Equipment"
        Me.GroupBox21.Size = New Size(310, 252)
        Me.Label210.AutoSize = True
        Me.Label210.Location = New Point(8, 21)
        Me.Label210.Text = "Weapon"
        Me.InitialCharacterWeapon.DropDownStyle = ComboBoxStyle.DropDownList
        Me.InitialCharacterWeapon.Location = New Point(78, 18)
        Me.InitialCharacterWeapon.Name = "InitialCharacterWeapon"
        Me.InitialCharacterWeapon.Size = New Size(150, 21)
        Me.Label211.AutoSize = True
        Me.Label211.Location = New Point(8, 47)
        Me.Label211.Text = "Armor"
        Me.InitialCharacterArmor.DropDownStyle = ComboBoxStyle.DropDownList
        Me.InitialCharacterArmor.Location = New Point(78, 44)
        Me.InitialCharacterArmor.Name = "InitialCharacterArmor"
        Me.InitialCharacterArmor.Size = New Size(150, 21)
        Me.Label212.AutoSize = True
        Me.Label212.Location = New Point(8, 73)
        Me.Label212.Text = "Accessory"
        Me.InitialCharacterAccessory.DropDownStyle = ComboBoxStyle.DropDownList
        Me.InitialCharacterAccessory.Location = New Point(78, 70)
        Me.InitialCharacterAccessory.Name = "InitialCharacterAccessory"
        Me.InitialCharacterAccessory.Size = New Size(150, 21)
        Me.Label213.AutoSize = True
        Me.Label213.Location = New Point(8, 101)
        Me.Label213.Text = "Weapon"
        Me.InitialCharacterWeaponMateria1.AccessibleDescription = "0"
        Me.InitialCharacterWeaponMateria1.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterWeaponMateria1.Location = New Point(70, 96)
        Me.InitialCharacterWeaponMateria1.Name = "InitialCharacterWeaponMateria1"
        Me.InitialCharacterWeaponMateria1.Size = New Size(24, 24)
        Me.InitialCharacterWeaponMateria2.AccessibleDescription = "1"
        Me.InitialCharacterWeaponMateria2.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterWeaponMateria2.Location = New Point(98, 96)
        Me.InitialCharacterWeaponMateria2.Name = "InitialCharacterWeaponMateria2"
        Me.InitialCharacterWeaponMateria2.Size = New Size(24, 24)
        Me.InitialCharacterWeaponMateria3.AccessibleDescription = "2"
        Me.InitialCharacterWeaponMateria3.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterWeaponMateria3.Location = New Point(126, 96)
        Me.InitialCharacterWeaponMateria3.Name = "InitialCharacterWeaponMateria3"
        Me.InitialCharacterWeaponMateria3.Size = New Size(24, 24)
        Me.InitialCharacterWeaponMateria4.AccessibleDescription = "3"
        Me.InitialCharacterWeaponMateria4.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterWeaponMateria4.Location = New Point(154, 96)
        Me.InitialCharacterWeaponMateria4.Name = "InitialCharacterWeaponMateria4"
        Me.InitialCharacterWeaponMateria4.Size = New Size(24, 24)
        Me.InitialCharacterWeaponMateria5.AccessibleDescription = "4"
        Me.InitialCharacterWeaponMateria5.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterWeaponMateria5.Location = New Point(182, 96)
        Me.InitialCharacterWeaponMateria5.Name = "InitialCharacterWeaponMateria5"
        Me.InitialCharacterWeaponMateria5.Size = New Size(24, 24)
        Me.InitialCharacterWeaponMateria6.AccessibleDescription = "5"
        Me.InitialCharacterWeaponMateria6.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterWeaponMateria6.Location = New Point(210, 96)
        Me.InitialCharacterWeaponMateria6.Name = "InitialCharacterWeaponMateria6"
        Me.InitialCharacterWeaponMateria6.Size = New Size(24, 24)
        Me.InitialCharacterWeaponMateria7.AccessibleDescription = "6"
        Me.InitialCharacterWeaponMateria7.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterWeaponMateria7.Location = New Point(238, 96)
        Me.InitialCharacterWeaponMateria7.Name = "InitialCharacterWeaponMateria7"
        Me.InitialCharacterWeaponMateria7.Size = New Size(24, 24)
        Me.InitialCharacterWeaponMateria8.AccessibleDescription = "7"
        Me.InitialCharacterWeaponMateria8.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterWeaponMateria8.Location = New Point(266, 96)
        Me.InitialCharacterWeaponMateria8.Name = "InitialCharacterWeaponMateria8"
        Me.InitialCharacterWeaponMateria8.Size = New Size(24, 24)
        Me.Label214.AutoSize = True
        Me.Label214.Location = New Point(8, 131)
        Me.Label214.Text = "Armor"
        Me.InitialCharacterArmorMateria1.AccessibleDescription = "8"
        Me.InitialCharacterArmorMateria1.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterArmorMateria1.Location = New Point(70, 126)
        Me.InitialCharacterArmorMateria1.Name = "InitialCharacterArmorMateria1"
        Me.InitialCharacterArmorMateria1.Size = New Size(24, 24)
        Me.InitialCharacterArmorMateria2.AccessibleDescription = "9"
        Me.InitialCharacterArmorMateria2.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterArmorMateria2.Location = New Point(98, 126)
        Me.InitialCharacterArmorMateria2.Name = "InitialCharacterArmorMateria2"
        Me.InitialCharacterArmorMateria2.Size = New Size(24, 24)
        Me.InitialCharacterArmorMateria3.AccessibleDescription = "10"
        Me.InitialCharacterArmorMateria3.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterArmorMateria3.Location = New Point(126, 126)
        Me.InitialCharacterArmorMateria3.Name = "InitialCharacterArmorMateria3"
        Me.InitialCharacterArmorMateria3.Size = New Size(24, 24)
        Me.InitialCharacterArmorMateria4.AccessibleDescription = "11"
        Me.InitialCharacterArmorMateria4.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterArmorMateria4.Location = New Point(154, 126)
        Me.InitialCharacterArmorMateria4.Name = "InitialCharacterArmorMateria4"
        Me.InitialCharacterArmorMateria4.Size = New Size(24, 24)
        Me.InitialCharacterArmorMateria5.AccessibleDescription = "12"
        Me.InitialCharacterArmorMateria5.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterArmorMateria5.Location = New Point(182, 126)
        Me.InitialCharacterArmorMateria5.Name = "InitialCharacterArmorMateria5"
        Me.InitialCharacterArmorMateria5.Size = New Size(24, 24)
        Me.InitialCharacterArmorMateria6.AccessibleDescription = "13"
        Me.InitialCharacterArmorMateria6.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterArmorMateria6.Location = New Point(210, 126)
        Me.InitialCharacterArmorMateria6.Name = "InitialCharacterArmorMateria6"
        Me.InitialCharacterArmorMateria6.Size = New Size(24, 24)
        Me.InitialCharacterArmorMateria7.AccessibleDescription = "14"
        Me.InitialCharacterArmorMateria7.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterArmorMateria7.Location = New Point(238, 126)
        Me.InitialCharacterArmorMateria7.Name = "InitialCharacterArmorMateria7"
        Me.InitialCharacterArmorMateria7.Size = New Size(24, 24)
        Me.InitialCharacterArmorMateria8.AccessibleDescription = "15"
        Me.InitialCharacterArmorMateria8.BorderStyle = BorderStyle.Fixed3D
        Me.InitialCharacterArmorMateria8.Location = New Point(266, 126)
        Me.InitialCharacterArmorMateria8.Name = "InitialCharacterArmorMateria8"
        Me.InitialCharacterArmorMateria8.Size = New Size(24, 24)
        Me.Label215.AutoSize = True
        Me.Label215.Location = New Point(8, 161)
        Me.Label215.Text = "Materia"
        Me.InitialCharacterSelectedMateria.DropDownStyle = ComboBoxStyle.DropDownList
        Me.InitialCharacterSelectedMateria.Location = New Point(70, 158)
        Me.InitialCharacterSelectedMateria.Name = "InitialCharacterSelectedMateria"
        Me.InitialCharacterSelectedMateria.Size = New Size(150, 21)
        Me.Label216.AutoSize = True
        Me.Label216.Location = New Point(8, 187)
        Me.Label216.Text = "AP"
        Me.InitialCharacterSelectedMateriaAP.AccessibleDescription = "16777215"
        Me.InitialCharacterSelectedMateriaAP.Location = New Point(70, 184)
        Me.InitialCharacterSelectedMateriaAP.Name = "InitialCharacterSelectedMateriaAP"
        Me.InitialCharacterSelectedMateriaAP.Size = New Size(100, 20)
        Me.Label217.AutoSize = True
        Me.Label217.Location = New Point(8, 213)
        Me.Label217.Text = "Slot"
        Me.MateriaSlot.AutoSize = False
        Me.MateriaSlot.Location = New Point(70, 210)
        Me.MateriaSlot.Maximum = 15
        Me.MateriaSlot.Name = "MateriaSlot"
        Me.MateriaSlot.Size = New Size(150, 24)
        Me.MateriaSlot.TickStyle = TickStyle.None
        Me.GroupBox20.Controls.Add(Me.Label218)
        Me.GroupBox20.Controls.Add(Me.InitialCharacterLimitLevel)
        Me.GroupBox20.Controls.Add(Me.Label219)
        Me.GroupBox20.Controls.Add(Me.InitialLimit11Uses)
        Me.GroupBox20.Controls.Add(Me.Label220)
        Me.GroupBox20.Controls.Add(Me.InitialLimit21Uses)
        Me.GroupBox20.Controls.Add(Me.Label221)
        Me.GroupBox20.Controls.Add(Me.InitialLimit31Uses)
        Me.GroupBox20.Controls.Add(Me.Label222)
        Me.GroupBox20.Controls.Add(Me.InitialCharacterLimitBar)
        Me.GroupBox20.Controls.Add(Me.InitialLimit11)
        Me.GroupBox20.Controls.Add(Me.InitialLimit12)
        Me.GroupBox20.Controls.Add(Me.InitialLimit13)
        Me.GroupBox20.Controls.Add(Me.InitialLimit21)
        Me.GroupBox20.Controls.Add(Me.InitialLimit22)
        Me.GroupBox20.Controls.Add(Me.InitialLimit23)
        Me.GroupBox20.Controls.Add(Me.InitialLimit31)
        Me.GroupBox20.Controls.Add(Me.InitialLimit32)
        Me.GroupBox20.Controls.Add(Me.InitialLimit33)
        Me.GroupBox20.Controls.Add(Me.InitialLimit41)
        Me.GroupBox20.Controls.Add(Me.InitialLimit42)
        Me.GroupBox20.Controls.Add(Me.InitialLimit43)
        Me.GroupBox20.Location = New Point(534, 6)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New Size(172, 128)
        Me.GroupBox20.Text = "Limits"
        Me.GroupBox20.Size = New Size(205, 244)
        Me.Label218.AutoSize = True
        Me.Label218.Location = New Point(8, 21)
        Me.Label218.Text = "Limit level"
        Me.InitialCharacterLimitLevel.AccessibleDescription = "255"
        Me.InitialCharacterLimitLevel.Location = New Point(98, 18)
        Me.InitialCharacterLimitLevel.Name = "InitialCharacterLimitLevel"
        Me.InitialCharacterLimitLevel.Size = New Size(60, 20)
        Me.Label219.AutoSize = True
        Me.Label219.Location = New Point(8, 47)
        Me.Label219.Text = "Level 1-1 uses"
        Me.InitialLimit11Uses.AccessibleDescription = "65535"
        Me.InitialLimit11Uses.Location = New Point(98, 44)
        Me.InitialLimit11Uses.Name = "InitialLimit11Uses"
        Me.InitialLimit11Uses.Size = New Size(60, 20)
        Me.Label220.AutoSize = True
        Me.Label220.Location = New Point(8, 73)
        Me.Label220.Text = "Level 2-1 uses"
        Me.InitialLimit21Uses.AccessibleDescription = "65535"
        Me.InitialLimit21Uses.Location = New Point(98, 70)
        Me.InitialLimit21Uses.Name = "InitialLimit21Uses"
        Me.InitialLimit21Uses.Size = New Size(60, 20)
        Me.Label221.AutoSize = True
        Me.Label221.Location = New Point(8, 99)
        Me.Label221.Text = "Level 3-1 uses"
        Me.InitialLimit31Uses.AccessibleDescription = "65535"
        Me.InitialLimit31Uses.Location = New Point(98, 96)
        Me.InitialLimit31Uses.Name = "InitialLimit31Uses"
        Me.InitialLimit31Uses.Size = New Size(60, 20)
        Me.Label222.AutoSize = True
        Me.Label222.Location = New Point(8, 125)
        Me.Label222.Text = "Limit bar"
        Me.InitialCharacterLimitBar.AutoSize = False
        Me.InitialCharacterLimitBar.Location = New Point(98, 122)
        Me.InitialCharacterLimitBar.Maximum = 255
        Me.InitialCharacterLimitBar.Name = "InitialCharacterLimitBar"
        Me.InitialCharacterLimitBar.Size = New Size(100, 24)
        Me.InitialCharacterLimitBar.TickStyle = TickStyle.None
        Me.InitialLimit11.AccessibleDescription = "0"
        Me.InitialLimit11.AutoSize = True
        Me.InitialLimit11.Location = New Point(8, 148)
        Me.InitialLimit11.Name = "InitialLimit11"
        Me.InitialLimit11.Tag = "0"
        Me.InitialLimit11.Text = "1-1"
        Me.InitialLimit12.AccessibleDescription = "1"
        Me.InitialLimit12.AutoSize = True
        Me.InitialLimit12.Location = New Point(73, 148)
        Me.InitialLimit12.Name = "InitialLimit12"
        Me.InitialLimit12.Tag = "0"
        Me.InitialLimit12.Text = "1-2"
        Me.InitialLimit13.AccessibleDescription = "2"
        Me.InitialLimit13.AutoSize = True
        Me.InitialLimit13.Location = New Point(138, 148)
        Me.InitialLimit13.Name = "InitialLimit13"
        Me.InitialLimit13.Tag = "0"
        Me.InitialLimit13.Text = "1-3"
        Me.InitialLimit21.AccessibleDescription = "3"
        Me.InitialLimit21.AutoSize = True
        Me.InitialLimit21.Location = New Point(8, 168)
        Me.InitialLimit21.Name = "InitialLimit21"
        Me.InitialLimit21.Tag = "0"
        Me.InitialLimit21.Text = "2-1"
        Me.InitialLimit22.AccessibleDescription = "4"
        Me.InitialLimit22.AutoSize = True
        Me.InitialLimit22.Location = New Point(73, 168)
        Me.InitialLimit22.Name = "InitialLimit22"
        Me.InitialLimit22.Tag = "0"
        Me.InitialLimit22.Text = "2-2"
        Me.InitialLimit23.AccessibleDescription = "5"
        Me.InitialLimit23.AutoSize = True
        Me.InitialLimit23.Location = New Point(138, 168)
        Me.InitialLimit23.Name = "InitialLimit23"
        Me.InitialLimit23.Tag = "0"
        Me.InitialLimit23.Text = "2-3"
        Me.InitialLimit31.AccessibleDescription = "6"
        Me.InitialLimit31.AutoSize = True
        Me.InitialLimit31.Location = New Point(8, 188)
        Me.InitialLimit31.Name = "InitialLimit31"
        Me.InitialLimit31.Tag = "0"
        Me.InitialLimit31.Text = "3-1"
        Me.InitialLimit32.AccessibleDescription = "7"
        Me.InitialLimit32.AutoSize = True
        Me.InitialLimit32.Location = New Point(73, 188)
        Me.InitialLimit32.Name = "InitialLimit32"
        Me.InitialLimit32.Tag = "0"
        Me.InitialLimit32.Text = "3-2"
        Me.InitialLimit33.AccessibleDescription = "0"
        Me.InitialLimit33.AutoSize = True
        Me.InitialLimit33.Location = New Point(138, 188)
        Me.InitialLimit33.Name = "InitialLimit33"
        Me.InitialLimit33.Tag = "1"
        Me.InitialLimit33.Text = "3-3"
        Me.InitialLimit41.AccessibleDescription = "1"
        Me.InitialLimit41.AutoSize = True
        Me.InitialLimit41.Location = New Point(8, 208)
        Me.InitialLimit41.Name = "InitialLimit41"
        Me.InitialLimit41.Tag = "1"
        Me.InitialLimit41.Text = "4-1"
        Me.InitialLimit42.AccessibleDescription = "2"
        Me.InitialLimit42.AutoSize = True
        Me.InitialLimit42.Location = New Point(73, 208)
        Me.InitialLimit42.Name = "InitialLimit42"
        Me.InitialLimit42.Tag = "1"
        Me.InitialLimit42.Text = "4-2"
        Me.InitialLimit43.AccessibleDescription = "3"
        Me.InitialLimit43.AutoSize = True
        Me.InitialLimit43.Location = New Point(138, 208)
        Me.InitialLimit43.Name = "InitialLimit43"
        Me.InitialLimit43.Tag = "1"
        Me.InitialLimit43.Text = "4-3"
        Me.GroupBox45.Controls.Add(Me.InitialCharacterFlag0)
        Me.GroupBox45.Controls.Add(Me.InitialCharacterFlag1)
        Me.GroupBox45.Controls.Add(Me.InitialCharacterFlag2)
        Me.GroupBox45.Controls.Add(Me.InitialCharacterFlag3)
        Me.GroupBox45.Controls.Add(Me.InitialCharacterFlag4)
        Me.GroupBox45.Controls.Add(Me.InitialCharacterFlag5)
        Me.GroupBox45.Controls.Add(Me.InitialCharacterFlag6)
        Me.GroupBox45.Controls.Add(Me.InitialCharacterFlag7)
        Me.GroupBox45.Controls.Add(Me.InitialCharacterBackRow)
        Me.GroupBox45.Location = New Point(534, 256)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New Size(190, 106)
        Me.GroupBox45.Text = "Flags"
        Me.GroupBox45.Size = New Size(190, 126)
        Me.InitialCharacterFlag0.AccessibleDescription = "0"
        Me.InitialCharacterFlag0.AutoSize = True
        Me.InitialCharacterFlag0.Location = New Point(8, 18)
        Me.InitialCharacterFlag0.Name = "InitialCharacterFlag0"
        Me.InitialCharacterFlag0.Text = "Flag 0"
        Me.InitialCharacterFlag1.AccessibleDescription = "1"
        Me.InitialCharacterFlag1.AutoSize = True
        Me.InitialCharacterFlag1.Location = New Point(98, 18)
        Me.InitialCharacterFlag1.Name = "InitialCharacterFlag1"
        Me.InitialCharacterFlag1.Text = "Flag 1"
        Me.InitialCharacterFlag2.AccessibleDescription = "2"
        Me.InitialCharacterFlag2.AutoSize = True
        Me.InitialCharacterFlag2.Location = New Point(8, 38)
        Me.InitialCharacterFlag2.Name = "InitialCharacterFlag2"
        Me.InitialCharacterFlag2.Text = "Flag 2"
        Me.InitialCharacterFlag3.AccessibleDescription = "3"
        Me.InitialCharacterFlag3.AutoSize = True
        Me.InitialCharacterFlag3.Location = New Point(98, 38)
        Me.InitialCharacterFlag3.Name = "InitialCharacterFlag3"
        Me.InitialCharacterFlag3.Text = "Flag 3"
        Me.InitialCharacterFlag4.AccessibleDescription = "4"
        Me.InitialCharacterFlag4.AutoSize = True
        Me.InitialCharacterFlag4.Location = New Point(8, 58)
        Me.InitialCharacterFlag4.Name = "InitialCharacterFlag4"
        Me.InitialCharacterFlag4.Text = "Flag 4"
        Me.InitialCharacterFlag5.AccessibleDescription = "5"
        Me.InitialCharacterFlag5.AutoSize = True
        Me.InitialCharacterFlag5.Location = New Point(98, 58)
        Me.InitialCharacterFlag5.Name = "InitialCharacterFlag5"
        Me.InitialCharacterFlag5.Text = "Flag 5"
        Me.InitialCharacterFlag6.AccessibleDescription = "6"
        Me.InitialCharacterFlag6.AutoSize = True
        Me.InitialCharacterFlag6.Location = New Point(8, 78)
        Me.InitialCharacterFlag6.Name = "InitialCharacterFlag6"
        Me.InitialCharacterFlag6.Text = "Flag 6"
        Me.InitialCharacterFlag7.AccessibleDescription = "7"
        Me.InitialCharacterFlag7.AutoSize = True
        Me.InitialCharacterFlag7.Location = New Point(98, 78)
        Me.InitialCharacterFlag7.Name = "InitialCharacterFlag7"
        Me.InitialCharacterFlag7.Text = "Flag 7"
        Me.InitialCharacterBackRow.AutoSize = True
        Me.InitialCharacterBackRow.Location = New Point(8, 98)
        Me.InitialCharacterBackRow.Name = "InitialCharacterBackRow"
        Me.InitialCharacterBackRow.Text = "Back row"
        Me.PartyData.Controls.Add(Me.GroupBox46)
        Me.PartyData.Controls.Add(Me.GroupBox47)
        Me.PartyData.Controls.Add(Me.GroupBox48)
        Me.PartyData.Name = "PartyData"
        Me.PartyData.Text = "Party data"
        Me.PartyData.UseVisualStyleBackColor = True
        Me.GroupBox46.Controls.Add(Me.Label223)
        Me.GroupBox46.Controls.Add(Me.Member1)
        Me.GroupBox46.Controls.Add(Me.Label224)
        Me.GroupBox46.Controls.Add(Me.Member2)
        Me.GroupBox46.Controls.Add(Me.Label225)
        Me.GroupBox46.Controls.Add(Me.Member3)
        Me.GroupBox46.Controls.Add(Me.Label226)
        Me.GroupBox46.Controls.Add(Me.InitialGilCount)
        Me.GroupBox46.Location = New Point(6, 6)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New Size(212, 128)
        Me.GroupBox46.Text = "Party"
        Me.Label223.AutoSize = True
        Me.Label223.Location = New Point(8, 21)
        Me.Label223.Text = "Member 1"
        Me.Member1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Member1.Location = New Point(78, 18)
        Me.Member1.Name = "Member1"
        Me.Member1.Size = New Size(120, 21)
        Me.Label224.AutoSize = True
        Me.Label224.Location = New Point(8, 47)
        Me.Label224.Text = "Member 2"
        Me.Member2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Member2.Location = New Point(78, 44)
        Me.Member2.Name = "Member2"
        Me.Member2.Size = New Size(120, 21)
        Me.Label225.AutoSize = True
        Me.Label225.Location = New Point(8, 73)
        Me.Label225.Text = "Member 3"
        Me.Member3.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Member3.Location = New Point(78, 70)
        Me.Member3.Name = "Member3"
        Me.Member3.Size = New Size(120, 21)
        Me.Label226.AutoSize = True
        Me.Label226.Location = New Point(8, 99)
        Me.Label226.Text = "Gil"
        Me.InitialGilCount.AccessibleDescription = "4294967295"
        Me.InitialGilCount.Location = New Point(78, 96)
        Me.InitialGilCount.Name = "InitialGilCount"
        Me.InitialGilCount.Size = New Size(120, 20)
        Me.GroupBox47.Controls.Add(Me.ItemGrid)
        Me.GroupBox47.Controls.Add(Me.StartingItem)
        Me.GroupBox47.Controls.Add(Me.Label227)
        Me.GroupBox47.Controls.Add(Me.StartingItemCount)
        Me.GroupBox47.Controls.Add(Me.Label106)
        Me.GroupBox47.Controls.Add(Me.AddStartingItem)
        Me.GroupBox47.Controls.Add(Me.RemoveStartingItem)
        Me.GroupBox47.Location = New Point(6, 140)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New Size(560, 530)
        Me.GroupBox47.Text = "Starting items"
        Me.ItemGrid.AllowUserToAddRows = False
        Me.ItemGrid.AllowUserToDeleteRows = False
        Me.ItemGrid.AllowUserToResizeRows = False
        Me.ItemGrid.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.ItemGrid.Location = New Point(8, 18)
        Me.ItemGrid.MultiSelect = False
        Me.ItemGrid.Name = "ItemGrid"
        Me.ItemGrid.ReadOnly = True
        Me.ItemGrid.RowHeadersVisible = False
        Me.ItemGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.ItemGrid.Size = New Size(540, 334)
        Me.StartingItem.IntegralHeight = False
        Me.StartingItem.Location = New Point(8, 360)
        Me.StartingItem.Name = "StartingItem"
        Me.StartingItem.Size = New Size(250, 160)
        Me.Label227.AutoSize = True
        Me.Label227.Location = New Point(270, 363)
        Me.Label227.Text = "Count"
        Me.StartingItemCount.AutoSize = False
        Me.StartingItemCount.Location = New Point(320, 360)
        Me.StartingItemCount.Maximum = 127
        Me.StartingItemCount.Name = "StartingItemCount"
        Me.StartingItemCount.Size = New Size(150, 24)
        Me.StartingItemCount.TickStyle = TickStyle.None
        Me.Label106.AutoSize = True
        Me.Label106.Location = New Point(480, 363)
        Me.Label106.Name = "Label106"
        Me.Label106.Text = "0"
        Me.AddStartingItem.Location = New Point(270, 395)
        Me.AddStartingItem.Name = "AddStartingItem"
        Me.AddStartingItem.Size = New Size(90, 23)
        Me.AddStartingItem.Text = "Add"
        Me.RemoveStartingItem.Location = New Point(370, 395)
        Me.RemoveStartingItem.Name = "RemoveStartingItem"
        Me.RemoveStartingItem.Size = New Size(90, 23)
        Me.RemoveStartingItem.Text = "Remove"
        Me.GroupBox48.Controls.Add(Me.MateriaGrid)
        Me.GroupBox48.Controls.Add(Me.StartingMateria)
        Me.GroupBox48.Controls.Add(Me.Label228)
        Me.GroupBox48.Controls.Add(Me.StartingMateriaAP)
        Me.GroupBox48.Controls.Add(Me.Label105)
        Me.GroupBox48.Controls.Add(Me.AddStartingMateria)
        Me.GroupBox48.Controls.Add(Me.RemoveStartingMateria)
        Me.GroupBox48.Location = New Point(572, 6)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New Size(560, 664)
        Me.GroupBox48.Text = "Starting materia"
        Me.MateriaGrid.AllowUserToAddRows = False
        Me.MateriaGrid.AllowUserToDeleteRows = False
        Me.MateriaGrid.AllowUserToResizeRows = False
        Me.MateriaGrid.Columns.AddRange(New DataGridViewColumn() {Me.MateriaName, Me.MateriaAP})
        Me.MateriaGrid.Location = New Point(8, 18)
        Me.MateriaGrid.MultiSelect = False
        Me.MateriaGrid.Name = "MateriaGrid"
        Me.MateriaGrid.ReadOnly = True
        Me.MateriaGrid.RowHeadersVisible = False
        Me.MateriaGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.MateriaGrid.Size = New Size(540, 334)
        Me.StartingMateria.IntegralHeight = False
        Me.StartingMateria.Location = New Point(8, 360)
        Me.StartingMateria.Name = "StartingMateria"
        Me.StartingMateria.Size = New Size(250, 190)
        Me.Label228.AutoSize = True
        Me.Label228.Location = New Point(270, 363)
        Me.Label228.Text = "AP"
        Me.StartingMateriaAP.AutoSize = False
        Me.StartingMateriaAP.Location = New Point(320, 360)
        Me.StartingMateriaAP.Maximum = 16777215
        Me.StartingMateriaAP.Name = "StartingMateriaAP"
        Me.StartingMateriaAP.Size = New Size(150, 24)
        Me.StartingMateriaAP.TickStyle = TickStyle.None
        Me.Label105.AutoSize = True
        Me.Label105.Location = New Point(480, 363)
        Me.Label105.Name = "Label105"
        Me.Label105.Text = "0"
        Me.AddStartingMateria.Location = New Point(270, 395)
        Me.AddStartingMateria.Name = "AddStartingMateria"
        Me.AddStartingMateria.Size = New Size(90, 23)
        Me.AddStartingMateria.Text = "Add"
        Me.RemoveStartingMateria.Location = New Point(370, 395)
        Me.RemoveStartingMateria.Name = "RemoveStartingMateria"
        Me.RemoveStartingMateria.Size = New Size(90, 23)
        Me.RemoveStartingMateria.Text = "Remove"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Count"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.MateriaName.HeaderText = "Materia"
        Me.MateriaName.Name = "MateriaName"
        Me.MateriaName.ReadOnly = True
        Me.MateriaAP.HeaderText = "AP"
        Me.MateriaAP.Name = "MateriaAP"
        Me.MateriaAP.ReadOnly = True
        Me.KeyItemTab.Controls.Add(Me.Label229)
        Me.KeyItemTab.Controls.Add(Me.KeyItemNameList)
        Me.KeyItemTab.Controls.Add(Me.KeyItemName)
        Me.KeyItemTab.Controls.Add(Me.Label230)
        Me.KeyItemTab.Controls.Add(Me.KeyItemList)
        Me.KeyItemTab.Controls.Add(Me.KeyItemDesc)
        Me.KeyItemTab.Controls.Add(Me.Label231)
        Me.KeyItemTab.Name = "KeyItemTab"
        Me.KeyItemTab.Text = "Key items"
        Me.KeyItemTab.UseVisualStyleBackColor = True
        Me.Label229.AutoSize = True
        Me.Label229.Location = New Point(6, 6)
        Me.Label229.Text = "Names"
        Me.KeyItemNameList.IntegralHeight = False
        Me.KeyItemNameList.Location = New Point(6, 24)
        Me.KeyItemNameList.Name = "KeyItemNameList"
        Me.KeyItemNameList.Size = New Size(300, 600)
        Me.KeyItemName.Location = New Point(6, 630)
        Me.KeyItemName.Name = "KeyItemName"
        Me.KeyItemName.Size = New Size(300, 20)
        Me.Label230.AutoSize = True
        Me.Label230.Location = New Point(320, 6)
        Me.Label230.Text = "Descriptions"
        Me.KeyItemList.IntegralHeight = False
        Me.KeyItemList.Location = New Point(320, 24)
        Me.KeyItemList.Name = "KeyItemList"
        Me.KeyItemList.Size = New Size(700, 600)
        Me.KeyItemDesc.Location = New Point(320, 630)
        Me.KeyItemDesc.Name = "KeyItemDesc"
        Me.KeyItemDesc.Size = New Size(700, 20)
        Me.Label231.AutoSize = True
        Me.Label231.Location = New Point(6, 660)
        Me.Label231.Text = "Enter stores the edited text."
        Me.BattleTextTab.Controls.Add(Me.BattleTextList)
        Me.BattleTextTab.Controls.Add(Me.BattleText)
        Me.BattleTextTab.Controls.Add(Me.Label232)
        Me.BattleTextTab.Name = "BattleTextTab"
        Me.BattleTextTab.Text = "Battle text"
        Me.BattleTextTab.UseVisualStyleBackColor = True
        Me.BattleTextList.IntegralHeight = False
        Me.BattleTextList.Location = New Point(6, 6)
        Me.BattleTextList.Name = "BattleTextList"
        Me.BattleTextList.Size = New Size(900, 620)
        Me.BattleText.Location = New Point(6, 630)
        Me.BattleText.Name = "BattleText"
        Me.BattleText.Size = New Size(900, 20)
        Me.Label232.AutoSize = True
        Me.Label232.Location = New Point(6, 660)
        Me.Label232.Text = "Enter stores the edited text."
        Me.SummonTab.Controls.Add(Me.SummonAttackNamesList)
        Me.SummonTab.Controls.Add(Me.SummonAttackName)
        Me.SummonTab.Controls.Add(Me.Label233)
        Me.SummonTab.Name = "SummonTab"
        Me.SummonTab.Text = "Summon attack names"
        Me.SummonTab.UseVisualStyleBackColor = True
        Me.SummonAttackNamesList.IntegralHeight = False
        Me.SummonAttackNamesList.Location = New Point(6, 6)
        Me.SummonAttackNamesList.Name = "SummonAttackNamesList"
        Me.SummonAttackNamesList.Size = New Size(300, 300)
        Me.SummonAttackName.Location = New Point(6, 310)
        Me.SummonAttackName.Name = "SummonAttackName"
        Me.SummonAttackName.Size = New Size(300, 20)
        Me.Label233.AutoSize = True
        Me.Label233.Location = New Point(6, 340)
        Me.Label233.Text = "Enter stores the edited text."
        Me.GroupBox49.Controls.Add(Me.RadioButtonPSX)
        Me.GroupBox49.Controls.Add(Me.RadioButtonPC)
        Me.GroupBox49.Controls.Add(Me.WithText)
        Me.GroupBox49.Location = New Point(1190, 50)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New Size(95, 100)
        Me.GroupBox49.Text = "Version"
        Me.RadioButtonPSX.AutoSize = True
        Me.RadioButtonPSX.Location = New Point(8, 18)
        Me.RadioButtonPSX.Name = "RadioButtonPSX"
        Me.RadioButtonPSX.Text = "PSX"
        Me.RadioButtonPSX.Checked = True
        Me.RadioButtonPSX.TabStop = True
        Me.RadioButtonPC.AutoSize = True
        Me.RadioButtonPC.Location = New Point(8, 40)
        Me.RadioButtonPC.Name = "RadioButtonPC"
        Me.RadioButtonPC.Text = "PC"
        Me.WithText.AutoSize = True
        Me.WithText.Location = New Point(8, 66)
        Me.WithText.Name = "WithText"
        Me.WithText.Text = "With text"
        Me.ExitWallMarket.Location = New Point(1195, 160)
        Me.ExitWallMarket.Name = "ExitWallMarket"
        Me.ExitWallMarket.Size = New Size(85, 23)
        Me.ExitWallMarket.Text = "Exit"
        Me.ProgressBar1.Location = New Point(1190, 200)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New Size(95, 16)
        Me.ProgressBar1.Visible = False
        Me.FormLoaded.AutoSize = True
        Me.FormLoaded.Location = New Point(1190, 230)
        Me.FormLoaded.Name = "FormLoaded"
        Me.FormLoaded.Text = "Loaded"
        Me.FormLoaded.Visible = False
        Me.MateriaLinks.ImageSize = New Size(24, 24)
        Me.MateriaLinks.Images.AddRange(New Image() {New Bitmap(24, 24), New Bitmap(24, 24), New Bitmap(24, 24), New Bitmap(24, 24), New Bitmap(24, 24), New Bitmap(24, 24), New Bitmap(24, 24), New Bitmap(24, 24)})
        Me.Materias.ImageSize = New Size(24, 24)
        Me.Materias.Images.AddRange(New Image() {New Bitmap(24, 24), New Bitmap(24, 24), New Bitmap(24, 24), New Bitmap(24, 24), New Bitmap(24, 24)})
        Me.ClientSize = New Size(1290, 770)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox49)
        Me.Controls.Add(Me.ExitWallMarket)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.FormLoaded)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "WallMarket"
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.SummonTab.ResumeLayout(False)
        Me.SummonTab.PerformLayout()
        Me.BattleTextTab.ResumeLayout(False)
        Me.BattleTextTab.PerformLayout()
        Me.KeyItemTab.ResumeLayout(False)
        Me.KeyItemTab.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.PartyData.ResumeLayout(False)
        Me.PartyData.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.CharacterPanel.ResumeLayout(False)
        Me.CharacterPanel.PerformLayout()
        Me.Characters.ResumeLayout(False)
        Me.Characters.PerformLayout()
        Me.InitialDataTabs.ResumeLayout(False)
        Me.InitialDataTab.ResumeLayout(False)
        Me.InitialDataTab.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.MateriaTab.ResumeLayout(False)
        Me.MateriaTab.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.AccessoryTab.ResumeLayout(False)
        Me.AccessoryTab.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.ArmorTab.ResumeLayout(False)
        Me.ArmorTab.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.WeaponTab.ResumeLayout(False)
        Me.WeaponTab.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.ItemTab.ResumeLayout(False)
        Me.ItemTab.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.AttackTab.ResumeLayout(False)
        Me.AttackTab.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.CommandTab.ResumeLayout(False)
        Me.CommandTab.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents CommandTab As TabPage
    Friend WithEvents GroupBox22 As GroupBox
    Friend WithEvents GroupBox23 As GroupBox
    Friend WithEvents AttackTab As TabPage
    Friend WithEvents GroupBox24 As GroupBox
    Friend WithEvents Label107 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents GroupBox25 As GroupBox
    Friend WithEvents Label112 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents GroupBox26 As GroupBox
    Friend WithEvents ItemTab As TabPage
    Friend WithEvents GroupBox27 As GroupBox
    Friend WithEvents Label115 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents Label117 As Label
    Friend WithEvents Label118 As Label
    Friend WithEvents Label119 As Label
    Friend WithEvents GroupBox28 As GroupBox
    Friend WithEvents Label120 As Label
    Friend WithEvents Label121 As Label
    Friend WithEvents Label122 As Label
    Friend WithEvents WeaponTab As TabPage
    Friend WithEvents GroupBox29 As GroupBox
    Friend WithEvents Label123 As Label
    Friend WithEvents Label124 As Label
    Friend WithEvents Label125 As Label
    Friend WithEvents Label126 As Label
    Friend WithEvents Label127 As Label
    Friend WithEvents Label128 As Label
    Friend WithEvents Label129 As Label
    Friend WithEvents Label130 As Label
    Friend WithEvents GroupBox30 As GroupBox
    Friend WithEvents Label131 As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents Label133 As Label
    Friend WithEvents Label134 As Label
    Friend WithEvents GroupBox31 As GroupBox
    Friend WithEvents Label135 As Label
    Friend WithEvents Label136 As Label
    Friend WithEvents Label137 As Label
    Friend WithEvents Label138 As Label
    Friend WithEvents Label139 As Label
    Friend WithEvents Label140 As Label
    Friend WithEvents Label141 As Label
    Friend WithEvents Label142 As Label
    Friend WithEvents GroupBox32 As GroupBox
    Friend WithEvents ArmorTab As TabPage
    Friend WithEvents GroupBox33 As GroupBox
    Friend WithEvents Label143 As Label
    Friend WithEvents Label144 As Label
    Friend WithEvents Label145 As Label
    Friend WithEvents Label146 As Label
    Friend WithEvents ArmorElemDefAbsorb As RadioButton
    Friend WithEvents ArmorElemDefNullify As RadioButton
    Friend WithEvents ArmorElemDefHalve As RadioButton
    Friend WithEvents ArmorElemDefNone As RadioButton
    Friend WithEvents GroupBox34 As GroupBox
    Friend WithEvents Label147 As Label
    Friend WithEvents Label148 As Label
    Friend WithEvents Label149 As Label
    Friend WithEvents GroupBox35 As GroupBox
    Friend WithEvents Label150 As Label
    Friend WithEvents Label151 As Label
    Friend WithEvents Label152 As Label
    Friend WithEvents Label153 As Label
    Friend WithEvents Label154 As Label
    Friend WithEvents Label155 As Label
    Friend WithEvents Label156 As Label
    Friend WithEvents Label157 As Label
    Friend WithEvents GroupBox36 As GroupBox
    Friend WithEvents AccessoryTab As TabPage
    Friend WithEvents GroupBox37 As GroupBox
    Friend WithEvents Label158 As Label
    Friend WithEvents Label159 As Label
    Friend WithEvents Label160 As Label
    Friend WithEvents Label161 As Label
    Friend WithEvents Label162 As Label
    Friend WithEvents GroupBox38 As GroupBox
    Friend WithEvents GroupBox39 As GroupBox
    Friend WithEvents MateriaTab As TabPage
    Friend WithEvents GroupBox40 As GroupBox
    Friend WithEvents Label163 As Label
    Friend WithEvents Label164 As Label
    Friend WithEvents Label165 As Label
    Friend WithEvents Label166 As Label
    Friend WithEvents Label167 As Label
    Friend WithEvents Label168 As Label
    Friend WithEvents GroupBox41 As GroupBox
    Friend WithEvents Label169 As Label
    Friend WithEvents Label170 As Label
    Friend WithEvents Label171 As Label
    Friend WithEvents Label172 As Label
    Friend WithEvents Label173 As Label
    Friend WithEvents Label174 As Label
    Friend WithEvents GroupBox42 As GroupBox
    Friend WithEvents Label175 As Label
    Friend WithEvents Label176 As Label
    Friend WithEvents Label177 As Label
    Friend WithEvents Label178 As Label
    Friend WithEvents Label179 As Label
    Friend WithEvents Label180 As Label
    Friend WithEvents Label181 As Label
    Friend WithEvents Label182 As Label
    Friend WithEvents Label183 As Label
    Friend WithEvents GroupBox43 As GroupBox
    Friend WithEvents Label184 As Label
    Friend WithEvents Label185 As Label
    Friend WithEvents Label186 As Label
    Friend WithEvents Label187 As Label
    Friend WithEvents Label188 As Label
    Friend WithEvents Label189 As Label
    Friend WithEvents Label190 As Label
    Friend WithEvents Label191 As Label
    Friend WithEvents Label192 As Label
    Friend WithEvents Label193 As Label
    Friend WithEvents Label194 As Label
    Friend WithEvents Label195 As Label
    Friend WithEvents Label196 As Label
    Friend WithEvents Label197 As Label
    Friend WithEvents GroupBox44 As GroupBox
    Friend WithEvents Label198 As Label
    Friend WithEvents Label199 As Label
    Friend WithEvents Label200 As Label
    Friend WithEvents Label201 As Label
    Friend WithEvents Label202 As Label
    Friend WithEvents Label203 As Label
    Friend WithEvents Label204 As Label
    Friend WithEvents Label205 As Label
    Friend WithEvents Label206 As Label
    Friend WithEvents Label207 As Label
    Friend WithEvents Label208 As Label
    Friend WithEvents Label209 As Label
    Friend WithEvents Label210 As Label
    Friend WithEvents Label211 As Label
    Friend WithEvents Label212 As Label
    Friend WithEvents Label213 As Label
    Friend WithEvents Label214 As Label
    Friend WithEvents Label215 As Label
    Friend WithEvents Label216 As Label
    Friend WithEvents Label217 As Label
    Friend WithEvents Label218 As Label
    Friend WithEvents Label219 As Label
    Friend WithEvents Label220 As Label
    Friend WithEvents Label221 As Label
    Friend WithEvents Label222 As Label
    Friend WithEvents GroupBox45 As GroupBox
    Friend WithEvents GroupBox46 As GroupBox
    Friend WithEvents Label223 As Label
    Friend WithEvents Label224 As Label
    Friend WithEvents Label225 As Label
    Friend WithEvents Label226 As Label
    Friend WithEvents GroupBox47 As GroupBox
    Friend WithEvents Label227 As Label
    Friend WithEvents GroupBox48 As GroupBox
    Friend WithEvents Label228 As Label
    Friend WithEvents KeyItemTab As TabPage
    Friend WithEvents Label229 As Label
    Friend WithEvents Label230 As Label
    Friend WithEvents Label231 As Label
    Friend WithEvents BattleTextTab As TabPage
    Friend WithEvents Label232 As Label
    Friend WithEvents SummonTab As TabPage
    Friend WithEvents Label233 As Label
    Friend WithEvents GroupBox49 As GroupBox
End Class
