Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses; assigning a new control to one of
    ''' these fields moves those handlers to the new control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each element flag is its own field rather than an array element, so code that reads or sets
    ''' them all must name each checkbox.
    ''' </summary>
    Friend WithEvents AccessoryElemHidden As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemShout As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemPunch As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemShoot As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemHit As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemCut As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemHealth As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemHoly As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemWind As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemWater As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemGravity As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemPoison As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemEarth As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemBolt As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemIce As System.Windows.Forms.CheckBox
    Friend WithEvents AccessoryElemFire As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each status is a separate field, so adding or renaming a status means changing every place
    ''' that lists these names.
    ''' </summary>
    Friend WithEvents AttackStatusSilence As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusConfusion As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusFury As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusSadness As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusPoison As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusSleep As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusNearDeath As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusDeath As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusRegen As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusPetrify As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusSlowNumb As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusMini As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusFrog As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusStop As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusSlow As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusHaste As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusImprisoned As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusLuckyGirl As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusResist As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusDeathForce As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusDualDrain As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusDarkness As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusParalysis As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusPeerless As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusBerserk As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusManip As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusDSentence As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusShield As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusDual As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusReflect As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusMBarrier As System.Windows.Forms.CheckBox
    Friend WithEvents AttackStatusBarrier As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These are plain TextBox fields, so nothing in their type limits input to hexadecimal digits;
    ''' the Text must be parsed and checked wherever it is read.
    ''' </summary>
    Friend WithEvents AttackCameraSing As System.Windows.Forms.TextBox
    Friend WithEvents AttackCameraMult As System.Windows.Forms.TextBox
End Class
