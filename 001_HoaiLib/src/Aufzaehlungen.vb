''' <summary>
''' Rate names for Honorartafel.HonorarsatzIndex, in the order of the rate list; unbestimmt is the
''' typed rate.
''' </summary>
Public Enum bewertung As Short
    Mindestsatz = 0
    Viertelsatz = 1
    Drittelsatz = 2
    Mittelsatz = 3
    ZweiDrittelsatz = 4
    DreiViertelsatz = 5
    Hoechstsatz = 6
    unbestimmt = 7
End Enum

''' <summary>
''' Edition codes as kept in AusgabeGewaehlt and in .hbr files.
''' </summary>
Public Enum HOAIBroschuere As Short
    Systemfortschreibung_2002 = 4
    Beschluesse_2003 = 5
    Beschluesse_2004 = 6
    Beschluesse_2010 = 7
    HOAI_2013 = 8
    HOAI_2021 = 9
End Enum

''' <summary>
''' Position of each table in Load_2013 and Load_2021 (TafelCurrent).
''' </summary>
Public Enum Hoai2013_und_2021 As Short
    Tafel_A     '§ 20 Flächennutzungspläne
    Tafel_B     '§ 21 Bebauungspläne
    Tafel_C     '§ 28 Landschaftspläne
    Tafel_D     '§ 29 Grünordnungspläne
    Tafel_E     '§ 30 Landschaftsrahmenpläne
    Tafel_F     '§ 31 Landschaftspflegerische Begleitpläne
    Tafel_G     '§ 32 Pflege- und Entwicklungspläne
    Tafel_H     '§ 35 Gebäude und Innenräume
    Tafel_I     '§ 40 Freianlagen
    Tafel_J     '§ 44 Ingenieurbauwerke
    Tafel_K     '§ 48 Verkehrsanlagen
    Tafel_L     '§ 52 Tragwerksplanung
    Tafel_M     '§ 56 Technische Ausrüstung
    Tafel_N     'Anlage 1.1.2
    Tafel_O1    'Anlage 1.2.3 Wärmeschutz und Energiebilanzierung
    Tafel_O2    'Anlage 1.2.4 Bauakustik
    Tafel_O3    'Raumakustik
    Tafel_V     'Anlage 1.3.4 Geotechnik
    Tafel_P1    'Anlage 1.4.8 (1) Planungsbegleitende Vermessung
    Tafel_P2    'Anlage 1.4.8 (2) Bauvermessung
End Enum

''' <summary>
''' Position of each table in Load_2009 (TafelCurrent).
''' </summary>
Public Enum Hoai2009 As Short
    Tafel_A     '§ 20 Flächennutzungsplan
    Tafel_B     '§ 21 Bebauungsplan
    Tafel_C     '§ 28 Landschaftsplan
    Tafel_D     '§ 29 Grünordnungsplan
    Tafel_E     '§ 30 Landschaftsrahmenplan
    Tafel_F     '§ 31 Pflege- und Entwicklungsplan
    Tafel_G     '§ 34 Gebäude und raumbildende Ausbauten
    Tafel_H     '§ 39 Freianlagen
    Tafel_I     '§ 43 Ingenieurbauwerke
    Tafel_J     '§ 47 Verkehrsanlagen
    Tafel_K     '§ 50 Tragwerksplanung
    Tafel_L     '§ 54 Technische Ausrüstung
    Tafel_N     'Anlage 1.1.2
    Tafel_O1    'Anlage 1.2.2 Wärmeschutz
    Tafel_O2    'Anlage 1.3.3 Bauakustik
    Tafel_O3    'Anlage 1.3.6 Raumakustik
    Tafel_P     'Anlage 1.4.3 Baugrundbeurteilung und Gründungsberatung
    Tafel_V     'Anlage 1.5.8 Vermessung
End Enum

''' <summary>
''' Position of each table in Load_2002, which serves 2002, 1996 and 1991 (TafelCurrent).
''' </summary>
Public Enum Hoai2004_und_2002 As Short
    Tafel_A                 '§ 16 Gebäude und raumbildende Ausbauten
    Tafel_B                 '§ 17 Freianlagen
    Tafel_B_Vorplanung      '§ 34 Wertermittlungen
    Tafel_C                 '§ 38 Flächennutzungspläne
    Tafel_D                 '§ 41 Bebauungspläne
    Tafel_E                 '§ 45b Landschaftspläne
    Tafel_F                 '§ 46a Grünordnungspläne
    Tafel_G                 '§ 47a Landschaftsrahmenpläne
    Tafel_H                 '§ 48b Umweltverträglichkeitsstudien
    Tafel_I                 '§ 49d Pflege- und Entwicklungspläne
    Tafel_J                 '§ 56(1) Ingenieurbauwerke
    Tafel_K                 '§ 56(2) Verkehrsanlagen
    Tafel_L                 '§ 65 Tragwerksplanung
    Tafel_M                 '§ 74 Technische Ausrüstung
    Tafel_N1                '§ 78 Wärmeschutz
    Tafel_N2                '§ 83 Bauakustik
    Tafel_N3                '§ 89 Raumakustik
    Tafel_N4                '§ 94 Baugrundbeurteilung, Gründungsberatung
    Tafel_O                 '§ 99 Vermessung
End Enum
