Public Class RegTests
    Private Const Key As String = "TestReg"

    <Fact>
    Public Sub VorgabeBehältVorhandenenWertUndLesenGibtNothingFürFehlendenWert()
        Try
            Assert.Null(Reg.Lesen(Key, "Fehlt"))
            Reg.Vorgabe(Key, "Wert", 5)
            Reg.Vorgabe(Key, "Wert", 7)
            Assert.Equal(5, CInt(Reg.Lesen(Key, "Wert")))
            Reg.Schreiben(Key, "Ein", True)
            Assert.True(CBool(Reg.Lesen(Key, "Ein")))
        Finally
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(AppSubKey & Key, False)
        End Try
    End Sub

    <Fact>
    Public Sub RegLösAllEntferntDenBaum()
        Using New RegistrySicherung
            Reg.Schreiben(Key, "Wert", "x")
            Reg.RegLösAll()
            Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppSubKey.TrimEnd("\"c)))
        End Using
    End Sub
End Class
