Partial Class BuS
    Inherits System.Windows.Forms.Form

    Friend WithEvents PB28 As PictureBox
    Friend WithEvents PB27 As PictureBox
    Friend WithEvents PB26 As PictureBox
    Friend WithEvents PB25 As PictureBox
    Friend WithEvents PB24 As PictureBox
    Friend WithEvents PB23 As PictureBox
    Friend WithEvents PB22 As PictureBox
    Friend WithEvents PB21 As PictureBox
    Friend WithEvents PB20 As PictureBox
    Friend WithEvents PB19 As PictureBox
    Friend WithEvents PB18 As PictureBox
    Friend WithEvents PB17 As PictureBox
    Friend WithEvents PB16 As PictureBox
    Friend WithEvents PB15 As PictureBox
    Friend WithEvents PB14 As PictureBox
    Friend WithEvents PB13 As PictureBox
    Friend WithEvents PB12 As PictureBox
    Friend WithEvents PB11 As PictureBox
    Friend WithEvents PB10 As PictureBox
    Friend WithEvents PB9 As PictureBox
End Class
