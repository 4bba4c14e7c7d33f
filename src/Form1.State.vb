' Holds the form's shared state as public fields: the designer-declared controls, integer settings
' and score, five Back instances, player objects of types Jiki, JikiShot and JikiRay, and many
' groups of parallel integer arrays. The objects and arrays created with New exist as soon as the
' form is constructed, so other code sees default values in them rather than Nothing. Within each
' array group, index i of the _x, _y, _dx, _dy, _ct and _active arrays describes one entry, so any
' change to one array must keep the others in step.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		' The base Form has to be built before InitializeComponent sets properties on it.
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームのオーバーライドは、コンポーネント一覧をクリーンアップするために dispose を実行します。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Components are disposed only on an explicit Dispose call, where Disposing is True, and
		' not during finalization.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base form's Dispose runs in both cases and comes after the components are released.
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Public WithEvents picBee1 As System.Windows.Forms.PictureBox
	Public WithEvents picShot1 As System.Windows.Forms.PictureBox
	Public WithEvents txtHiscore As System.Windows.Forms.Label
	Public WithEvents txtLife As System.Windows.Forms.Label
	Public WithEvents lblLife As System.Windows.Forms.Label
	Public WithEvents lblScore As System.Windows.Forms.Label
	Public WithEvents lblScorebk As System.Windows.Forms.Label
#End Region 
	
	''' <summary>
	''' These are Integer fields, not Booleans. Each one here starts at 0 or 1, and Score starts at
	''' zero for every new form.
	''' </summary>
	Public Back_No As Integer = 0
	Public P_2_1_ds As Integer = 1
	Public Lock_On As Integer = 1
	Public Score_On As Integer = 1
	Public Bgm_On As Integer = 1
	Public Tate_On As Integer = 0
	Public Score As Integer = 0
	
	''' <summary>
	''' Each Back is its own instance, so the five fields never share state.
	''' </summary>
	Public back0 As New Back
	Public back1 As New Back
	Public back2 As New Back
	Public back3 As New Back
	Public back4 As New Back
	
	''' <summary>
	''' One Jiki, one JikiShot and six separate JikiRay instances are allocated together with the
	''' form.
	''' </summary>
	Public myjiki1 As New Jiki
	Public myjikishot1 As New JikiShot
	Public myjikiray1 As New JikiRay
	Public myjikiray2 As New JikiRay
	Public myjikiray3 As New JikiRay
	Public myjikiray4 As New JikiRay
	Public myjikiray5 As New JikiRay
	Public myjikiray6 As New JikiRay
	
	''' <summary>
	''' VB array bounds are inclusive, so each of these arrays has 30 by 221 elements (6,630
	''' integers). All six use the same (i, j) pair for one entry.
	''' </summary>
	Public ch_fire_coin1_1_x(29, 220) As Integer
	Public ch_fire_coin1_1_y(29, 220) As Integer
	Public ch_fire_coin1_1_dx(29, 220) As Integer
	Public ch_fire_coin1_1_dy(29, 220) As Integer
	Public ch_fire_coin1_1_ct(29, 220) As Integer
	Public ch_fire_coin1_1_active(29, 220) As Integer
	
	''' <summary>
	''' These are one-dimensional counterparts with 221 elements each, indices 0 to 220, and they
	''' are also parallel by index.
	''' </summary>
	Public ch_boss1_fire_coin1_1_x(220) As Integer
	Public ch_boss1_fire_coin1_1_y(220) As Integer
	Public ch_boss1_fire_coin1_1_dx(220) As Integer
	Public ch_boss1_fire_coin1_1_dy(220) As Integer
	Public ch_boss1_fire_coin1_1_ct(220) As Integer
	Public ch_boss1_fire_coin1_1_active(220) As Integer
	
	''' <summary>
	''' Each Val36 group holds 37 elements, indices 0 to 36, shared across x, y, dx, dy and active.
	''' These groups have no ct array.
	''' </summary>
	Public Boss1_Val36_1_1_1_x(36) As Integer
	Public Boss1_Val36_1_1_1_y(36) As Integer
	Public Boss1_Val36_1_1_1_dx(36) As Integer
	Public Boss1_Val36_1_1_1_dy(36) As Integer
	Public Boss1_Val36_1_1_1_active(36) As Integer
	
	Public Boss1_Val36_1_1_2_x(36) As Integer
	Public Boss1_Val36_1_1_2_y(36) As Integer
	Public Boss1_Val36_1_1_2_dx(36) As Integer
	Public Boss1_Val36_1_1_2_dy(36) As Integer
	Public Boss1_Val36_1_1_2_active(36) As Integer
	
	Public Boss1_Val36_1_1_3_x(36) As Integer
	Public Boss1_Val36_1_1_3_y(36) As Integer
	Public Boss1_Val36_1_1_3_dx(36) As Integer
	Public Boss1_Val36_1_1_3_dy(36) As Integer
	Public Boss1_Val36_1_1_3_active(36) As Integer
	
	Public Boss1_Val36_1_1_4_x(36) As Integer
	Public Boss1_Val36_1_1_4_y(36) As Integer
	Public Boss1_Val36_1_1_4_dx(36) As Integer
	Public Boss1_Val36_1_1_4_dy(36) As Integer
	Public Boss1_Val36_1_1_4_active(36) As Integer
	
	Public Boss1_Val36_1_2_1_x(36) As Integer
	Public Boss1_Val36_1_2_1_y(36) As Integer
	Public Boss1_Val36_1_2_1_dx(36) As Integer
	Public Boss1_Val36_1_2_1_dy(36) As Integer
	Public Boss1_Val36_1_2_1_active(36) As Integer
	
	Public Boss1_Val36_1_2_2_x(36) As Integer
	Public Boss1_Val36_1_2_2_y(36) As Integer
	Public Boss1_Val36_1_2_2_dx(36) As Integer
	Public Boss1_Val36_1_2_2_dy(36) As Integer
	Public Boss1_Val36_1_2_2_active(36) As Integer
	
	Public Boss1_Val36_1_2_3_x(36) As Integer
	Public Boss1_Val36_1_2_3_y(36) As Integer
	Public Boss1_Val36_1_2_3_dx(36) As Integer
	Public Boss1_Val36_1_2_3_dy(36) As Integer
	Public Boss1_Val36_1_2_3_active(36) As Integer
	
	Public Boss1_Val36_1_2_4_x(36) As Integer
	Public Boss1_Val36_1_2_4_y(36) As Integer
	Public Boss1_Val36_1_2_4_dx(36) As Integer
	Public Boss1_Val36_1_2_4_dy(36) As Integer
	Public Boss1_Val36_1_2_4_active(36) As Integer
	
	''' <summary>
	''' The Val36e group follows the same layout, with 37 parallel elements in each array.
	''' </summary>
	Public Boss1_Val36e_1_1_x(36) As Integer
	Public Boss1_Val36e_1_1_y(36) As Integer
	Public Boss1_Val36e_1_1_dx(36) As Integer
	Public Boss1_Val36e_1_1_dy(36) As Integer
	Public Boss1_Val36e_1_1_active(36) As Integer
	
End Class
