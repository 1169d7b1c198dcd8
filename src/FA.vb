' Copies program data and documents from the installation folder into the user folders as soon as
' the form is shown, then closes the form. FA_Shown reads the source folder and both target
' folders from the registry under "Pfad" and calls CopyVonNach once for each pair. It then records
' the result in the value BeimStartPrüfen1. CopyVonNach first rebuilds the source directory tree
' under the target and then copies every file with overwrite. While it runs, it advances PB and
' changes the picture in Bild.
Imports System.Environment
Imports System.IO
Imports System.Runtime.InteropServices

Public Class FA
    Public Const Key As String = "Pfad"

    Private Sub FA_Load(sender As Object, e As EventArgs) Handles Me.Load
        '----------------------------------------------------------------  
        Me.Text = "PM mechanical + B&S + TE  -  User-Daten-Installation"
        INFO.Text = "Programmdaten werden in die Benutzerverzeichnisse kopiert!"

    End Sub

    Private Sub FA_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        '---------------------------------------------------------------- 
        Dim Pfad As String
        Dim ProDaten As String
        Dim DocPf As String
        Dim FehlerProgrammDaten As String = ""
        Dim FehlerDokumente As String = ""

        Try
            Pfad = Reg.Lesen(Key, "APP")
            ProDaten = Reg.Lesen(Key, "ProDaten")
            DocPf = Reg.Lesen(Key, "DocPf")

            ' Paths are joined by plain concatenation, so the APP value must end with a separator.
            ' ProDaten and DocPf must also end with one, because CopyVonNach appends relative
            ' names that have no leading backslash.
            FehlerProgrammDaten = CopyVonNach(Pfad & "ProgramData\", ProDaten)
            FehlerDokumente = CopyVonNach(Pfad & "Documente\", DocPf)

            ' The flag is 1 when either copy returned an error text. Only two successful copies
            ' store 0.
            If FehlerProgrammDaten <> "" Or FehlerDokumente <> "" Then
                MsgBox("Fehler beim Kopieren der 'Userdateien'!" & vbCrLf & "###1 " & FehlerProgrammDaten & vbCrLf & "###2. " & FehlerDokumente, , Me.Text)

                Reg.Schreiben("Einstellungen", "BeimStartPrüfen1", 1)
            Else

                Reg.Schreiben("Einstellungen", "BeimStartPrüfen1", 0)
            End If

        Catch ex As Exception
            ' When an exception ends up here, the texts hold only the results of copies that
            ' finished before it, and BeimStartPrüfen1 is not written at all.
            MsgBox("Unbekannter Fehler beim Kopieren der 'Userdateien'!" & vbCrLf & "###1 " & FehlerProgrammDaten & vbCrLf & "###2. " & FehlerDokumente, , Me.Text)
        End Try

        Close()
    End Sub

    ''' <summary>
    ''' Errors while creating directories come back as the bare message. A failed single file copy
    ''' is prefixed "###1", and a failure while listing or looping over files is prefixed "###2".
    ''' </summary>
    Private Function CopyVonNach(vonPf As String, nachPf As String) As String
        '---------------------------------------------------------------------
        'gibt, wenn ok = "" , im Fehlerfall den Fehleretext zurück              

        Dim DList As Array
        Dim i As Int16
        Dim dn As String

        PB.Visible = True

        Try
            If Not Directory.Exists(nachPf) Then
                Directory.CreateDirectory(nachPf)
            End If

        Catch ex As Exception
            Return ex.Message
        End Try

        Try
            ' All subfolders are created before any file is copied, so File.Copy never targets a
            ' folder that does not exist yet.
            DList = Directory.GetDirectories(vonPf, "*.*", SearchOption.AllDirectories)

            PB.Maximum = DList.Length
            PB.Value = 0

            For i = 0 To DList.Length - 1
                PB.Value += 1
                ' Strips the source prefix. For example, with vonPf "C:\App\ProgramData\" and
                ' entry "C:\App\ProgramData\Sub\a.txt", dn is "Sub\a.txt" and the target is nachPf
                ' & "Sub\a.txt".
                dn = DList(i).ToString.Substring(vonPf.Length)
                If Not Directory.Exists(nachPf & dn) Then
                    Directory.CreateDirectory(nachPf & dn)
                End If
            Next

        Catch ex As Exception
            Return ex.Message
        End Try
        '.............................................................pfade
        Try
            DList = Directory.GetFiles(vonPf, "*.*", SearchOption.AllDirectories)

            PB.Maximum = DList.Length
            PB.Value = 0

            For i = 0 To DList.Length - 1
                PB.Value += 1

                ' Splits the files into five equal bands, one picture per band. With 10 files the
                ' bounds are 2, 4, 6 and 8, so files 0–1 show PM_2D, 2–3 BS, 4–5 PM_3D, 6–7 TE and
                ' 8–9 PM_3D2.
                Select Case i
                    Case Is < CShort(DList.Length / 5)
                        Bild.BackgroundImage = My.Resources.PM_2D

                    Case Is < CShort(DList.Length / 5 * 2)
                        Bild.BackgroundImage = My.Resources.BS

                    Case Is < CShort(DList.Length / 5 * 3)
                        Bild.BackgroundImage = My.Resources.PM_3D

                    Case Is < CShort(DList.Length / 5 * 4)
                        Bild.BackgroundImage = My.Resources.TE

                    Case Else
                        Bild.BackgroundImage = My.Resources.PM_3D2
                End Select

                Anhalten(0.001)

                dn = DList(i).ToString.Substring(vonPf.Length)

                Try
                    ' True overwrites existing files in the user folder.
                    File.Copy(DList(i).ToString, nachPf & dn, True)
                Catch ex As Exception
                    PB.Visible = False
                    ' The first file that fails stops the whole copy, and the files after it are
                    ' not copied.
                    Return "###1   " & ex.Message
                End Try
            Next

        Catch ex As Exception
            PB.Visible = False
            Return "###2   " & ex.Message
        End Try

        PB.Visible = False
        Return ""
    End Function
End Class
