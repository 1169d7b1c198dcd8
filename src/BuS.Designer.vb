Partial Class BuS
    Inherits System.Windows.Forms.Form

    Friend WithEvents SLD_InfoText As System.Windows.Forms.Label
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Friend WithEvents SLD As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PB1 As System.Windows.Forms.PictureBox
    Friend WithEvents PB64 As System.Windows.Forms.PictureBox
    Friend WithEvents PB63 As System.Windows.Forms.PictureBox
    Friend WithEvents PB62 As System.Windows.Forms.PictureBox
    Friend WithEvents PB61 As System.Windows.Forms.PictureBox
    Friend WithEvents PB60 As System.Windows.Forms.PictureBox
    Friend WithEvents PB59 As System.Windows.Forms.PictureBox
    Friend WithEvents PB58 As System.Windows.Forms.PictureBox
    Friend WithEvents PB57 As System.Windows.Forms.PictureBox
    Friend WithEvents PB56 As System.Windows.Forms.PictureBox
    Friend WithEvents PB55 As System.Windows.Forms.PictureBox
    Friend WithEvents PB54 As System.Windows.Forms.PictureBox
    Friend WithEvents PB53 As System.Windows.Forms.PictureBox
    Friend WithEvents PB52 As System.Windows.Forms.PictureBox
    Friend WithEvents PB51 As System.Windows.Forms.PictureBox
    Friend WithEvents PB50 As System.Windows.Forms.PictureBox
    Friend WithEvents PB49 As System.Windows.Forms.PictureBox
End Class
