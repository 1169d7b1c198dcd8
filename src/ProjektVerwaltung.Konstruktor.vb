' Builds the form's designer controls on construction, keeps a fixed name list and text values as
' fields, and releases the component container on disposal.
Partial Public Class ProjektVerwaltung
    Inherits Form

 ''' <summary>
 ''' Splitting on '|' yields twelve names in fixed order.
 ''' </summary>
 Dim LI As Array = "L1_DateiNamen|L1_CadBezeichnung1|L1_CadBezeichnung2|L1_CadZeichnungsNamen|L1_CadErstellerNamen|L1_CadErstellDatum|L1_CadWaermebehandlung|L1_CadOberflaeche|L1_CadMassstab|L1_CadWerkstoff|L1_CadGewicht|L1_Bemerkung".Split("|"c)
 Dim TZ As String = "||"
 Dim DateienKopf As String() = {"Do not change it!", "Sample Tooling"}

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base disposal runs even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
