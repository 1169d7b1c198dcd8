Partial Module Fu
    '###################################################################
    ' Allgemeine Funktionen der Fenster und Hilfsfunktionen ...
    ' Die Fenster halten ihre Lage unter ihrem Key: L, T (Position), Wmin/Hmin (Größe normal),
    ' Wmax/Hmax (Größe erweitert, TsErw), TsFix (Position fest) und je SplitContainer dessen Name.
    '###################################################################

    ''' <summary>Key je Fenster (Name), für FormMove.</summary>
    Private ReadOnly FensterKeys As New Dictionary(Of String, String)
    Private FormMoveLäuft As Boolean
    ''' <summary>Abstand, ab dem der Randmagnet das Fenster an den Bildschirmrand zieht.</summary>
    Private Const MagnetFang As Integer = 20

#Region "Fenster"
    ''' <summary>
    ''' Stellt das Fenster nach den Werten unter Key ein und zeigt es an.
    ''' Art: FormBorderStyle des Fensters (1 FixedSingle, 4 Sizable).
    ''' Modus "": Größe, Position, Splitter (beim Laden); "E": nur die Größe nach TsErw; "F": TsFix
    ''' geändert, die jetzige Position wird als feste Position gemerkt.
    ''' </summary>
    Public Sub FensterAnpassen(Fenster As Form, Key As String, Art As Integer, StartCode As String, Modus As String)
        FensterKeys(Fenster.Name) = Key
        If Fenster.FormBorderStyle <> CType(Art, FormBorderStyle) Then Fenster.FormBorderStyle = CType(Art, FormBorderStyle)
        Fenster.StartPosition = FormStartPosition.Manual
        If Fenster.WindowState <> FormWindowState.Normal Then Fenster.WindowState = FormWindowState.Normal

        If Modus <> "F" Then
            Dim Erw As Boolean = LesenJa(Key, "TsErw")
            Dim W As Integer = LesenZahl(Key, If(Erw, "Wmax", "Wmin"), Fenster.Width)
            Dim H As Integer = LesenZahl(Key, If(Erw, "Hmax", "Hmin"), Fenster.Height)
            Fenster.Size = New Size(W, H)
        End If

        If Modus = "" Then
            Dim Pos As Integer = LesenZahl("Einstellungen", "FensterPos", 0)
            If Pos >= 1 And Pos <= 10 And Not LesenJa(Key, "TsFix") Then
                Fenster.Location = VorgabePosition(Pos, Fenster.Size)
            Else
                Fenster.Location = New Point(LesenZahl(Key, "L", 0), LesenZahl(Key, "T", 0))
            End If
            For Each SC In SplitContainerListe(Fenster)
                Dim Abstand = Reg.Lesen(Key, SC.Name)
                If Abstand IsNot Nothing Then
                    Try
                        SC.SplitterDistance = CInt(Abstand)
                    Catch ex As Exception   ' außerhalb des möglichen Bereichs: bleibt wie es ist
                    End Try
                End If
            Next
        End If
        If Modus <> "E" Then
            Reg.Schreiben(Key, "L", Fenster.Left)
            Reg.Schreiben(Key, "T", Fenster.Top)
        End If

        Fenster.TopMost = LesenZahl("Einstellungen", "FensterIO", 0) <> 0
        If Not Fenster.Visible Then
            Dim Fü As Integer = LesenZahl("Einstellungen", "FÜ", 0)
            If Fü > 0 Then
                ' Überblenden: 10 Stufen, je schneller, desto höher FÜ (1 bis 10).
                Fenster.Opacity = 0
                Fenster.Visible = True
                For Stufe = 1 To 10
                    Fenster.Opacity = Stufe / 10
                    Anhalten((11 - Math.Min(Fü, 10)) * 0.005)
                Next
            End If
            Fenster.Opacity = 1
            Fenster.Visible = True
        End If
    End Sub

    ''' <summary>Position 1-5 auf dem ersten, 6-10 auf dem zweiten Bildschirm: oben links, oben rechts, Mitte, unten links, unten rechts.</summary>
    Private Function VorgabePosition(Pos As Integer, Größe As Size) As Point
        Dim Schirm As Screen = Screen.PrimaryScreen
        If Pos > 5 Then
            Schirm = If(Screen.AllScreens.FirstOrDefault(Function(S) Not S.Primary), Schirm)
            Pos -= 5
        End If
        Dim A As Rectangle = Schirm.WorkingArea
        Select Case Pos
            Case 1 : Return New Point(A.Left, A.Top)
            Case 2 : Return New Point(A.Right - Größe.Width, A.Top)
            Case 3 : Return New Point(A.Left + (A.Width - Größe.Width) \ 2, A.Top + (A.Height - Größe.Height) \ 2)
            Case 4 : Return New Point(A.Left, A.Bottom - Größe.Height)
            Case Else : Return New Point(A.Right - Größe.Width, A.Bottom - Größe.Height)
        End Select
    End Function

    ''' <summary>
    ''' Blendet das Fenster aus (Ein = False), solange im CAD gewählt wird, und danach wieder ein;
    ''' Aktivieren holt es dabei in den Vordergrund.
    ''' </summary>
    Public Sub FensterEinAus(Fenster As Form, Ein As Boolean, Aktivieren As Boolean)
        FensterEinAusAktive = Not Ein
        Fenster.Visible = Ein
        If Ein And Aktivieren Then Fenster.Activate()
        ' Damit das Fenster wirklich weg ist, bevor das CAD auf eine Eingabe wartet.
        Application.DoEvents()
    End Sub

    ''' <summary>Merkt die Position (L, T) unter dem Key des Fensters; Randmagnet; mit TsFix bleibt das Fenster an seiner Position.</summary>
    Public Sub FormMove(Fenster As Form)
        Dim Key As String = Nothing
        If FormMoveLäuft OrElse Not FensterKeys.TryGetValue(Fenster.Name, Key) Then Exit Sub
        If Fenster.WindowState <> FormWindowState.Normal Then Exit Sub
        FormMoveLäuft = True
        Try
            Dim Ort As Point = Fenster.Location
            If LesenJa(Key, "TsFix") Then
                Ort = New Point(LesenZahl(Key, "L", Ort.X), LesenZahl(Key, "T", Ort.Y))
            ElseIf LesenJa("Einstellungen", "FensterMagnet") Then
                Dim Rand As Integer = LesenZahl("Einstellungen", "FensterRand", 0)
                Dim A As Rectangle = Screen.FromControl(Fenster).WorkingArea
                If Math.Abs(Ort.X - (A.Left + Rand)) < MagnetFang Then Ort.X = A.Left + Rand
                If Math.Abs(Ort.X + Fenster.Width - (A.Right - Rand)) < MagnetFang Then Ort.X = A.Right - Rand - Fenster.Width
                If Math.Abs(Ort.Y - (A.Top + Rand)) < MagnetFang Then Ort.Y = A.Top + Rand
                If Math.Abs(Ort.Y + Fenster.Height - (A.Bottom - Rand)) < MagnetFang Then Ort.Y = A.Bottom - Rand - Fenster.Height
            End If
            If Ort <> Fenster.Location Then Fenster.Location = Ort
            Reg.Schreiben(Key, "L", Ort.X)
            Reg.Schreiben(Key, "T", Ort.Y)
        Finally
            FormMoveLäuft = False
        End Try
    End Sub

    ''' <summary>Holt das Fenster in den Vordergrund, wenn die Maus darüber ist (nicht, solange es ausgeblendet ist).</summary>
    Public Sub FormVordergrund(Fenster As Form)
        If FensterEinAusAktive Or Not Fenster.Visible Then Exit Sub
        If Fenster.WindowState <> FormWindowState.Minimized And Not Fenster.ContainsFocus Then Fenster.Activate()
    End Sub

    ''' <summary>Merkt die Größe (Wmin/Hmin oder mit TsErw Wmax/Hmax) und die Position jedes SplitContainers unter Key.</summary>
    Public Sub resizeUndSplitterSichern(Fenster As Form, Key As String)
        If Fenster.WindowState <> FormWindowState.Normal Then Exit Sub
        Dim Erw As Boolean = LesenJa(Key, "TsErw")
        Reg.Schreiben(Key, If(Erw, "Wmax", "Wmin"), Fenster.Width)
        Reg.Schreiben(Key, If(Erw, "Hmax", "Hmin"), Fenster.Height)
        For Each SC In SplitContainerListe(Fenster)
            Reg.Schreiben(Key, SC.Name, SC.SplitterDistance)
        Next
    End Sub

    Private Function SplitContainerListe(Behälter As Control) As List(Of SplitContainer)
        Dim Liste As New List(Of SplitContainer)
        For Each C As Control In Behälter.Controls
            If TypeOf C Is SplitContainer AndAlso C.Name <> "" Then Liste.Add(CType(C, SplitContainer))
            Liste.AddRange(SplitContainerListe(C))
        Next
        Return Liste
    End Function

    Private Function LesenZahl(Key As String, Name As String, Vorgabe As Integer) As Integer
        Dim Wert = Reg.Lesen(Key, Name)
        If Wert Is Nothing OrElse Not IsNumeric(Wert) Then Return Vorgabe
        Return CInt(Wert)
    End Function

    Private Function LesenJa(Key As String, Name As String) As Boolean
        Dim Wert = Reg.Lesen(Key, Name)
        If Wert Is Nothing OrElse CStr(Wert) = "" Then Return False
        If IsNumeric(Wert) Then Return CDbl(Wert) <> 0
        Return String.Equals(CStr(Wert), "True", StringComparison.OrdinalIgnoreCase)
    End Function
#End Region

#Region "Hilfe, Warten, Fehler"
    ''' <summary>Öffnet die Hilfeseite UrlHilfe &amp; Datei im Browser.</summary>
    Public Sub HilfeDateiStart(Datei As String)
        Try
            Process.Start(UrlHilfe & Datei)
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & UrlHilfe & Datei, MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground)
        End Try
    End Sub

    ''' <summary>Wartet die angegebenen Sekunden; die Fenster bleiben dabei bedienbar.</summary>
    Public Sub Anhalten(Sekunden As Double)
        Dim Uhr = Stopwatch.StartNew
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop While Uhr.Elapsed.TotalSeconds < Sekunden
    End Sub

    ''' <summary>Meldet den Fehler des Catch-Blocks (Err) mit der Stelle, an der er auftrat.</summary>
    Public Sub FehlerMeldung(Stelle As String)
        MsgBox(Err.Description & vbNewLine & vbNewLine & "(" & Stelle & ")", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, Sp.Fe(0))
    End Sub
#End Region

#Region "Umwandeln"
    ''' <summary>
    ''' Zahl aus Text, gleich welches Dezimalzeichen ("1.00", "2,5"); Nothing, leer oder kein Wert gibt 0.
    ''' </summary>
    Public Function StringInDouble(Wert As Object) As Double
        If Wert Is Nothing OrElse IsDBNull(Wert) Then Return 0
        If TypeOf Wert Is Double Or TypeOf Wert Is Single Or TypeOf Wert Is Decimal Or TypeOf Wert Is Integer Or TypeOf Wert Is Short Or TypeOf Wert Is Long Then Return CDbl(Wert)
        Return Val(CStr(Wert).Trim.Replace(",", "."))
    End Function

    Public Function StringIfNothing(Text As String) As String
        Return If(Text, "")
    End Function

    Public Function GradInBogenmass(Grad As Double) As Double
        Return Grad * Math.PI / 180
    End Function

    ''' <summary>
    ''' Skalierung für den Modellbereich (Bereich 0) nach dem Maßstab der Zeichnung "M a : b": b / a
    ''' (M 1 : 2 gibt 2). Ohne Maßstab oder für den Papierbereich 1.
    ''' </summary>
    Public Function MassstabSkalierungAsDouble(Bereich As Integer) As Double
        If Bereich <> 0 Then Return 1
        Try
            Dim Maßstab As Array = CAD.OBVAZA_DwgDatenLesen("S")
            If Maßstab Is Nothing Then Return 1
            Dim A As Double = StringInDouble(Maßstab(1)), B As Double = StringInDouble(Maßstab(2))
            If A <= 0 Or B <= 0 Then Return 1
            Return B / A
        Catch ex As Exception
            Return 1
        End Try
    End Function

    ''' <summary>Name einer Komponente aus Text und Maß (für _BMINSERT), ohne unzulässige Zeichen.</summary>
    Public Function KomponentenAnzeige(Text As String, Maß As String) As String
        Dim Name As String = (StringIfNothing(Text).Trim & " " & StringIfNothing(Maß).Trim).Trim
        For Each Zeichen In ";,=`"
            Name = Name.Replace(Zeichen, "_")
        Next
        Return SonderZeichenEntfernenErsetzen(Name, "_")
    End Function

    ''' <summary>Punkt als LISP-Liste "(list x y z)" mit Punkt als Dezimalzeichen.</summary>
    Public Function ObjektInList(Punkt As Object) As String
        Dim Werte As New List(Of String)
        For Each Wert In CType(Punkt, IEnumerable)
            Werte.Add(CDbl(Wert).ToString("0.0###########", Globalization.CultureInfo.InvariantCulture))
        Next
        Return "(list " & String.Join(" ", Werte) & ")"
    End Function

    ''' <summary>Ersetzt die in Dateinamen unzulässigen Zeichen durch Ersatz ("" entfernt sie).</summary>
    Public Function SonderZeichenEntfernenErsetzen(Text As String, Ersatz As String) As String
        Dim Ergebnis As New Text.StringBuilder
        For Each Zeichen In StringIfNothing(Text)
            If "\/:*?""<>|".Contains(Zeichen) Or Char.IsControl(Zeichen) Then Ergebnis.Append(Ersatz) Else Ergebnis.Append(Zeichen)
        Next
        Return Ergebnis.ToString
    End Function
#End Region

#Region "Bilder"
    ''' <summary>Zeigt Datei &amp; ".WMF" im Bildfeld, Tag = Datei; "" oder ohne Bild wird es geleert.</summary>
    Public Sub BildAnzeigen(Datei As String, Bild As PictureBox)
        Bild.Image = BildLaden(Datei)
        Bild.Tag = If(Bild.Image Is Nothing, "", Datei)
    End Sub

    ''' <summary>Zeigt das Bild (Datei ohne ".WMF") groß im Fenster ZoomWmf.</summary>
    Public Sub ZoomBildAnzeigen(Datei As Object, Farbe As Color)
        Dim Bild As Image = BildLaden(CStr(If(Datei, "")))
        If Bild Is Nothing Then Exit Sub
        ZoomWmf.Show()
        ZoomWmf.Bild.Image = Bild
        ZoomWmf.Bild.BackColor = Farbe
        ZoomWmf.Activate()
    End Sub

    ''' <summary>Lädt Datei &amp; ".WMF" über den Speicher, damit die Datei nicht gesperrt bleibt; Nothing, wenn es nicht geht.</summary>
    Private Function BildLaden(Datei As String) As Image
        If Datei = "" OrElse Not IO.File.Exists(Datei & ".WMF") Then Return Nothing
        Try
            Return Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Datei & ".WMF")))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#End Region

#Region "Dateien"
    ''' <summary>0 Datei fehlt, 1 frei, 2 von einem anderen Programm geöffnet, 3 im CAD geöffnet.</summary>
    Public Function IstDateiGeöffnet(Datei As String) As Short
        If Not IO.File.Exists(Datei) Then Return 0
        If OffeneZeichnung(Datei) IsNot Nothing Then Return 3
        Try
            Using New IO.FileStream(Datei, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
            End Using
            Return 1
        Catch ex As IO.IOException
            Return 2
        End Try
    End Function

    ''' <summary>Die im CAD geöffnete Zeichnung dieser Datei; Nothing, wenn sie dort nicht offen ist.</summary>
    Public Function OffeneZeichnung(Datei As String) As Object
        If BCadObj Is Nothing OrElse BCadObj.Documents Is Nothing Then Return Nothing
        For i = 0 To BCadObj.Documents.Count - 1
            Dim Name As String = BCadObj.Documents.Item(i).FullName
            If Name <> "" AndAlso GleicherPfad(Name, Datei) Then Return BCadObj.Documents.Item(i)
        Next
        Return Nothing
    End Function

    ''' <summary>Ob A und B dieselbe Datei oder denselben Ordner nennen ("/" und "\" gleich, ohne Groß-/Kleinschreibung).</summary>
    Public Function GleicherPfad(A As String, B As String) As Boolean
        Return String.Equals(IO.Path.GetFullPath(A), IO.Path.GetFullPath(B), StringComparison.OrdinalIgnoreCase)
    End Function
#End Region

End Module
