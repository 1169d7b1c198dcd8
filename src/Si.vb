Module Si
    '###################################################################
    ' Anforderungscode (für die Lizenzanfrage) aus den Daten dieses Rechners ...
    '###################################################################

    ''' <summary>
    ''' Anforderungscode dieses Rechners: aus Rechnername, Benutzer, Betriebssystem und Prozessorzahl,
    ''' 16 Hex-Zeichen in Vierergruppen (z.B. "3F2A-9C01-77B4-E0D5"); auf demselben Rechner immer gleich.
    ''' </summary>
    Public Function AnCodeErstellen() As String
        Dim Daten = Environment.MachineName & "|" & Environment.UserName & "|" & Environment.OSVersion.VersionString & "|" & Environment.ProcessorCount
        Dim Hash = Security.Cryptography.SHA256.Create().ComputeHash(Text.Encoding.UTF8.GetBytes(Daten))
        Dim Hex = BitConverter.ToString(Hash, 0, 8).Replace("-", "")
        Return Hex.Substring(0, 4) & "-" & Hex.Substring(4, 4) & "-" & Hex.Substring(8, 4) & "-" & Hex.Substring(12, 4)
    End Function
End Module
