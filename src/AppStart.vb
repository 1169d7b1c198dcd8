Public Class AppStart
    '###################################################################
    ' Hauptfenster des Programms, immer verborgen: setzt beim Start die Vorgaben,
    ' kopiert beim ersten Start die Userdaten (FA), weist auf das fehlende CAD-Menü hin
    ' und startet das Werkzeug des StartCodes (erstes Argument), ohne Argument die Übersicht.
    ' Wird AppStart geschlossen, endet das Programm (SchließePmKomplett, Einstellungen).
    '###################################################################

    Private Sub AppStart_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Hide()
        Starten(My.Application.CommandLineArgs)
    End Sub

    ''' <summary>
    ''' Vorgaben setzen; Userdaten kopieren (FA), solange Einstellungen/BeimStartPrüfen1 = 1;
    ''' CAD-Menü-Hinweis, solange CAD/MenuHinweis nicht True ist; dann das Werkzeug des ersten
    ''' Arguments, ohne Argument die Übersicht. Öffnet sich kein Werkzeug (StartCode eines anderen
    ''' Programms), endet das Programm.
    ''' </summary>
    Public Sub Starten(Argumente As IList(Of String))
        Programm.Überschrift = " - " & Application.ProductName & " " & My.Application.Info.Version.ToString(3)
        Vorgaben()
        If CInt(Reg.Lesen("Einstellungen", "BeimStartPrüfen1")) = 1 Then FA.ShowDialog()
        If Not CBool(Reg.Lesen(CADmenuHinweis.Key, "MenuHinweis")) Then CADmenuHinweis.ShowDialog()
        StarteBefehl(Nothing, If(Argumente.Count > 0, Argumente(0), Übersicht.StartCode))
        SchließePmKomplett()
    End Sub

    ''' <summary>
    ''' Vorgaben der Einstellungen, die die Fenster lesen, aber selbst nicht vorgeben (nur wo ein
    ''' fehlender Wert, gelesen als 0, False oder "", nicht passt).
    ''' Pfade enden mit "\": App ist der mitgelieferte Ordner ProgrammDaten beim Programm (darin
    ''' ProgramData und Documente, die FA nach ProDaten und DocPf kopiert); die übrigen Ordner
    ''' werden angelegt, wenn sie fehlen.
    ''' </summary>
    Private Sub Vorgaben()
        Dim Daten = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & Application.ProductName & "\"
        Dim Dokumente = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & Application.ProductName & "\"
        ' APP/App und Texthöhe/TextHöhe werden in beiden Schreibweisen gelesen.
        For Each Eintrag In {"App", "APP"} : Reg.Vorgabe("Pfad", Eintrag, Application.StartupPath & "\ProgrammDaten\") : Next
        For Each Eintrag In {"ProgrammDaten", "ProDaten"} : Reg.Vorgabe("Pfad", Eintrag, Daten) : Next
        Reg.Vorgabe("Pfad", "DocPf", Dokumente)
        Reg.Vorgabe("Pfad", "Block", Dokumente & "Block\")
        Reg.Vorgabe("Pfad", "DWG", Dokumente & "DWG\")
        Reg.Vorgabe("Pfad", "DWG3D", Dokumente & "Bohrbild3D\")
        Reg.Vorgabe("Pfad", "Temp", IO.Path.GetTempPath.TrimEnd("\"c, "/"c) & "\" & Application.ProductName & "\")
        Reg.Vorgabe("Pfad", "Desktop", Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "\")
        For Each Eintrag In {"ProgrammDaten", "DocPf", "Block", "DWG", "DWG3D", "Temp"}
            IO.Directory.CreateDirectory(CStr(Reg.Lesen("Pfad", Eintrag)))
        Next

        Layer.Vorgaben(False)
        Reg.Vorgabe("Layerverwaltung", "W", 1)
        Reg.Vorgabe("Layerverwaltung", "LinieGruppe", 2)
        Reg.Vorgabe("Layerverwaltung", "LinieTypDatei", Reg.Lesen("Pfad", "App") & "Linien.lin")
        ' Seite (NZ) 01; die anderen Ebenen folgen der aktuellen Seite.
        Reg.Vorgabe("LSNr", "NZ", "01")
        For Each Eintrag In {"ZE", "SY", "ME", "3E", "PN", "RS", "CN"} : Reg.Vorgabe("LSNr", Eintrag, "NZ") : Next

        For Each Eintrag In {"Texthöhe", "TextHöhe"} : Reg.Vorgabe("PosEi", Eintrag, "3.5") : Next
        Reg.Vorgabe("PosEi", "Trennzeichen", ",")
        Reg.Vorgabe("PosEi", "Umranden", True)
        Reg.Vorgabe("PosEi", "FarbeAnpassen", True)
        Reg.Vorgabe("PosEi", "WA", 2)
        ' Zeilen der Positionsdaten (Alias|Sichtbar|PosHinzu|Rechtsbündig): alle sichtbar, die Nummer im Text.
        For Zeile = 0 To 22 : Reg.Vorgabe("PosEi", "Li" & Zeile, "|True|" & (Zeile = 1) & "|False") : Next
        Reg.Vorgabe("O_RE", "RefPM", False)
        Reg.Vorgabe("O_RE", "NormW", 0)

        Const E As String = "Einstellungen"
        Reg.Vorgabe(E, "mTT", True)
        Reg.Vorgabe(E, "BeimStartPrüfen1", 1)
        For Each Zeile In {0, 1, 2, 3, 4, 5} : Reg.Vorgabe(E, "CAD_EinListe_" & Zeile, Zeile < 2 Or Zeile = 5) : Next
        Reg.Vorgabe(E, "FileFont", "arial.ttf")
        Reg.Vorgabe(E, "FontHeight", "3.5")
        Reg.Vorgabe(E, "MlÜs", 2)
        Reg.Vorgabe(E, "AbBemBem", 7)
        Reg.Vorgabe(E, "AbVollBem", 10)
    End Sub
End Class
