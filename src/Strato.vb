Imports System.IO
Imports Renci.SshNet
Imports Renci.SshNet.Sftp

Public Class Strato

    ''' <summary>
    ''' One shared client serves every method, so the connection state is common to all calls. The
    ''' connection opens lazily, through Verbinden or through callers that check IsConnected first.
    ''' </summary>
    Shared sftp As New SftpClient(My.Settings.StratoServer, My.Settings.StratoPort, My.Settings.StratoBenutzer, My.Settings.StratoPasswort)
    ''' <summary>
    ''' Configures the client and connects only when it is not already connected. A nonempty Für
    ''' then also uploads an info file tagged with it. Any exception, such as a timeout after 10
    ''' seconds, yields False instead of propagating.
    ''' </summary>
    Public Shared Function Verbinden(Für As String) As Boolean
        Try
            If sftp.IsConnected = False Then
                sftp.ConnectionInfo.Encoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
                sftp.ConnectionInfo.Timeout = TimeSpan.FromSeconds(10)
                sftp.Connect()
                ' Callers pass "" to connect without uploading, which keeps InfoFileSchreiben's
                ' own reconnect call from recursing.
                If Für <> "" Then
                    InfoFileSchreiben(Für)
                End If
            End If
            Return sftp.IsConnected
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns Nothing, not an empty list, when connecting or listing fails, so callers must check
    ''' for Nothing.
    ''' </summary>
    Public Shared Function VerzeichnisLesen(Pfad As String) As List(Of SftpFile)
        Try
            If sftp.IsConnected = False Then Call Verbinden("")
            Return sftp.ListDirectory(Pfad).ToList
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Shared Function Schliesen() As Boolean
        If sftp.IsConnected = True Then sftp.Disconnect()
        ' Returns the state after disconnecting, so False means the client is closed.
        Return sftp.IsConnected
    End Function
    Public Shared Function DownloadFile(Von As String, Nach As String) As Boolean
        ' The whole remote file is buffered in memory before the local file is created, so a
        ' failed download leaves no partial local file. An existing target file is overwritten.
        Dim ms As New MemoryStream
        Try
            If sftp.IsConnected = False Then
                Call Verbinden("")
            End If
            sftp.DownloadFile(Von, ms)
            Using Datei As New FileStream(Nach, FileMode.Create, FileAccess.Write)
                ms.WriteTo(Datei)
            End Using
            ms.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Shared Function Verbunden() As Boolean
        Return sftp.IsConnected
    End Function

    ''' <summary>
    ''' Fetches the update info text from the server's Download folder through a temp file, then
    ''' uploads an "UP" info file and closes the connection. Returns "" on any failure.
    ''' </summary>
    Public Shared Function UpdateDateiLesen() As String
        Dim DateiName As String = "PmMechanical.Info"
        Dim VonDatei = "Download/" & DateiName
        Dim nachDatei As String = Reg.Lesen("Pfad", "Temp").ToString & DateiName
        Try
            Call Verbinden("")
            ' The result of DownloadFile is ignored. If the download failed, ReadAllText throws on
            ' the missing file and the catch returns "".
            Call DownloadFile(VonDatei, nachDatei)
            Dim Inhalt As String = File.ReadAllText(nachDatei)
            If File.Exists(nachDatei) Then
                File.Delete(nachDatei)
            End If
            Call InfoFileSchreiben("UP")
            Call Schliesen()
            Return Inhalt
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Writes a file named from the current tick count plus Für, such as ticks_UP.TXT, to the temp
    ''' path and uploads it to Info/PM_INFO/. The tick count keeps file names from separate calls
    ''' distinct.
    ''' </summary>
    Public Shared Function InfoFileSchreiben(Für As String) As Boolean
        Dim DateiName, lokal, Serverfile As String
        Try
            DateiName = Date.Now.Ticks.ToString & "_" & Für & ".TXT"
            lokal = Reg.Lesen("Pfad", "Temp").ToString & DateiName
            Serverfile = "Info/PM_INFO/" & DateiName
            Dim Inhalt As String = Application.ProductVersion & vbCrLf & My.User.Name.Replace("\", vbCrLf) & vbCrLf & Si.AnCodeErstellen.ToString & vbCrLf & Reg.Lesen("Einstellungen", "AKCODE") & vbCrLf & Reg.Lesen("Einstellungen", "LicKey") & vbCrLf & Definitionen.Programm.LizenzArtNr.ToString & vbCrLf & Definitionen.Programm.ProgArtWahl.ToString & vbCrLf & Reg.Lesen("Einstellungen", "RUNASLEVEL") & vbCrLf & Reg.Lesen("Einstellungen", "USECOMMUNICATOR") & vbCrLf & My.Computer.Info.OSFullName & vbCrLf & My.Computer.Info.OSVersion & vbCrLf
            Dim Adapters() As System.Net.NetworkInformation.NetworkInterface = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
            ' Appends every unicast address of each adapter with an IPv4 or IPv6 prefix. Addresses
            ' of other families are skipped.
            For Each a As Object In Adapters
                For Each ai As Object In a.GetIPProperties.UnicastAddresses
                    Select Case ai.Address.AddressFamily
                        Case Net.Sockets.AddressFamily.InterNetwork
                            Inhalt &= "IPv4:" & ai.Address.ToString & vbCrLf
                        Case Net.Sockets.AddressFamily.InterNetworkV6
                            Inhalt &= "IPv6:" & ai.Address.ToString & vbCrLf
                    End Select
                Next
            Next
            File.WriteAllText(lokal, Inhalt)

            If sftp.IsConnected = False Then Call Verbinden("")
            Using up As New FileStream(lokal, FileMode.Open, FileAccess.Read)
                sftp.UploadFile(up, Serverfile)
            End Using

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
