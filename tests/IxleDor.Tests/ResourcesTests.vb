Public Class ResourcesTests
    ' Each form of the first commit is created through its default instance, as the program opens it: its
    ' designer reads its own .resx (IxleDor.<Form>.resources) and My.Resources; then every My.Resources entry loads.
    <Fact>
    Public Sub FensterUndMyResourcesFindenIhreRessourcen()
        With Global.IxleDor.My.MyProject.Forms
            For Each F As Form In New Form() {.Bohrbild3D, .BuS, .CADmenuHinweis, .DwgDatenEditor, .Einstellungen, .FA, .HinweisBox,
                                               .Pos, .ProjektVerwaltung, .ProjektverwaltungNeuErstellenDWT, .Stk, .Tasten}
                F.Dispose()
            Next
        End With
        For Each Eintrag In GetType(Global.IxleDor.My.Resources.Resources).GetProperties(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
            If Eintrag.PropertyType Is GetType(Drawing.Bitmap) OrElse Eintrag.PropertyType Is GetType(Drawing.Icon) Then
                Assert.True(Eintrag.GetValue(Nothing) IsNot Nothing, Eintrag.Name)
            End If
        Next
    End Sub
End Class
