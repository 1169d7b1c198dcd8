''' <summary>
''' A dialog that lists the .dwt templates found in the program-data folder. On OK it copies the
''' chosen template into the selected project folder as a new .dwg with a running number, then adds
''' that file as a row to ProjektVerwaltung's L1 grid. The index of the row chosen in FL is kept in
''' the registry under Key and selected again when the list is rebuilt. The aktuall flag blocks that
''' registry write while the form loads and while the list is filled, so only selections made by the
''' user are stored.
''' </summary>
Public Class ProjektverwaltungNeuErstellenDWT

    Public Const Key As String = "PVNeuErstDwt"

    Public aktuall As Boolean

    Private Sub ProjektverwaltungNeuErstellenDWT_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Reg.Vorgabe(Key, "ListenPos", 0)                 'Vorgabeliste aufstellen

        Me.Text = Sp.ZPv(57)
        OK_Button.Text = Sp.Alle(36)
        Cancel_Button.Text = Sp.Alle(37)

        T1.Text = Sp.ZPv(58)

        ListeAnzeigen()                 'Liste anzeigen

        ' Set only after the list is filled, so selections made while loading do not overwrite the
        ' stored position.
        aktuall = True

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Try
            ' The template name comes from the first cell of the row holding the first selected
            ' cell; with no selection this throws and the Catch shows the message.
            Dim NamenA As String = FL.Rows(FL.SelectedCells(0).RowIndex).Cells(0).Value.ToString

            Dim Q As String = Reg.Lesen("Pfad", "ProgrammDaten") & NamenA & ".dwt"
            Dim Z As String = Reg.Lesen("Pfad", "App")

            Dim PfadU As String
            Dim NamenN As String
            Dim FZX As Short = 1

            Dim Name As String
            Dim IX As Short

            PfadU = ProjektVerwaltung.L0_GewähltesProjektVerzeichnis()
            ' DBF_Datei(True) is matched by DBF_Datei(False) on success and in the Catch.
            ProjektVerwaltung.DBF_Datei(True)

            Do

                ' The first free number is used, e.g. template "A" with A_0001.dwg present gives
                ' A_0002.dwg. Past 9999 the number has five digits, and past 32767 the Short
                ' overflows, which the Catch handles.
                NamenN = PfadU & NamenA & "_" & FZX.ToString.PadLeft(4, "0"c) & ".dwg"


                If IO.File.Exists(NamenN) = True Then
                    FZX = FZX + 1
                Else


                    IO.File.Copy(Q, NamenN)                     'Standardwerte übertragen

                    Fu.Anhalten(0.1)

                    Dim SourceFile As IO.FileInfo = New IO.FileInfo(NamenN)

                    With ProjektVerwaltung

                        ' Stays False while the row is added and selected; the Catch sets it back
                        ' to True if any of these steps fails.
                        .aktuall = False

                        IX = .L1.Rows.Add

                        .L1.Rows(IX).Cells("L1_Index").Value = IX

                        ' Removes the extension text, so "A_0002.dwg" becomes "A_0002", stored as
                        ' both file name and first CAD label.
                        Name = SourceFile.Name.Replace(SourceFile.Extension, "")

                        .L1.Rows(IX).Cells("L1_DateiNamen").Value = Name
                        .L1.Rows(IX).Cells("L1_CadBezeichnung1").Value = Name

                        .L1.ClearSelection()
                        .L1.Rows(IX).Selected = True


                        .DB_PosSchreiben()        'Positionsregistry speichert die angezeigte Datei

                        .L1.FirstDisplayedScrollingRowIndex = IX

                        .DB_DateiVonAnzeigeErstellen()

                        .aktuall = True

                    End With

                    Exit Do

                End If
            Loop

            DialogResult = System.Windows.Forms.DialogResult.OK

            ProjektVerwaltung.DBF_Datei(False)

        Catch ex As Exception
            ProjektVerwaltung.aktuall = True
            ProjektVerwaltung.DBF_Datei(False)
            MsgBox(ex.Message)
        End Try
        Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub ListeAnzeigen()         '.dwt-Dateien suchen und als Liste anzeigen
        Dim ZX As Short                 'Zeilenindex
        Dim DB As String
        Dim aktuallMerken As Boolean
        Dim Files As System.Collections.ObjectModel.ReadOnlyCollection(Of String)

        ' The caller's value is restored at the end, so clearing and refilling FL does not store a
        ' position through FL_SelectionChanged.
        aktuallMerken = aktuall
        aktuall = False
        DB = Reg.Lesen("Pfad", "ProgrammDaten")
        Try                 'Name und Index in den Speicher einlesen
            Files = My.Computer.FileSystem.GetFiles(DB, FileIO.SearchOption.SearchTopLevelOnly, "*.dwt")
            FL.Rows.Clear()
            If FL.Columns.Count = 0 Then FL.Columns.Add("SP1", "SP1")

            Dim X As Short
            Dim DBN As String
            For X = 0 To Files.Count - 1             'Name und Index in den Speicher einlesen
                DBN = Files.Item(X)                                            'Speicher die Datei im Verzeichnis
                ' "C:\D\Vorlage.dwt" gives "Vorlage.dwt" (with the system's own separator) and then "Vorlage".
                DBN = IO.Path.GetFileName(DBN)                                          'Streichen der Pfadbeschreibung, Name übrig
                ' InStrRev gives the 1-based position of the last dot, so "Vorlage.dwt" yields 8
                ' and Substring(0, 7) keeps "Vorlage"; a name with several dots keeps everything
                ' before the last one.
                DBN = DBN.Substring(0, InStrRev(DBN, ".") - 1)                         'Streichen der Endung ab dem letzen Punkt
                ZX = FL.Rows.Add(DBN)
            Next
            If Files.Count = 0 Then
                ' With no templates, one text row is shown, the grid is disabled, and no stored
                ' position is applied.
                FL.Rows.Add(Sp.ND(1))
                FL.Enabled = False
            Else

                FL.Enabled = True

                Dim Pos As Short = Reg.Lesen(Key, "ListenPos")  'Vorgabedatei auf Listenposition verweisen lassen
                ' A stored position past the end is cut to the last row and written back, e.g.
                ' ListenPos 5 with three templates selects row 2.
                If Files.Count - 1 < Pos Then                   'Listen-Max kleiner Pos, Vorgabedatei auf Listen-Max begrenzen
                    Pos = Files.Count - 1
                    FL.Rows(Pos).Selected = True
                    FL.Rows(Pos).Cells(0).Selected = True
                    Reg.Schreiben(Key, "ListenPos", Pos)
                Else
                    FL.Rows(Pos).Selected = True
                    FL.Rows(Pos).Cells(0).Selected = True
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler beim suchen der DWT_Dateien" & vbCrLf & DB)
        End Try
        aktuall = aktuallMerken
    End Sub

    Private Sub FL_SelectionChanged(sender As Object, e As EventArgs) Handles FL.SelectionChanged
        If aktuall = False OrElse FL.SelectedCells.Count = 0 Then Exit Sub
        ' The first selected cell's row index is what ListeAnzeigen selects again on the next
        ' build.
        Reg.Schreiben(Key, "ListenPos", FL.SelectedCells(0).RowIndex)
    End Sub
End Class
