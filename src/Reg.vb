Module Reg
    '###################################################################
    ' Einstellungen des Programms in der Registry lesen und schreiben ...
    ' HKEY_CURRENT_USER\Software\OBVAZA_PowerMenu\21\<Key>
    '###################################################################

    ''' <summary>Liest einen Wert; Nothing, wenn er fehlt.</summary>
    Public Function Lesen(Key As String, Name As String) As Object
        Return Microsoft.Win32.Registry.GetValue(AppKeyLOCAL & AppSubKey & Key, Name, Nothing)
    End Function

    ''' <summary>Schreibt einen Wert (Int32 als DWORD, alles andere als Text).</summary>
    Public Sub Schreiben(Key As String, Name As String, Wert As Object)
        If TypeOf Wert Is Integer Then
            Microsoft.Win32.Registry.SetValue(AppKeyLOCAL & AppSubKey & Key, Name, Wert, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            Microsoft.Win32.Registry.SetValue(AppKeyLOCAL & AppSubKey & Key, Name, If(Wert Is Nothing, "", Wert.ToString))
        End If
    End Sub

    ''' <summary>Schreibt den Vorgabewert nur, wenn der Wert noch fehlt.</summary>
    Public Sub Vorgabe(Key As String, Name As String, Wert As Object)
        If Lesen(Key, Name) Is Nothing Then Schreiben(Key, Name, Wert)
    End Sub

    ''' <summary>Schreibt in die Einstellungen von BricsCAD Shape; Shape muss einmal gelaufen sein.</summary>
    Public Sub SchreibenShape(Key As String, Name As String, Wert As String)
        Dim Basis = BCADshapeKeyStart_64.Substring(AppKeyLOCAL.Length)
        Using Shape = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Basis)
            If Shape Is Nothing Then Exit Sub
            For Each Profil In Shape.GetSubKeyNames
                Using Ziel = Shape.OpenSubKey(Profil & "\" & Key, True)
                    If Ziel IsNot Nothing Then Ziel.SetValue(Name, Wert)
                End Using
            Next
            Using Ziel = Shape.OpenSubKey(Key, True)
                If Ziel IsNot Nothing Then Ziel.SetValue(Name, Wert)
            End Using
        End Using
    End Sub

    ''' <summary>Entfernt alle Einstellungen des Programms.</summary>
    Public Sub RegLösAll()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(AppSubKey.TrimEnd("\"c), False)
    End Sub
End Module
