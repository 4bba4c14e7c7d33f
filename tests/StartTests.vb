Imports System.Windows.Forms

Public Class StartTests

    <Fact>
    Public Sub TheWindowOpensWithEverySpriteAndStageOneRunning()
        Dim f As New Form1
        f.Show()
        Try
            Assert.Equal("LAYER RAY SF SHOOTING GAME VB2017", f.Text)
            Assert.Equal({"FILE", "SCREEN", "2.1D", "LOCK", "SCORE", "BGM", "HELP"},
                         f.MainMenu1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToArray())
            For Each p In f.Controls.OfType(Of PictureBox)()
                Assert.NotNull(p.Image)
            Next
            Assert.True(f.tmrMain1.Enabled)
            Assert.False(f.tmrMain2.Enabled Or f.tmrMain3.Enabled Or f.tmrMain4.Enabled Or f.tmrMain5.Enabled)
            Assert.Equal("0", f.txtScore.Text)
            Assert.Equal("10", f.txtHiscore.Text)
            Assert.Equal("100", f.txtLife.Text)

        Finally
            f.Close()
        End Try
    End Sub

End Class
