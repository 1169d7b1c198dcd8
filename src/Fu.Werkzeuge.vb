Partial Module Fu
    '###################################################################
    ' Start der Werkzeuge über ihren StartCode und Ende des Programms ...
    '###################################################################

    ''' <summary>
    ''' Öffnet das Werkzeug, dessen StartCode Befehl ist, über seine Standardinstanz (ist es schon
    ''' offen, kommt es nach vorn). Befehl Nothing: Aufrufer schließt sich, es wird nichts gestartet;
    ''' das Programm beendet SchließePmKomplett, wenn das Fenster wirklich zu ist. StartCodes von
    ''' Werkzeugen, die nicht zu diesem Programm gehören, werden dem Benutzer gemeldet.
    ''' </summary>
    Public Sub StarteBefehl(Aufrufer As Form, Befehl As String)
        If Befehl Is Nothing Then Exit Sub
        Dim Fenster As Form = Werkzeug(Befehl)
        If Fenster Is Nothing Then
            MsgBox(Sp.Fe(9) & vbNewLine & "(" & Befehl & ")", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground,
                   If(Aufrufer Is Nothing, Application.ProductName, Aufrufer.Text))
            Exit Sub
        End If
        If Fenster.WindowState = FormWindowState.Minimized Then Fenster.WindowState = FormWindowState.Normal
        Fenster.Show()
        Fenster.Activate()
    End Sub

    ''' <summary>
    ''' StartCode und Name jedes Werkzeugs, wie im CAD-Menü (Übersicht zuerst): die Namen ohne das
    ''' "-", mit dem manche Fenstertitel vor Programm.Überschrift enden.
    ''' </summary>
    Public Function WerkzeugListe() As String(,)
        Dim Liste(,) As String = {
            {Übersicht.StartCode, My.Application.Info.AssemblyName},
            {ProjektVerwaltung.StartCode, Sp.ZPv(0)},
            {Pos.StartCode, Sp.PosER(0)},
            {Stk.StartCode, Sp.PosSt(0)},
            {BuS.StartCode, Sp.BuS(0)},
            {Bohrbild3D.StartCode, Sp.BB3(0)},
            {DwgDatenEditor.StartCode, Sp.DE(0)},
            {Einstellungen.StartCode, Sp.Einstell(0)}}
        For i = 0 To Liste.GetUpperBound(0)
            Liste(i, 1) = Liste(i, 1).Trim.TrimEnd("-"c).Trim
        Next
        Return Liste
    End Function

    Private Function Werkzeug(Befehl As String) As Form
        Select Case Befehl
            Case Pos.StartCode : Return Pos
            Case Stk.StartCode : Return Stk
            Case BuS.StartCode : Return BuS
            Case Bohrbild3D.StartCode : Return Bohrbild3D
            Case DwgDatenEditor.StartCode : Return DwgDatenEditor
            Case Einstellungen.StartCode : Return Einstellungen
            Case ProjektVerwaltung.StartCode : Return ProjektVerwaltung
            Case Übersicht.StartCode : Return Übersicht
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Beendet das Programm (schließt AppStart), sobald kein Werkzeug (Fenster mit StartCode) mehr
    ''' offen ist. Aus FormClosed gerufen, ist das Fenster dort noch offen: geprüft wird daher erst,
    ''' wenn AppStart die nächste Nachricht abarbeitet.
    ''' </summary>
    Public Sub SchließePmKomplett()
        If AppStart.IsHandleCreated Then
            AppStart.BeginInvoke(New MethodInvoker(AddressOf BeendenOhneWerkzeug))
        Else
            BeendenOhneWerkzeug()
        End If
    End Sub

    Private Sub BeendenOhneWerkzeug()
        For Each Fenster As Form In Application.OpenForms
            If Not Fenster.IsDisposed AndAlso Fenster.GetType.GetField("StartCode") IsNot Nothing Then Exit Sub
        Next
        AppStart.Close()
    End Sub
End Module
