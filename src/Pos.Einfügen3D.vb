' Places position balloons in a layout and fills each one with its row from a bill-of-materials
' table. PosEinfügen3D first runs a LISP routine that rebuilds a BOM table on the
' StücklisteVerdeckt layer and passes every table cell to .NET as one pipe-joined string through
' the USERS1 system variable. Each pass of its pick loop draws a balloon with _bmBALLOON from two
' picked points and reads the balloon's number back through USERS2. It then looks that number up
' in the split cell list and hands the row's values to CAD.OBVAZA_PosNrSchreiben. LeaderObjAK
' keeps the last placed leader highlighted until the next pass clears it.
Partial Public Class Pos
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"

#End Region

#Region "Pos3DEinfügen"

    ''' <summary>
    ''' When wiederholen is False the loop runs exactly one pass; when True it repeats until either
    ''' pick is cancelled. Values for the current balloon are collected in the members of TI through
    ''' the With block.
    ''' </summary>
    Private Sub PosEinfügen3D(wiederholen As Boolean)

        Dim Spl As Short
        Dim Ptr(1, 3) As Double
        Dim Punkt(1) As Double
        Dim PosLinks As String
        Dim PosRechts As String
        Dim Tabelle As Object
        Dim QDef As Object = Nothing
        Dim Sp1 As Short
        Dim Lg As Short
        Dim DynMode As Short
        Dim Z As Object
        Dim Q As Object
        Dim LeaderObj As BricscadDb.AcadMLeader
        Dim Wiederholung1 As Boolean

        Dim Objekt(1) As BricscadDb.AcadEntity

        TI = Nothing
        Z = Nothing
        Q = Nothing

        Dim TextMenge As Array
        Dim Menge As Array
        Dim Felder As Array

        With TI
            Menge = Nothing
            If CAD.Start(True, True) Then
                ' Balloons are placed only in a layout; with model space active the method shows a
                ' message and goes straight to the cleanup after the With block.
                If CAD.ParameterGet("CTAB").ToString.ToUpper = "MODEL" Then
                    MsgBox(Sp.CAD(4), CType(MsgBoxStyle.Information + MsgBoxStyle.OkOnly, MsgBoxStyle), Text)
                Else
                    CAD.ZurückAnfang()
                    Layer.Spezial("StücklisteVerdeckt", False, False, False, True)

                    Dim s As String

                    ' PM_SEA erases the first table found on the StücklisteVerdeckt layer, inserts
                    ' a new BOM table at 0,0 and moves it to that layer. It then joins every
                    ' group-302 value of the new table with "|", drops the leading separator and
                    ' stores the result in USERS1, because a LISP routine can only return text to
                    ' .NET through a system variable.
                    s = Chr(40) + "defun PM_SEA( / ln s As def)" +
                                    "(setq S " + Chr(34) + Chr(34) + ")" +
                                    "(setq I 0)" +
                                   "(setq ln " + Chr(34) + "StücklisteVerdeckt" + Chr(34) + ")" +
                                   "(command" + Chr(34) + "._PSPACE" + Chr(34) + ")" +
                                   "(setq As(ssget" + Chr(34) + "X" + Chr(34) + " '((0 . " + Chr(34) + "ACAD_TABLE" + Chr(34) + ")(8 . " + Chr(34) + "StücklisteVerdeckt" + Chr(34) + "))))" +
                                   "(if(/= as nil)(command" + Chr(34) + "_erase" + Chr(34) + "(ssname as 0)" + Chr(34) + Chr(34) + "))" +
                                   "(command" + Chr(34) + "_bmBOM" + Chr(34) + " " + Chr(34) + "_T" + Chr(34) + " " + Chr(34) + "_C" + Chr(34) + " " + Chr(34) + "_P" + Chr(34) + " " + Chr(34) + "_V" + Chr(34) + " " + Chr(34) + "_E" + Chr(34) + " " + Chr(34) + "_M" + Chr(34) + " " + Chr(34) + "_A" + Chr(34) + " " + Chr(34) + "_T" + Chr(34) + " " + Chr(34) + "_S" + Chr(34) + " " + Chr(34) + "_D" + Chr(34) + " " + Chr(34) + "_B" + Chr(34) + " (list 0 0))" +
                                   "(setq def(entget(entlast)))" +
                                   "(setq def(subst(cons 8 ln)(assoc 8 def)def))" +
                                   "(entmod def)" +
                                   "(setq lg(length def))" +
                                   "(while(> lg I)" +
                                   "(if (=(car(nth I def)) 302)" +
                                    "(progn" +
                                   "(setq s(strcat s" + Chr(34) + "|" + Chr(34) + "(cdr(nth I def))))))" +
                                   "(setq I (+ I 1)))" +
                                    "(setq s(substr s 2))" +
                                    "(setvar" + Chr(34) + "users1" + Chr(34) + "s)" +
                                    "(princ))"

                    ' The hidden-BOM layer is switched by the two Layer.Spezial calls around this
                    ' run, so the table is rebuilt with one set of layer flags and then left with
                    ' another.
                    CAD.LispCodeStart(s, "(PM_SEA)", 0, False)

                    Layer.Spezial("StücklisteVerdeckt", False, False, True, False)

                    ' An empty USERS1 means the BOM produced no cells, so the pick loop is skipped
                    ' and only the message is shown.
                    Dim TextObvaza As String = CAD.ParameterGet("users1")

                    If TextObvaza <> "" Then

                        ' The newest entity is the BOM table just created; its column count is the
                        ' row stride for splitting TextObvaza.
                        Tabelle = CAD.Bereich().item(CAD.LetztesElement - 1)
                        Spl = Tabelle.Columns

                        Layer.NummerSeiteSetzen(6, "PN", False)
                        Wiederholung1 = True

                    Else

                        MsgBox("Es wurden keine Komponeten gefunden", CType(MsgBoxStyle.Information + MsgBoxStyle.OkOnly, MsgBoxStyle), Text)
                        Wiederholung1 = False

                    End If

                    ' The form is switched off for the picks and switched back on after the loop.
                    Fu.FensterEinAus(Me, False, True)

                    Do While Wiederholung1 = True

                        ' Without repetition the flag is cleared up front, so the loop ends after
                        ' this pass even if both picks succeed.
                        If wiederholen = True Then
                            CAD.StatusAnzeige(Sp.PosER(0) + " (Wiederholen)", False)
                        Else
                            CAD.StatusAnzeige(Sp.PosER(0), False)
                            Wiederholung1 = False
                        End If

                        ' Highlight is wrapped in Try because the leader from the previous pass
                        ' may no longer be usable; any error is ignored and the reference is
                        ' dropped.
                        Try
                            If LeaderObjAK IsNot Nothing Then LeaderObjAK.Highlight(False)
                        Catch ex As Exception
                        End Try
                        LeaderObjAK = Nothing

                        EingabeLöschen()
                        CAD.BksSichernWsetzen()


                        'Eigenes Koordinatensystem
                        s = Chr(40) + "command" + Chr(34) + "_UCS" + Chr(34) + " " + Chr(34) + "_V" + Chr(34) + ") "
                        ' The UCS is aligned to the view so the picked points and the x offset
                        ' below are in screen-aligned coordinates.
                        CAD.CommandSend(s, False, False)

                        ' The parameters saved here are restored after each pass and again after
                        ' the loop.
                        CAD.AltParameterSichern()
                        CAD.ParameterSet("OSMODE", 0)
                        LeaderObjAK = Nothing

                        CAD.ParameterSet("SNAPMODE", 0)
                        ' OSMODE is written as a sum of bit values with only 512 set, so the first
                        ' pick snaps with that single object snap.
                        CAD.ParameterSet("OSMODE", 0 + 0 + 0 + 0 + 0 + 0 + 0 + 0 + 0 + 512)
                        ' Cancelling this first pick ends the loop.
                        Z = CAD.GetPoint(Nothing, Sp.Eingabe(2))


                        If Z IsNot Nothing Then

                            CAD.ParameterSet("OSMODE", 0)

                            ' The registry snap grid applies only to the second pick; the X and Y
                            ' spacing are read as a two-element SNAPUNIT point.
                            If CBool(Reg.Lesen(Key, "SnapeModusEin")) Then
                                CAD.ParameterSet("SNAPMODE", 1)
                                CAD.ParameterSet("SNAPTYPE", 0)
                                Punkt(0) = CDbl(Reg.Lesen(Key, "SnapeX"))
                                Punkt(1) = CDbl(Reg.Lesen(Key, "SnapeY"))
                                CAD.ParameterSet("SNAPUNIT", Punkt)
                            End If


                            ' DYNMODE is saved before being turned off and is restored inside
                            ' PM_PL, after the balloon command has run.
                            DynMode = CAD.ParameterGet("DYNMODE")
                            CAD.ParameterSet("DYNMODE", 0)

                            ' The second pick is rubber-banded from Z; cancelling it also ends the
                            ' loop.
                            Q = CAD.GetPoint(Z, Sp.Eingabe(2))
                            If Q IsNot Nothing Then

                                ' LISP needs a dot as decimal separator, so commas produced by the
                                ' current culture are replaced; for example 12,5 becomes 12.5.
                                PosLinks = "(List " + Z(0).ToString + " " + Z(1).ToString + ")"
                                PosLinks = PosLinks.Replace(",", ".")

                                ' The end point is shifted left by 4.68571429 drawing units before
                                ' it goes to the balloon command; a pick at x = 100 becomes x =
                                ' 95.31428571.
                                PosRechts = "(List " + (Q(0) - 4.68571429).ToString + " " + Q(1).ToString + ")"
                                PosRechts = PosRechts.Replace(",", ".")

                                ' PM_PL replaces the first 302 group of the new entity with a -302
                                ' group in a local copy only. The following assoc therefore
                                ' returns the second 302 value, which is put into USERS2 as the
                                ' balloon's number.
                                s = Chr(40) + "defun PM_PL(/ def s)" +
                                "(command" + Chr(34) + "_bmBALLOON" + Chr(34) + " " + PosLinks + " " + PosRechts + Chr(34) + Chr(34) + ")" +
                                " (setvar" + Chr(34) + "DYNMODE" + Chr(34) + CStr(DynMode) + ")" +
                                "(setq def(entget(entlast)))" +
                                "(setq def(subst(cons -302 " + Chr(34) + "X" + Chr(34) + ")(assoc 302 def)def))" +
                                "(setq s(cdr(assoc 302 def)))" +
                                "(setvar" + Chr(34) + "users2" + Chr(34) + "s)" +
                                "(princ))"

                                CAD.LispCodeStart(s, "(PM_PL)", 0, False)

                                ' This number is the key later matched against column 0 of each
                                ' BOM data row.
                                .Positionsnummer = CStr(CAD.ParameterGet("users2"))
                                .PosAnzeige = .Positionsnummer

                                LeaderObj = Nothing

                                ' The new leader may not be in the drawing yet, so the last entity
                                ' is polled: up to 21 checks with a 0.1 second pause after each,
                                ' about 2.1 seconds in total.
                                Lg = 0
                                Do

                                    LeaderObj = TryCast(CAD.Bereich().item(CAD.LetztesElement - 1), BricscadDb.AcadMLeader)

                                    If LeaderObj IsNot Nothing AndAlso LeaderObj.EntityName = "AcDbMLeader" Then

                                        Exit Do
                                    End If

                                    Fu.Anhalten(0.1)
                                    Lg = Lg + 1
                                    If Lg > 20 Then Exit Do

                                Loop

                                ' The balloon is filled when either the leader was found or a
                                ' number came back from PM_PL.
                                If (LeaderObj IsNot Nothing AndAlso LeaderObj.EntityName = "AcDbMLeader") Or .Positionsnummer <> "" Then

                                    .Symbol = CInt(Reg.Lesen("PosEi", "Symbol"))
                                    .Texthöhe = Fu.StringInDouble(CStr(Reg.Lesen("PosEi", "Texthöhe")))
                                    .UmrandungsArt = CShort(Reg.Lesen("PosEi", "WA"))
                                    .Symbol = CShort(Reg.Lesen("PosEi", "Symbol"))
                                    .FarbeAnpassen = CBool(Reg.Lesen("PosEi", "FarbeAnpassen"))

                                    ' Frame, symbol, colour and text height come from the PosEi
                                    ' registry key before the number is written back.
                                    Fu.Position3DinDwgÄndern(LeaderObj, .UmrandungsArt, .Symbol, .FarbeAnpassen, CSng(.Texthöhe), .Positionsnummer)

                                    ' PM_POS_E reverses the entity list so that assoc finds the
                                    ' last 302 group, puts the number there and reverses the list
                                    ' back before entmod. Backslashes and quotes are escaped so
                                    ' the number stays a valid LISP string.
                                    s = Chr(40) + "defun PM_POS_E( / DEF)" +
                                    "(setq def(entget(entlast)))" +
                                    "(setq def (reverse def))" +
                                    "(setq def(subst (cons 302 " + Chr(34) + Replace(Replace(.Positionsnummer, "\", "\\"), Chr(34), "\" + Chr(34)) + Chr(34) + ")(assoc 302 def)def))" +
                                    "(setq def (reverse def))" +
                                    "(entmod def)" +
                                    "(princ))"


                                    CAD.LispCodeStart(s, "(PM_POS_E)", 0, False)

                                    ' The cells form a flat list with Spl entries per row: row 0
                                    ' is skipped, row 1 holds the column headers and data rows
                                    ' start at index 2 * Spl.
                                    TextMenge = TextObvaza.Split(CChar("|"))

                                    ' Every field is reset first, so a number with no BOM row gets
                                    ' blank values instead of those of the previous pass.
                                    .Bezeichnung1 = "" : .ZeichnungNr = "" : .Bezeichnung2 = ""
                                    .Stückzahl = Nothing : .Volumen = Nothing : .VolumenEinheit = ""
                                    .Dichte = Nothing : .DichteEinheit = "" : .Gewicht = Nothing : .GewichtsEinheit = ""
                                    .Material = "" : .Objekthöhe = Nothing : .Bemerkung = ""
                                    .Breite = Nothing : .Höhe = Nothing : .Länge = Nothing

                                    ' Only column 0 of each data row is compared; the first
                                    ' matching row is used.
                                    For Sp1 = Spl + Spl To TextMenge.Length - 1 Step Spl
                                        If TextMenge(Sp1) = .Positionsnummer Then

                                            ' Column 1 holds up to three parts separated by "¦"; a
                                            ' missing part becomes "?".
                                            Felder = TextMenge(Sp1 + 1).ToString.Split(CChar("¦"))

                                            Try : .Bezeichnung1 = Felder(0).ToString.Trim : Catch ex As Exception : .Bezeichnung1 = "?" : End Try
                                            Try : .ZeichnungNr = Felder(1).ToString.Trim : Catch ex As Exception : .ZeichnungNr = "?" : End Try
                                            Try : .Bezeichnung2 = Felder(2).ToString.Trim : Catch ex As Exception : .Bezeichnung2 = "?" : End Try

                                            ' Each column is parsed on its own, so a bad or
                                            ' missing cell only blanks its own field.
                                            Try : .Stückzahl = CInt(TextMenge(Sp1 + 2)) : Catch ex As Exception : .Stückzahl = Nothing : End Try
                                            Try : .Volumen = Fu.StringInDouble(TextMenge(Sp1 + 3)) : Catch ex As Exception : .Volumen = Nothing : End Try
                                            ' The unit cells are columns 3, 4 and 5 of the header
                                            ' row. The unit is the text after the first comma of
                                            ' that cell; with no comma the unit stays empty.
                                            Try : Menge = TextMenge(Spl + 3).ToString.Split(CChar(",")) : .VolumenEinheit = Menge(1).ToString.Trim : Catch ex As Exception : .VolumenEinheit = "" : End Try
                                            Try : .Dichte = Fu.StringInDouble(TextMenge(Sp1 + 4)) : Catch ex As Exception : .Dichte = Nothing : End Try
                                            Try : Menge = TextMenge(Spl + 4).ToString.Split(CChar(",")) : .DichteEinheit = Menge(1).ToString.Trim : Catch ex As Exception : .DichteEinheit = "" : End Try
                                            Try : .Gewicht = Fu.StringInDouble(TextMenge(Sp1 + 5)) : Catch ex As Exception : .Gewicht = Nothing : End Try
                                            Try : Menge = TextMenge(Spl + 5).ToString.Split(CChar(",")) : .GewichtsEinheit = Menge(1).ToString.Trim : Catch ex As Exception : .GewichtsEinheit = "" : End Try
                                            Try : .Material = TextMenge(Sp1 + 6) : Catch ex As Exception : .Material = "" : End Try
                                            Try : .Objekthöhe = CDbl(TextMenge(Sp1 + 7)) : Catch ex As Exception : .Objekthöhe = Nothing : End Try
                                            Try : .Bemerkung = TextMenge(Sp1 + 8) : Catch ex As Exception : .Bemerkung = "" : End Try

                                            ' Header columns from 9 to the last column are
                                            ' searched for the OBVAZA_ names. Each match reads the
                                            ' cell at Sp1 + 9 and then moves Sp1 on by one, so the
                                            ' k-th match reads column 9 + k. Values line up with
                                            ' their headers only when the matching columns are
                                            ' adjacent and start at column 9.
                                            For Lg = CShort(Spl + 9) To CShort(Spl + Spl - 1)
                                                Select Case TextMenge(Lg).ToString
                                                    Case "OBVAZA_B"
                                                        .Breite = Fu.StringInDouble(TextMenge(Sp1 + 9))
                                                        Sp1 += 1
                                                    Case "OBVAZA_H"
                                                        .Höhe = Fu.StringInDouble(TextMenge(Sp1 + 9))
                                                        Sp1 += 1
                                                    Case "OBVAZA_L"
                                                        .Länge = Fu.StringInDouble(TextMenge(Sp1 + 9))
                                                        Sp1 += 1
                                                    ' An OBVAZA_SG column overrides the weight read from
                                                    ' column 5 and fixes its unit to kg/dm³.
                                                    Case "OBVAZA_SG"
                                                        .Gewicht = Fu.StringInDouble(TextMenge(Sp1 + 9))
                                                        .GewichtsEinheit = "kg/dm³"
                                                        Sp1 += 1
                                                End Select
                                            Next

                                            ' The shifted Sp1 is never used again because the
                                            ' search ends here.
                                            Exit For
                                        End If
                                    Next


                                    ' A length unit is set only when a dimension is non-zero.
                                    ' INSUNITS 4, 5 and 6 map to mm, cm and m; any other value
                                    ' leaves it empty.
                                    .LängenEinheit = ""
                                    If .Breite <> 0 Or .Höhe <> 0 Or .Länge <> 0 Then

                                        Select Case CAD.ParameterGet("INSUNITS")
                                            Case Is = 4
                                                .LängenEinheit = "mm"
                                            Case Is = 5
                                                .LängenEinheit = "cm"
                                            Case Is = 6
                                                .LängenEinheit = "m"
                                            Case Else
                                                .LängenEinheit = ""
                                        End Select

                                    End If

                                    ' Price, part number, separator and text-position members are
                                    ' passed as they stand in TI, since this method never sets
                                    ' them.
                                    CAD.OBVAZA_PosNrSchreiben(LeaderObj, .Positionsnummer, .ZeichnungNr, .Bezeichnung1, .Bezeichnung2, .Stückzahl, .Länge, .Breite, .Höhe, .LängenEinheit, .Gewicht, .GewichtsEinheit, .PreisStück, .PreisStückEinheit, .PreisLGF, .PreisLGFEinheit, .Bemerkung, .TeileNr, .TeileMaß, .Texthöhe, .WahlPositionsText, .TextPosition, .Symbol, .Trennzeichen, .Umranden, .FarbeAnpassen, .UmrandungsArt, .Volumen, .VolumenEinheit, .Dichte, .DichteEinheit, .Material, .Objekthöhe)


                                    Aktuallisieren(True, False, True, False, False, False)

                                Else

                                    MsgBox("Keine 3D Pos nicht möglich." +
                                           vbCrLf + vbCrLf +
                                           "1. Befinden Sie sich im Layoutbereich?" +
                                           vbCrLf +
                                           "2. Haben Sie eine Bauteil im Ansichtsfenster das von PM Ansichtsfenste erstellt wurde angewählt?", MsgBoxStyle.MsgBoxSetForeground)
                                End If


                                ' Restores the parameters saved at the start of the pass,
                                ' including the OSMODE and snap changes.
                                CAD.AltParameterSetzen()

                                CAD.StatusAnzeige("", False)

                                ' The leader of this pass stays highlighted; the next pass or
                                ' another caller of LeaderObjAK clears it.
                                LeaderObjAK = LeaderObj
                                If LeaderObjAK IsNot Nothing Then LeaderObjAK.Highlight(True)

                            Else

                                ' A cancelled second pick ends the loop.
                                Wiederholung1 = False

                            End If

                        Else

                            Wiederholung1 = False

                        End If
                        ' The UCS saved at the start of the pass is restored on every pass,
                        ' cancelled picks included.
                        CAD.BksSetzen()

                    Loop

                End If
            End If
        End With

        ' Cleanup runs on every path, including the model-space and empty-BOM cases.
        CAD.Prompt("", 2)
        CAD.AltParameterSetzen()
        CAD.StatusAnzeige("", False)
        CAD.ZurückEnde()

        ' The form is shown again before the list is refreshed and focus returns to E_1.
        Fu.FensterEinAus(Me, True, True)

        Aktuallisieren(False, False, False, True, False, False)

        E_1.Focus()

        Exit Sub
    End Sub

#End Region


End Class
