Partial Module CAD
    '###################################################################
    ' BricsCAD für das Programm einrichten: Menü, Stile, Vorlagen ...
    ' (Einstellungen, Register CAD und CADmenuHinweis)
    '###################################################################

    Private Const MenüGruppe As String = "IxleDor"

    ''' <summary>
    ''' Schreibt das CAD-Menü (Menü und Werkzeugkasten) in der aktuellen Sprache: jeder Eintrag startet
    ''' dieses Programm mit dem StartCode eines Werkzeugs. BricsCAD lädt es anstelle eines älteren.
    ''' </summary>
    Public Sub MenüErstellen()
        Dim ExeDatei As String = Application.ExecutablePath.Replace("\", "/")
        Dim Datei As String = Reg.Lesen("Pfad", "ProgrammDaten") & MenüGruppe & ".mnu"
        Dim Einträge(,) As String = Fu.WerkzeugListe()
        Dim Menü As New System.Text.StringBuilder
        Dim Werkzeuge As New System.Text.StringBuilder
        Dim i As Integer
        Dim Namen As String
        Dim Makro As String

        Menü.AppendLine("***MENUGROUP=" & MenüGruppe).AppendLine()
        Menü.AppendLine("***POP1").AppendLine("**" & MenüGruppe & "_POP")
        Menü.AppendLine("ID_" & MenüGruppe & " [" & MenüGruppe & "]")
        Werkzeuge.AppendLine("***TOOLBARS").AppendLine("**" & MenüGruppe & "_TB")
        Werkzeuge.AppendLine("ID_" & MenüGruppe & "_TB [_Toolbar(""" & MenüGruppe & """, _Top, " &
                             If(CBool(Reg.Lesen("Einstellungen", "CAD_WKon")), "_Show", "_Hide") & ", 0, 0, 1)]")

        For i = 0 To Einträge.GetUpperBound(0)
            Namen = Einträge(i, 1).Replace("[", "(").Replace("]", ")")
            Makro = "^C^C(startapp """ & ExeDatei & """ """ & Einträge(i, 0) & """)"
            Menü.AppendLine("ID_" & Einträge(i, 0) & " [" & Namen.Replace("&", "&&") & "]" & Makro)
            Werkzeuge.AppendLine("ID_TB_" & Einträge(i, 0) & " [_Button(""" & Namen.Replace("""", "'") & """, """", """")]" & Makro)
        Next

        IO.File.WriteAllText(Datei, Menü.AppendLine().Append(Werkzeuge).ToString, System.Text.Encoding.Default)
        If ObjektSuchen() = 0 Then Exit Sub

        ' Ein schon geladenes Menü dieses Programms wird zuerst entladen.
        For i = BCadObj.MenuGroups.Count - 1 To 0 Step -1
            If BCadObj.MenuGroups.Item(i).Name = MenüGruppe Then BCadObj.MenuGroups.Item(i).Unload()
        Next
        BCadObj.MenuGroups.Load(Datei)

        Reg.Schreiben("CAD", "MenuHinweis", True)
    End Sub

    ''' <summary>
    ''' Bemaßungsstil StilNamen nach ISO 129 (Maschinenbau) anlegen und aktuell setzen: die
    ''' Bemaßungsvariablen werden gesetzt und in den Stil übernommen.
    ''' </summary>
    Public Sub BemStyle_PM()
        Dim TextStil As String = "Standard"
        For i As Integer = 0 To BCadObj.ActiveDocument.TextStyles.Count - 1
            If BCadObj.ActiveDocument.TextStyles.Item(i).Name = StilNamen Then TextStil = StilNamen
        Next

        ParameterSet("DIMSCALE", 1.0)
        ParameterSet("DIMTXSTY", TextStil)
        ParameterSet("DIMTXT", 3.5)             'Texthöhe
        ParameterSet("DIMASZ", 3.5)             'Pfeilgröße
        ParameterSet("DIMGAP", 1.0)             'Abstand Text - Maßlinie
        ParameterSet("DIMEXO", 1.0)             'Abstand Maßhilfslinie - Körperkante
        ParameterSet("DIMEXE", 2.0)             'Überstand der Maßhilfslinie
        ParameterSet("DIMDLI", Fu.StringInDouble(Reg.Lesen("Einstellungen", "AbBemBem")))   'Abstand zwischen Maßlinien
        ParameterSet("DIMCEN", -Fu.StringInDouble(Reg.Lesen("Einstellungen", "MlÜs")))      'Mittellinien mit Überstand
        ParameterSet("DIMTAD", 1)               'Text über der Maßlinie
        ParameterSet("DIMTIH", 0)               'Text parallel zur Maßlinie
        ParameterSet("DIMTOH", 0)
        ParameterSet("DIMLUNIT", 2)             'Dezimal
        ParameterSet("DIMDEC", 2)
        ParameterSet("DIMDSEP", ",")
        ParameterSet("DIMZIN", 8)               'keine Nullen am Ende

        With BCadObj.ActiveDocument
            Dim Stil = .DimStyles.Add(StilNamen)
            Stil.CopyFrom(BCadObj.ActiveDocument)
            .ActiveDimStyle = Stil
        End With
    End Sub

    ''' <summary>
    ''' Textstil StilNamen mit der Schriftdatei und Schrifthöhe aus den Einstellungen anlegen und
    ''' aktuell setzen.
    ''' </summary>
    Public Sub TextStyle_PM()
        With BCadObj.ActiveDocument
            Dim Stil = .TextStyles.Add(StilNamen)
            Dim Schrift As String = CStr(Reg.Lesen("Einstellungen", "FileFont"))
            If Schrift <> "" Then Stil.fontFile = Schrift
            Stil.Height = Fu.StringInDouble(Reg.Lesen("Einstellungen", "FontHeight"))
            .ActiveTextStyle = Stil
        End With
    End Sub

    ''' <summary>
    ''' Zeichnungsvorlagen (*.dwt) der Programmdaten in BricsCADs Vorlagenverzeichnis kopieren.
    ''' </summary>
    Public Sub VorlageDWTKopieren()
        DateienKopieren("*.dwt", BCadObj.Preferences.Files.TemplateDwgPath, Sp.Einstell(50))
    End Sub

    ''' <summary>
    ''' Plotstiltabellen (*.ctb) der Programmdaten in BricsCADs Plotstilverzeichnis kopieren.
    ''' </summary>
    Public Sub VorlagenPlotKopieren()
        DateienKopieren("*.ctb", BCadObj.Preferences.Files.PrinterStyleSheetPath, Sp.Einstell(44))
    End Sub

    ''' <summary>
    ''' Schraffurmuster (*.pat) der Programmdaten in das erste Supportverzeichnis von BricsCAD kopieren.
    ''' </summary>
    Public Sub VorlagenSchraffKopieren()
        DateienKopieren("*.pat", CStr(BCadObj.Preferences.Files.SupportPath).Split(";"c)(0), Sp.Einstell(46))
    End Sub

    ''' <summary>
    ''' Standardwerte der BricsCAD-Variablen: Objektfang und Fangmodus, Einheiten und Einfügeeinheit
    ''' (metrisch, Millimeter); bisherige Werte werden überschrieben.
    ''' </summary>
    Public Sub StandardEinstellungenSetzen()
        ParameterSet("OSMODE", 39)              'Endpunkt, Mittelpunkt, Zentrum, Schnittpunkt
        ParameterSet("SNAPMODE", 0)             'Fang aus
        ParameterSet("MEASUREMENT", 1)          'metrisch
        ParameterSet("LUNITS", 2)               'Dezimal
        ParameterSet("LUPREC", 2)
        ParameterSet("INSUNITS", 4)             'Millimeter
        Prompt("    " & Sp.Einstell(48), 0)
    End Sub

    ''' <summary>
    ''' Kopiert die Dateien Muster aus den Programmdaten nach Ziel (überschreibt) und meldet es in der
    ''' Befehlszeile.
    ''' </summary>
    Private Sub DateienKopieren(Muster As String, Ziel As String, Text As String)
        Dim Quelle As String = CStr(Reg.Lesen("Pfad", "ProgrammDaten"))
        If Not IO.Directory.Exists(Ziel) Then IO.Directory.CreateDirectory(Ziel)
        For Each Datei In IO.Directory.GetFiles(Quelle, Muster)
            IO.File.Copy(Datei, IO.Path.Combine(Ziel, IO.Path.GetFileName(Datei)), True)
        Next
        Prompt("    " & Text & ": " & Ziel, 0)
    End Sub

End Module
