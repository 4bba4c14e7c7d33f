' Turns key presses and releases on the form into movement and button state. Each KeyDown case
' writes 1 and the matching KeyUp case writes 0 to the same target, so a direction or flag stays
' set only between press and release. Arrow keys call direction methods on myjiki1, with Tate_On
' choosing a direct or rotated mapping; other keys set myjikishot1_On, Module1.M6 or Module1.M7.
Option Strict Off
Option Explicit On

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The mirror of Form1_KeyUp: a held arrow moves the craft along the axis that Form1_KeyUp
    ''' stops, and B, Z, Space, X and C raise the flags that it clears.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Integer = eventArgs.KeyCode

        ' With Tate_On at 1 the arrows turn a quarter: Up drives RIGHTscr, Down LEFTscr, Left
        ' UPscr, Right DOWNscr; any other value than 0 or 1 makes arrows do nothing.
        Select Case KeyCode

            Case System.Windows.Forms.Keys.Up
                If Tate_On = 0 Then myjiki1.UPscr(1)
                If Tate_On = 1 Then myjiki1.RIGHTscr(1)

            Case System.Windows.Forms.Keys.Down
                If Tate_On = 0 Then myjiki1.DOWNscr(1)
                If Tate_On = 1 Then myjiki1.LEFTscr(1)

            Case System.Windows.Forms.Keys.Left
                If Tate_On = 0 Then myjiki1.LEFTscr(1)
                If Tate_On = 1 Then myjiki1.UPscr(1)

            Case System.Windows.Forms.Keys.Right
                If Tate_On = 0 Then myjiki1.RIGHTscr(1)
                If Tate_On = 1 Then myjiki1.DOWNscr(1)

            ' B, Z and Space all set one shared flag, so they act as the same fire key.
            Case System.Windows.Forms.Keys.B
                myjikishot1_On = 1
            Case System.Windows.Forms.Keys.Z
                myjikishot1_On = 1
            Case System.Windows.Forms.Keys.X
                Module1.M6 = 1
            Case System.Windows.Forms.Keys.C
                Module1.M7 = 1
            Case System.Windows.Forms.Keys.Space
                myjikishot1_On = 1
        End Select
    End Sub

    ''' <summary>
    ''' Passes 0 to the method KeyDown passed 1 to; if Tate_On changes while an arrow is held, the
    ''' release stops a different axis.
    ''' </summary>
    Private Sub Form1_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Dim KeyCode As Integer = eventArgs.KeyCode
        Dim Shift As Integer = eventArgs.KeyData \ &H10000

        Select Case KeyCode

            Case System.Windows.Forms.Keys.Up
                If Tate_On = 0 Then myjiki1.UPscr(0)
                If Tate_On = 1 Then myjiki1.RIGHTscr(0)


            Case System.Windows.Forms.Keys.Down
                If Tate_On = 0 Then myjiki1.DOWNscr(0)
                If Tate_On = 1 Then myjiki1.LEFTscr(0)

            Case System.Windows.Forms.Keys.Left
                If Tate_On = 0 Then myjiki1.LEFTscr(0)
                If Tate_On = 1 Then myjiki1.UPscr(0)

            Case System.Windows.Forms.Keys.Right
                If Tate_On = 0 Then myjiki1.RIGHTscr(0)
                If Tate_On = 1 Then myjiki1.DOWNscr(0)

            ' Releasing any of B, Z or Space clears the shared flag even while another is still
            ' held.
            Case System.Windows.Forms.Keys.B
                myjikishot1_On = 0
            Case System.Windows.Forms.Keys.Z
                myjikishot1_On = 0
            Case System.Windows.Forms.Keys.X
                Module1.M6 = 0
            Case System.Windows.Forms.Keys.C
                Module1.M7 = 0
            Case System.Windows.Forms.Keys.Space
                myjikishot1_On = 0
        End Select
    End Sub

End Class
