''' <summary>
''' Holds the program's user-interface labels in one module-level structure and loads them for a
''' chosen language. Other code calls fill_mytexte with a value of cDaten.sprachen, which writes a
''' string into each field of the shared Mytexte through a single With block. Labels are then read
''' field by field from Mytexte. No text is loaded until fill_mytexte is first called, and only
''' another call changes the texts, so that call has to run at startup and again after each language
''' switch. Mytexte is the only state, and every reader sees the same copy.
''' </summary>
Module mTexte
    ''' <summary>
    ''' Shared text set that the rest of the program reads. Because tTexte is a structure, assigning
    ''' it copies it. A local copy taken before a language change keeps the old texts, so read
    ''' through Mytexte itself to get the current ones. Until fill_mytexte has run, every text is
    ''' Nothing and sprache_config holds the default value of cDaten.sprachen.
    ''' </summary>
    Public Mytexte As tTexte

    ''' <summary>
    ''' Fills Mytexte with every label for the given language. Each branch must assign every field
    ''' of tTexte. A field that a branch skips keeps the text of the previously filled language, or
    ''' stays Nothing if no language was filled before. Calling again with the same language only
    ''' rewrites the same strings.
    ''' </summary>
    Sub fill_mytexte(ByVal PMsprache As cDaten.sprachen)
        ' Mytexte is a module field, so the member assignments inside this With change it in
        ' place. If it became a property, the With target would be a returned copy of the
        ' structure, and these writes would no longer change the shared texts.
        With Mytexte
            ' Set before the Select so that it records the requested language even when no branch
            ' matches. In that case this is the only field that changes, and all texts stay as
            ' they were.
            .sprache_config = PMsprache
            ' Only deutsch and englisch are handled, and there is no Case Else. Any other value of
            ' cDaten.sprachen leaves the texts of the last filled language in place, or Nothing,
            ' while sprache_config already names the new language.
            Select Case PMsprache

                ' German texts. Inside a branch the order of assignments does not matter, except
                ' where one field is copied from another.
                Case cDaten.sprachen.deutsch
                    '___Generelle Beschriftung _________________________________________________________________________________________________________________

                    .haftung = "ES WIRD KEINE HAFTUNG FÜR SCHÄDEN ODER FOLGESCHÄDEN ÜBERNOMMEN"
                    ' These settings labels keep the German capitalisation of nouns. The English
                    ' branch also capitalises them, but several other labels differ in case
                    ' between the two languages, so code that joins or compares texts should not
                    ' assume a case.
                    .optionen = "Optionen"
                    .sprache = "Sprache"
                    .einheiten = "Einheiten"
                    .waehrung = "Währung"

                    ' imperial has the same spelling in both branches but is still assigned in
                    ' each one, so the German branch fills this field by itself.
                    .metrisch = "metrisch"
                    .imperial = "imperial"

                    ' The German text here is singular, while English uses the plural "Targets".
                    ' The two languages are not one-to-one in number, so layout code should not
                    ' assume matching word counts.
                    .anschuss_scheibe = "Anschuss-Scheibe"
                    ' The sizes and distances in these German target names are fixed label text.
                    ' The English names carry no such details, so a change to a target's
                    ' description has to be made here by hand.
                    .scheibe1 = "Scheibe 1 (Raster und 4cm Hochschuss)"
                    .scheibe2 = "Scheibe 2 (4 cm Quadrat für 100 m)"
                    .scheibe3 = "Scheibe 3 (8 cm Quadrat für 200 m)"
                    .scheibe4 = "Scheibe 4 (Quadrate bis 8cm)"
                    .scheibe5 = "Scheibe 5 (Raster mit roter Mitte)"
                    ' aendern through drucken are button or action words. Each is a separate field
                    ' even where the English texts are short, so any one label can change without
                    ' affecting the others.
                    .aendern = "Ändern"
                    .datenpfad_fuer_ladungen = "Datenpfad für Ladungen"
                    .notiz = "Notiz"
                    .streukreis_ermittlung = "Streukreis Ermittlung"
                    .laden = "Laden"
                    .drucken = "Drucken"

                    ' referenzstrecke_setzen and referenzstrecke are filled next to each other
                    ' here but declared apart in tTexte. The structure's field order does not
                    ' follow the fill order, so use the field name to find a field in either
                    ' place.
                    .referenzstrecke_setzen = "Referenzstrecke setzen"
                    .referenzstrecke = "Referenzstrecke"
                    .mitte_bestimmen = "Mitte bestimmen"
                    .schusspunkte_zuruecksetzen = "Schusspunkte zurücksetzen"
                    .exportieren = "Exportieren"


                    .entfernung = "Entfernung"
                    ' Same German word as entfernung, but kept as a separate field because English
                    ' shows "Distance" and "Range". Merging the two would lose one of the English
                    ' texts.
                    .entfernung2 = "Entfernung"
                    ' diameter holds the same word in both branches and is the only field in this
                    ' group whose German text is not German. Changing it in one branch leaves the
                    ' other unchanged.
                    .diameter = "Diameter"
                    .anzeige_in = "Anzeige in"
                    .gemessene_strecke = "Gemessene Strecke"
                    .breite_gruppe = "Breite Gruppe"
                    .hoehe_gruppe = "Höhe Gruppe"
                    .gruppe = "Gruppe"
                    ' Visual Basic names are case-insensitive. Mixed-case fields such as
                    ' beschriftungAusblenden and schwache_Brise therefore match any casing at the
                    ' point of use, and a new field whose name differs from an existing one only
                    ' in case would clash with it.
                    .beschriftungAusblenden = "Beschriftung ausblenden"
                    .spannweite = "Spannweite"
                    ' The German text is capitalised while the English "clicks" is lower-case.
                    ' Either text may sit beside a number, so neither carries a leading space or a
                    ' unit.
                    .klicks = "Klicks"
                    .mittlere_abweichung = "mittlere Abweichung"
                    .bild = "Bild"
                    .bild_auswaehlen = "Bild auswählen"

                    '___Menüs _________________________________________________________________________________________________________________
                    .neu = "Neu"
                    .oeffnen = "Öffnen"
                    .weitere_dateien = "weitere Dateien im Datenpfad"
                    .speichern = "Speichern"
                    .speichern_unter = "Speichern unter ..."
                    .beenden = "Beenden"

                    ' These file-dialog and import labels include a product name, which is kept
                    ' the same in both languages. Only the surrounding words are translated.
                    .quickload_datei_auswaehlen = "QuickLOAD Datei auswählen"
                    .datei_speichern_unter = "Datei Speichern unter"
                    .datei_auswaehlen = "Datei auswählen"
                    .datei = "Datei"
                    .import_quickload_datei = "Import QuickLOAD Datei"
                    .geschoss_importieren = "Geschoss importieren"
                    .ladung_importieren = "Ladung importieren"

                    .werkzeuge = "Werkzeuge"
                    ' rechner gets a long compound noun in German and a two-word English text. The
                    ' English branch sets it after a blank line, which does not change its
                    ' meaning.
                    .rechner = "Wiederladekosten-Rechner"
                    ' bc holds the same abbreviation with dots in both branches, while
                    ' bc_ermitteln writes the abbreviation differently in English. They are
                    ' separate fields, so no text is shared between them.
                    .bc = "B.C."
                    .bc_ermitteln = "B.C. ermitteln"
                    .drall_berechnungen = "Drall Berechnungen"
                    .anschuss_scheibe_leer_drucken = "Anschuss-Scheibe (leer) drucken"

                    .info = "Info"
                    .ueber = "Über ..."
                    .update_pruefen = "Auf Updates prüfen"
                    ' The token XXXX appears in both languages at different positions in the
                    ' sentence. Keep it spelled exactly the same in every translation, so that
                    ' both texts carry the same marker.
                    .neues_update = "Neues Update XXXX verfügbar, Downloadseite öffnen?"
                    ' kein_update ends with a full stop in both languages because it is a whole
                    ' sentence. neues_update ends with a question mark. Most other labels have no
                    ' closing punctuation.
                    .kein_update = "Kein Update verfügbar."

                    '___Geschoss Beschriftung _________________________________________________________________________________________________________________
                    .hersteller = "Hersteller"
                    .typ = "Typ"
                    .zusatz = "Zusatz"
                    ' s_d holds the same abbreviation in both branches.
                    .s_d = "S.D."
                    .geschoss = "Geschoss"
                    .gewicht = "Gewicht"
                    ' These unit symbols are identical in both languages but are still set in each
                    ' branch. That way the structure is complete whichever language was filled
                    ' last.
                    .gramm = "g"
                    .grain = "gr"

                    ' The English text for laenge matches the English text of gemessene_strecke.
                    ' The fields are independent, so a later change to one English text does not
                    ' reach the other.
                    .laenge = "Länge"
                    .mm = "mm"
                    .zoll = "in"

                    ' In German, ladung and ladungen are singular and plural of one noun. In
                    ' English they are "Reloading data" and "Loads", and ladung's English text is
                    ' also shared by neue_ladung.
                    .ladung = "Ladung"
                    .ladungen = "Ladungen"
                    .flugbahn = "Flugbahn"
                    .tabelle = "Tabelle"
                    .drall = "Drall"

                    ' The German branch does not derive waffenverwaltung from waffen. A change to
                    ' the German waffen text leaves German waffenverwaltung as it is, while in
                    ' English it follows.
                    .waffen = "Waffen"
                    .waffe = "Waffe"
                    ' keine_angabe is assigned here in German but later, next to schuetze, in
                    ' English. Position within a branch carries no meaning.
                    .keine_angabe = "keine Angabe"

                    ' German capitalises power_faktor and English writes "power factor" in lower
                    ' case.
                    .power_faktor = "Power Faktor"

                    ' The five metal names are filled together in both branches. tombak has the
                    ' same text in both, and flusseisen becomes "Steel" in English.
                    .blei = "Blei"
                    .kupfer = "Kupfer"
                    .messing = "Messing"
                    .tombak = "Tombak"
                    .flusseisen = "Flusseisen"

                    '___Ladungs Beschriftung _________________________________________________________________________________________________________________

                    .bahnhoehe = "Bahnhöhe"
                    .zeit = "Zeit"
                    .winddrift = "Windeinfluss"

                    ' The nine labels from windstille to sturm follow the Beaufort scale, force 0
                    ' to 9, as the English names show. Each field stands for one force level, so a
                    ' new translation must keep each text at the same level.
                    .windstaerke = "Windstärke"

                    ' windstaerke is filled just before the nine force labels. Its German text
                    ' names the scale, while its English text says wind speed, so the heading and
                    ' the level names are translated independently.
                    .windstille = "Windstille"
                    .leichte_brise = "leichte Brise"
                    .schwache_Brise = "schwache Brise"
                    .maessige_brise = "mäßige Brise"
                    .frische_brise = "frische Brise"
                    .starker_wind = "starker Wind"
                    .steifer_wind = "steifer Wind"
                    .stuermischer_wind = "stürmischer Wind"
                    .sturm = "Sturm"

                    ' In German, schuetze sits between the wind labels and the load labels. In
                    ' English it follows keine_angabe. Either place fills the same field.
                    .schuetze = "Schütze"

                    ' The load-data field labels keep the parenthesised codes L6 and L3 unchanged
                    ' in both languages. Only the words in front of them are translated.
                    .ladungsname = "Ladungsname"
                    .pulver = "Pulver"
                    .datum = "Datum"
                    .pulvermenge = "Pulvermasse"
                    .patronenlaenge_l6 = "Patronenlänge (L6)"
                    .setztiefe = "Setztiefe"
                    .huelsenlaenge_l3 = "Hülsenlänge (L3)"
                    .huelsenvolumen = "Hülsenvolumen"
                    .huelsenfabrikat = "Hülsenfabrikat"
                    .zuender = "Zünder"
                    ' v0, v5 and v10 have identical texts in both branches. v0quelle is the only
                    ' field of this group with a translated word.
                    .v0 = "V0"
                    .v5 = "V5"
                    .v10 = "V10"
                    .v0quelle = "Quelle"
                    .bewertung = "Bewertung"
                    .kaliber = "Kaliber"
                    .neue_ladung = "Neue Ladung"
                    .kopieren = "Kopieren"
                    .loeschen = "Löschen"
                    .bearbeiten = "Bearbeiten"
                    .ladeleiter = "Ladeleiter"
                    ' fps and ms are unit symbols with the same text in both languages. They are
                    ' still set in each branch so that the current language alone defines them.
                    .fps = "ft/s"
                    .ms = "m/s"

                    ' ladung_kopieren and ladung_kopieren_ladeleiter_erstellen are separate
                    ' fields. Their German texts share a prefix, but nothing ties them together in
                    ' code.
                    .bild_hinzufuegen = "Bild hinzufügen"
                    .ladung_kopieren = "Ladung kopieren"
                    .ladung_kopieren_ladeleiter_erstellen = "Ladung kopieren (Ladeleiter erstellen)"
                    .favorit = "Favorit"

                    ' These chart labels have no section header in the German branch. The English
                    ' branch puts them under a "Charts" header, which is only a comment and does
                    ' not affect the fill.
                    .hoehe_visierlinie = "Höhe Visierlinie"
                    .fleckschussentfernung = "Fleckschussentfernung"
                    .max_reichweite = "Max. Reichweite"
                    .geschossabfall = "Geschossabfall"
                    .energie = "Energie"
                    .geschwindigkeit = "Geschwindigkeit"

                    ' gee is an abbreviation whose text differs between the branches. Code should
                    ' not compare it against a fixed string, because the comparison would hold in
                    ' only one language.
                    .vergleichen_mit = "vergleichen mit"
                    .gee = "GEE"

                    ' bild_speichern_unter and anderes_geschoss_vergleichen end with " ..." in
                    ' both languages, matching the menu convention used above.
                    .bild_speichern_unter = "Bild speichern unter ..."
                    .anderes_geschoss_vergleichen = "anderes Geschoss vergleichen ..."
                    .bitte_waehlen = "bitte wählen"
                    .aktuelles_geschoss_wieder_vergleichen = "aktuelles Geschoss wieder vergleichen"

                    '___Bewertungen ___________________________
                    .nicht_getestet = "nicht getestet"

                    ' Five rating levels from best to worst. nicht_getestet is a separate text
                    ' above them.
                    .perfekt = "Perfekt"
                    .gut = "Gut"
                    .normal = "Normal"
                    .schlecht = "Schlecht"
                    .sehr_schlecht = "Sehr schlecht"

                    ' The stability labels mix nouns, which are capitalised in German, with bare
                    ' adjectives such as sehr_gut and minimal. Those adjectives stay lower-case in
                    ' both languages.
                    .stabilitaetsfaktor = "Stabilitätsfaktor"
                    ' minimal becomes "ok" in English, while sg_minimal keeps the word "minimal".
                    ' The two fields look alike but are filled with different texts.
                    .sehr_gut = "sehr gut"
                    .minimal = "minimal"
                    .nicht_stabil = "nicht stabil"
                    ' nach_greenhill and nach_miller are set in this order in German and in the
                    ' reverse order in English. Each still receives its own text.
                    .nach_greenhill = "nach Greenhill"
                    .nach_miller = "nach Miller"
                    .max_geschosslaenge = "max. Geschosslänge"
                    .optimale_dralllaenge = "optimale Dralllänge"
                    .stabilitaet_miller = "Stabilität (nach Miller)"
                    ' The stability thresholds 1.0, 1.3, 1.5 and 2.0 are written into the label
                    ' text itself. German uses a decimal comma and English a decimal point. Since
                    ' these are fixed strings, a changed threshold must be edited in both
                    ' languages.
                    .sg_minimal = "minimal (1,0)"
                    .sg_normal = "normal (1,3)"
                    .sg_militaerisch = "militärisch (1,5)"
                    .sg_streng = "streng (2,0)"

                    '___Messpunkt Beschriftung ________________________________________________________________________________________________________________
                    .messpunkt = "Messpunkt"
                    .winkel = "Winkel"
                    .winkelkorrektur = "Winkelkorrektur"
                    .schusswinkel = "Schusswinkel"
                    .schussdistanz = "Schussdistanz"
                    .gemessen = "gemessen"
                    ' Same German text as gemessen, but a separate field, because English gives
                    ' the two different texts ("Range finder distance" and "measured").
                    .gemessenV0 = "gemessen"
                    ' gemessenV0beschussamt keeps its parenthesised names unchanged in both
                    ' languages. Only the word before them is translated.
                    .gemessenV0beschussamt = "gemessen (Beschussamt/DEVA)"

                    ' standard_icao and standard_metro have identical texts in both branches. Of
                    ' these atmosphere labels, only freie_eingabe and the measurement names are
                    ' translated.
                    .atmosphaere = "Atmosphäre"
                    .standard_icao = "Standard ICAO"
                    .standard_metro = "Standard Metro"
                    .freie_eingabe = "Freie Eingabe"
                    .keine_daten_vorhanden = "Keine Daten vorhanden"
                    .luftdruck = "Luftdruck"
                    .temperatur = "Temperatur"
                    .seehoehe = "Seehöhe"

                    '___Waffen Beschriftung ________________________________________________________________________________________________________________
                    .neue_waffe = "Neue Waffe"
                    .kategorie = "Kategorie"
                    .art = "Art"
                    .modell = "Modell"
                    .herstellernummer = "Herstellernummer"
                    .lauflaenge = "Lauflänge"
                    .dralllaenge = "Dralllänge"
                    .zielfernrohr_optik = "Zielfernrohr / Optik"
                    .erworben = "Erworben"
                    .waffe_noch_im_besitz = "Waffe noch im Besitz"

                    ' The four firearm categories. halbautom_schusswaffe has an abbreviation with
                    ' a dot in German and is written out in English.
                    .buechse = "Büchse"
                    .flinte = "Flinte"
                    .faustfeuerwaffe = "Faustfeuerwaffe"
                    .halbautom_schusswaffe = "halbautom. Schusswaffe"

                    ' lauf, vorderlader, verschluss and wechselsystem are filled together in both
                    ' branches, although in tTexte vorderlader is declared apart from the other
                    ' three.
                    .lauf = "Lauf"
                    .vorderlader = "Vorderlader"
                    .verschluss = "Verschluss"
                    .wechselsystem = "Wechselsystem"

                    ' The German branch assigns waffenverwaltung a literal whose text differs from
                    ' waffen. That is why the German order of assignments does not matter for this
                    ' field.
                    .waffenverwaltung = "Waffenverwaltung"
                    .ballistischer_koeffizient = "Ballistischer Koeffizient"
                    .vorhanden = "vorhanden"
                    .nicht_korrekt = "nicht korrekt"
                    ' The German text is a short title without a full stop, while the English text
                    ' is a full sentence ending with one. Any control that shows this field has to
                    ' fit the longer English text.
                    .ballistischen_koeffizienten_mittels_geschwindigkeit_ermitteln = "Ballistischen Koeffizienten mittels Geschwindigkeit ermitteln"
                    ' ladung_von, ladung_bis and steigerung are set next to ladeleiter_erstellen
                    ' in both branches, but the fields are independent strings.
                    .ladung_von = "Ladung von"
                    .ladung_bis = "Ladung bis"
                    .steigerung = "Steigerung"
                    .ladeleiter_erstellen = "Ladeleiter erstellen"

                    '___Beta Format______________________________________________________________________________
                    .beta_version_abgelaufen = "BETA Version abgelaufen"

                    '___Waffe Munitionsverwaltung _________________________________________________________________________________________________________________
                    .huelsen = "Hülsen"
                    ' lebensdauer holds a phrase meant to follow a count, in both German and
                    ' English. Its text starts in lower case in English and in upper case in
                    ' German.
                    .lebensdauer = "Mal wiederverwenden"

                    ' kg has the same text in both branches. stueck, geschosse and etiketten are
                    ' translated.
                    .kg = "kg"
                    .stueck = "Stück"
                    .geschosse = "Geschosse"
                    .etiketten = "Etiketten"
                    ' breite and hoehe are standalone words, separate from breite_gruppe and
                    ' hoehe_gruppe. German capitalises them and English writes them in lower case.
                    .breite = "Breite"
                    .hoehe = "Höhe"
                    .datumDrucken = "Datum drucken"

                    '___Rückstoss  _________________________________________________________________________________________________________________
                    .waffengewicht = "Waffengewicht"
                    .geschossgewicht = "Geschossgewicht"


                    ' lb and lbs are two fields holding different symbols. Each has the same text
                    ' in both languages, so code must pick the field that matches the unit it
                    ' shows.
                    .lb = "lb"
                    .ruecklaufgeschwindigkeit = "Rücklaufgeschwindigkeit"
                    .rueckstossimpuls = "Rückstoßimpuls"
                    .rueckstossenergie = "Rückstoßenergie"
                    .rueckstossberechnung = "Rückstoßberechnung"


                    ' ns, joule and ftlbs are unit symbols with identical texts in both branches.
                    .ns = "Ns"
                    .lbs = "lbs"
                    .joule = "J"
                    .ftlbs = "ft-lbs"

                    ' The last six German assignments fill the overview and statistics labels.
                    ' German capitalises them and English writes them in lower case.
                    .uebersicht = "Übersicht"
                    .suche = "Suche"
                    .enthalteneSerien = "Enthaltene Serien"
                    .durchschnitt = "Durchschnitt"
                    .standardabweichung = "Standardabweichung"
                    ' schuss is the last assignment in the German branch. After it, control leaves
                    ' the Select and the With, and no further field is touched.
                    .schuss = "Schuss"
                ' English texts. This branch lists its fields in a different order from the German
                ' one. When checking that every field is set, compare by field name, not by
                ' position.
                Case cDaten.sprachen.englisch
                    '___Generelle Beschriftung _________________________________________________________________________________________________________________

                    .haftung = "USE AT YOUR OWN RISK"
                    ' English haftung is a short phrase while German is a longer sentence. Both
                    ' are upper case in the string itself, so code that shows it need not change
                    ' its case.
                    .optionen = "Settings"
                    .sprache = "Language"
                    .einheiten = "Units"
                    .waehrung = "Currency"

                    .metrisch = "metric"
                    .imperial = "imperial"

                    ' The English target names drop the descriptive parts that the German names
                    ' carry. They differ only by their number.
                    .anschuss_scheibe = "Targets"
                    .scheibe1 = "Target 1"
                    .scheibe2 = "Target 2"
                    .scheibe3 = "Target 3"
                    .scheibe4 = "Target 4"
                    .scheibe5 = "Target 5"
                    .aendern = "Modify"
                    ' The English texts for datenpfad_fuer_ladungen and weitere_dateien both
                    ' mention the load-data datapath. They are still separate literals and do not
                    ' depend on each other.
                    .datenpfad_fuer_ladungen = "Default load-data datapath"
                    .notiz = "Notes"
                    ' streukreis_ermittlung and bc_ermitteln both become "calculator" phrases in
                    ' English, while their German texts differ in form.
                    .streukreis_ermittlung = "Target calculator"
                    .laden = "Load"
                    .drucken = "Print"

                    .referenzstrecke_setzen = "Set reference"
                    .referenzstrecke = "Reference"
                    .mitte_bestimmen = "Set point of aim"
                    .schusspunkte_zuruecksetzen = "Reset bullet holes"
                    .exportieren = "Export"

                    .entfernung = "Distance"
                    .entfernung2 = "Range"
                    .diameter = "Diameter"
                    .anzeige_in = "Unit"
                    .gemessene_strecke = "Length"
                    .breite_gruppe = "Group width"
                    .hoehe_gruppe = "Group height"
                    .gruppe = "Group"
                    .beschriftungAusblenden = "Hide labels"
                    .spannweite = "Max spread"
                    .klicks = "clicks"
                    .mittlere_abweichung = "average offset"
                    .bild = "Image"
                    .bild_auswaehlen = "Select target"
                    '___Menüs _________________________________________________________________________________________________________________
                    .neu = "New"
                    .oeffnen = "Open"
                    .weitere_dateien = "Open other files in load-data datapath"
                    .speichern = "Save"
                    .speichern_unter = "Save as ..."
                    .beenden = "Exit"

                    .quickload_datei_auswaehlen = "Select QuickLOAD file"
                    .datei_speichern_unter = "Save file as"
                    .datei_auswaehlen = "Select file"
                    .datei = "File"
                    .import_quickload_datei = "Import QuickLOAD file"
                    .geschoss_importieren = "Import Bullet"
                    .ladung_importieren = "Import reloading data"

                    .werkzeuge = "Tools"

                    .rechner = "Reloading calculator"

                    .bc = "B.C."
                    .bc_ermitteln = "BC calculator"
                    .drall_berechnungen = "Twist rate calculator"
                    .anschuss_scheibe_leer_drucken = "Print empty target"

                    .info = "Info"
                    .ueber = "About ..."
                    .update_pruefen = "Check for Updates"
                    .neues_update = "Update XXXX available, open Webpage?"
                    .kein_update = "No Update available."

                    '___Geschoss Beschriftung _________________________________________________________________________________________________________________
                    .hersteller = "Manufacturer"
                    .typ = "Type"
                    ' zusatz is the only field that the English branch assigns an empty string
                    ' literal.
                    .zusatz = ""
                    .s_d = "S.D."
                    .geschoss = "Bullet"
                    .gewicht = "Weight"
                    .gramm = "g"
                    .grain = "gr"
                    .laenge = "Length"

                    .mm = "mm"
                    .zoll = "in"

                    ' ladung is set here to the same text that neue_ladung gets further down.
                    .ladung = "Reloading data"
                    .ladungen = "Loads"
                    .flugbahn = "Curves"
                    .tabelle = "Table"
                    .drall = "Twist rate"

                    .waffen = "Firearms"
                    .waffe = "Firearm"
                    .keine_angabe = "Not specified"
                    .schuetze = "Shooter"

                    .power_faktor = "power factor"

                    .ladungsname = "Load name"
                    .pulver = "Powder"
                    .datum = "Date"
                    .pulvermenge = "Charge weight"
                    .patronenlaenge_l6 = "Overall length (L6)"
                    .setztiefe = "Seating depth"
                    .huelsenlaenge_l3 = "Case length (L3)"
                    .huelsenvolumen = "Case volume"
                    .huelsenfabrikat = "Case"
                    .zuender = "Primer"
                    .v0 = "V0"
                    .v5 = "V5"
                    .v10 = "V10"
                    .v0quelle = "Source"
                    .bewertung = "Rating"
                    .kaliber = "Caliber"
                    ' Same English text as ladung, while German uses "Neue Ladung". These are
                    ' separate fields, so changing one does not change the other.
                    .neue_ladung = "Reloading data"
                    .kopieren = "Copy"
                    .loeschen = "Delete"
                    .bearbeiten = "Edit"
                    .ladeleiter = "Load steps"
                    .fps = "ft/s"
                    .ms = "m/s"

                    .bild_hinzufuegen = "Add picture"
                    ' Same English text as kopieren, while German says "Ladung kopieren". The two
                    ' fields are set independently.
                    .ladung_kopieren = "Copy"
                    .ladung_kopieren_ladeleiter_erstellen = "Copy with load steps"
                    .favorit = "Favorite"
                    '___Charts _________________________________________________

                    .hoehe_visierlinie = "Sight line"
                    .fleckschussentfernung = "Zero range"
                    .max_reichweite = "Max. range"
                    ' In English, geschossabfall is "Trajectory" while bahnhoehe is "Drop". Which
                    ' English word belongs to which field is the reverse of what the German names
                    ' suggest, so edit by field name.
                    .geschossabfall = "Trajectory"
                    .energie = "Energy"
                    .geschwindigkeit = "Velocity"

                    .vergleichen_mit = "Compare with"
                    .gee = "MRD"

                    .bild_speichern_unter = "Save as image ..."
                    .anderes_geschoss_vergleichen = "other bullet ..."
                    .bitte_waehlen = "select"
                    .aktuelles_geschoss_wieder_vergleichen = "open bullet"


                    .blei = "Lead"
                    .kupfer = "Copper"
                    .messing = "Brass"
                    .tombak = "Tombak"
                    .flusseisen = "Steel"

                    '___Ladungs Beschriftung _________________________________________________________________________________________________________________

                    .bahnhoehe = "Drop"
                    .zeit = "Time"
                    .winddrift = "Windage"

                    .windstaerke = "Wind speed"

                    .windstille = "Calm"
                    .leichte_brise = "Light breeze"
                    .schwache_Brise = "Gentle breeze"
                    .maessige_brise = "Moderate breeze"
                    .frische_brise = "Fresh breeze"
                    .starker_wind = "Strong breeze"
                    .steifer_wind = "Near gale"
                    .stuermischer_wind = "Gale"
                    .sturm = "Strong gale"

                    '___Bewertungen _________________________________________________________________________________________________________________
                    .nicht_getestet = "not tested"

                    ' The English rating words grade from "Best" to "Very poor". Each still fills
                    ' the same field as its German counterpart, so a stored rating shows the
                    ' matching level in either language.
                    .perfekt = "Best"
                    .gut = "Good"
                    .normal = "OK"
                    .schlecht = "Poor"
                    .sehr_schlecht = "Very poor"

                    .stabilitaetsfaktor = "Stability factor"
                    .sehr_gut = "very good"
                    .minimal = "ok"
                    .nicht_stabil = "not stable"
                    .nach_miller = "Miller twist rule"
                    .nach_greenhill = "Greenhill formula"
                    .max_geschosslaenge = "max. bullet length"
                    .optimale_dralllaenge = "Best twist rate"
                    .stabilitaet_miller = "Stability factor (Miller twist rate)"
                    .sg_minimal = "minimal (1.0)"
                    .sg_normal = "normal (1.3)"
                    .sg_militaerisch = "military (1.5)"
                    ' English sg_streng uses an adverb where German uses an adjective. The
                    ' thresholds in parentheses use a decimal point here.
                    .sg_streng = "strictly (2.0)"

                    '___Messpunkt Beschriftung ________________________________________________________________________________________________________________
                    .messpunkt = "Measured"
                    .winkel = "Angle"
                    .winkelkorrektur = "Angle shooting"
                    .schusswinkel = "Elevation angle"
                    .schussdistanz = "Corrected distance"
                    .gemessen = "Range finder distance"
                    .gemessenV0 = "measured"
                    ' English gemessenV0beschussamt starts with the same word as gemessenV0,
                    ' followed by the parenthesised names.
                    .gemessenV0beschussamt = "measured (Beschussamt/DEVA)"


                    .atmosphaere = "Atmosphere"
                    .standard_icao = "Standard ICAO"
                    .standard_metro = "Standard Metro"
                    .freie_eingabe = "Free Input"
                    .keine_daten_vorhanden = "No data available"
                    .luftdruck = "Pressure"
                    .temperatur = "Temperature"
                    .seehoehe = "Altitude"

                    '___Waffen Beschriftung ________________________________________________________________________________________________________________
                    .neue_waffe = "Add firearm"
                    .kategorie = "Category"
                    .art = "Type"
                    .modell = "Model"
                    .herstellernummer = "Serial No."

                    .lauflaenge = "Barrel length"
                    .dralllaenge = "Twist"
                    .zielfernrohr_optik = "Optic / Scope"
                    ' English erworben is "Since", a word meant to stand before a date, while
                    ' German uses a participle. Both label the same field.
                    .erworben = "Since"
                    .waffe_noch_im_besitz = "firearm in use"


                    .buechse = "Rifle"
                    .flinte = "Shotgun"
                    .faustfeuerwaffe = "Handgun"
                    ' English halbautom_schusswaffe names a rifle while German uses a general term
                    ' for firearms. The texts are fixed per branch.
                    .halbautom_schusswaffe = "Semi-automatic rifle"

                    .lauf = "Barrel"
                    .vorderlader = "Muzzleloader"
                    .verschluss = "Breechblock"
                    .wechselsystem = "Changesystem"

                    ' Copies the English firearm label set above, so it must stay after the
                    ' .waffen assignment. Moved before it, it would take the previous language's
                    ' text for waffen, or Nothing on the first fill.
                    .waffenverwaltung = .waffen

                    .ballistischer_koeffizient = "Ballistic coefficient"
                    .vorhanden = "available"
                    .nicht_korrekt = "wrong"
                    ' This is the longest English label, a full sentence with a closing full stop.
                    .ballistischen_koeffizienten_mittels_geschwindigkeit_ermitteln = "Calculate the ballistic coefficient with velocity and distance between two measurement points."
                    .ladung_von = "Charge start"
                    .ladung_bis = "Charge end"
                    .steigerung = "Steps"
                    .ladeleiter_erstellen = "Create reloading steps"

                    '___Beta Format______________________________________________________________________________
                    .beta_version_abgelaufen = "BETA period has expired"

                    '___Waffe Munitionsverwaltung _________________________________________________________________________________________________________________
                    .huelsen = "Brass"
                    .lebensdauer = "times used"
                    .kg = "kg"
                    .stueck = "Pieces"
                    .geschosse = "Bullets"
                    .etiketten = "Labels"
                    .breite = "width"
                    .hoehe = "height"
                    .datumDrucken = "print date"

                    '___Rückstoss  _________________________________________________________________________________________________________________
                    .rueckstossberechnung = "Recoil"
                    .geschossgewicht = "Bullet Weight"
                    .waffengewicht = "Firearm weight"
                    .lb = "lb"
                    .ruecklaufgeschwindigkeit = "Recoil velocity"
                    .rueckstossimpuls = "Recoil impulse"
                    .rueckstossenergie = "Recoil energy"

                    .ns = "Ns"
                    .lbs = "lbs"
                    .joule = "J"
                    .ftlbs = "ft-lbs"

                    .uebersicht = "Overview"
                    .suche = "Search"

                    .enthalteneSerien = "included series"
                    .durchschnitt = "average"
                    .standardabweichung = "standard deviation"
                    ' schuss is the last assignment in the English branch. No code follows the
                    ' Select, so a call for a language without a Case returns with only
                    ' sprache_config changed.
                    .schuss = "shot"
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Holds one string per on-screen label, plus the language the set was filled for. A field
    ''' added here needs an assignment in every Case branch of fill_mytexte. Without one, it stays
    ''' Nothing or keeps the text of the language filled earlier.
    ''' </summary>
    Structure tTexte
        ''' <summary>
        ''' Written on every fill call, including for a language no branch handles. It can therefore
        ''' name a language whose texts were never loaded.
        ''' </summary>
        Dim sprache_config As cDaten.sprachen

        ''' <summary>
        ''' The settings labels. Apart from sprache_config, every field of tTexte is a String, so an
        ''' unfilled field holds Nothing rather than an empty string.
        ''' </summary>
        Dim optionen As String
        Dim sprache As String
        Dim einheiten As String
        Dim waehrung As String

        Dim metrisch As String
        Dim imperial As String

        ''' <summary>
        ''' The target labels. scheibe1 to scheibe5 are five separate fields and not an array, so a
        ''' sixth target needs a new field plus an assignment in each branch.
        ''' </summary>
        Dim anschuss_scheibe As String
        Dim scheibe1 As String
        Dim scheibe2 As String
        Dim scheibe3 As String
        Dim scheibe4 As String
        Dim scheibe5 As String
        Dim aendern As String
        Dim datenpfad_fuer_ladungen As String
        Dim notiz As String
        Dim streukreis_ermittlung As String
        Dim laden As String
        Dim drucken As String

        ''' <summary>
        ''' The action labels for the target calculator. referenzstrecke is declared further down
        ''' among the distance labels, not here next to referenzstrecke_setzen.
        ''' </summary>
        Dim referenzstrecke_setzen As String
        Dim mitte_bestimmen As String
        Dim schusspunkte_zuruecksetzen As String
        Dim exportieren As String

        ''' <summary>
        ''' The distance and group labels. entfernung and entfernung2 are both declared here. They
        ''' share a German text but are filled with different English texts.
        ''' </summary>
        Dim entfernung As String
        Dim entfernung2 As String
        Dim diameter As String
        Dim anzeige_in As String
        Dim gemessene_strecke As String
        Dim referenzstrecke As String
        Dim breite_gruppe As String
        Dim hoehe_gruppe As String
        Dim spannweite As String
        Dim klicks As String
        Dim mittlere_abweichung As String
        Dim bild_auswaehlen As String
        Dim bild As String
        Dim gruppe As String
        Dim beschriftungAusblenden As String


        ''' <summary>
        ''' haftung is declared on its own after the distance labels, although both branches fill it
        ''' first. Declaration order and fill order are unrelated.
        ''' </summary>
        Dim haftung As String

        ''' <summary>
        ''' The menu labels, declared in the same grouping as the menu block in each branch.
        ''' </summary>
        Dim neu As String
        Dim oeffnen As String
        Dim weitere_dateien As String
        Dim speichern As String
        Dim speichern_unter As String
        Dim beenden As String

        Dim quickload_datei_auswaehlen As String
        Dim datei_speichern_unter As String
        Dim datei_auswaehlen As String
        Dim datei As String
        Dim import_quickload_datei As String
        Dim geschoss_importieren As String
        Dim ladung_importieren As String

        ''' <summary>
        ''' werkzeuge and the tool labels that follow it are filled in the same sequence in both
        ''' branches.
        ''' </summary>
        Dim werkzeuge As String
        Dim rechner As String

        Dim bc As String
        Dim bc_ermitteln As String
        Dim drall_berechnungen As String
        Dim anschuss_scheibe_leer_drucken As String

        ''' <summary>
        ''' update_pruefen is declared after the two update messages but filled before them. The
        ''' order has no effect.
        ''' </summary>
        Dim info As String
        Dim ueber As String
        Dim neues_update As String
        Dim kein_update As String
        Dim update_pruefen As String

        ''' <summary>
        ''' The projectile labels. gramm, grain, mm and zoll sit among them as unit symbols.
        ''' </summary>
        Dim hersteller As String
        Dim typ As String
        Dim zusatz As String
        Dim s_d As String
        Dim geschoss As String
        Dim gewicht As String
        Dim gramm As String
        Dim grain As String
        Dim laenge As String
        Dim mm As String
        Dim zoll As String

        ''' <summary>
        ''' ladung, flugbahn and drall are view or tab labels whose English texts differ widely from
        ''' their German ones.
        ''' </summary>
        Dim ladung As String
        Dim ladungen As String
        Dim flugbahn As String
        Dim tabelle As String
        Dim drall As String

        Dim waffen As String
        Dim waffe As String

        ''' <summary>
        ''' Three trajectory table labels.
        ''' </summary>
        Dim bahnhoehe As String
        Dim winddrift As String
        Dim zeit As String

        ''' <summary>
        ''' The load-data field labels, declared roughly in the order both branches fill them.
        ''' </summary>
        Dim ladungsname As String
        Dim pulver As String
        Dim datum As String
        Dim pulvermenge As String
        Dim patronenlaenge_l6 As String
        Dim setztiefe As String
        Dim huelsenlaenge_l3 As String
        Dim huelsenvolumen As String
        Dim huelsenfabrikat As String
        Dim zuender As String
        Dim v0 As String
        Dim v5 As String
        Dim v10 As String
        Dim v0quelle As String
        Dim bewertung As String
        Dim kaliber As String
        Dim neue_ladung As String
        Dim kopieren As String
        Dim loeschen As String
        Dim bearbeiten As String
        Dim ladeleiter As String
        Dim fps As String
        Dim ms As String

        Dim bild_hinzufuegen As String
        Dim ladung_kopieren As String
        Dim ladung_kopieren_ladeleiter_erstellen As String
        Dim favorit As String
        Dim schuetze As String

        ''' <summary>
        ''' The chart axis and setting labels. hoehe_visierlinie has a phrase in German and a short
        ''' noun phrase in English.
        ''' </summary>
        Dim hoehe_visierlinie As String
        Dim fleckschussentfernung As String
        Dim max_reichweite As String
        Dim geschossabfall As String
        Dim energie As String
        Dim geschwindigkeit As String

        Dim vergleichen_mit As String
        Dim gee As String

        Dim bild_speichern_unter As String
        Dim anderes_geschoss_vergleichen As String
        Dim bitte_waehlen As String
        Dim aktuelles_geschoss_wieder_vergleichen As String

        'Metall List
        Dim blei As String
        ''' <summary>
        ''' The metal names are grouped under a comment in the declaration and filled as one block
        ''' in each branch.
        ''' </summary>
        Dim kupfer As String
        Dim messing As String
        Dim tombak As String
        Dim flusseisen As String

        ''' <summary>
        ''' The rating labels are followed directly by windstaerke and the force labels.
        ''' </summary>
        Dim nicht_getestet As String
        Dim perfekt As String
        Dim gut As String
        Dim normal As String
        Dim schlecht As String
        Dim sehr_schlecht As String
        Dim windstaerke As String
        Dim windstille As String
        Dim leichte_brise As String
        Dim schwache_Brise As String
        Dim maessige_brise As String
        Dim frische_brise As String
        Dim starker_wind As String
        Dim steifer_wind As String
        Dim stuermischer_wind As String
        Dim sturm As String
        ''' <summary>
        ''' The stability labels. sg_minimal through sg_streng carry threshold numbers inside their
        ''' texts, while stabilitaetsfaktor, sehr_gut, minimal and nicht_stabil do not.
        ''' </summary>
        Dim stabilitaetsfaktor As String
        Dim sehr_gut As String
        Dim minimal As String
        Dim nicht_stabil As String
        Dim nach_greenhill As String
        Dim nach_miller As String
        Dim max_geschosslaenge As String
        Dim optimale_dralllaenge As String
        Dim stabilitaet_miller As String
        Dim sg_minimal As String
        Dim sg_normal As String
        Dim sg_militaerisch As String
        Dim sg_streng As String
        ''' <summary>
        ''' The atmosphere labels. luftdruck is declared last here but filled before temperatur and
        ''' seehoehe in both branches.
        ''' </summary>
        Dim atmosphaere As String
        Dim standard_icao As String
        Dim standard_metro As String
        Dim freie_eingabe As String
        Dim keine_daten_vorhanden As String
        Dim temperatur As String
        Dim seehoehe As String
        Dim luftdruck As String
        ''' <summary>
        ''' The labels for measured-point and angle input. gemessen, gemessenV0 and
        ''' gemessenV0beschussamt are three separate fields.
        ''' </summary>
        Dim messpunkt As String
        Dim winkel As String
        Dim winkelkorrektur As String
        Dim gemessen As String
        Dim gemessenV0 As String
        Dim gemessenV0beschussamt As String
        Dim schusswinkel As String
        Dim schussdistanz As String
        ''' <summary>
        ''' The firearm labels. waffenverwaltung is declared here among them, far from waffen, which
        ''' it copies in the English branch.
        ''' </summary>
        Dim neue_waffe As String
        Dim kategorie As String
        Dim art As String
        Dim modell As String
        Dim herstellernummer As String
        Dim lauflaenge As String
        Dim dralllaenge As String
        Dim zielfernrohr_optik As String
        Dim erworben As String
        Dim waffe_noch_im_besitz As String
        Dim buechse As String
        Dim flinte As String
        Dim faustfeuerwaffe As String
        Dim halbautom_schusswaffe As String
        Dim lauf As String
        Dim verschluss As String
        Dim wechselsystem As String
        ''' <summary>
        ''' waffenverwaltung is the only field that the English branch fills from another field
        ''' rather than from a literal.
        ''' </summary>
        Dim waffenverwaltung As String
        Dim keine_angabe As String
        Dim power_faktor As String
        Dim vorderlader As String
        Dim ballistischer_koeffizient As String
        Dim vorhanden As String
        Dim nicht_korrekt As String
        Dim ballistischen_koeffizienten_mittels_geschwindigkeit_ermitteln As String
        Dim ladeleiter_erstellen As String
        Dim ladung_von As String
        Dim ladung_bis As String
        Dim steigerung As String

        ''' <summary>
        ''' beta_version_abgelaufen is declared alone and filled in both branches.
        ''' </summary>
        Dim beta_version_abgelaufen As String

        ''' <summary>
        ''' The ammunition stock labels. lebensdauer is declared after geschosse here but filled
        ''' right after huelsen in both branches.
        ''' </summary>
        Dim huelsen As String
        Dim kg As String
        Dim stueck As String
        Dim geschosse As String
        Dim lebensdauer As String
        Dim etiketten As String
        Dim breite As String
        Dim hoehe As String
        Dim datumDrucken As String

        ''' <summary>
        ''' The recoil labels and their unit symbols. lb and lbs are declared apart, with the SI
        ''' symbols ns and joule between them.
        ''' </summary>
        Dim rueckstossberechnung As String
        Dim geschossgewicht As String
        Dim waffengewicht As String
        Dim lb As String
        Dim ruecklaufgeschwindigkeit As String
        Dim rueckstossimpuls As String
        Dim rueckstossenergie As String
        Dim ns As String
        Dim lbs As String
        Dim joule As String
        Dim ftlbs As String

        ''' <summary>
        ''' The overview and statistics labels are the last fields of tTexte and the last ones
        ''' assigned in each branch.
        ''' </summary>
        Dim uebersicht As String
        Dim suche As String
        Dim enthalteneSerien As String
        Dim durchschnitt As String
        Dim standardabweichung As String
        ''' <summary>
        ''' schuss is the last field of the structure. A field added after it still needs its own
        ''' assignment in every Case branch.
        ''' </summary>
        Dim schuss As String

    End Structure
End Module
