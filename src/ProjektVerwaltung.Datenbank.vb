' Builds and shows a per-project database file, a tab-separated list of the DWG drawings in the
' selected project directory, and guards the build with a lock file in the same directory.
' DB_DateiVorhandenMitAbfrage either displays an existing file or creates one through
' DB_DateiVonVerzeichnisErstellen. That method calls DBF_Datei(True) before writing and
' DBF_Datei(False) in a Finally, so the lock file is removed even when the build fails. When the
' "moCad" registry value is 2, each drawing is opened in the CAD application so its custom summary
' properties and a preview image can be collected. Progress lines are shortened to the width of
' the OP_DatenInfo list by OP_DatenInfoMSG.
Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    Public Structure NamenListe
        Public Obj As Object
    End Structure

    ''' <summary>
    ''' Does nothing if the database file already exists. Otherwise it writes a header line (two
    ''' DateienKopf fields plus the drawing count), then one row per top-level *.dwg file, each with
    ''' its index, name and CAD fields.
    ''' </summary>
    Public Sub DB_DateiVonVerzeichnisErstellen()
        Dim AL0 As Short
        Dim i As Short
        Dim VerzeichnisString As String
        Dim DBListe As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        Dim SW As IO.StreamWriter
        Dim DBSatz As Definitionen.DB
        Dim Obj As Object
        Dim M1 As Boolean
        Dim CADSta As Short

        VerzeichnisString = L0_GewähltesProjektVerzeichnis()

        ' The whole build is skipped when the file exists, so a partly written file would never be
        ' rebuilt. The Catch at the end deletes it for this reason.
        If Not System.IO.File.Exists(VerzeichnisString & Definitionen.DatenBankNamen) Then


            DBF_Datei(True)
            Try

            DBListe = My.Computer.FileSystem.GetFiles(VerzeichnisString, FileIO.SearchOption.SearchTopLevelOnly, "*.dwg")


            If DBListe.Count > 0 Then

                ' The file does not exist at this point, so append mode simply creates it.
                SW = My.Computer.FileSystem.OpenTextFileWriter(VerzeichnisString & Definitionen.DatenBankNamen, True)
                Try
                SW.WriteLine(DateienKopf(0) & TZ & DateienKopf(1) & TZ & DBListe.Count.ToString)

                For AL0 = 0 To DBListe.Count - 1
                    Dim FI As New FileInfo(DBListe(AL0))

                    ' Resetting the structure keeps CAD fields of the previous drawing out of this
                    ' row. When CAD reading is off, only Index and DateiNamen are filled.
                    DBSatz = Nothing
                    DBSatz.Index = AL0
                    ' Removes the extension text from the name, e.g. "Plan.dwg" becomes "Plan".
                    DBSatz.DateiNamen = FI.Name.Replace(FI.Extension, "")

                    ' Only with "moCad" = 2 are drawings opened in CAD. The CAD instance is
                    ' started once if ObjektSuchen reports none.
                    If CInt(Reg.Lesen(Key, "moCad")) = 2 Then
                        If CAD.ObjektSuchen = 0 Then CAD.Starten()

                        ' 0 means the file is missing, 1 means it is not open and is opened here,
                        ' 2 means it is held by another application, and 3 means it is already
                        ' open in this CAD. Only 1 and 3 lead to reading.
                        CADSta = Fu.IstDateiGeöffnet(FI.FullName)
                        Select Case CADSta
                            Case 0
                                OP_DatenInfoMSG(" ")
                                OP_DatenInfoMSG("Fehler: Datei nicht vorhanden")
                                OP_DatenInfoMSG(FI.FullName)
                            Case 1
                                OP_DatenInfoMSG(" ")
                                OP_DatenInfoMSG("DWG wird geöffnet.")
                                OP_DatenInfoMSG(FI.FullName)
                                CAD.DocOpen(FI.FullName)
                            Case 2
                                OP_DatenInfoMSG(" ")
                                OP_DatenInfoMSG("DWG wird von einer anderen Anwendung verwendet.")
                                OP_DatenInfoMSG(FI.FullName)
                            Case 3
                                OP_DatenInfoMSG(" ")
                                OP_DatenInfoMSG("DWG ist mit dem aktuellen CAD geöffnet.")
                                OP_DatenInfoMSG(FI.FullName)
                        End Select

                        Select Case CADSta
                            Case 1, 3
                                OP_DatenInfoMSG("    Daten werden gelesen")
                                ' Finds the open document with the same full path and activates
                                ' it, so that ActiveDocument below refers to this drawing.
                                For i = 0 To Definitionen.BCadObj.Documents.Count - 1
                                    If Definitionen.BCadObj.Documents.Item(i).FullName = FI.FullName Then

                                        Definitionen.BCadObj.Documents.Item(i).Activate()

                                        Try
                                            Obj = Definitionen.BCadObj.ActiveDocument.SummaryInfo
                                        Catch ex As Exception
                                            Obj = Nothing
                                        End Try

                                        ' Each property has its own Try and is preset to "". A
                                        ' missing key, or a Nothing summary object, leaves that
                                        ' single field empty instead of ending the drawing's
                                        ' processing.
                                        Try
                                            DBSatz.CadBezeichnung1 = ""
                                            Obj.GetCustomByKey("ZK_BN1", DBSatz.CadBezeichnung1)
                                        Catch ex As Exception

                                        End Try


                                        Try
                                            DBSatz.CadBezeichnung2 = ""
                                            Obj.GetCustomByKey("ZK_BN2", DBSatz.CadBezeichnung2)
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            DBSatz.CadZeichnungsNamen = ""
                                            Obj.GetCustomByKey("ZK_ZN", DBSatz.CadZeichnungsNamen)
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            DBSatz.CadErstellerNamen = ""
                                            Obj.GetCustomByKey("ZK_BN", DBSatz.CadErstellerNamen)
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            DBSatz.CadErstellDatum = ""
                                            Obj.GetCustomByKey("ZK_BD", DBSatz.CadErstellDatum)
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            DBSatz.CadWaermebehandlung = ""
                                            Obj.GetCustomByKey("ZK_WB", DBSatz.CadWaermebehandlung)
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            DBSatz.CadOberflaeche = ""
                                            Obj.GetCustomByKey("ZK_OF", DBSatz.CadOberflaeche)
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            DBSatz.CadMassstab = ""
                                            Obj.GetCustomByKey("ZK_MA", DBSatz.CadMassstab)
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            DBSatz.CadWerkstoff = ""
                                            Obj.GetCustomByKey("ZK_WS", DBSatz.CadWerkstoff)
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            DBSatz.CadGewicht = ""
                                            Obj.GetCustomByKey("ZK_RG", DBSatz.CadGewicht)
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            DBSatz.Bemerkung = ""
                                            Obj.GetCustomByKey("ZK_BE", DBSatz.Bemerkung)
                                        Catch ex As Exception

                                        End Try
                                        Exit For
                                    End If

                                Next


                                ' Preview rule from "moBild": 1 creates none, 2 creates one only
                                ' when no .WMF with the drawing's upper-cased path exists beside
                                ' it, and 3 always recreates it.
                                Select Case CInt(Reg.Lesen(Key, "moBild"))
                                    Case 1 '"Eigenes Immer"
                                        M1 = False
                                    Case 2 ' "Erstelltes behalten"
                                        If Not System.IO.File.Exists(FI.FullName.ToUpper.Replace(".DWG", ".WMF")) Then
                                            OP_DatenInfoMSG("    Vorschaubild erstellen")
                                            VorschauBildErzeugen(FI.FullName)
                                        Else
                                            M1 = False
                                        End If
                                    Case 3 ' "Immer" update
                                        OP_DatenInfoMSG("    Vorschaubild erstellen")
                                        VorschauBildErzeugen(FI.FullName)
                                End Select


                                ' Only drawings opened here (status 1) are closed. Ones the user
                                ' already had open (status 3) stay open.
                                If CADSta = 1 Then CAD.DocClose(Nothing)

                        End Select


                    End If
                    OP_DatenInfoMSG("    Daten in Datenbank geschrieben")

                    ' Column order is index, name, the eleven CAD fields, then four trailing tab
                    ' separators, which leave the last columns empty.
                    SW.WriteLine(DBSatz.Index & TZ & DBSatz.DateiNamen & TZ & DBSatz.CadBezeichnung1 & TZ & DBSatz.CadBezeichnung2 & TZ & DBSatz.CadZeichnungsNamen & TZ & DBSatz.CadErstellerNamen & TZ & DBSatz.CadErstellDatum & TZ & DBSatz.CadWaermebehandlung & TZ & DBSatz.CadOberflaeche & TZ & DBSatz.CadMassstab & TZ & DBSatz.CadWerkstoff & TZ & DBSatz.CadGewicht & TZ & DBSatz.Bemerkung & TZ & TZ & TZ & TZ)


                Next AL0
                SW.Close()
                Catch
                    SW.Close()
                    System.IO.File.Delete(VerzeichnisString & Definitionen.DatenBankNamen)
                    Throw
                End Try
            Else
                SW = My.Computer.FileSystem.OpenTextFileWriter(VerzeichnisString & Definitionen.DatenBankNamen, True)
                ' An empty directory still gets a valid header, with count 0 and no rows.
                SW.WriteLine(DateienKopf(0) & TZ & DateienKopf(1) & TZ & "0")
                SW.Close()

            End If
            Finally
                DBF_Datei(False)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Appends Msg to the OP_DatenInfo list, and an empty Msg clears the list instead. The visible
    ''' width is estimated at 7 pixels per character. For example, a width of 350 gives 50
    ''' characters, and an 80-character message becomes its first 17 characters, "...  ..." and its
    ''' last 25 characters, because the halves are rounded to whole numbers.
    ''' </summary>
    Private Sub OP_DatenInfoMSG(Msg As String)
        Dim AL1 As Short


        AL1 = OP_DatenInfo.Width / 7

        If Msg = "" Then
            OP_DatenInfo.Items.Clear()
        Else
            If Msg.Length > AL1 Then
                OP_DatenInfo.Items.Add(Msg.Substring(0, AL1 / 3) & "...  ..." & Msg.Substring(Msg.Length - AL1 / 2))
            Else
                OP_DatenInfo.Items.Add(Msg)
            End If

        End If
    End Sub

    ''' <summary>
    ''' With sperren True it creates the lock file and sets DBL_Event_Ausführen to False, but only
    ''' if the lock file is absent; an existing lock leaves the flag unchanged. With False it
    ''' deletes the lock and sets the flag back to True.
    ''' </summary>
    Public Sub DBF_Datei(sperren As Boolean)
        Dim VerzeichnisString As String
        Dim x As Short

        VerzeichnisString = L0_GewähltesProjektVerzeichnis()

        If sperren = True Then
            If System.IO.File.Exists(VerzeichnisString & Definitionen.DatenBankSperrDatei) = False Then
                DBL_Event_Ausführen = False
                ' Each of the ten passes writes the lock file. A failing write shows a message and
                ' pauses through Fu.Anhalten(1) before the next pass.
                For x = 0 To 9
                    Try
                        System.IO.File.WriteAllText(VerzeichnisString & Definitionen.DatenBankSperrDatei, "DBF SPERRDATEI")
                    Catch ex As Exception
                        MsgBox("Kann die Sperrdatei nicht schreiben", MsgBoxStyle.OkOnly)
                        Fu.Anhalten(1)
                    End Try
                Next x
            End If
        Else

            ' Any error during the existence check or the pause is swallowed, so unlocking never
            ' throws to the caller's Finally.
            Try
                If System.IO.File.Exists(VerzeichnisString & Definitionen.DatenBankSperrDatei) = True Then


                    ' Up to ten delete attempts, stopping after the first success. A short pause
                    ' follows before DBL_Event_Ausführen is set back to True.
                    For x = 0 To 9
                        Try
                            System.IO.File.Delete(VerzeichnisString & Definitionen.DatenBankSperrDatei)
                            Exit For
                        Catch ex As Exception
                            MsgBox("Kann die Sperrdatei nicht löschen", MsgBoxStyle.OkOnly)
                            Fu.Anhalten(1)
                        End Try
                    Next x
                    Fu.Anhalten(0.1)
                    DBL_Event_Ausführen = True
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Reports whether the lock file exists in the selected project directory.
    ''' </summary>
    Private Function DBF_SperrDateiVorhanden() As Boolean
        Dim VerzeichnisString As String

        VerzeichnisString = L0_GewähltesProjektVerzeichnis()

        If System.IO.File.Exists(VerzeichnisString & Definitionen.DatenBankSperrDatei) = True Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Shows the project's database, creating it first if needed, then offers to download example
    ''' projects when the project tree L0 is empty.
    ''' </summary>
    Private Sub DB_DateiVorhandenMitAbfrage()
        Dim VerzeichnisString As String
        Dim CadWert As Short

        VerzeichnisString = L0_GewähltesProjektVerzeichnis()

        'Kopfsatz Datenbank einlesen und anzeigen
        If System.IO.File.Exists(VerzeichnisString & Definitionen.DatenBankNamen) Then
            DB_DateiInListeAnzeigen()
            DB_PosSetzen()
            BildVorschauAnzeigen()
            L1_MarkierenInListeSetzen()
        Else
            ' The "moCad" value is forced to 1 during the automatic build, so the check for 2
            ' skips opening drawings in CAD and only file names are stored. The original value is
            ' written back afterwards.
            CadWert = CInt(Reg.Lesen(Key, "moCad"))
            Reg.Schreiben(Key, "moCad", 1)

            DB_DateiVonVerzeichnisErstellen()
            Reg.Schreiben(Key, "moCad", CadWert)

            DB_DateiInListeAnzeigen()
            DB_PosSetzen()
            BildVorschauAnzeigen()
            L1_MarkierenInListeSetzen()
        End If

        If L0.Nodes.Count = 0 Then
            If MsgBox("Es sind keine Projekte vorhanden, möchten Sie Projektbeispiele downloaden", MsgBoxStyle.Question + MsgBoxStyle.SystemModal + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground, Me.Text) = MsgBoxResult.Yes Then
                ' Writes this registry value before OnlineBibliothek is shown. The project list is
                ' then reloaded so that downloaded projects appear.
                Reg.Schreiben("OB", "Programm", "PM")
                OnlineBibliothek.ShowDialog()
                L0_ProjekteEinlesen() : ProjektAnzeigen()
            End If
        End If
    End Sub

End Class
