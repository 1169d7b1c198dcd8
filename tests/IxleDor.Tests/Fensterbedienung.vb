''' <summary>
''' Hilfen der Fenstertests: warten, Ereignisse auslösen und modale Fenster (Meldungen, Dialoge)
''' bedienen, während eine Aktion läuft.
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
End Module
