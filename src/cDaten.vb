''' <summary>
''' Defines the shared vocabulary for reloading data. Numbered enums cover choices such as charts,
''' print jobs, units, currencies and shot-point settings, and value-type structures hold loads,
''' bullets, weapons, pictures, shot groups and configuration. The constructor fills most lookup
''' tables once through the private fill routines, and read-only properties then hand out those same
''' collection objects. The caliber list is the exception: the constructor does not build it, and
''' every read of kaliberliste rebuilds it, appending shotgun entries only when the argument is
''' True. Labels are read from Mytexte when each fill routine runs, so a table built once keeps the
''' strings read at that moment.
''' </summary>
Public Class cDaten
    ''' <summary>
    ''' Enum members here and below carry explicit, spaced numbers, so a member's integer value
    ''' stays fixed if members are reordered or inserted into the gaps; changing a number changes
    ''' the meaning of every integer already holding it.
    ''' </summary>
    Public Enum charttyp
        charttypDrop = 0
        charttypEnergy = 10
        charttypVelocity = 20
    End Enum
    ''' <summary>
    ''' The numbers are not consecutive (0, 5, 10, 11, 20), and tKonfiguration.anschussscheibe is
    ''' declared as a plain Integer, so comparing that field with these members needs a conversion.
    ''' </summary>
    Public Enum anschussscheibe
        anschussscheibeAlex = 0
        anschussscheibeAlexOptimRed = 5
        anschussscheibeEcki100 = 10
        anschussscheibeEcki200 = 11
        anschussscheibeLM = 20
    End Enum
    ''' <summary>
    ''' drucktypEinschussScheibe and drucktypEinschussScheibeLeer sit next to each other at 30 and
    ''' 31, and drucktypLadungAlle is set apart at 100. No member has the value 0, so an
    ''' uninitialized variable of this type matches none of them.
    ''' </summary>
    Public Enum drucktyp
        drucktypLadung = 10
        drucktypBilder = 20
        drucktypEinschussScheibe = 30
        drucktypEinschussScheibeLeer = 31
        drucktypKurve = 40
        drucktypDrall = 50
        drucktypWaffe = 60
        drucktypLadungAlle = 100
    End Enum
    ''' <summary>
    ''' metrisch, deutsch and EUR are the zero members of their enums, so a freshly created
    ''' tKonfiguration already reads einheit = metrisch, sprache = deutsch and waehrung = EUR
    ''' without any assignment.
    ''' </summary>
    Public Enum einheiten
        metrisch = 0
        imperial = 10
    End Enum
    Public Enum sprachen
        deutsch = 0
        englisch = 10
    End Enum
    Public Enum waehrungen
        EUR = 0
        USD = 10
        GBP = 20
        CHF = 30
    End Enum
    ''' <summary>
    ''' mm (0) and cm (1) are adjacent, while moa, mil and klick are spread out to 10, 20 and 100.
    ''' </summary>
    Public Enum schusspunkteeinheit
        mm = 0
        cm = 1
        moa = 10
        mil = 20
        klick = 100
    End Enum
    ''' <summary>
    ''' The moa variants step by 10 from moa to moa_achtel, and cm_1 is the zero member.
    ''' </summary>
    Public Enum klickeinheit
        cm_1 = 0
        moa = 10
        moa_halb = 20
        moa_viertel = 30
        moa_achtel = 40
    End Enum
    ''' <summary>
    ''' Numbering starts at 10 with no zero member, so a default-initialized value (0) equals none
    ''' of aussen, mittel or innen and must be set before it is compared.
    ''' </summary>
    Public Enum messmethodeStreukreis
        aussen = 10
        mittel = 20
        innen = 30
    End Enum


#Region "Strukturen"
    ''' <summary>
    ''' A weapon-kind entry as built by fill_waffenarten. kategorie is a free string that several
    ''' entries share ("B" twice, "0" several times), so kategorie cannot identify an entry, while
    ''' guid can.
    ''' </summary>
    Public Structure tWaffenart
        ''' <summary>
        ''' Sets all three auto-properties. As a structure it still has the implicit parameterless
        ''' constructor, which leaves all three strings Nothing.
        ''' </summary>
        Public Sub New(PMguid As String, PMkategorie As String, PMbezeichnung As String)
            guid = PMguid
            kategorie = PMkategorie
            bezeichnung = PMbezeichnung
        End Sub
        Public Property guid As String
        Public Property kategorie As String
        Public Property bezeichnung As String
    End Structure


    ''' <summary>
    ''' A caliber entry. Every non-zero diameter that fill_kaliber uses is also a key of
    ''' diameterliste; for example, 0.314 maps to ".314". A Double key matches only on exact
    ''' equality, so a diameter has to be passed as the same literal value, such as 0.4 for the
    ''' entry labelled ".400".
    ''' </summary>
    Public Structure tKaliber
        Public Sub New(PMguid As String, PMdiameter As Double, PMbezeichnung As String)
            guid = PMguid
            diameter = PMdiameter
            bezeichnung = PMbezeichnung
        End Sub
        Public Property guid As String
        Public Property diameter As Double
        Public Property bezeichnung As String
    End Structure

    ''' <summary>
    ''' One row of the wind table: a wind number, its label and the value stored in ms.
    ''' </summary>
    Public Structure tWindstaerke
        Public Sub New(PMwindstaerke As Integer, PMbezeichnung As String, PMms As Double)
            windstaerke = PMwindstaerke
            bezeichnung = PMbezeichnung
            ms = PMms
        End Sub

        Public Property windstaerke As Integer
        Public Property bezeichnung As String
        Public Property ms As Double
    End Structure

    ''' <summary>
    ''' A picture record. Copying a tBild copies the embedded tStreukreise by value, but the byte
    ''' array in bild and the lists inside streukreise are reference types and stay shared between
    ''' the copies.
    ''' </summary>
    Public Structure tBild
        Public guid As String
        Public bild As Byte()
        Public dateiname As String
        Public notiz As String
        Public streukreise As tStreukreise
    End Structure

    ''' <summary>
    ''' A bullet record. Copying it copies the fields, but ladungen is one shared List object, so a
    ''' load added through a copy is visible through the original. material and diameter are
    ''' Doubles, the key type of geschossmaterial and diameterliste respectively.
    ''' </summary>
    Public Structure tGeschoss
        Public guid As String
        Public hersteller As String
        Public typ As String
        Public zusatz As String
        Public diameter As Double
        Public material As Double
        Public gewicht_g As Double
        Public gewicht_gn As Double
        Public laenge_mm As Double
        Public bc As Double
        ''' <summary>
        ''' Nothing until created by the caller; Add on a fresh tGeschoss would throw a
        ''' NullReferenceException.
        ''' </summary>
        Public ladungen As List(Of tLadung)
        Public notiz As String
        Public werksladung As Boolean
    End Structure

    ''' <summary>
    ''' The settings record. komponentenkosten and schussbild are nested structures held by value,
    ''' so changing them on a copy of the configuration leaves the original unchanged.
    ''' </summary>
    Public Structure tKonfiguration
        Public datei_zuletzgeoeffnet As String
        Public last_tab As Integer
        ''' <summary>
        ''' Held as an Integer, not as the anschussscheibe enum, so any integer fits and no member
        ''' check is made here.
        ''' </summary>
        Public anschussscheibe As Integer
        Public optik_hoehe As Double
        Public sprache As cDaten.sprachen
        Public einheit As cDaten.einheiten
        Public waehrung As cDaten.waehrungen
        Public datenpfad As String
        Public komponentenkosten As tkomponentenkosten
        Public vollbild As Boolean
        Public schussbild As tSchussbild
    End Structure

    ''' <summary>
    ''' A load record. kaliber is embedded by value, while kaliberbez, waffe and waffenguid are
    ''' separate strings that nothing here keeps in step with the embedded caliber.
    ''' </summary>
    Public Structure tLadung
        Public guid As String
        Public bezeichnung As String
        Public pulver As String
        Public pulvermenge_gn As Double
        Public patronenlaenge_mm As Double
        Public huelsenlaenge As Double
        Public setztiefe As Double
        Public huelse As String
        Public zuender As String
        ''' <summary>
        ''' A Double, the key type of the bewertung table. An unset value is 0, which is not a key
        ''' of that table.
        ''' </summary>
        Public bewertung As Double
        ''' <summary>
        ''' A shared reference when the structure is copied, and Nothing in a fresh value.
        ''' </summary>
        Public schussbilder As List(Of tBild)
        Public V0_ms As Double
        ''' <summary>
        ''' An Integer, the key type of the v0quelle table. The default 0 is a key there
        ''' (keine_angabe).
        ''' </summary>
        Public v0quelle As Integer
        Public waffe As String
        Public waffenguid As String
        Public kaliber As tKaliber
        Public kaliberbez As String
        Public notiz As String
        ''' <summary>
        ''' A DateTime that holds DateTime.MinValue until assigned.
        ''' </summary>
        Public datum As DateTime
        Public favorite As Boolean
        Public huelsenvolumen As Double
        Public pmax As Double
    End Structure

    ''' <summary>
    ''' Holds a single flag that is embedded in tKonfiguration.schussbild and starts as False.
    ''' </summary>
    Public Structure tSchussbild
        Public labelsAusblenden As Boolean
    End Structure

    ''' <summary>
    ''' Shot-group data for one picture. All three List fields are Nothing in a fresh value and must
    ''' be created before use. Point holds integer coordinates. Because mm and cm_1 are the zero
    ''' members, a new value reads schusspunkteeinheit = mm and klickeinheit = cm_1.
    ''' </summary>
    Public Structure tStreukreise
        Public referenz As Integer
        Public referenz_mm As Integer
        ''' <summary>
        ''' referenzPunkteMitte, streukreisgruppe and streukreisgruppen are three independent lists,
        ''' and nothing here keeps them consistent with each other or with referenz.
        ''' </summary>
        Public referenzPunkteMitte As List(Of Point)
        Public streukreisgruppe As List(Of Point)
        Public streukreisgruppen As List(Of tStreukreiseGruppe)
        Public entfernung As Double
        Public schusspunkteeinheit As cDaten.schusspunkteeinheit
        Public klickeinheit As cDaten.klickeinheit
        Public notiz As String
    End Structure

    ''' <summary>
    ''' One group inside tStreukreise.streukreisgruppen. Its point list is Nothing until created,
    ''' and copying the structure shares that list.
    ''' </summary>
    Public Structure tStreukreiseGruppe
        Public guid As String
        Public streukreisgruppe As List(Of Point)
        Public sortnr As Integer
        Public notiz As String
    End Structure

    ''' <summary>
    ''' A weapon record with four caliber slots, four manufacturer-number slots and two optics
    ''' slots. Unused caliber slots keep a Nothing guid and diameter 0. Copies share the bilder
    ''' list.
    ''' </summary>
    Public Structure tWaffe
        Public guid As String
        Public kategorie As String
        Public art As tWaffenart
        Public hersteller As String
        Public modell As String
        Public zusatz As String
        ''' <summary>
        ''' Each slot is a full tKaliber copied by value, so editing a caliber table entry later
        ''' does not change a weapon that already holds a copy.
        ''' </summary>
        Public kaliber1 As tKaliber
        Public kaliber2 As tKaliber
        Public kaliber3 As tKaliber
        Public kaliber4 As tKaliber
        Public herstellernummer1 As String
        Public herstellernummer2 As String
        Public herstellernummer3 As String
        Public herstellernummer4 As String
        Public gewicht As Double
        Public lauflaenge As Double
        Public dralllaenge As Double
        Public optik As String
        Public optikherstellernummer As String
        Public optikhoehe As Double
        Public optik2 As String
        Public optikherstellernummer2 As String
        Public optikhoehe2 As Double
        ''' <summary>
        ''' Holds DateTime.MinValue until assigned.
        ''' </summary>
        Public erworben As DateTime
        Public aktiv As Boolean
        Public bilder As List(Of tBild)
        Public notiz As String
    End Structure

    ''' <summary>
    ''' A compact bullet description. Unlike tGeschoss it has no list field, so copying it carries
    ''' all of its data, since strings are immutable.
    ''' </summary>
    Public Structure tbul
        Public bezeichnung As String
        Public gewicht As Double
        Public laenge As Double
        Public diameter As Double
        Public bc As Double
        Public guid As String
    End Structure

    ''' <summary>
    ''' Cost data for one component. The four Doubles are independent, and nothing in this class
    ''' derives one from another.
    ''' </summary>
    Public Structure tkomponente
        Public kosten As Double
        Public menge As Double
        Public preisProEinheit As Double
        Public lebensdauer As Double
    End Structure

    ''' <summary>
    ''' One tkomponente per component kind. befuellt starts as False in a new value.
    ''' </summary>
    Public Structure tkomponentenkosten
        Public befuellt As Boolean
        Public pulver As tkomponente
        Public geschoss As tkomponente
        Public zuender As tkomponente
        Public huelse As tkomponente
    End Structure

    ''' <summary>
    ''' Four Doubles for a recoil calculation. This class performs no conversion or computation on
    ''' them.
    ''' </summary>
    Public Structure trecoil
        Public geschossgewicht_grs As Double
        Public pulvermenge_grs As Double
        Public v0_fps As Double
        Public gewichtwaffe_lb As Double
    End Structure

#End Region

    ''' <summary>
    ''' The constructor assigns every one of these fields except _kaliberListe, which stays Nothing
    ''' until kaliberliste is first read.
    ''' </summary>
    Private _kaliberListe As List(Of tKaliber)
    Private _waffenarten As List(Of tWaffenart)
    Private _geschossmaterial As Dictionary(Of Double, String)
    Private _diameterListe As Dictionary(Of Double, String)
    Private _SGmillerStufen As Dictionary(Of Double, String)
    Private _bewertung As Dictionary(Of Double, String)
    Private _v0quelle As Dictionary(Of Integer, String)
    Private _windstaerken As List(Of tWindstaerke)

    ''' <summary>
    ''' Returns the list object itself, not a copy, so a caller that adds or removes rows changes
    ''' what every later reader of this instance sees. The other table properties below behave the
    ''' same way.
    ''' </summary>
    Public ReadOnly Property windstaerken As List(Of tWindstaerke)
        Get
            Return _windstaerken
        End Get
    End Property

    ''' <summary>
    ''' Every read calls fill_kaliber, which replaces _kaliberListe with a new list, so two reads
    ''' return different objects and a list obtained earlier keeps its old contents. Example:
    ''' kaliberliste(False) ends with ".500 S&amp;W Magnum", while kaliberliste(True) adds the "---"
    ''' separator plus 14 gauge entries after it, 15 items more.
    ''' </summary>
    Public ReadOnly Property kaliberliste(ByVal PMmitSchrot As Boolean) As List(Of tKaliber)
        Get
            ' Must run before the return, because nothing else fills the field.
            fill_kaliber(PMmitSchrot)
            Return _kaliberListe
        End Get
    End Property

    ''' <summary>
    ''' Keys are Doubles, so a lookup succeeds only when the caller's value equals a key exactly;
    ''' 0.430000001 would not find ".430".
    ''' </summary>
    Public ReadOnly Property diameterliste As Dictionary(Of Double, String)
        Get
            Return _diameterListe
        End Get
    End Property

    ''' <summary>
    ''' The first element is the placeholder with guid "0" and kategorie "0".
    ''' </summary>
    Public ReadOnly Property waffenarten As List(Of tWaffenart)
        Get
            Return _waffenarten
        End Get
    End Property

    ''' <summary>
    ''' Keys run 1, 1.3, 1.5 and 2. A value between them, such as 1.4, has no entry of its own.
    ''' </summary>
    Public ReadOnly Property SGmillerStufen As Dictionary(Of Double, String)
        Get
            Return _SGmillerStufen
        End Get
    End Property

    ''' <summary>
    ''' Keys are 1 to 5 plus 99. Indexing with any other value, including the 0 of an unset
    ''' tLadung.bewertung, throws KeyNotFoundException; TryGetValue avoids that.
    ''' </summary>
    Public ReadOnly Property bewertung As Dictionary(Of Double, String)
        Get
            Return _bewertung
        End Get
    End Property
    ''' <summary>
    ''' Integer keys 0 to 4, so an unset tLadung.v0quelle (0) finds its label.
    ''' </summary>
    Public ReadOnly Property v0quelle As Dictionary(Of Integer, String)
        Get
            Return _v0quelle
        End Get
    End Property
    ''' <summary>
    ''' Material labels keyed by Double, the same type as tGeschoss.material.
    ''' </summary>
    Public ReadOnly Property geschossmaterial As Dictionary(Of Double, String)
        Get
            Return _geschossmaterial
        End Get
    End Property
    ''' <summary>
    ''' Each fill call only creates and fills its own field, so their order does not matter.
    ''' fill_kaliber is deliberately absent, because kaliberliste builds that list on demand.
    ''' </summary>
    Public Sub New()
        fill_geschossmaterial()
        fill_SGmillerStufen()
        fill_bewertung()
        fill_v0quelle()
        fill_windstaerken()

        fill_waffenarten()
        fill_diameter()
    End Sub

    ''' <summary>
    ''' Creates a new list each time it runs, so calling it again would drop entries that callers
    ''' had added to the old one. Within this class, only the constructor calls it.
    ''' </summary>
    Private Sub fill_waffenarten()
        _waffenarten = New List(Of tWaffenart)

        With _waffenarten

            ' guid "0" separates the placeholder from the real entries, which carry GUID strings.
            .Add(New tWaffenart("0", "0", Mytexte.bitte_waehlen))
            .Add(New tWaffenart("f08f8599-a728-48a9-a34a-b95622bfea30", "C", Mytexte.buechse))
            .Add(New tWaffenart("9c6fcd5c-c7c6-46aa-9798-4d599404a977", "D", Mytexte.flinte))
            .Add(New tWaffenart("8e5e1a47-c53c-48f0-8d76-58a6d78b1179", "B", Mytexte.faustfeuerwaffe))
            .Add(New tWaffenart("de88ecde-0825-44f3-a44d-f96a0c5cdee2", "B", Mytexte.halbautom_schusswaffe))
            .Add(New tWaffenart("459d3ad9-03cd-42aa-861f-fec525ce1ba9", "0", Mytexte.lauf))
            .Add(New tWaffenart("16f03ec3-7e2b-445a-ae7b-0830dcd87015", "0", Mytexte.verschluss))
            .Add(New tWaffenart("81c96a4d-5c6c-4bd1-b6af-7181eca30031", "0", Mytexte.wechselsystem))
            .Add(New tWaffenart("70320441-f663-498d-857d-733dee844cba", "0", Mytexte.vorderlader))
        End With
    End Sub
    ''' <summary>
    ''' Rows are added in ascending wind number, ending with 99.
    ''' </summary>
    Private Sub fill_windstaerken()
        _windstaerken = New List(Of tWindstaerke)

        With _windstaerken

            ' The ms value rises with the number; for example, 4 pairs with 6.7 and 9 with 22.6.
            .Add(New tWindstaerke(0, Mytexte.windstille, 0))
            .Add(New tWindstaerke(2, Mytexte.leichte_brise, 2.45))
            .Add(New tWindstaerke(3, Mytexte.schwache_Brise, 4.45))
            .Add(New tWindstaerke(4, Mytexte.maessige_brise, 6.7))
            .Add(New tWindstaerke(5, Mytexte.frische_brise, 9.35))
            .Add(New tWindstaerke(6, Mytexte.starker_wind, 12.3))
            .Add(New tWindstaerke(7, Mytexte.steifer_wind, 15.5))
            .Add(New tWindstaerke(8, Mytexte.stuermischer_wind, 18.95))
            .Add(New tWindstaerke(9, Mytexte.sturm, 22.6))
            ' Entry 99 carries 0 in ms just like entry 0, so ms alone cannot tell it from calm;
            ' the windstaerke number can.
            .Add(New tWindstaerke(99, Mytexte.freie_eingabe, 0))
        End With
    End Sub

    ''' <summary>
    ''' Each key is a diameter and its label is that number written with three decimals, e.g. 0.43
    ''' gives ".430". Dictionary.Add throws ArgumentException on a repeated key, so adding an
    ''' existing diameter here would make the constructor fail.
    ''' </summary>
    Private Sub fill_diameter()
        _diameterListe = New Dictionary(Of Double, String)
        ' Goes through the diameterliste property, which just returns _diameterListe, so the field
        ' has to be assigned on the line before, as it is.
        With diameterliste
            ' Key 0 is the placeholder and matches diameter 0 of the placeholder and gauge entries
            ' in fill_kaliber.
            .Add(0, Mytexte.bitte_waehlen)
            .Add(0.172, ".172")
            .Add(0.204, ".204")
            .Add(0.221, ".221")
            .Add(0.223, ".223")
            .Add(0.224, ".224")
            .Add(0.227, ".227")
            .Add(0.228, ".228")
            .Add(0.242, ".242")
            .Add(0.243, ".243")
            .Add(0.251, ".251")
            .Add(0.257, ".257")
            .Add(0.264, ".264")
            .Add(0.267, ".267")
            .Add(0.277, ".277")
            .Add(0.284, ".284")
            .Add(0.285, ".285")
            .Add(0.306, ".306")
            .Add(0.308, ".308")
            .Add(0.309, ".309")
            .Add(0.311, ".311")
            .Add(0.312, ".312")
            .Add(0.314, ".314")
            .Add(0.315, ".315")
            .Add(0.318, ".318")
            .Add(0.323, ".323")
            .Add(0.338, ".338")
            .Add(0.355, ".355")
            .Add(0.356, ".356")
            .Add(0.357, ".357")
            .Add(0.358, ".358")
            .Add(0.364, ".364")
            .Add(0.366, ".366")
            .Add(0.375, ".375")
            .Add(0.376, ".376")
            ' The labels are literal strings, not formatted from the key, so ".400" for 0.4 does
            ' not depend on number formatting.
            .Add(0.4, ".400")
            .Add(0.408, ".408")
            .Add(0.413, ".413")
            .Add(0.415, ".415")
            .Add(0.416, ".416")
            .Add(0.423, ".423")
            .Add(0.428, ".428")
            .Add(0.429, ".429")
            .Add(0.43, ".430")
            .Add(0.451, ".451")
            .Add(0.452, ".452")
            .Add(0.457, ".457")
            .Add(0.458, ".458")
            .Add(0.5, ".500")
            .Add(0.51, ".510")

        End With

    End Sub

    ''' <summary>
    ''' Starts a fresh list on every call. The parameter has no declared type, so it is an Object
    ''' and is converted to Boolean when the If tests it.
    ''' </summary>
    Private Sub fill_kaliber(PMmitSchrot)
        _kaliberListe = New List(Of tKaliber)
        With _kaliberListe
            ' The placeholder uses diameter 0 and guid "0", like the placeholder in waffenarten.
            .Add(New tKaliber("0", 0, Mytexte.bitte_waehlen))
            ' Entries are grouped roughly by bore but are not sorted by diameter: 0.228 sits among
            ' 0.224 entries and 0.267 among 0.264, so code that needs diameter order must sort.
            ' Display names also repeat (".303 British" appears with 0.311, 0.312 and 0.314), so
            ' guid, not bezeichnung, identifies an entry.
            .Add(New tKaliber("2297ade3-1da1-4a92-bc67-19f858a91929", 0.172, ".17 Hornady Mag Rimfire"))
            .Add(New tKaliber("f252ae3f-a952-4e97-9881-744d1c2cff0b", 0.172, ".17 K Hornet"))
            .Add(New tKaliber("7be3f387-d5f6-4a0a-acff-1fb3c010d069", 0.204, ".204 Ruger"))
            .Add(New tKaliber("7fc2c0ee-2ee7-4b93-b9a8-3017e04fcb72", 0.221, "5.45 x 39 mm (.215 Russ.)"))
            .Add(New tKaliber("fb1fa3da-5b88-44c4-9616-c8b2d4716313", 0.223, ".22 Long Rifle"))
            .Add(New tKaliber("1b0bc603-b378-4da2-a872-a25ca40a240f", 0.224, ".22 Hornet"))
            .Add(New tKaliber("92858966-907f-4761-953f-d1730082adef", 0.224, ".22 K-Hornet"))
            .Add(New tKaliber("22933589-887c-4286-ba5b-be4f3faac9df", 0.224, ".220 Swift"))
            .Add(New tKaliber("0fcbce6d-0d26-43d4-91d1-131e17e17c45", 0.224, ".22-250 Rem. (CIP)"))
            .Add(New tKaliber("02e8c4d1-7add-45a0-8af6-1eb6fd8598fb", 0.224, ".22-250 Ackley Imp."))
            .Add(New tKaliber("c9522761-525f-4e41-b139-2b83bef2e32e", 0.224, ".222 Rem."))
            .Add(New tKaliber("246ad03b-c20c-4968-9c0e-3ce234bcfda7", 0.224, ".223 Rem."))
            .Add(New tKaliber("09b5fb23-a520-486f-b2b1-034f71932f76", 0.224, ".223 WSSM"))
            .Add(New tKaliber("70534406-080c-4705-b222-725edbf8bc0c", 0.224, "5.6 x 50 Mag."))
            .Add(New tKaliber("8966ff74-d1ae-45b1-96cb-bc1b2ebf5e99", 0.224, "5.6 x 50 R Mag."))
            .Add(New tKaliber("33742e98-ce9f-4e7c-8a1d-73aa5f1da7ba", 0.228, "5.6 x 52 R")) 'wird berechnet mit 5.7x47, wenn default selektiert wird
            .Add(New tKaliber("c8797f41-dc29-486c-b742-677f18f3062f", 0.224, "5.6 x 57")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("a52b30bd-e642-40b6-a7c2-6ad4f779a170", 0.224, "5.6 x 57 R"))
            .Add(New tKaliber("fa300576-941d-43c6-9f8f-4663849b66cc", 0.227, "5.6 x 61 R SE v.Hofe"))
            .Add(New tKaliber("d88bbaa2-fd37-4424-9849-6a2a30e4916c", 0.227, "5.6 x 61 SE v.Hofe")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("c1ff4bf7-b728-4bbb-8fce-d733b3aeb20d", 0.242, "6 mm B.R. Norma"))
            .Add(New tKaliber("915b9180-97c5-49c3-9b5e-ecd7a94551b8", 0.242, "6 mm B.R. Rem"))
            .Add(New tKaliber("8c132f1e-5557-4fe1-93b4-6abae242a14a", 0.242, "6 mm PPC"))
            .Add(New tKaliber("5e853006-193e-48fa-a73c-a5537dd1f556", 0.243, "6 mm PPC USA"))
            .Add(New tKaliber("0a41833a-f2bf-48da-a81e-504a9890c42f", 0.243, "6 XC Tubb"))
            .Add(New tKaliber("e1296fce-1866-459c-ae77-2657f4b266c9", 0.243, ".243 Win."))
            .Add(New tKaliber("4205b415-9baf-457a-bb83-32687236bb56", 0.243, ".243 WSSM"))
            .Add(New tKaliber("aec1377e-1b27-415b-a451-980b0c9dd34d", 0.243, "6 x 51 ATZL")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("ec7b7475-b3a9-4772-89ae-fc990ff59de7", 0.243, "6 x 62 Freres")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("5ed2dd2b-2ae6-4e80-8170-852eb0097340", 0.243, "6 x 62 R Freres"))
            .Add(New tKaliber("dac0ac73-601b-46c7-af77-4c028d025e10", 0.251, "6.35 Browning")) 'ist ok
            .Add(New tKaliber("1258ffeb-2172-4b68-bf66-cc0b0471786b", 0.257, ".25-06 Rem."))
            .Add(New tKaliber("47103c5b-e6f7-4366-b2e0-deb04f564556", 0.257, ".257 Weath. Mag"))
            .Add(New tKaliber("517853ae-c18a-4faf-9dfa-16b9ee601a02", 0.264, ".260 Rem"))
            .Add(New tKaliber("349f5941-d02c-4bcb-b8c7-f621122bb636", 0.264, ".26 Nosler"))
            .Add(New tKaliber("b3871eef-2f86-46bb-858b-18594f45f5c8", 0.264, "6.5 Creedmoor Hornady"))
            .Add(New tKaliber("8ec9c5fb-d7c3-4ddf-9679-25903d5fd8ce", 0.264, "6.5 x 47 Lapua")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("813b4972-6f3e-41ed-8104-481189813472", 0.264, "6.5 x 50 R (Reb)"))
            .Add(New tKaliber("8d70a3f7-f92f-406f-943a-4edb71e77b98", 0.267, "6.5 x 54 Mannl. Schoen."))
            .Add(New tKaliber("d379d092-3a5f-4d89-a63e-33e9eb5f61f0", 0.264, "6.5 x 55 Swedish"))
            .Add(New tKaliber("bd145e9a-5909-47e0-81ca-88eff539adb2", 0.264, "6.5 x 57 mm Mauser"))
            .Add(New tKaliber("a5938c2d-5881-4920-8ab5-463c5b39ac34", 0.264, "6.5 x 57 R")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("848e7e49-2705-404e-ac50-51678fbc1fc6", 0.264, "6.5 x 65   RWS"))
            .Add(New tKaliber("650762c1-3281-4284-8761-544d2cc6a468", 0.264, "6.5 x 68")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("1c5b2643-c3cb-4b38-bcd0-3fe9d3eeceef", 0.264, "6.5-284 Norma")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("32c67f11-077f-4132-8844-91b77e6b5ba3", 0.277, ".270 Win."))
            .Add(New tKaliber("3c86aae8-a046-4461-861c-e5f04f7f1bcc", 0.277, ".270 WSM"))
            .Add(New tKaliber("81878edc-6670-49ec-8f67-74d7b63b1446", 0.284, "7 mm Rem. Mag.(CIP)"))
            .Add(New tKaliber("5857032f-d1af-431e-89c6-c7b5b78505b8", 0.284, "7 mm Rem SA Ultra Mag")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("7749783e-5965-4917-b883-839e9a3ff8f5", 0.284, "7 mm STW")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("0acf02f0-31a4-4726-aa0a-0c1cfd31ec97", 0.284, "7 mm-08 Rem."))
            .Add(New tKaliber("620dd095-1078-483f-baa1-6ebf0631a587", 0.284, ".280 Rem."))
            .Add(New tKaliber("80bfc25b-411f-4fe7-87f9-e22749b7a831", 0.285, "7 x 57 mm Mauser"))
            .Add(New tKaliber("49aa041f-ffff-4bf2-bade-b39ce58d2922", 0.285, "7 x 57 R"))
            .Add(New tKaliber("4e2be348-709f-4593-a803-61671f2a3cf1", 0.285, "7 x 64 Brenneke"))
            .Add(New tKaliber("295f8277-ce85-4bcf-9bf5-ed66d3e1f3fb", 0.285, "7 x 64 IX"))
            .Add(New tKaliber("3be51f4a-5e11-46e4-8231-f9104a60c161", 0.285, "7 x 65 R Brenneke"))
            .Add(New tKaliber("3c365599-fffc-43d6-b46f-17b7cb32d403", 0.285, "7 x 66 SE v.Hofe"))
            .Add(New tKaliber("a4c82b4b-600c-44ac-8973-39142dbf7f0a", 0.285, "7 x 75 R SE v.Hofe")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("7beddabb-2386-46e9-bdec-06bed6872c4c", 0.306, "7.5 x 53.5 GP90/03 SWISS"))
            .Add(New tKaliber("43e2ac3c-7bcc-49f6-bbeb-af4f47352570", 0.306, "7.5 x 55 GP11 SWISS"))
            .Add(New tKaliber("29d0ce9b-99e3-4659-a94c-d71c6cb54f96", 0.308, ".30 Carbine"))
            .Add(New tKaliber("1ac29b51-75e1-47e3-a1a4-ae3901175778", 0.308, ".30 R Blaser"))
            .Add(New tKaliber("06718f53-a185-4717-acdb-bd132ec0be06", 0.308, ".30-06 Spring."))
            .Add(New tKaliber("48d2f915-eab6-4bad-9e41-55f484576249", 0.308, ".30-30 Win. (CIP)"))
            .Add(New tKaliber("034a5e76-09c1-4221-bdfc-333cb8abd287", 0.308, ".300 AAC Blackout")) 'Hornady(! keine War Autorisierung)
            .Add(New tKaliber("054a5e76-f9c1-4781-bdfc-129cb8aad203", 0.308, ".300 Win. Mag."))
            .Add(New tKaliber("89a28d06-ac39-490a-93a6-cb50f4df818a", 0.308, ".300 WSM (CIP)"))
            .Add(New tKaliber("f34c7782-1571-48e0-ab45-f89bf1e9607b", 0.308, ".300 Weath. Mag."))
            .Add(New tKaliber("68879963-f32e-4f7e-9acd-ab4344112b4f", 0.308, ".300 H.& H. Mag."))
            .Add(New tKaliber("7e715b34-7ca6-4081-9451-b6723d8d7393", 0.308, ".308 Win."))
            .Add(New tKaliber("c68a473f-bff4-4862-ab6b-3b8e34180217", 0.308, ".308 Norma Mag."))
            .Add(New tKaliber("4a76ebeb-e427-478e-a6fe-3bd18cfc3303", 0.308, "7.62 x 39 (.308) Russ."))
            .Add(New tKaliber("adcd2270-c168-41ce-b040-91f0012bf263", 0.312, "7.62 x 54 R Russ.Nagant"))
            .Add(New tKaliber("1bcddccd-22ca-46a6-90e0-070dde059fbd", 0.309, "7.63 Mauser")) 'Hornady(! keine War Autorisierung)
            .Add(New tKaliber("253ab890-dd18-468b-b1e4-05efd4680613", 0.308, "7.65 Browning"))
            .Add(New tKaliber("7a6c6639-a3ae-49a8-bf42-7ec62581ef58", 0.311, ".303 British")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("52c63cf5-b20d-453b-8d0c-c68743cf8caf", 0.312, "7.65 x 53 Arg./Belg. Mauser"))
            .Add(New tKaliber("7e246167-4387-4693-89de-352564d0a006", 0.312, ".303 British")) 'Patronen 1944
            .Add(New tKaliber("fc403cfb-86a9-4d30-8c3d-8735d1247392", 0.314, ".303 British")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("fb92392a-92e5-4384-881d-db9a14b8effb", 0.315, "7.5 Ord. Suisse (Swiss Army)"))
            .Add(New tKaliber("974c79a1-27a7-47fd-9001-9e6d43a71155", 0.318, "8 x 57 I"))
            .Add(New tKaliber("555d7f4c-b30b-426b-b97f-262084dec079", 0.318, "8 x 57 IR")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("b4b2ed0a-e52c-4439-8ee1-a6e233386852", 0.323, "8 x 57 IRS"))
            .Add(New tKaliber("405f91a9-ac26-4618-87b6-34abd6eb954f", 0.323, "8 x 57 IS (8 mm Mauser CIP)"))
            .Add(New tKaliber("b7b16131-93a0-4b69-88b0-8dc440e50118", 0.318, "8 x 64"))
            .Add(New tKaliber("490ecd34-bdce-49ca-8599-9938083c3b71", 0.323, "8 x 64 S"))
            .Add(New tKaliber("bf89a54e-4618-43d1-b918-a18eb9a373d9", 0.323, "8 x 68 S"))
            .Add(New tKaliber("1d1144c0-c995-47ce-b812-c5f0c550e89d", 0.323, "8 x 75 R"))
            .Add(New tKaliber("21566695-0583-4f3a-ae6f-17efac575a13", 0.323, "8 x 75 S"))
            .Add(New tKaliber("503ad408-638e-457d-8f1d-a80c43ce0573", 0.323, "8 x 75 RS"))
            .Add(New tKaliber("d48dee44-cc5a-46dc-b18b-046ffb7b181a", 0.338, "8.5 x 63"))
            .Add(New tKaliber("8ef735b2-5e41-4ceb-ba24-c95e9f0b7d43", 0.338, ".338 Lapua Mag."))
            .Add(New tKaliber("11bfbbc3-6cf2-471b-acf2-fe57b4cf51e9", 0.338, ".338 Win Mag."))
            .Add(New tKaliber("07ed89f5-6f5c-45e3-909c-0a34899b942f", 0.338, ".340 Weath. Mag."))
            .Add(New tKaliber("1d534f11-05f0-4bf9-8443-d256cbab4c84", 0.358, ".35 Whelen"))
            .Add(New tKaliber("53ecd129-e906-4dc5-8e07-18eb07ea4471", 0.358, ".356 Win."))
            .Add(New tKaliber("3cf1bf54-92bf-44ab-aee0-b10b15258bd0", 0.366, "9.3 x 57"))
            .Add(New tKaliber("b08349bb-3bce-4909-8b56-3f004755b235", 0.366, "9.3 x 62"))
            .Add(New tKaliber("02f39ad5-1c51-4f02-9e77-9bdfb3bc51ae", 0.366, "9.3 x 64 Brenneke"))
            .Add(New tKaliber("85b850d8-e99a-4391-b9fc-368d6c2a2906", 0.364, "9.3 x 72 R (.360)"))
            .Add(New tKaliber("8f43165c-68bf-493d-9bd3-b9491ac663fe", 0.364, "9.3 x 72 R Sauer"))
            .Add(New tKaliber("583afab5-5024-4df2-80a5-a5d3f8c4a321", 0.366, "9.3 x 74 R"))
            .Add(New tKaliber("0404f512-679a-4809-8c1b-a6fbe29ca828", 0.375, ".375 CheyTac"))
            .Add(New tKaliber("8aec78b4-e1ed-421b-8dbb-c7108e5bd07e", 0.375, ".375 H.& H. Mag."))
            .Add(New tKaliber("3b720c17-6f81-4d7a-bbbb-4a553ea86f17", 0.375, ".376 Steyr")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("73990600-e76f-44a1-b344-22d6eaf6c261", 0.376, "9.5 x 47 R Martini"))
            .Add(New tKaliber("b7a64c85-a05e-41f3-b033-2b7013ddab2e", 0.408, ".408 CheyTac"))
            .Add(New tKaliber("d7a64c85-e95e-40f3-b033-2b7013ddab2e", 0.413, "10.3 x 60 R Swiss"))
            .Add(New tKaliber("cf1dcc18-cdba-4338-b456-075c57434e6d", 0.413, "10.3 x 68 Mag.")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("3d2a7644-2ac3-41ad-8005-41c52948ef00", 0.415, "10.4 x 42 R Vetterli"))
            .Add(New tKaliber("f2dd5a17-9f46-4572-9867-8301ea5d49ac", 0.416, ".416 Rem. Mag.")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("2026bf05-dc9c-4e09-94f0-4714432f1d14", 0.416, ".416 Taylor Mag")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("c66ebee9-1b41-493a-9f77-c4ff426488d7", 0.423, "10.75 x 68 (Mauser)")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("b9d82131-dde2-4444-a401-6dd328a5fe2f", 0.423, ".404 Riml.NE (Jeffery, 10.75x73)"))
            .Add(New tKaliber("e490b46e-466d-4d1e-bab4-ad60ce811e31", 0.428, ".44-40 Win. CF"))
            .Add(New tKaliber("9496339e-a595-44f0-b8fc-a915efc666cb", 0.43, ".444 Marlin")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("16d91fca-1878-4480-a9b1-93d1e663fb3a", 0.457, ".45-70 Govt. CIP")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("17d93a9d-0899-4375-b5f9-351b8eaaf937", 0.458, ".450 Marlin")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("baf3ae05-1587-4180-b94f-fff98e55cefa", 0.51, ".50 BMG - 12.7mm x 99mm CIP"))

            ' A second block that is added unconditionally, like the first.
            .Add(New tKaliber("58b0abf6-49a8-43ff-8c3e-c732ee9530cf", 0.308, ".30 Luger)"))
            .Add(New tKaliber("82cf0bae-c9eb-4840-b2a6-b0b49e5ef0c0", 0.309, "7.62 x 25 Tokarev"))
            .Add(New tKaliber("de1be286-fe86-4254-821e-0530c9112dc3", 0.312, ".32 S&W (Short)")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("02b981da-455f-41f9-b6bc-8dad570b8753", 0.312, ".32 S&W Long N.P.")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("75055efb-dab2-42ad-8c3c-e6dc14ba2a57", 0.312, ".32 S&W Long Wad Cut.")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("c44f133c-fbfd-4d93-8921-9dd545ec5446", 0.355, ".380 Auto (9mm Kurz)"))
            .Add(New tKaliber("adc449c3-2d92-4dfc-9994-3e82882f338a", 0.364, "9 x 18 mm Makarov"))
            .Add(New tKaliber("5d2c8e8c-49b6-4179-9565-0ea65538457c", 0.355, "9 x 19 mm")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("ad70ed8b-3e5c-4f20-bf6d-809895c0698d", 0.356, ".356 TSW")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("031c28f1-8108-4a39-8ec4-c50fe60eca32", 0.357, ".38 Special (CIP)"))
            .Add(New tKaliber("bcad4e6f-a313-4430-96ac-b60779b465c8", 0.357, ".357 Magnum"))
            .Add(New tKaliber("4412e5c3-e19f-4612-a326-aefa86345fb6", 0.4, ".40 S&W (CIP)"))
            .Add(New tKaliber("471e2c6b-5ee1-410b-aa8e-cdd4ce148f35", 0.4, "10 mm Auto (CIP)"))
            .Add(New tKaliber("890a1f1b-fb85-4d64-85fd-e1e223eeebc8", 0.429, ".44 Rem. Mag. (CIP)")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("076ff591-5355-44df-892c-0070c3ac5e8f", 0.429, ".44 S&W Special (CIP)")) 'Hornady (! keine War Autorisierung)
            .Add(New tKaliber("3a5b068b-6153-4ba5-aeb5-c3767d982820", 0.451, ".45 Auto"))
            .Add(New tKaliber("ca5b068b-6153-4ba5-beb5-c3767d982824", 0.451, ".45 Auto Rim"))
            .Add(New tKaliber("ca5b068b-6153-4ba5-beb5-c3767d982823", 0.451, ".45 Colt (CIP)"))
            .Add(New tKaliber("ca5b068b-6153-4ba5-beb5-c3767d982822", 0.5, ".500 S&W Magnum")) 'Hornady (! keine War Autorisierung)


            ' Only when the argument is True. The separator and the gauge/length entries all have
            ' diameter 0, the placeholder's key in diameterliste, so they cannot be told apart by
            ' diameter, only by guid or name.
            If PMmitSchrot Then
                ' guid "---" marks the separator row, so code that reacts to a selection has to
                ' skip it as well as the "0" placeholder.
                .Add(New tKaliber("---", 0, "_______"))
                .Add(New tKaliber("28-70", 0, "28/70")) 'Hornady (! keine War Autorisierung)
                .Add(New tKaliber("20-65", 0, "20/65")) 'Hornady (! keine War Autorisierung)
                .Add(New tKaliber("20-67.5", 0, "20/67.5"))
                .Add(New tKaliber("20-70", 0, "20/70")) 'Hornady (! keine War Autorisierung)
                .Add(New tKaliber("20-76", 0, "20/76"))
                .Add(New tKaliber("16-65", 0, "16/65")) 'Hornady (! keine War Autorisierung)
                .Add(New tKaliber("16-67.5", 0, "16/67.5"))
                .Add(New tKaliber("16-70", 0, "16/70")) 'Hornady (! keine War Autorisierung)
                .Add(New tKaliber("12-60", 0, "12/60")) 'Hornady (! keine War Autorisierung)
                .Add(New tKaliber("12-63.5", 0, "12/63.5"))
                .Add(New tKaliber("12-65", 0, "12/65")) 'Hornady (! keine War Autorisierung)
                .Add(New tKaliber("12-67.5", 0, "12/67.5"))
                .Add(New tKaliber("12-70", 0, "12/70")) 'Hornady (! keine War Autorisierung)
                .Add(New tKaliber("12-76", 0, "12/76"))
            End If


        End With
    End Sub

    ''' <summary>
    ''' Material labels keyed by Double. Close keys such as 8.5 and 8.6 stay distinct because a
    ''' lookup needs an exact match.
    ''' </summary>
    Private Sub fill_geschossmaterial()
        _geschossmaterial = New Dictionary(Of Double, String)
        With _geschossmaterial
            .Add(8.9, Mytexte.kupfer)
            .Add(11.3, Mytexte.blei)
            .Add(8.5, Mytexte.messing)
            .Add(8.6, Mytexte.tombak)
            .Add(7.85, Mytexte.flusseisen)
        End With
    End Sub

    ''' <summary>
    ''' Keys are added in ascending order from 1 to 2, each with its own label.
    ''' </summary>
    Private Sub fill_SGmillerStufen()
        _SGmillerStufen = New Dictionary(Of Double, String)
        With _SGmillerStufen
            .Add(1, Mytexte.sg_minimal)
            .Add(1.3, Mytexte.sg_normal)
            .Add(1.5, Mytexte.sg_militaerisch)
            .Add(2, Mytexte.sg_streng)
        End With
    End Sub
    ''' <summary>
    ''' Levels 1 to 5 are added in rising order, and 99 is kept apart from that run.
    ''' </summary>
    Private Sub fill_bewertung()
        _bewertung = New Dictionary(Of Double, String)
        With _bewertung
            .Add(1, Mytexte.sehr_schlecht)
            .Add(2, Mytexte.schlecht)
            .Add(3, Mytexte.normal)
            .Add(4, Mytexte.gut)
            .Add(5, Mytexte.perfekt)
            ' Because 99 lies outside 1 to 5, code that averages or compares ratings has to treat
            ' it separately.
            .Add(99, Mytexte.nicht_getestet)
        End With
    End Sub

    ''' <summary>
    ''' Integer keys 0 to 4, with 0 meaning keine_angabe.
    ''' </summary>
    Private Sub fill_v0quelle()
        _v0quelle = New Dictionary(Of Integer, String)
        With _v0quelle
            .Add(0, Mytexte.keine_angabe)
            .Add(1, Mytexte.gemessenV0)
            .Add(2, Mytexte.gemessenV0beschussamt)
            ' Key 3 uses a literal string instead of a Mytexte text, so its label is the same
            ' whatever Mytexte returns.
            .Add(3, "QuickLOAD")
            .Add(4, Mytexte.hersteller)
        End With


    End Sub

End Class
