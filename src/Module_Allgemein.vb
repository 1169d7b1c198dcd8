' ReSharper disable PossiblyImpureMethodCallOnReadonlyVariable
' ReSharper disable LocalizableElement
' ReSharper disable UnusedType.Global
' ReSharper disable UnusedMember.Global
' ReSharper disable ClassNeverInstantiated.Global
' ReSharper disable UseObjectOrCollectionInitializer
' ReSharper disable InconsistentNaming

Module Definitionen
    '###################################################################
    ' Hier werden Globale Konstanten und Variablen definiert ...
    '###################################################################
#Region "Konstanten"

    ''' <summary>
    ''' Ends with a backslash so that a relative subkey can be appended directly; BCADKeyStart_64
    ''' and BCADshapeKeyStart_64 are built this way into full registry paths that include the hive.
    ''' </summary>
    Public Const AppKeyLOCAL As String = "HKEY_CURRENT_USER\"
    ''' <summary>
    ''' Relative path with no hive prefix and with a trailing backslash, so it has to be combined
    ''' with a hive such as AppKeyLOCAL. Value names can then be appended without adding a
    ''' separator.
    ''' </summary>
    Public Const AppSubKey As String = "Software\OBVAZA_PowerMenu\21\"
    ''' <summary>
    ''' Has neither a hive prefix nor a trailing backslash, unlike AppSubKey. A caller appending
    ''' further segments must add the separator itself. The upper-case SOFTWARE does not matter
    ''' because Windows registry key names are case-insensitive.
    ''' </summary>
    Public Const AppKeyBcadName As String = "SOFTWARE\Bricsys\BricsCAD\V21"

    ''' <summary>
    ''' Built at compile time by concatenating two constants, giving a full current-user path that
    ''' ends in a backslash. It differs from AppKeyBcadName by the x64 suffix on the version
    ''' segment.
    ''' </summary>
    Public Const BCADKeyStart_64 As String = AppKeyLOCAL + "Software\Bricsys\BricsCAD\V21x64\"
    ''' <summary>
    ''' Same pattern as BCADKeyStart_64, but for the Shape product key, so both can be handled with
    ''' the same path logic.
    ''' </summary>
    Public Const BCADshapeKeyStart_64 As String = AppKeyLOCAL + "Software\Bricsys\BricsCAD Shape\V21x64\"

'###################################################################
' Programm-Infos ...
    Public Const AppKeyRegName As String = "HKEY_CURRENT_USER\SOFTWARE\OBVAZA_ELDABEX\"

' Registry-Programmverzeichnisinformation ...
    Public Const StilNamen As String = "PM mechanical"

#End Region

'###################################################################
' Definieren der Strukturnamen
#Region "Strukturnamen ---------------------------------------------"

''' <summary>
''' Being a Structure, a Reg is copied on assignment, and its fields start as Nothing and False
''' until set.
''' </summary>
Public Structure Reg
    Public Key As String
    Public Neu As Boolean
    Public Fehler As Boolean
End Structure

''' <summary>
''' Fields are named after CAD system variables, which suits holding a set of settings to restore
''' later (see DatenAltParameter). All numeric settings are Short, while SNAPUNIT is Object so it
''' can hold a non-scalar value.
''' </summary>
Public Structure AP
    Public Fehler As Boolean
    Public CLAYER As String
    Public OSMODE As Short
    Public OSMODE3D As Short
    Public SNAPMODE As Short
    Public SNAPUNIT As Object
    Public SNAPTYPE As Short
    Public ATTREQ As Short
    Public ATTDIA As Short
    Public UCSICON As Short
    Public FILEDIA As Short
    Public TEXTSTYLE As String
    Public CMLEADERSTYLE As String
    Public QUADDISPLAY As Short
    Public DYNMODE As Short
    Public ROLLOVERTIPS As Short
    Public ORTHOMODE As Short
    Public AUTOSNAP As Short
    Public SELECTIONMODES As Short
End Structure

Public Structure LiEinstich
    Public Daten As String
    ''' <summary>
    ''' Untyped Array that is Nothing in a new instance, so it must be assigned before it is
    ''' indexed.
    ''' </summary>
    Public DatenZeile As Array
    Public Überschrift As String
    Public Beschreibung As String
End Structure

Public Structure LiTnut
    Public Daten As String
    Public Überschrift As String
    Public Beschreibung As String
End Structure

Public Structure LiFrei
    Public Daten As String
    Public Überschrift As String
    Public Beschreibung As String
End Structure

Public Structure LiNuten
    Public Daten As String
    Public Länge As String
    Public Überschrift As String
End Structure

Public Structure WahlWert
    Public Normnamen As String ' z.B. M 4
    Public GewindeartNr As Short
    Public AnsichsNr As String
    Public Indexdatenliste As Short
    Public Indexlägenliste As Short
End Structure

''' <summary>
''' Daten() is Nothing in a new Wahl because structure fields cannot carry array initialisers. It
''' needs a ReDim before AKDatenSatz can be used to index into it.
''' </summary>
Public Structure Wahl
    Public Daten() As WahlWert
    Public AKDatenSatz As Short
    Public Flankenwinkel As Double  ' = Gewinde - Flankenwinkel ...
End Structure

Public Structure GwSatz
    Public nd As String
    Public MutterAußen As Double
    Public MutterKern As Double
    Public BolzenAußen As Double
    Public BolzenKern As Double
    Public P As Double
    Public Flankenwinkel As Double    ' = Gewinde - Flankenwinkel ...
End Structure

''' <summary>
''' Anzahl is stored separately from the LG array and is not derived from its length, so code that
''' resizes LG must update Anzahl as well to keep the two consistent.
''' </summary>
Public Structure LiGe
    Public LG() As GwSatz
    Public Anzahl As Short
    Public Überschrift As String
    Public Zusatzliste As String
End Structure

Public Structure AttSatz
    Public AF As String
    Public We As String
    Public BE As String
End Structure

Public Structure EinSatz
    Public d1 As Double
    Public d2 As Double
    Public m As Double
    Public N As Double
    Public s As Double
    Public a As Double
    Public B As Double
    Public d5 As Double
End Structure

''' <summary>
''' Same layout as LiGe: an array plus a separate Short count, which must be kept in step by whoever
''' fills La.
''' </summary>
Public Structure LiAtt
    Public La() As AttSatz
    Public Anzahl As Short
End Structure

''' <summary>
''' Obj is late bound (Object), so member calls on it are resolved at run time and fail only then if
''' the member is missing.
''' </summary>
Public Structure BohrLochList
    Public NR As Short
    Public Du As String
    Public Tol As String
    Public X As Double
    Public Y As Double
    Public Z As Double
    Public LG As Double
    Public LS As Double
    Public SW As Double
    Public Art As String        ' = Durchgangs- oder Sack- oder leer
    Public Bem As String
    Public Obj As Object
    Public ST As Double
    Public So As Double
End Structure

Public Structure LiBohr
    Public Daten As String
    Public Überschrift As String
End Structure

Public Structure LiZentr
    Public Daten As String
    Public Überschrift As String
    Public Beschreibung As String
End Structure

Public Structure LiSenk
    Public Daten As String
    Public Überschrift As String
    Public FürSchrauben As String
    Public SenkWinkel As Double
    Public d2mehrFach As String
    Public t1mehrFach As String
    Public t1t2unterschiedlich As Boolean
    Public DinBez As String
End Structure

''' <summary>
''' Dimensions are Single, so limits computed from Nennmaß and the deviations carry single-precision
''' rounding. Fehler lets a lookup report failure without throwing.
''' </summary>
Public Structure Toleranz
    Public Nennmaß As Single
    Public ToleranzBuchtaben As String
    Public Qualität As Short
    Public OberesAbmaß As Single
    Public UnteresAbmaß As Single
    Public Größtmaß As Single
    Public Kleinstmaß As Single
    Public Liste As String
    Public Fehler As Boolean
End Structure

Public Structure Prog
    Public Überschrift As String
    Public LizenzArt As String         ' Lizenzmodell: 1 TV, DV,EV / 2 Bfk, BST ...
    Public LizenzArtNr As Short
    Public BcadArt As Short            ' 0 = kein BricsCad   1 = Bcad V14
    Public Communicator As Short       ' 0 = kein Com       1 = Com
    Public ProgArtWahl As Short
    Public AblaufDatum As Date
    Public AkInternetDatum As Date
    Public LicKey As String
    Public unbegrenzt As Boolean
End Structure

Public Structure DB
    Public Index As String
    Public DateiNamen As String
    Public CadBezeichnung1 As String
    Public CadBezeichnung2 As String
    Public CadZeichnungsNamen As String
    Public CadErstellerNamen As String
    Public CadErstellDatum As String
    Public CadWaermebehandlung As String
    Public CadOberflaeche As String
    Public CadMassstab As String
    Public CadWerkstoff As String
    Public CadGewicht As String
    Public Bemerkung As String
End Structure

''' <summary>
''' Display text, data fields and drawing options for one position number are kept together here.
''' Objekt is late bound like BohrLochList.Obj.
''' </summary>
Public Structure PosNrSatz
    Public PosAnzeige As String ' = Merk

    ' Daten ...
    Public Positionsnummer As String
    Public ZeichnungNr As String        ' In Erstem Kopf
    Public Bezeichnung1 As String       ' In Erstem Kopf
    Public Bezeichnung2 As String       ' In Erstem Kopf
    Public Stückzahl As Short
    Public Länge As Double
    Public LängenEinheit As String  ' allg. Einheit ohne .
    Public Breite As Double         ' = Wenn Rechteck QUADER BoundingBox ...
    Public Höhe As Double           ' = Wenn Rechteck QUADER BoundingBox ...
    Public Gewicht As Double
    Public GewichtsEinheit As String  ' allg. Einheit ohne .
    Public PreisStück As Double
    Public PreisStückEinheit As String  ' allg. Einheit ohne .
    Public PreisLGF As Double
    Public PreisLGFEinheit As String  ' allg. Einheit ohne .
    Public Bemerkung As String
    Public Volumen As Double
    Public VolumenEinheit As String
    Public Dichte As Double
    Public DichteEinheit As String
    Public Material As String
    Public TeileNr As String
    Public TeileMaß As String

    ' Zusatzinfos ...
    Public Fehler As Boolean
    Public Objekt As Object
    Public Texthöhe As Double
    Public WahlPositionsText As String  ' Nr1: unten - Nr2: Oben
    Public TextPosition As Short        ' 0 = kein Text  1 = Unten  2 = oben
    Public Symbol As Short              ' Linksbündig oder Rechtsbündig
    Public Trennzeichen As String       ' Bei mehrachem Einfügen
    Public Umranden As Boolean
    Public FarbeAnpassen As Boolean
    Public UmrandungsArt As Short
    Public Objekthöhe As Double

End Structure

Public Structure PosNSPR
    Public NamenAlias As String
    Public Sichtbar As Boolean
    Public PosHinzu As Boolean
    Public Rechtsbündig As Boolean
End Structure

''' <summary>
''' Zeile() is Nothing until it is sized; the global PosDatenSteuerung holds one instance of this.
''' </summary>
Public Structure PosDS
    Public Zeile() As PosNSPR
End Structure

Public Structure ProfDaten
    Public TeileNr As String
    Public Maß As String
End Structure

''' <summary>
''' Unlike the other Obj fields, Obj here is strongly typed as a BricsCAD entity, so member access
''' on it is checked at compile time.
''' </summary>
Public Structure ZahnradInfo
    Public Obj As BricscadDb.AcadEntity
    Public Kennung As String   ' = Zahnlückenid
    Public z As Double  ' = Anzahl Zähne
    Public m As Double  ' = Modul
    Public DBH As Double
    Public c As Double  ' c=mn*0,287
    Public Pvf As Double
    Public KKK As Double
    Public BoAdLg As Double
    Public ND1 As Double
    Public NL1 As Double
    Public ND2 As Double    ' = vorauss. erstes Ergebniss nach Einfügung
    Public NL2 As Double    ' = vorauss. zweites Ergebniss nach Einfügung
    Public Fehler As Boolean
End Structure

Public Structure LayerSeitenNamenPrüfung
    Public LayerNummer As String
    Public LayerNamen As String
    Public LayerSeitenNummer As String

    Public LN As Short
    Public LSN As Short

    Public LayerInPmLayerSystem As Boolean
End Structure

Public Structure CT
    Public BC1 As System.Drawing.Color
    Public BC2 As System.Drawing.Color
    Public BC3 As System.Drawing.Color
    Public FC1 As System.Drawing.Color
End Structure

''' <summary>
''' HD() is an array of colour sets, so one CTg, such as the global CoTe, can hold several CT
''' entries; the array starts as Nothing.
''' </summary>
Public Structure CTg
    Public HD() As CT
End Structure

#End Region

    '###################################################################
    ' Programm-Infos ...
    Public BCadObj As BricscadApp.AcadApplication
    Public BCadVersion As Short

    ''' <summary>
    ''' Declared as Object rather than Boolean, so it starts as Nothing and can hold any value
    ''' assigned to it.
    ''' </summary>
    Public FensterSkalierungGesperrt As Object
    Public Expert As Boolean = False

    '###################################################################
    ' Programm-Infos ...
    Public BcadSchlüsselNamen As String = "BricscadApp.AcadApplication.21.0"
    ''' <summary>
    ''' Only bare file names are stored; the directory has to be supplied by the code that opens
    ''' them.
    ''' </summary>
    Public DatenBankNamen As String = "PV.DBF"
    Public DatenBankSperrDatei As String = "PV.DBL"
    Public UserInfoDateinamen As String = "ProjektVerwaltungUser_" + My.User.Name.Replace("\", "_") + ".txt"
    ''' <summary>
    ''' Module-level flag shared by all code in the program and starting False; whoever sets it has
    ''' to reset it, or later checks will still see it as pressed.
    ''' </summary>
    Public Taste_ESC_gedrückt As Boolean = False
    Public CadMsgZ As Short = 0

    Public CoTe As CTg
    '###################################################################

    Public UrlHomepage As String = "https://www.cad-tools.example"
    Public UrlFarben As String = "https://www.cad-tools.example/Schulung/RAL Farben.pdf"
    Public UrlNews As String = "https://www.cad-tools.example/Info/News/News.html"
    Public UrlHilfe As String = "https://www.cad-tools.example/Info/IxleDor/"
    Public Programm As Prog
    Public PosDatenSteuerung As PosDS

    '###################################################################
    ' Daten-Übertrag Programme - Listen etc ...
    Public Structure RwEingabe2Punkt
        ''' <summary>
        ''' VBFixedArray only describes the bounds for VB6-style file I/O and marshalling; it does
        ''' not allocate. L2P stays Nothing until Initialize runs. Once allocated, (1, 2) gives
        ''' indices 0..1 by 0..2, i.e. 2 points with 3 coordinates.
        ''' </summary>
        <VBFixedArray(1, 2)> Public L2P(,) As Double  ' = Temp Zeilenweises Übertragen max. 2 Punkte
        <VBFixedArray(2, 2)> Public L3P(,) As Double  ' = Temp Zeilenweises Übertragen max. 3 Punkte
        <VBFixedArray(0, 2)> Public EpS(,) As Double  ' = EPunktes3D
        Public Richtung As Boolean  ' = Einzeichnen Rechts / Links
        Public Fehler As Boolean
        ''' <summary>
        ''' Must be called on each new instance before any array is indexed. ReDim without Preserve
        ''' also clears values already stored, so calling it again resets all three arrays to zero.
        ''' </summary>
        Public Sub Initialize()
            ReDim L2P(1, 2)
            ReDim L3P(2, 2)
            ReDim EpS(0, 2)
        End Sub
    End Structure

    ''' <summary>
    ''' Global AP instance that holds one saved set of system-variable values at a time; saving
    ''' again overwrites the previous set.
    ''' </summary>
    Public DatenAltParameter As AP

    ' #########################################################################################
    ' ####  Layer-Verwaltung ##################################################################
    Public KlickErwFix As Boolean
    ''' <summary>
    ''' Starts as Nothing; LayerNrAnzahl is a separate count rather than the array length, so the
    ''' two must be updated together.
    ''' </summary>
    Public ListeLayerPM() As String
    Public LayerNrAnzahl As Integer
    Public FensterEinAusAktive As Boolean
    ''' <summary>
    ''' Each entry splits on "|" into eight fields. The first is a layer name, the third holds a
    ''' name such as Continuous or VERDECKT, the fourth to seventh are 0/1 values, and the last is a
    ''' description. A consumer has to split and parse these fields in this order.
    ''' </summary>
    Public ListeLayerBricsys() As String = New String() {
        "BIM_SUBTRACT|1|Continuous|0|0|0|0|OBVAZA PM - 3D² Elemente",
        "BM_Visible|L01|Continuous|1|0|0|1|OBVAZA PM - 3D Ansicht",
        "BM_Hidden|L03|VERDECKT|1|0|0|1|OBVAZA PM - 3D Ansicht",
        "BM_Tangent_Hidden|L03|VERDECKT|1|0|0|1|OBVAZA PM - 3D Ansicht",
        "BM_Tangent_Visible|L02|Continuous|1|0|0|1|OBVAZA PM - 3D Ansicht",
        "BM_Hatching|L08|Continuous|1|0|0|1|OBVAZA PM - 3D Ansicht",
        "Drafting Viewports|6|Continuous|1|0|0|0|OBVAZA PM - 3D Ansicht"}
    ' #########################################################################################

    ' ############################################################################
    ' #### Namen der AppName... #################################################

    Public Const AppName1 As String = "OBVAZA_PM_POS_NR"
    Public Const AppName2 As String = "OBVAZA_PM_TEILE_NR"
    Public Const AppName3 As String = "OBVAZA_PM_VIEWPORT_NR"
    Public Const AppName4 As String = "OBVAZA_PM_ZEICH_NR"
    Public Const AppName5 As String = "OBVAZA_PM_CNC_BOHR"
    Public Const AppName6 As String = "OBVAZA_PM_3D_ZEICHNEN"
    Public Const AppName7 As String = "OBVAZA_PM_ZAHNRAD"
    Public Const AppName8 As String = "OBVAZA_PM_ZAHNRAD_LDATEN"
    Public Const AppName9 As String = "OBVAZA_PM_ANSICHT"
    ''' <summary>
    ''' The only name that ends with an underscore, so text appended to it stays visibly separated
    ''' from the fixed part.
    ''' </summary>
    Public Const AppName10 As String = "OBVAZA_PM_AuswahlSatz_"
    Public Const AppName11 As String = "OBVAZA_PM_Skalierung"
    ' #########################################################################################

End Module
