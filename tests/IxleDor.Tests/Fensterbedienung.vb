''' <summary>
''' Hilfen der Fenstertests: warten, Ereignisse auslösen und modale Fenster (Meldungen, Dialoge)
''' bedienen, während eine Aktion läuft; dazu, was mehrere Testklassen vorbereiten und aufräumen
' (Start wie das Programm, Zeichnung und Eingaben im BricsCAD-Ersatz, Registry sichern).
''' </summary>
Friend Module Fensterbedienung
    Friend Sub Warten()
        For i = 1 To 20 : Application.DoEvents() : Next
    End Sub

    ''' <summary>Wartet (bis 5 s), bis Bedingung gilt, z.B. bis ein FileSystemWatcher gemeldet hat.</summary>
    Friend Sub WartenBis(Bedingung As Func(Of Boolean))
        Dim Uhr = Stopwatch.StartNew
        Do Until Bedingung() OrElse Uhr.ElapsedMilliseconds > 5000
            Warten() : Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Löst das Ereignis Name des Steuerelements aus, wie es Windows Forms tut (On...).</summary>
    Friend Sub Auslösen(Ziel As Control, Name As String, e As EventArgs)
        Ziel.GetType.GetMethod("On" & Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType}, Nothing).Invoke(Ziel, {e})
        Warten()
    End Sub

    ''' <summary>Führt Aktion aus; jedes modale Fenster, das sich dabei öffnet, geht einmal an Bedienung.</summary>
    Friend Sub Bedienen(Bedienung As Action(Of Form), Aktion As Action)
        Dim Bedient As New HashSet(Of Form)
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Uhr.Tick, Sub()
                                 For Each Fenster In Application.OpenForms.Cast(Of Form).ToArray
                                     If Fenster.Modal AndAlso Bedient.Add(Fenster) Then Bedienung(Fenster)
                                 Next
                             End Sub
        Uhr.Start()
        Try
            Aktion()
            Warten()
        Finally
            Uhr.Dispose()
        End Try
    End Sub

    ''' <summary>Beantwortet jede Meldung während Aktion mit Antwort und gibt ihre Texte zurück.</summary>
    Friend Function Antworten(Antwort As DialogResult, Aktion As Action) As List(Of String)
        Dim Texte As New List(Of String)
        Bedienen(Sub(Fenster)
                     If Fenster.GetType.Name <> "MessageBoxForm" Then Exit Sub
                     Texte.Add(CStr(Fenster.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Fenster)))
                     Fenster.DialogResult = Antwort
                 End Sub, Aktion)
        Return Texte
    End Function

    ''' <summary>Setzt die Vorgaben, wie AppStart sie beim Start setzt; die Programmdaten des Benutzers liegen in ProgrammDaten, die mitgelieferten beim Test.</summary>
    Friend Sub Vorgaben(ProgrammDaten As String)
        Reg.Schreiben("Pfad", "APP", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ProgrammDaten") & "\")
        Reg.Schreiben("Pfad", "ProgrammDaten", ProgrammDaten)
        GetType(AppStart).GetMethod("Vorgaben", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(IxleDor.My.MyProject.Forms.AppStart, Nothing)
    End Sub

    ''' <summary>Start wie das Programm (AppStart.Starten), ohne FA und CAD-Menü-Hinweis; die Ordner des Benutzers sind Ordner.</summary>
    Friend Sub ProgrammStarten(Ordner As String, ParamArray Argumente As String())
        For Each Eintrag In {"App", "APP"} : Reg.Schreiben("Pfad", Eintrag, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ProgrammDaten") & "\") : Next
        For Each Eintrag In {"ProgrammDaten", "ProDaten", "DocPf", "Block", "DWG", "DWG3D", "Temp"} : Reg.Schreiben("Pfad", Eintrag, Ordner) : Next
        Reg.Schreiben("Einstellungen", "BeimStartPrüfen1", 0)
        Reg.Schreiben("CAD", "MenuHinweis", True)
        IxleDor.My.MyProject.Forms.AppStart.Starten(Argumente)
        Warten()
    End Sub

    ''' <summary>Öffnet das Werkzeug über seinen StartCode, wie das Programm, und gibt sein Standardfenster zurück.</summary>
    Friend Function WerkzeugStarten(Of T As Form)(StartCode As String) As T
        StarteBefehl(Nothing, StartCode)
        Warten()
        Dim F = Application.OpenForms.OfType(Of T).Single
        Assert.True(CObj(F).aktuall)
        Return F
    End Function

    ''' <summary>Startet BricsCAD (den Ersatz), wenn nötig, und öffnet darin die Zeichnung Datei mit diesen Zeilen; sie wird die aktive.</summary>
    Friend Sub ZeichnungÖffnen(Datei As String, ParamArray Zeilen() As String)
        File.WriteAllLines(Datei, Zeilen)
        Assert.True(CAD.Start(True, False))
        CAD.DocOpen(Datei)
    End Sub

    ''' <summary>Schließt die Zeichnungen unter Ordner, die der Test in BricsCAD geöffnet hat, ohne zu sichern.</summary>
    Friend Sub ZeichnungenSchließen(Ordner As String)
        If BCadObj Is Nothing Then Exit Sub
        Ordner = Ordner.Replace("\", "/").TrimEnd("/"c) & "/"
        For i = BCadObj.Documents.Count - 1 To 0 Step -1
            If BCadObj.Documents.Item(i).FullName.Replace("\", "/").StartsWith(Ordner) Then BCadObj.Documents.Item(i).Close(False)
        Next
    End Sub

    ''' <summary>Was der Benutzer in BricsCAD wählt oder eingibt, eine Antwort je Zeile (in der Datei Datei).</summary>
    Friend Sub Eingaben(Datei As String, ParamArray Zeilen() As String)
        File.WriteAllLines(Datei, Zeilen)
        Environment.SetEnvironmentVariable("BRICSCAD_INPUT", Datei)
    End Sub

    ''' <summary>Die Elemente des Typs T im Modellbereich der aktiven Zeichnung.</summary>
    Friend Function Elemente(Of T)() As List(Of T)
        Dim Raum = BCadObj.ActiveDocument.ModelSpace
        Return Enumerable.Range(0, Raum.Count).Select(Function(i) Raum.Item(i)).OfType(Of T).ToList
    End Function

    ''' <summary>
    ''' Nach jedem Fenstertest: schließt die offenen Fenster (Fragen nach ungesicherten Daten mit Nein,
    ''' liegengebliebene Meldungen und Dialoge zuerst) und gibt die Standardinstanzen frei, damit der
    ''' nächste Test frische Fenster bekommt; AppStart bleibt.
    ''' </summary>
    Friend Sub Aufräumen()
        For Each Fenster In Application.OpenForms.Cast(Of Form).OrderBy(Function(x) Not x.Modal).ToList
            If Not TypeOf Fenster Is AppStart AndAlso Not Fenster.IsDisposed Then Antworten(DialogResult.No, Sub() Fenster.Close())
        Next
        For Each Eintrag In GetType(IxleDor.My.MyProject.MyForms).GetProperties.Where(Function(x) GetType(Form).IsAssignableFrom(x.PropertyType) AndAlso x.PropertyType IsNot GetType(AppStart))
            Eintrag.SetValue(IxleDor.My.MyProject.Forms, Nothing)
        Next
        Warten()
    End Sub

    ''' <summary>Startet (Befehl "start") oder beendet ("stop") den OpenSSH-Server auf 127.0.0.1 (SftpServer.sh) mit dem Ordner Server; der Start richtet Strato auf ihn aus.</summary>
    Friend Sub SftpServer(Befehl As String, Server As String)
        If Befehl = "start" Then
            Dim Einstellungen = IxleDor.My.MySettings.Default
            Einstellungen("StratoServer") = "127.0.0.1" : Einstellungen("StratoPort") = 2222
            Einstellungen("StratoBenutzer") = "ixlesftp" : Einstellungen("StratoPasswort") = "ixlesftp"
        End If
        Process.Start("bash", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SftpServer.sh") & """ " & Befehl & " """ & Server & """").WaitForExit()
    End Sub
End Module

''' <summary>Merkt alle Einstellungen des Programms (Registry); Dispose stellt genau sie wieder her.</summary>
Friend Class RegistrySicherung
    Implements IDisposable
    Private ReadOnly Werte As New List(Of Tuple(Of String, String, Object))

    Friend Sub New()
        Lesen(AppSubKey.TrimEnd("\"c))
    End Sub

    Private Sub Lesen(Pfad As String)
        Using K = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Pfad)
            If K Is Nothing Then Exit Sub
            For Each N In K.GetValueNames : Werte.Add(Tuple.Create(Pfad, N, K.GetValue(N))) : Next
            For Each U In K.GetSubKeyNames : Lesen(Pfad & "\" & U) : Next
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reg.RegLösAll()
        For Each W In Werte
            Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\" & W.Item1, W.Item2, W.Item3)
        Next
    End Sub
End Class
