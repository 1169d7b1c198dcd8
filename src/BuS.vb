Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports System.Resources
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports Microsoft.Win32
Imports Renci.SshNet.Messages
Imports STRs = IxleDor.My.Resources.Resources_Strings

''' <summary>
''' Fenster für: Beschriftungsmittel
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class BuS
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DIA_AnzeigeFarbeBelegt As PictureBox
    Friend WithEvents DIA_AnzeigeFarbeFrei As PictureBox
    Friend WithEvents mnuTeHilfe As ToolStripButton
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents SP9_4 As RadioButton
    Friend WithEvents SNL_Eingabe_Überschrift As Label
    ''' <summary>
    ''' The SVL columns are fields, so code can address them directly instead of by index or name
    ''' string.
    ''' </summary>
    Friend WithEvents SVL_Bezeichnung As DataGridViewTextBoxColumn
    Friend WithEvents SVL_Pfad As DataGridViewTextBoxColumn
    Friend WithEvents SVL_SNgewählt As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Like the other String fields, this is Nothing until it is set.
    ''' </summary>
    Public Key As String                       ' Dokumenten-Kennung der aufrufenden Menü-Seite
    ''' <summary>
    ''' Boolean fields start as False until set.
    ''' </summary>
    Public aktuall As Boolean                   ' wird zur Anzeige der aktuellen Beschriftungsmittel verwendet
    ''' <summary>
    ''' This field holds Nothing until a PictureBox is assigned, so a check for Nothing is needed
    ''' before use.
    ''' </summary>
    Public DiaSelectObj As PictureBox
    ''' <summary>
    ''' This field also holds Nothing until a PictureBox is assigned.
    ''' </summary>
    Public DiaMoveObj As PictureBox
    ' Notation der Beschriftungs-Seiten
    Public Const DateiKennung As String = "ObvazaPbl_"
    ''' <summary>
    ''' An unassigned String field is Nothing, not an empty string. VB's = operator treats Nothing
    ''' as equal to "", but calling .Equals on it throws.
    ''' </summary>
    Public SeitennamenVor As String             ' Seitenname bei 'OK' für das Hauptfenster
    Private SeitennamenNach As String           ' Seitenname bei Anzeige der Beschriftungsmittel-Namen (für Vergleich mit 'SeitennamenVor')
    ''' <summary>
    ''' Starts as False until a text change sets it.
    ''' </summary>
    Public TextGeändert As Boolean              ' wurde bei LG oder in der Bibliothek der Text verändert?
    ''' <summary>
    ''' Starts as False, so moving several images is off until it is switched on.
    ''' </summary>
    Public BilderVerschieben As Boolean         ' Verschieben von mehreren Bildern jetzt ja/nein
    ''' <summary>
    ''' Starts as False until a double click is requested.
    ''' </summary>
    Public DoppelKickOK As Boolean              ' DoppelKick angefordert
    ''' <summary>
    ''' FormWindowState is a value type, so this reads Normal until it is assigned.
    ''' </summary>
    Public FensterVorBib As Windows.Forms.FormWindowState ' um zu erkennen ob die Bibliothek maximiert werden kann
    ''' <summary>
    ''' This is a compile-time constant like DateiKennung, so a change takes effect wherever the
    ''' value is used.
    ''' </summary>
    Public Const StartCode As String = "P_BS"         ' Datei-Kennung
    ''' <summary>
    ''' This is Nothing until it is set.
    ''' </summary>
    Public M_XY As String                       ' Aufruf aus Menüseite
    ''' <summary>
    ''' Without an access modifier this Const is Private to BuS and is not visible to other classes.
    ''' </summary>
    Const FensterArt As Windows.Forms.FormBorderStyle = FormBorderStyle.Sizable
    ''' <summary>
    ''' This is a compile-time constant and is also typed Int16, so any height compared with it must
    ''' fit in Int16.
    ''' </summary>
    Public Const EingabeFensterHöheMin As Int16 = 175
    ''' <summary>
    ''' Int16 defaults to 0, so this stays below EingabeFensterHöheMin until it is assigned.
    ''' Assigning a height above 32767 throws an OverflowException, because VB checks integer
    ''' overflow by default.
    ''' </summary>
    Public EingabeFensterHöheMax As Int16

End Class
