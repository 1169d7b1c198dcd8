' Draws a live preview of a position label into the E_0 panel and fills the form's text boxes from
' parts-list rows. The paint handler reads its layout options (text position, start symbol, text
' height, framing, label style) through Reg.Lesen and stores some of them in the TI record. It
' then computes a fixed array of anchor points and draws either a leader line with a text label or
' a line ending in a centred shape, plus a symbol at the line's start. Two lookup methods search
' KuListeTeile or ProListeTeile for TI.TeileNr, copy the first matching row into TI and the text
' boxes, and report the result through TI.Fehler.
Partial Public Class Pos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All geometry is in pixel coordinates of E_0 with the origin at top left: Punkte(1) at (15,
    ''' Y-15) is where the line starts near the bottom-left corner, Punkte(4) at (115, 0) is the
    ''' top-left corner of the label text, and Punkte(0) is the panel centre. Indices 2–10 serve the
    ''' leader-line style and the start symbol, and 11–27 the shapes of style 2; entries that are
    ''' never set stay at (0,0).
    ''' </summary>
    Private Sub E_0_Paint(sender As Object, e As PaintEventArgs) Handles E_0.Paint
        Dim ha As Double, hs As Double, ht As Double
        Dim Punkte() As Point = New Point(27) {}
        Dim PunkteF() As PointF
        Dim El As Rectangle
        Dim gr As SizeF = New SizeF 'Größe vom Text
        Dim X As Single = E_0.Width
        Dim Y As Single = E_0.Height
        ' Font size in points; 12 is kept only when the text height matches none of the listed
        ' cases.
        Dim P As Short = 12
        Dim TextPos As Short, PS As Short, Symbol As Short
        Dim Stift As Pen
        Dim Schrift As Font
        Dim Farbe As Brush, FarbeR As Brush, FarbeF As Brush, FarbeW As Brush
        TextPos = Reg.Lesen("PosEI", "TextPosition") ' Loc , 0=unten links, 1=Mitte links, 2=oben links, 3=unterhalb vom Punkt, 4= genau unter dem Punkt
        Symbol = Reg.Lesen("PosEI", "Symbol")
        TI.Trennzeichen = Reg.Lesen("PosEI", "Trennzeichen")
        TI.Umranden = Reg.Lesen("PosEI", "Umranden")
        TI.Texthöhe = Fu.StringInDouble(Reg.Lesen("PosEI", "TextHöhe"))
        ' Matching is exact on the Double: 2.5 gives magenta at 15 pt, 3.5 red at 20, 5 lime at
        ' 25, 7 gold at 30, and every larger listed height gives blue, growing by 5 pt per step up
        ' to 50 at height 30. Any other value gives red with the default 12 pt.
        Select Case TI.Texthöhe
            Case 2.5
                Farbe = Brushes.Magenta
                P = 15
            Case 3.5
                Farbe = Brushes.Red
                P = 20
            Case 5
                Farbe = Brushes.Lime
                P = 25
            Case 7
                Farbe = Brushes.Gold
                P = 30
            Case 10
                Farbe = Brushes.Blue
                P = 35
            Case 14
                Farbe = Brushes.Blue
                P = 40
            Case 20
                Farbe = Brushes.Blue
                P = 45
            Case 30
                Farbe = Brushes.Blue
                P = 50
            Case Else
                Farbe = Brushes.Red
        End Select
        ' With colour adjustment switched off, the size chosen above still applies but the colour
        ' is forced back to red.
        If CBool(Reg.Lesen("PosEI", "FarbeAnpassen")) = False Then
            Farbe = Brushes.Red
        End If
        Schrift = New Font("Arial", P, FontStyle.Regular)
        Stift = New Pen(Farbe, 2)
        FarbeR = Farbe
        FarbeF = Farbe
        FarbeW = Brushes.White
        ' PS is a quarter of the font size, used as a small vertical margin; assigning the Double
        ' quotient to a Short rounds it, so P = 15 gives 3.75 → 4 and P = 12 gives 3.
        PS = P / 4
        Punkte(0).X = X / 2
        Punkte(0).Y = Y / 2
        Punkte(1).X = 15
        Punkte(1).Y = Y - 15
        Punkte(4).X = 115
        Punkte(4).Y = 0
        Dim G As Graphics
        ' Drawn in E_0's Paint event, so every repaint of E_0 draws the preview again.
        G = e.Graphics
        ' The label is measured with the same font it is drawn with; an empty PosAnzeige is drawn
        ' as "?", so the frame and underline still get a width.
        If TI.PosAnzeige = "" Then
            gr = G.MeasureString("?", Schrift) 'Größe vom Text
        Else
            gr = G.MeasureString(TI.PosAnzeige, Schrift) 'Größe vom Text
        End If

        ' Punkte(2) is the knee where the slanted leader line from Punkte(1) ends, and Punkte(3)
        ' is the end of the horizontal underline; for position 0 with P = 12 they are (100, 3) and
        ' (115, 3). Position 3 extends the underline under the whole text, and position 4 leaves
        ' Punkte(3) unset because that segment is not drawn.
        Select Case TextPos
            Case 0 '0=unten links
                Punkte(2).X = 100
                Punkte(3).X = Punkte(4).X
                Punkte(2).Y = PS
                Punkte(3).Y = Punkte(2).Y
            Case 1 '1=Mitte links
                Punkte(2).X = 100
                Punkte(3).X = Punkte(4).X
                Punkte(2).Y = P / 2 + PS
                Punkte(3).Y = Punkte(2).Y
            Case 2 '2=oben links
                Punkte(2).X = 100
                Punkte(3).X = Punkte(4).X
                Punkte(2).Y = P + PS
                Punkte(3).Y = Punkte(2).Y
            Case 3 '3=unterhalb vom Punkt
                Punkte(2).X = 100
                Punkte(3).X = Punkte(4).X + gr.Width
                Punkte(2).Y = P + PS + PS
                Punkte(3).Y = Punkte(2).Y
            Case 4 ' genau unter dem Punkt
                ' Puts the knee under the horizontal middle of the label, so the leader line runs
                ' straight to it.
                Punkte(2).X = Punkte(4).X + gr.Width / 2
                Punkte(2).Y = P + PS + PS
        End Select

        ' Corners of the label frame: 6 is top-left at the text origin, 5 bottom-left, 7 top-right
        ' and 8 bottom-right, so 5-6-7-8 traces a rectangle as wide as the measured text and P +
        ' 2·PS high.
        Punkte(6).X = Punkte(4).X
        Punkte(6).Y = Punkte(4).Y
        Punkte(5).X = Punkte(6).X
        Punkte(5).Y = Punkte(6).Y + P + PS + PS
        Punkte(7).X = Punkte(6).X + gr.Width
        Punkte(7).Y = Punkte(4).Y
        Punkte(8).X = Punkte(7).X
        Punkte(8).Y = Punkte(5).Y
        ''''''''''''''''''''''''''''''''''
        '    Beschriftung Ende
        ''''''''''''''''''''''''''''''''''
        ha = System.Math.Atan((Punkte(1).Y - Punkte(2).Y) / (Punkte(2).X - Punkte(1).X))
        hs = ha + Fu.GradInBogenmass(10.0)
        ht = ha - Fu.GradInBogenmass(10.0)
        Punkte(9).X = Math.Cos(hs) * P + Punkte(1).X
        Punkte(9).Y = Y - Math.Sin(hs) * P - 16
        Punkte(10).X = Math.Cos(ht) * P + Punkte(1).X
        Punkte(10).Y = Y - Math.Sin(ht) * P - 16

        ' Clearing comes after all measuring and before any drawing, so each repaint starts from a
        ' white panel.
        G.Clear(Color.White)

        ' The label style is read from the settings section named by Key, not from "PosEI". Style
        ' 1 draws the leader line, the underline unless the position is 4, an optional frame and
        ' the text. Style 2 draws a line from the centre with a shape and text there. Any other
        ' value draws only the start symbol below.
        Select Case CInt(Reg.Lesen(Key, "Wahl"))
            Case 1
                G.DrawLine(Stift, Punkte(1), Punkte(2))
                If TextPos <> 4 Then 'Monofonsleitung weg lassen
                    G.DrawLine(Stift, Punkte(2), Punkte(3))
                End If
                If TI.Umranden Then
                    PunkteF = {Punkte(5), Punkte(6), Punkte(7), Punkte(8)}
                    G.DrawPolygon(Stift, PunkteF) 'Rahmen
                End If
                If TI.PosAnzeige = "" Then
                    G.DrawString("?", Schrift, FarbeR, Punkte(4))
                Else
                    G.DrawString(TI.PosAnzeige, Schrift, FarbeR, Punkte(4))
                End If
            Case 2
                ' The arrowhead is recomputed because the line now runs to the panel centre
                ' instead of the knee.
                ha = System.Math.Atan((Punkte(1).Y - Punkte(0).Y) / (Punkte(0).X - Punkte(1).X))
                hs = ha + Fu.GradInBogenmass(10.0)
                ht = ha - Fu.GradInBogenmass(10.0)
                Punkte(9).X = Math.Cos(hs) * P + Punkte(1).X
                Punkte(9).Y = Y - Math.Sin(hs) * P - 16
                Punkte(10).X = Math.Cos(ht) * P + Punkte(1).X
                Punkte(10).Y = Y - Math.Sin(ht) * P - 16
                ' PS is reused as the half-size of the centre shape, P / 1.3 rounded, e.g. 15 for
                ' P = 20. Points 11–14 are the corners of a square of side 2·PS around the centre:
                ' top-left, bottom-left, bottom-right, top-right.
                PS = P / 1.3
                Punkte(11).X = X / 2 - PS
                Punkte(11).Y = Y / 2 - PS
                Punkte(12).X = Punkte(11).X
                Punkte(12).Y = Y / 2 + PS
                Punkte(13).X = X / 2 + PS
                Punkte(13).Y = Punkte(12).Y
                Punkte(14).X = Punkte(13).X
                Punkte(14).Y = Punkte(11).Y
                ' 0.5774 and 1.1547 are tan 30° and 2/√3, so 15–20 form a regular hexagon with
                ' flat top and bottom edges whose apothem is PS.
                Punkte(15).X = X / 2 - PS * 0.5774
                Punkte(15).Y = Punkte(11).Y
                Punkte(16).X = X / 2 - PS * 1.1547
                Punkte(16).Y = Punkte(0).Y
                Punkte(17).X = Punkte(15).X
                Punkte(17).Y = Punkte(12).Y
                Punkte(18).X = X / 2 + PS * 0.5774
                Punkte(18).Y = Punkte(17).Y
                Punkte(19).X = X / 2 + PS * 1.1547
                Punkte(19).Y = Punkte(16).Y
                Punkte(20).X = X / 2 + PS * 0.5774
                Punkte(20).Y = Punkte(15).Y
                ' Points 21–24 are the midpoints of the square's sides (top, left, bottom, right)
                ' and form a diamond. Points 25 and 26 are bottom corners widened by the hexagon
                ' factor and form the triangle of style 7 together with 21.
                Punkte(21).X = Punkte(0).X
                Punkte(21).Y = Punkte(11).Y
                Punkte(22).X = Punkte(11).X
                Punkte(22).Y = Punkte(0).Y
                Punkte(23).X = Punkte(21).X
                Punkte(23).Y = Punkte(12).Y
                Punkte(24).X = Punkte(14).X
                Punkte(24).Y = Punkte(22).Y
                Punkte(25).X = X / 2 - PS * 1.1547
                Punkte(25).Y = Punkte(12).Y
                Punkte(26).X = X / 2 + PS * 1.1547
                Punkte(26).Y = Punkte(25).Y
                ' Lies 2·PS left of centre, so an ellipse of width 2·PS that starts here ends at
                ' the centre.
                Punkte(27).X = Punkte(0).X - PS - PS
                Punkte(27).Y = Punkte(11).Y
                ' The line is drawn before the shape, so the white-filled shapes drawn next cover
                ' its end at the centre.
                G.DrawLine(Stift, Punkte(0), Punkte(1)) 'Linie zum Logo Punkt
                ' Each filled shape is painted white before its outline, which hides the line
                ' underneath.
                Select Case (Reg.Lesen("PosEI", "WA"))
                    Case 0 ' Raute kein LOGO
                    Case 1 ' Quadrat
                        PunkteF = {Punkte(11), Punkte(12), Punkte(13), Punkte(14)}
                        G.FillPolygon(FarbeW, PunkteF)
                        G.DrawPolygon(Stift, PunkteF) 'Rahmen
                    Case 2 ' Kreis
                        El.X = Punkte(11).X
                        El.Y = Punkte(11).Y
                        El.Width = Punkte(13).X - Punkte(11).X
                        El.Height = Punkte(12).Y - Punkte(11).Y
                        G.FillEllipse(FarbeW, El)
                        G.DrawEllipse(Stift, El) 'Rahmen
                    Case 3 ' Sechseck
                        PunkteF = {Punkte(15), Punkte(16), Punkte(17), Punkte(18), Punkte(19), Punkte(20)}
                        G.FillPolygon(FarbeW, PunkteF)
                        G.DrawPolygon(Stift, PunkteF) 'Rahmen
                    Case 4 ' Kreis ohne Rahmen
                        El.X = Punkte(11).X
                        El.Y = Punkte(11).Y
                        El.Width = Punkte(13).X - Punkte(11).X
                        El.Height = Punkte(12).Y - Punkte(11).Y
                        G.FillEllipse(FarbeW, El)
                    Case 5 ' Raute weiß ohne obere und untere Schrägen
                        PunkteF = {Punkte(21), Punkte(22), Punkte(23), Punkte(24)}
                        G.FillPolygon(FarbeW, PunkteF)
                        G.DrawPolygon(Stift, PunkteF) 'Rahmen
                    Case 6 ' Raute türkis weiß
                        ' Style 6 builds a stadium: two ellipses meet at the centre, the white
                        ' square is painted over their inner halves, and only the square's top and
                        ' bottom edges are drawn, as two-point polygons.
                        El.X = Punkte(27).X
                        El.Y = Punkte(11).Y
                        El.Width = Punkte(13).X - Punkte(11).X
                        El.Height = Punkte(12).Y - Punkte(11).Y
                        G.FillEllipse(FarbeW, El)
                        G.DrawEllipse(Stift, El) 'Rahmen
                        El.X = Punkte(21).X
                        El.Y = Punkte(11).Y
                        El.Width = Punkte(13).X - Punkte(11).X
                        El.Height = Punkte(12).Y - Punkte(11).Y
                        G.DrawEllipse(Stift, El) 'Rahmen
                        PunkteF = {Punkte(11), Punkte(12), Punkte(13), Punkte(14)}
                        G.FillPolygon(FarbeW, PunkteF)
                        PunkteF = {Punkte(11), Punkte(14)}
                        G.DrawPolygon(Stift, PunkteF)
                        PunkteF = {Punkte(12), Punkte(13)}
                        G.DrawPolygon(Stift, PunkteF) 'Rahmen
                    Case 7 ' Spitzsituation
                        PunkteF = {Punkte(21), Punkte(25), Punkte(26)}
                        G.FillPolygon(FarbeW, PunkteF)
                        G.DrawPolygon(Stift, PunkteF) 'Rahmen
                    Case 8 ' Rechteck
                        ' Only the bottom edge Punkte(12)–Punkte(13) is outlined; the ellipse is
                        ' filled white without a border.
                        PunkteF = {Punkte(12), Punkte(13)}
                        El.X = Punkte(11).X
                        El.Y = Punkte(11).Y
                        El.Width = Punkte(13).X - Punkte(11).X
                        El.Height = Punkte(12).Y - Punkte(11).Y
                        G.FillEllipse(FarbeW, El)
                        G.DrawPolygon(Stift, PunkteF) 'Rahmen
                End Select
                ' The size of "?" replaces the earlier measurement of the label, and both branches
                ' below centre their text using this size.
                gr = G.MeasureString("?", Schrift) 'Größe vom Text
                ' With WA = 0, style 2 draws no text.
                If Reg.Lesen("PosEI", "WA") <> 0 Then
                    If TI.PosAnzeige = "" Then
                        G.DrawString("?", Schrift, FarbeR, Punkte(0).X - (gr.Width / 2.1), Punkte(0).Y - (gr.Height / 2.5))
                    Else
                        G.DrawString(TI.PosAnzeige, Schrift, FarbeR, Punkte(0).X - gr.Width / 2, Punkte(0).Y - gr.Height / 2)
                    End If
                End If
        End Select
        ' The start symbol is drawn last, so it sits on top of the line end. Symbol 1 is the
        ' arrowhead filled white with an outline, 2 the arrowhead filled in the line colour
        ' without an outline, and 3–7 are circles of diameter 20 or 10 centred on Punkte(1).
        Select Case Symbol
            Case 0
            Case 1, 2 ' Dreieck
                PunkteF = {Punkte(1), Punkte(9), Punkte(10)}
                If Symbol = 1 Then ' Dreieck ausgefühlt
                    G.FillPolygon(FarbeW, PunkteF)
                    G.DrawPolygon(Stift, PunkteF) 'Rahmen
                Else
                    G.FillPolygon(FarbeF, PunkteF)
                End If
            Case 3 ' Kreis
                G.FillEllipse(FarbeW, Punkte(1).X - 10, Punkte(1).Y - 10, 20, 20)
                G.DrawEllipse(Stift, Punkte(1).X - 10, Punkte(1).Y - 10, 20, 20)
            Case 4 ' Kreis
                G.FillEllipse(FarbeF, Punkte(1).X - 10, Punkte(1).Y - 10, 20, 20)
                G.DrawEllipse(Stift, Punkte(1).X - 10, Punkte(1).Y - 10, 20, 20)
            Case 5 ' Kreis
                G.DrawEllipse(Stift, Punkte(1).X - 5, Punkte(1).Y - 5, 10, 10)
            Case 6 ' Kreis
                G.FillEllipse(FarbeF, Punkte(1).X - 5, Punkte(1).Y - 5, 10, 10)
                G.DrawEllipse(Stift, Punkte(1).X - 5, Punkte(1).Y - 5, 10, 10)
            Case 7 ' Kreis
                G.FillEllipse(FarbeW, Punkte(1).X - 10, Punkte(1).Y - 10, 20, 20)
                G.DrawEllipse(Stift, Punkte(1).X - 10, Punkte(1).Y - 10, 20, 20)
                G.DrawEllipse(Stift, Punkte(1).X - 5, Punkte(1).Y - 5, 10, 10)
        End Select
        ' Only the pen and font created in this method are disposed; the brushes are the shared
        ' ones from Brushes and are not owned here.
        Stift.Dispose()
        Schrift.Dispose()
        G = Nothing
    End Sub
    ''' <summary>
    ''' Moving the mouse over any of these controls passes this form to Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles E_16.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, SC1.MouseMove, P16.MouseMove, P14.MouseMove, P12.MouseMove, P10.MouseMove, P8.MouseMove, P7.MouseMove, P6.MouseMove, P5.MouseMove, P4.MouseMove, P3.MouseMove, P2.MouseMove, P1.MouseMove, P22.MouseMove, P21.MouseMove, P19.MouseMove, Wahl.MouseMove, E_0.MouseMove
        Fu.FormVordergrund(Me)
    End Sub
    Private Sub AuslesenZeichnungsteil(TI As Definitionen.PosNrSatz)
        Dim ak As Boolean
        ' The previous value of aktuall is saved and restored rather than set to True, so the flag
        ' is False only while the text boxes are written, and a caller that already had it False
        ' keeps it False.
        ak = aktuall
        aktuall = False
        ' Only the drawing number, both descriptions, the weight and the remark are copied;
        ' quantity, dimensions and prices in the other text boxes stay as they are.
        E_2.Text = TI.ZeichnungNr
        E_3.Text = TI.Bezeichnung1
        E_4.Text = TI.Bezeichnung2
        E_10.Text = TI.Gewicht
        E_16.Text = TI.Bemerkung
        TI.Fehler = False
        aktuall = ak
    End Sub
    ''' <summary>
    ''' Searches KuListeTeile from the top for the first row whose KuTeileNr equals TI.TeileNr.
    ''' Fehler starts True and is cleared only on a match, so an empty grid or an unknown part
    ''' number leaves TI unchanged with Fehler True.
    ''' </summary>
    Private Sub AuslesenRefKunden(ByRef TI As Definitionen.PosNrSatz)
        Dim Ki As Short
        TI.Fehler = True
        For Ki = 0 To KuListeTeile.Rows.Count - 1
            ' The cell value is compared loosely with the part number, and after a match TeileNr
            ' is replaced by the cell's text.
            If KuListeTeile.Rows(Ki).Cells("KuTeileNr").Value = TI.TeileNr Then
                TI.TeileNr = KuListeTeile.Rows(Ki).Cells("KuTeileNr").Value.ToString()
                ' When KuMitMaß is False, the dimension text and the length, width and height come
                ' from the row; otherwise the values already in TI are kept and used below.
                If KuListeTeile.Rows(Ki).Cells("KuMitMaß").Value = False Then
                    TI.TeileMaß = KuListeTeile.Rows(Ki).Cells("KuTeileMaß").Value.ToString()
                    TI.Länge = Fu.StringInDouble(KuListeTeile.Rows(Ki).Cells("KuLänge").Value)
                    TI.Breite = Fu.StringInDouble(KuListeTeile.Rows(Ki).Cells("KuBreite").Value.ToString())
                    TI.Höhe = Fu.StringInDouble(KuListeTeile.Rows(Ki).Cells("KuHöhe").Value.ToString())
                End If
                ' The drawing number is the row's number with TeileMaß appended directly, with no
                ' separator, unlike in AuslesenPmKunden.
                TI.ZeichnungNr = KuListeTeile.Rows(Ki).Cells("KuZeichnungsNr").Value.ToString() & TI.TeileMaß
                TI.Bezeichnung1 = KuListeTeile.Rows(Ki).Cells("KuBezeichnung1").Value.ToString()
                TI.Bezeichnung2 = KuListeTeile.Rows(Ki).Cells("KuBezeichnung2").Value.ToString()
                TI.Stückzahl = Fu.StringInDouble(KuListeTeile.Rows(Ki).Cells("KuStückzahl").Value.ToString())
                TI.LängenEinheit = KuListeTeile.Rows(Ki).Cells("KuLängenEinheit").Value.ToString()
                TI.Gewicht = Fu.StringInDouble(KuListeTeile.Rows(Ki).Cells("KuGewicht").Value.ToString())
                TI.GewichtsEinheit = KuListeTeile.Rows(Ki).Cells("KuGewichtsEinheit").Value.ToString()
                TI.PreisStück = Fu.StringInDouble(KuListeTeile.Rows(Ki).Cells("KuPreisStück").Value.ToString())
                TI.PreisStückEinheit = KuListeTeile.Rows(Ki).Cells("KuPreisStückEinheit").Value.ToString()
                TI.PreisLGF = Fu.StringInDouble(KuListeTeile.Rows(Ki).Cells("KuPreisLGF").Value.ToString())
                TI.PreisLGFEinheit = KuListeTeile.Rows(Ki).Cells("KuPreisLGFEinheit").Value.ToString()
                TI.Bemerkung = KuListeTeile.Rows(Ki).Cells("KuBemerkung").Value.ToString()

                ' Unlike the other two readers, this one writes the text boxes without clearing
                ' aktuall.
                E_2.Text = TI.ZeichnungNr
                E_3.Text = TI.Bezeichnung1
                E_4.Text = TI.Bezeichnung2
                E_5.Text = CStr(TI.Stückzahl)
                E_6.Text = CStr(TI.Länge)
                E_7.Text = CStr(TI.Breite)
                E_8.Text = CStr(TI.Höhe)
                E_9.Text = TI.LängenEinheit
                E_10.Text = CStr(TI.Gewicht)
                E_11.Text = TI.GewichtsEinheit
                E_12.Text = CStr(TI.PreisStück)
                E_13.Text = TI.PreisStückEinheit
                E_14.Text = CStr(TI.PreisLGF)
                E_15.Text = TI.PreisLGFEinheit
                E_16.Text = TI.Bemerkung
                TI.Fehler = False
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Looks up TI.TeileNr in ProListeTeile and builds the drawing number from the norm column
    ''' ProNorm1–ProNorm5 that NormW selects. NormW is passed by value, so the fallback below
    ''' changes only the local copy.
    ''' </summary>
    Private Sub AuslesenPmKunden(ByRef TI As Definitionen.PosNrSatz, NormW As Short)
        Dim Ki As Short
        TI.Fehler = True
        For Ki = 0 To ProListeTeile.Rows.Count - 1
            ' Rows with an empty part-number cell are skipped before comparing.
            If Not ProListeTeile.Rows(Ki).Cells("ProTeileNr").Value Is Nothing Then
                If TI.TeileNr = ProListeTeile.Rows(Ki).Cells("ProTeileNr").Value Then

                    ' NormW 0 means no choice, and an empty chosen norm column also falls back;
                    ' both cases take the number stored in the Tag of the row's ProNorm0 cell.
                    ' Example: NormW = 3 with an empty ProNorm3 and a Tag of 1 gives ProNorm1 & "
                    ' " & TeileMaß.
                    If NormW = 0 Then
                        NormW = ProListeTeile.Rows.Item(Ki).Cells("ProNorm0").Tag
                    Else
                        If ProListeTeile.Rows(Ki).Cells("ProNorm" & NormW.ToString()).Value.ToString() = "" Then
                            NormW = ProListeTeile.Rows(Ki).Cells("ProNorm0").Tag
                        End If
                    End If
                    ' If the result is still 0, a message is shown and ZeichnungNr keeps its
                    ' previous value; other values outside 1–5 leave it unchanged without a
                    ' message. In both cases the row still counts as found.
                    Select Case NormW
                        Case 0
                            MsgBox("#0123: Fehler Wert darf nicht 0 sein")
                        Case 1
                            TI.ZeichnungNr = ProListeTeile.Rows(Ki).Cells("ProNorm1").Value.ToString() & " " & TI.TeileMaß
                        Case 2
                            TI.ZeichnungNr = ProListeTeile.Rows(Ki).Cells("ProNorm2").Value.ToString() & " " & TI.TeileMaß
                        Case 3
                            TI.ZeichnungNr = ProListeTeile.Rows(Ki).Cells("ProNorm3").Value.ToString() & " " & TI.TeileMaß
                        Case 4
                            TI.ZeichnungNr = ProListeTeile.Rows(Ki).Cells("ProNorm4").Value.ToString() & " " & TI.TeileMaß
                        Case 5
                            TI.ZeichnungNr = ProListeTeile.Rows(Ki).Cells("ProNorm5").Value.ToString() & " " & TI.TeileMaß
                    End Select

                    TI.Bezeichnung1 = ProListeTeile.Rows(Ki).Cells("ProBezeichnung1").Value.ToString()
                    TI.Bezeichnung2 = ProListeTeile.Rows(Ki).Cells("ProBezeichnung2").Value.ToString()
                    ' aktuall is set to False around the text box writes and then to True,
                    ' whatever its value was on entry.
                    aktuall = False
                    E_2.Text = TI.ZeichnungNr
                    E_3.Text = TI.Bezeichnung1
                    E_4.Text = TI.Bezeichnung2
                    aktuall = True
                    TI.Fehler = False
                    Exit For
                End If
            End If
        Next
    End Sub
End Class
