''' <summary>
''' Holds one configuration value that any code in the program can read or replace.
''' </summary>
Module mGlobal
    Public Mykonfiguration As cDaten.tKonfiguration

End Module
