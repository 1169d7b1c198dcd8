Partial Module CAD
    '###################################################################
    ' Verbindung zu BricsCAD, Systemvariablen, Befehlszeile, LISP ...
    ' (über BricsCADs Automatisierungsobjekte, Definitionen.BCadObj)
    '###################################################################

#Region "Verbindung"
    ''' <summary>
    ''' Sucht das laufende BricsCAD und merkt es in BCadObj: 0 = kein BricsCAD, 1 = BricsCAD ohne
    ''' geöffnete Zeichnung, 2 = Zeichnung geöffnet.
    ''' </summary>
    Public Function ObjektSuchen() As Integer
        Try
            If BCadObj Is Nothing Then BCadObj = LaufendesBricsCAD()
            BCadVersion = CShort(BCadObj.Version.Split("."c)(0))
            If BCadObj.Documents.Count = 0 Then Return 1
            Return 2
        Catch ex As Exception
            BCadObj = Nothing
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Das laufende BricsCAD. Mono hat keine Tabelle laufender Objekte: dort gibt GetObject mit leerem
    ''' Pfad das Objekt der ProgId aus dem Programmordner.
    ''' </summary>
    Private Function LaufendesBricsCAD() As Object
        Try
            Return GetObject(, BcadSchlüsselNamen)
        Catch ex As Exception When Type.GetType("Mono.Runtime") IsNot Nothing
            Return GetObject("", BcadSchlüsselNamen)
        End Try
    End Function

    ''' <summary>BricsCAD starten (eine neue Sitzung) und in BCadObj merken.</summary>
    Public Sub Starten()
        Try
            BCadObj = CreateObject(BcadSchlüsselNamen)
            BCadObj.Visible = True
            BCadVersion = CShort(BCadObj.Version.Split("."c)(0))
        Catch ex As Exception
            BCadObj = Nothing
            Fu.FehlerMeldung("CAD.Starten")
        End Try
    End Sub

    ''' <summary>
    ''' Verbindet mit BricsCAD; BCadStarten startet es, wenn keines läuft. Mit ZeichnungNötig gelingt es
    ''' nur, wenn eine Zeichnung offen ist (die Meldung dazu gibt der Aufrufer).
    ''' </summary>
    Public Function Start(BCadStarten As Boolean, ZeichnungNötig As Boolean) As Boolean
        Dim Status As Integer = ObjektSuchen()
        If Status = 0 And BCadStarten Then
            Starten()
            Status = ObjektSuchen()
        End If
        If Status = 0 Then Return False
        Return Status = 2 Or Not ZeichnungNötig
    End Function

    ''' <summary>Zeichnung in BricsCAD öffnen; sie wird die aktive Zeichnung.</summary>
    Public Sub DocOpen(Datei As String)
        BCadObj.Documents.Open(Datei)
    End Sub

    ''' <summary>Zeichnung ohne Speichern schließen; Nothing schließt die aktive Zeichnung.</summary>
    Public Sub DocClose(Zeichnung As Object)
        If Zeichnung Is Nothing Then Zeichnung = BCadObj.ActiveDocument
        Zeichnung.Close(False)
    End Sub
#End Region

#Region "Systemvariablen"
    Public Function ParameterGet(Namen As String) As Object
        Return BCadObj.ActiveDocument.GetVariable(Namen)
    End Function

    ''' <summary>Ganze Zahlen gehen als Short an BricsCAD (die Ganzzahl-Variablen sind 16 Bit).</summary>
    Public Sub ParameterSet(Namen As String, Wert As Object)
        If TypeOf Wert Is Integer AndAlso Wert >= Short.MinValue AndAlso Wert <= Short.MaxValue Then Wert = CShort(Wert)
        BCadObj.ActiveDocument.SetVariable(Namen, Wert)
    End Sub

    ''' <summary>
    ''' Merkt die Variablen, nach denen die Felder von Definitionen.AP heißen, in DatenAltParameter.
    ''' Eine Variable, die BricsCAD nicht kennt, setzt Fehler.
    ''' </summary>
    Public Sub AltParameterSichern()
        Dim Satz As ValueType = New AP   ' ein Kasten, den SetValue ändert (Object würde kopiert)
        For Each Feld In GetType(AP).GetFields
            If Feld.Name = "Fehler" Then Continue For
            Try
                Dim Wert As Object = ParameterGet(Feld.Name)
                If Feld.FieldType IsNot GetType(Object) Then Wert = Convert.ChangeType(Wert, Feld.FieldType)
                Feld.SetValue(Satz, Wert)
            Catch ex As Exception
                GetType(AP).GetField("Fehler").SetValue(Satz, True)
            End Try
        Next
        DatenAltParameter = CType(Satz, AP)
    End Sub

    ''' <summary>
    ''' Setzt die mit AltParameterSichern gemerkten Variablen zurück; darf mehrmals laufen, und ohne
    ''' vorheriges Sichern tut es nichts.
    ''' </summary>
    Public Sub AltParameterSetzen()
        If DatenAltParameter.CLAYER Is Nothing Then Exit Sub
        For Each Feld In GetType(AP).GetFields
            If Feld.Name = "Fehler" Then Continue For
            Try
                ParameterSet(Feld.Name, Feld.GetValue(DatenAltParameter))
            Catch ex As Exception
                ' Variable unbekannt oder der Layer fehlt inzwischen
            End Try
        Next
    End Sub
#End Region

#Region "Befehlszeile"
    ''' <summary>Text in der Statuszeile von BricsCAD ("" löscht ihn).</summary>
    Public Sub StatusAnzeige(Text As String, Art As Boolean)
        ParameterSet("MODEMACRO", Text)
    End Sub

    ''' <summary>Text in der Befehlszeile: Art 0 eine neue Zeile, 1 eine abschließende Zeile, 2 die laufende Zeile überschreiben.</summary>
    Public Sub Prompt(Text As String, Art As Integer)
        Select Case Art
            Case 1 : BCadObj.ActiveDocument.Utility.Prompt(vbLf & Text & vbLf)
            Case 2 : BCadObj.ActiveDocument.Utility.Prompt(vbCr & Text)
            Case Else : BCadObj.ActiveDocument.Utility.Prompt(vbLf & Text)
        End Select
    End Sub

    ''' <summary>Laufenden Befehl abbrechen (wie Esc).</summary>
    Public Sub BefehlAbbruch()
        BCadObj.ActiveDocument.SendCommand(Chr(3) & Chr(3))
    End Sub

    ''' <summary>Text wie eingetippt an die Befehlszeile (Leerzeichen am Ende = Eingabe).</summary>
    Public Sub CommandSend(Text As String, Art As Boolean, Warten As Boolean)
        BCadObj.ActiveDocument.SendCommand(Text)
    End Sub

    ''' <summary>
    ''' Lädt die LISP-Funktion (defun-Text) und ruft sie auf: "(NAME)" für eine Funktion, "NAME" für
    ''' einen Befehl C:NAME. SendCommand kehrt zurück, wenn BricsCAD den Text angenommen hat, so dass
    ''' der Aufrufer die Ergebnisse gleich lesen kann. Art und Merker ändern nichts an dem, was
    ''' gesendet wird.
    ''' </summary>
    Public Sub LispCodeStart(LispCode As String, Aufruf As String, Art As Integer, Merker As Boolean)
        With BCadObj.ActiveDocument
            .SendCommand(LispCode & vbCr)
            .SendCommand(Aufruf & vbCr)
        End With
    End Sub

    Public Sub Regen()
        BCadObj.ActiveDocument.Regen(BricscadDb.AcRegenType.acActiveViewport)
    End Sub

    ''' <summary>Hintergrund des Modellbereichs passend zur Farbspalte W der Layer: 1 schwarz, 2 und 3 weiß.</summary>
    Public Sub Hintergrund(W As Integer)
        BCadObj.Preferences.Display.GraphicsWinModelBackgrndColor = If(W = 1, 0UI, &HFFFFFFUI)
    End Sub
#End Region

#Region "Zurück und BKS"
    ''' <summary>Beginn einer Gruppe, die ein "Zurück" als Ganzes aufhebt.</summary>
    Public Sub ZurückAnfang()
        BCadObj.ActiveDocument.StartUndoMark()
    End Sub

    Public Sub ZurückEnde()
        BCadObj.ActiveDocument.EndUndoMark()
    End Sub

    ''' <summary>Hebt die zuletzt beendete Gruppe (ZurückAnfang bis ZurückEnde) auf.</summary>
    Public Sub ZurückZumAnfang()
        BCadObj.ActiveDocument.SendCommand("_U ")
    End Sub

    ''' <summary>Auf Welt-BKS wechseln; BksSetzen holt das vorige BKS zurück.</summary>
    Public Sub BksSichernWsetzen()
        BCadObj.ActiveDocument.SendCommand("_UCS _W ")
    End Sub

    Public Sub BksSetzen()
        BCadObj.ActiveDocument.SendCommand("_UCS _P ")
    End Sub
#End Region

#Region "Bereich und Punkte"
    ''' <summary>Der aktive Bereich (Modell- oder Papierbereich), die Elemente in ihrer Reihenfolge.</summary>
    Public Function Bereich() As Object
        With BCadObj.ActiveDocument
            If .ActiveSpace = BricscadDb.AcActiveSpace.acModelSpace Then Return .ModelSpace
            Return .PaperSpace
        End With
    End Function

    ''' <summary>Anzahl der Elemente im Bereich: Bereich.Item(LetztesElement - 1) ist das neueste.</summary>
    Public Function LetztesElement() As Integer
        Return Bereich.Count
    End Function

    ''' <summary>Punkt vom Anwender (mit Gummiband ab Basis, wenn angegeben); Nothing bei Abbruch.</summary>
    Public Function GetPoint(Basis As Object, Text As String) As Object
        Try
            If Basis Is Nothing Then Return BCadObj.ActiveDocument.Utility.GetPoint(, Text)
            Return BCadObj.ActiveDocument.Utility.GetPoint(Basis, Text)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#End Region

End Module
