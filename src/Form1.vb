' Declares the designer-managed half of the game's main form: the WinForms controls it hosts
' (picture boxes, menu items, five timers, labels and text boxes) and a block of public integer
' counters and flags used by the rest of the partial class. Control fields are declared
' WithEvents, so handler methods elsewhere in the class can bind to them with Handles clauses, and
' each stays Nothing until assigned. The integer fields have no initializer, so each starts at
' zero when the form is constructed and then holds whatever other code writes into it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ToolTip1 is Public and lacks WithEvents, unlike the other controls, so it is visible outside
    ''' the assembly but its events cannot be wired through Handles clauses.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents picTitle2 As System.Windows.Forms.PictureBox
    Friend WithEvents picTitle3 As System.Windows.Forms.PictureBox
    Friend WithEvents picFlyer1_op1 As System.Windows.Forms.PictureBox
    Friend WithEvents picCoin1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picZayBon3 As System.Windows.Forms.PictureBox
    Friend WithEvents picBoss3 As System.Windows.Forms.PictureBox
    Friend WithEvents picBoss4 As System.Windows.Forms.PictureBox
    Friend WithEvents picBoss5 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack4 As System.Windows.Forms.PictureBox
    Friend WithEvents mnu3st As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu4st As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu5st As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Because these timers are WithEvents, assigning a new Timer to a field moves any
    ''' Handles-bound Tick handler to the new instance and detaches it from the old one.
    ''' </summary>
    Friend WithEvents tmrMain3 As System.Windows.Forms.Timer
    Friend WithEvents tmrMain2 As System.Windows.Forms.Timer
    Friend WithEvents tmrMain4 As System.Windows.Forms.Timer
    Friend WithEvents tmrMain1 As System.Windows.Forms.Timer
    Friend WithEvents tmrMain5 As System.Windows.Forms.Timer
    Friend WithEvents mnuScreen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTwoPointOneD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwoDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwoPointOneDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picSbf1 As System.Windows.Forms.PictureBox
    Friend WithEvents picLock1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picLock1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picLock1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents mnuLock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockOnONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockOnOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuScore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SCOREONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SCOREOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblScoreRanking As System.Windows.Forms.Label
    Friend WithEvents lblNo1 As System.Windows.Forms.Label
    Friend WithEvents lblNo2 As System.Windows.Forms.Label
    Friend WithEvents lblNo3 As System.Windows.Forms.Label
    Friend WithEvents lblNo4 As System.Windows.Forms.Label
    Friend WithEvents lblNo5 As System.Windows.Forms.Label
    Friend WithEvents lblNo6 As System.Windows.Forms.Label
    Friend WithEvents lblNo7 As System.Windows.Forms.Label
    Friend WithEvents lblNo8 As System.Windows.Forms.Label
    ''' <summary>
    ''' The eight text boxes pair with lblNo1 to lblNo8 by number; they are separate fields, not an
    ''' array, so any code that fills or clears them must name each field.
    ''' </summary>
    Friend WithEvents txtNo1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNo2 As System.Windows.Forms.TextBox
    Friend WithEvents txtNo3 As System.Windows.Forms.TextBox
    Friend WithEvents txtNo4 As System.Windows.Forms.TextBox
    Friend WithEvents txtNo5 As System.Windows.Forms.TextBox
    Friend WithEvents txtNo6 As System.Windows.Forms.TextBox
    Friend WithEvents txtNo7 As System.Windows.Forms.TextBox
    Friend WithEvents txtNo8 As System.Windows.Forms.TextBox
    Friend WithEvents txtScore As System.Windows.Forms.TextBox
    Friend WithEvents mnuBgm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BGMOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BGMOnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YokoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem


    ''' <summary>
    ''' These and the fields below are Public with no validation, so any code holding a reference to
    ''' the form can change them directly.
    ''' </summary>
    Public myjikishot1_Cnt As Integer
    Public myjikishot1_On As Integer

    ''' <summary>
    ''' Six sets, numbered 1 to 6, repeat the same four fields; since they are not an array, code
    ''' that handles every set must name each one, and a seventh set needs four new fields. Active
    ''' is an Integer rather than a Boolean, so wherever it is tested as a Boolean, any nonzero
    ''' value counts as true.
    ''' </summary>
    Public FlyerRaySet1_Active As Integer
    Public FlyerRaySet1_Y As Integer
    Public FlyerRaySet1_X As Integer
    Public FlyerRaySet1_Count As Integer

    Public FlyerRaySet2_Active As Integer
    Public FlyerRaySet2_Y As Integer
    Public FlyerRaySet2_X As Integer
    Public FlyerRaySet2_Count As Integer

    Public FlyerRaySet3_Active As Integer
    Public FlyerRaySet3_Y As Integer
    Public FlyerRaySet3_X As Integer
    Public FlyerRaySet3_Count As Integer

    Public FlyerRaySet4_Active As Integer
    Public FlyerRaySet4_Y As Integer
    Public FlyerRaySet4_X As Integer
    Public FlyerRaySet4_Count As Integer

    Public FlyerRaySet5_Active As Integer
    Public FlyerRaySet5_Y As Integer
    Public FlyerRaySet5_X As Integer
    Public FlyerRaySet5_Count As Integer

    Public FlyerRaySet6_Active As Integer
    Public FlyerRaySet6_Y As Integer
    Public FlyerRaySet6_X As Integer
    Public FlyerRaySet6_Count As Integer

    ''' <summary>
    ''' These eight counters follow the pattern _1_a_b_cnt, with a from 1 to 2 and b from 1 to 4.
    ''' Under Visual Basic's default overflow checking, incrementing one past Integer.MaxValue
    ''' throws an OverflowException instead of wrapping.
    ''' </summary>
    Public Boss1_Val36_1_1_1_cnt As Integer

    Public Boss1_Val36_1_1_2_cnt As Integer

    Public Boss1_Val36_1_1_3_cnt As Integer

    Public Boss1_Val36_1_1_4_cnt As Integer

    Public Boss1_Val36_1_2_1_cnt As Integer

    Public Boss1_Val36_1_2_2_cnt As Integer

    Public Boss1_Val36_1_2_3_cnt As Integer

    Public Boss1_Val36_1_2_4_cnt As Integer

    ''' <summary>
    ''' This counter sits outside the a_b pattern above and is declared with the same Integer type,
    ''' so the zero start and the overflow rule apply to it too.
    ''' </summary>
    Public Boss1_Val36e_1_1_cnt As Integer

End Class
