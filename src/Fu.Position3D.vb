Partial Module Fu

    ''' <summary>
    ''' Gestaltet eine 3D-Positionsnummer (von _bmBALLOON) wie die Positionsnummern des Programms:
    ''' Text, Texthöhe, Umrandung (UmrandungsArt 0 = keine), Pfeilsymbol und, wenn FarbeAnpassen,
    ''' die Farbe der Texthöhe (Layer-Vorgaben 11 bis 15 wie beim 2D-Einfügen).
    ''' </summary>
    Public Sub Position3DinDwgÄndern(Leader As BricscadDb.AcadMLeader, UmrandungsArt As Short, Symbol As Short, FarbeAnpassen As Boolean, Texthöhe As Single, Positionsnummer As String)
        If Leader Is Nothing Then Exit Sub
        Leader.TextString = Positionsnummer
        Leader.TextHeight = Texthöhe
        Leader.TextFrameDisplay = UmrandungsArt <> 0
        Leader.ArrowheadType = Symbol
        If FarbeAnpassen Then
            Select Case CDbl(Texthöhe)
                Case 2.5 : Leader.color = Layer.RegLesen(11).AKFarbe
                Case 3.5 : Leader.color = Layer.RegLesen(12).AKFarbe
                Case 5 : Leader.color = Layer.RegLesen(13).AKFarbe
                Case 7 : Leader.color = Layer.RegLesen(14).AKFarbe
                Case Else : Leader.color = Layer.RegLesen(15).AKFarbe
            End Select
        End If
    End Sub

End Module
