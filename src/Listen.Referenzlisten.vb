' Moves two reference lists between DataGridViews and text files, one record per line with the
' fields separated by "‖". Each reader adds one grid row per file line and fills the named columns
' by field position. Each writer deletes the file, then rebuilds it from the grid rows, putting a
' separator after every field. The part list keeps its category in the file as a number from 1 to
' 5 and shows it in the grid as Sp.Ref(n), with the number in the cell Tag. Each reader and its
' writer must keep the same field order.
Imports System.IO
Partial Module Listen


#Region "Programm_Ref Liste"

    ''' <summary>
    ''' Appends rows to the grid without clearing the rows it already has, so calling it twice shows
    ''' every record twice.
    ''' </summary>
    Public Sub ProgrammRefListeLesen(ByVal Liste As DataGridView)
        ' Int16 limits the file to 32767 lines, and a longer file overflows into the Catch. The
        ' variable is declared outside the Try so the error message can report it.
        Dim iZeile As Int16
        Dim sPfadUndName As String
        Dim sDaten As System.Array
        Dim sZeile As System.Array
        Try
            sPfadUndName = Reg.Lesen("Pfad", "APP") & "TeileNummern.txt"
            If System.IO.File.Exists(sPfadUndName) = True Then
                ' Auto-sizing is turned off while rows are added and turned back on after the
                ' loop. If an exception ends the loop early, the mode stays at None.
                Liste.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None


                sDaten = File.ReadAllLines(sPfadUndName)

                For iZeile = 0 To sDaten.Length - 1
                    ' The writer ends every field with "‖", so a line of 9 fields splits into 10
                    ' parts. The last part is empty and never read. A value that contains "‖"
                    ' would move all later fields one position to the right.
                    sZeile = sDaten(iZeile).ToString.Split("‖"c)
                    Dim iRow As Int16 = Liste.Rows.Add()
                    Liste.Rows(iRow).Cells("ProTeileNr").Value = sZeile(0).ToString
                    Dim Bez As String = ""
                    ' The file stores the category number rather than its text, so the label
                    ' always comes from Sp.Ref when the file is read. A line like "A1‖3‖…" shows
                    ' Sp.Ref(3). A non-numeric value throws and goes to the Catch.
                    Select Case CInt(sZeile(1))

                        ' Code 0 only shows a message and reading goes on, leaving an empty label
                        ' and Tag 0. Numbers above 5 also give an empty label, but with no
                        ' message.
                        Case 0
                            MsgBox("Fehler beim lesen der " & sPfadUndName)
                        Case 1
                            Bez = Sp.Ref(1)
                        Case 2
                            Bez = Sp.Ref(2)
                        Case 3
                            Bez = Sp.Ref(3)
                        Case 4
                            Bez = Sp.Ref(4)
                        Case 5
                            Bez = Sp.Ref(5)
                    End Select
                    Liste.Rows(iRow).Cells("ProNorm0").Value = Bez
                    ' The Tag keeps the raw number so other code can use the category without
                    ' looking up the text.
                    Liste.Rows(iRow).Cells("ProNorm0").Tag = CInt(sZeile(1))
                    Liste.Rows(iRow).Cells("ProNorm1").Value = sZeile(2).ToString
                    Liste.Rows(iRow).Cells("ProNorm2").Value = sZeile(3).ToString
                    Liste.Rows(iRow).Cells("ProNorm3").Value = sZeile(4).ToString
                    Liste.Rows(iRow).Cells("ProNorm4").Value = sZeile(5).ToString
                    Liste.Rows(iRow).Cells("ProNorm5").Value = sZeile(6).ToString
                    Liste.Rows(iRow).Cells("ProBezeichnung1").Value = sZeile(7).ToString
                    Liste.Rows(iRow).Cells("ProBezeichnung2").Value = sZeile(8).ToString
                Next
                Liste.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            Else
                MsgBox("Fehler Datei nicht gefunden." & vbNewLine & sPfadUndName)
            End If
        Catch ex As Exception
            ' iZeile is zero-based, so an error in the first line reports 0. Rows added before the
            ' bad line stay in the grid. A line with fewer than 9 fields also ends up here,
            ' through an index error.
            MsgBox("Fehler in der Datei. In Zeile" & iZeile.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the part list back in the format that ProgrammRefListeLesen reads. It also normalizes
    ''' each ProNorm0 cell in the grid, as a side effect.
    ''' </summary>
    Public Sub ProgrammRefListeSchreiben(ByVal Liste As DataGridView)
        Dim sPfadUndName As String
        sPfadUndName = Reg.Lesen("Pfad", "APP") & "TeileNummern.txt"
        If System.IO.File.Exists(sPfadUndName) = True Then
            ' WriteAllLines at the end writes the whole file again from scratch, so nothing from
            ' the old content is kept.
            System.IO.File.Delete(sPfadUndName)   'Löschen der 'alten' Datei
        End If
        ' Die Datei wird unten neu erstellt
        Dim DataList(Liste.Rows.Count - 2) As String
        ' The upper bound Count - 2 leaves out the last grid row. For example, a grid with 5 rows
        ' writes rows 0 to 3, which is 4 lines. With a single row the array is empty and the file
        ' is written empty.
        For TeileNr As Int16 = 0 To Liste.Rows.Count - 2
            With Liste.Rows(TeileNr)
                ' An empty cell becomes an empty field rather than being skipped, so field
                ' positions stay fixed for the reader.
                If .Cells("ProTeileNr").Value Is Nothing Then
                    DataList(TeileNr) = "‖"
                Else
                    DataList(TeileNr) = .Cells("ProTeileNr").Value.ToString & "‖"
                End If
                Dim i As Short = 0
                Dim s As String = ""
                ' An empty category defaults to code 1, and the grid cell is filled with Sp.Ref(1)
                ' to match.
                If .Cells("ProNorm0").Value = Nothing Then
                    i = 1
                    .Cells("ProNorm0").Value = Sp.Ref(1)
                    .Cells("ProNorm0").Tag = 1
                Else
                    ' The displayed text is compared with each label in order, and the first match
                    ' gives the code. If two labels had the same text, the lower code would win.
                    Select Case .Cells("ProNorm0").Value.ToString()
                        Case Sp.Ref(1)
                            i = 1
                            s = Sp.Ref(1)
                        Case Sp.Ref(2)
                            i = 2
                            s = Sp.Ref(2)
                        Case Sp.Ref(3)
                            i = 3
                            s = Sp.Ref(3)
                        Case Sp.Ref(4)
                            i = 4
                            s = Sp.Ref(4)
                        Case Sp.Ref(5)
                            i = 5
                            s = Sp.Ref(5)
                        Case Else
                            ' Unknown text is saved as code 1, and the cell is reset to Sp.Ref(1)
                            ' so the grid matches the file.
                            MsgBox("Wert gibt es nicht, auf Vorgabe gesetzt")
                            i = 1
                            s = Sp.Ref(1)
                    End Select
                    .Cells("ProNorm0").Value = s
                    .Cells("ProNorm0").Tag = i
                End If
                ' Only the number is stored. This is the value that the reader later uses in its
                ' Select Case.
                DataList(TeileNr) = DataList(TeileNr) & i.ToString & "‖"

                If .Cells("ProNorm1").Value Is Nothing Then
                    DataList(TeileNr) = DataList(TeileNr) & "‖"
                Else
                    DataList(TeileNr) = DataList(TeileNr) & .Cells("ProNorm1").Value.ToString & "‖"
                End If

                If .Cells("ProNorm2").Value Is Nothing Then
                    DataList(TeileNr) = DataList(TeileNr) & "‖"
                Else
                    DataList(TeileNr) = DataList(TeileNr) & .Cells("ProNorm2").Value.ToString & "‖"
                End If

                If .Cells("ProNorm3").Value Is Nothing Then
                    DataList(TeileNr) = DataList(TeileNr) & "‖"
                Else
                    DataList(TeileNr) = DataList(TeileNr) & .Cells("ProNorm3").Value.ToString & "‖"
                End If

                If .Cells("ProNorm4").Value Is Nothing Then
                    DataList(TeileNr) = DataList(TeileNr) & "‖"
                Else
                    DataList(TeileNr) = DataList(TeileNr) & .Cells("ProNorm4").Value.ToString & "‖"
                End If

                If .Cells("ProNorm5").Value Is Nothing Then
                    DataList(TeileNr) = DataList(TeileNr) & "‖"
                Else
                    DataList(TeileNr) = DataList(TeileNr) & .Cells("ProNorm5").Value.ToString & "‖"
                End If


                If .Cells("ProBezeichnung1").Value Is Nothing Then
                    DataList(TeileNr) = DataList(TeileNr) & "‖"
                Else
                    DataList(TeileNr) = DataList(TeileNr) & .Cells("ProBezeichnung1").Value.ToString & "‖"
                End If
                If .Cells("ProBezeichnung2").Value Is Nothing Then
                    DataList(TeileNr) = DataList(TeileNr) & "‖"
                Else
                    DataList(TeileNr) = DataList(TeileNr) & .Cells("ProBezeichnung2").Value.ToString & "‖"
                End If
            End With

        Next

        ' Each array element becomes one line, in grid row order.
        System.IO.File.WriteAllLines(sPfadUndName, DataList)

    End Sub
#End Region


#Region "Kunden_Ref Liste"

    ''' <summary>
    ''' Reads the customer list from the "ProgrammDaten" folder, which is a different Reg.Lesen key
    ''' from the part list. The layout is 18 fields per line, plus the empty part after the trailing
    ''' separator.
    ''' </summary>
    Public Sub KundenRefListeLesen(ByVal Liste As DataGridView)
        Try
            Dim sPfadUndName As String
            Dim sDaten As Array
            Dim sZeile As Array

            sPfadUndName = Reg.Lesen("Pfad", "ProgrammDaten") & "KundenNummern.txt"
            If System.IO.File.Exists(sPfadUndName) = True Then
                Liste.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                sDaten = File.ReadAllLines(sPfadUndName)
                ' The Int16 counter is declared inside the loop, so the Catch cannot report which
                ' line failed.
                For iZeile As Int16 = 0 To sDaten.Length - 1
                    sZeile = sDaten(iZeile).ToString.Split("‖"c)
                    Dim iRow As Int16 = Liste.Rows.Add()
                    Liste.Rows(iRow).Cells("KuTeileNr").Value = sZeile(0).ToString
                    Liste.Rows(iRow).Cells("KuTeileMaß").Value = sZeile(1).ToString
                    ' The writer stores this flag as "1" or "0", and CBool turns those into True
                    ' and False. Any text that is neither a number nor True/False throws.
                    Liste.Rows(iRow).Cells("KuMitMaß").Value = CBool(sZeile(2))
                    Liste.Rows(iRow).Cells("KuZeichnungsNr").Value = sZeile(3).ToString
                    Liste.Rows(iRow).Cells("KuBezeichnung1").Value = sZeile(4).ToString
                    Liste.Rows(iRow).Cells("KuBezeichnung2").Value = sZeile(5).ToString
                    Liste.Rows(iRow).Cells("KuStückzahl").Value = sZeile(6).ToString
                    Liste.Rows(iRow).Cells("KuLänge").Value = sZeile(7).ToString
                    Liste.Rows(iRow).Cells("KuBreite").Value = sZeile(8).ToString
                    Liste.Rows(iRow).Cells("KuHöhe").Value = sZeile(9).ToString
                    Liste.Rows(iRow).Cells("KuLängenEinheit").Value = sZeile(10).ToString
                    Liste.Rows(iRow).Cells("KuGewicht").Value = sZeile(11).ToString
                    Liste.Rows(iRow).Cells("KuGewichtsEinheit").Value = sZeile(12).ToString
                    Liste.Rows(iRow).Cells("KuPreisStück").Value = sZeile(13).ToString
                    Liste.Rows(iRow).Cells("KuPreisStückEinheit").Value = sZeile(14).ToString
                    Liste.Rows(iRow).Cells("KuPreisLGF").Value = sZeile(15).ToString
                    Liste.Rows(iRow).Cells("KuPreisLGFEinheit").Value = sZeile(16).ToString
                    Liste.Rows(iRow).Cells("KuBemerkung").Value = sZeile(17).ToString
                Next

                Liste.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            Else
                ' When the file is missing, an empty file is created instead of showing an error.
                ' Later reads then find the file and add no rows.
                File.WriteAllText(sPfadUndName, "")
            End If
        Catch ex As Exception
            ' Any failure lands here, including a line with fewer than 18 fields and a bad flag.
            ' Rows read before the failure stay in the grid.
            MsgBox("Fehler in der Datei KundenNummern.txt")
        End Try
    End Sub
    ''' <summary>
    ''' Writes the customer list in the field order that KundenRefListeLesen expects, again leaving
    ''' out the last grid row.
    ''' </summary>
    Public Sub KundenRefListeSchreiben(ByVal Liste As DataGridView)
        Dim sPfadUndName As String
        sPfadUndName = Reg.Lesen("Pfad", "ProgrammDaten") & "KundenNummern.txt"
        If System.IO.File.Exists(sPfadUndName) = True Then
            System.IO.File.Delete(sPfadUndName)   'Löschen der 'alten' Datei
        End If
        ' Die Datei wird durch die Datenliste unten neu erstellt

        Dim DataList(Liste.Rows.Count - 2) As String
        For Zeile As Int16 = 0 To Liste.Rows.Count - 2 Step +1
            With Liste.Rows(Zeile)
                If .Cells("KuTeileNr").Value Is Nothing Then
                    DataList(Zeile) = "‖"
                Else
                    ' The array element starts as Nothing, and += treats Nothing as empty text, so
                    ' this acts as the first assignment.
                    DataList(Zeile) += .Cells("KuTeileNr").Value.ToString & "‖"
                End If
                If .Cells("KuTeileMaß").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuTeileMaß").Value.ToString & "‖"
                End If
                ' CBool of an empty cell gives False, so a flag that was never set is saved as
                ' "0".
                If CBool(.Cells("KuMitMaß").Value) Then
                    DataList(Zeile) += "1" & "‖"
                Else
                    DataList(Zeile) += "0" & "‖"
                End If
                If .Cells("KuZeichnungsNr").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuZeichnungsNr").Value.ToString & "‖"
                End If
                If .Cells("KuBezeichnung1").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuBezeichnung1").Value.ToString & "‖"
                End If
                If .Cells("KuBezeichnung2").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuBezeichnung2").Value.ToString & "‖"
                End If
                If .Cells("KuStückzahl").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuStückzahl").Value.ToString & "‖"
                End If
                If .Cells("KuLänge").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuLänge").Value.ToString & "‖"
                End If
                If .Cells("KuBreite").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuBreite").Value.ToString & "‖"
                End If
                If .Cells("KuHöhe").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuHöhe").Value.ToString & "‖"
                End If
                If .Cells("KuLängenEinheit").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuLängenEinheit").Value.ToString & "‖"
                End If
                If .Cells("KuGewicht").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuGewicht").Value.ToString & "‖"
                End If
                If .Cells("KuGewichtsEinheit").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuGewichtsEinheit").Value.ToString & "‖"
                End If
                If .Cells("KuPreisStück").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuPreisStück").Value.ToString & "‖"
                End If
                If .Cells("KuPreisStückEinheit").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuPreisStückEinheit").Value.ToString & "‖"
                End If
                If .Cells("KuPreisLGF").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuPreisLGF").Value.ToString & "‖"
                End If
                If .Cells("KuPreisLGFEinheit").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuPreisLGFEinheit").Value.ToString & "‖"
                End If
                ' The remark is the last field, but it still gets a trailing "‖", just like the
                ' part list.
                If .Cells("KuBemerkung").Value Is Nothing Then
                    DataList(Zeile) += "‖"
                Else
                    DataList(Zeile) += .Cells("KuBemerkung").Value.ToString & "‖"
                End If
            End With
        Next

        ' If the loop did not run, the file is written with no lines.
        System.IO.File.WriteAllLines(sPfadUndName, DataList)

    End Sub
#End Region
End Module
