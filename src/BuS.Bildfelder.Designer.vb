Partial Class BuS
    Inherits System.Windows.Forms.Form

    Friend WithEvents PB48 As PictureBox
    Friend WithEvents PB47 As PictureBox
    Friend WithEvents PB46 As PictureBox
    Friend WithEvents PB45 As PictureBox
    Friend WithEvents PB44 As PictureBox
    Friend WithEvents PB43 As PictureBox
    Friend WithEvents PB42 As PictureBox
    Friend WithEvents PB41 As PictureBox
    Friend WithEvents PB40 As PictureBox
    Friend WithEvents PB39 As PictureBox
    Friend WithEvents PB38 As PictureBox
    Friend WithEvents PB37 As PictureBox
    Friend WithEvents PB36 As PictureBox
    Friend WithEvents PB35 As PictureBox
    Friend WithEvents PB34 As PictureBox
    Friend WithEvents PB33 As PictureBox
    Friend WithEvents PB32 As PictureBox
    Friend WithEvents PB31 As PictureBox
    Friend WithEvents PB30 As PictureBox
    Friend WithEvents PB29 As PictureBox
End Class
