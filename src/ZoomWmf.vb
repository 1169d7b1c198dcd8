''' <summary>Zeigt ein Vorschaubild groß an (Bild.Image und Bild.BackColor setzt der Aufrufer).</summary>
Public Class ZoomWmf
End Class
