''' <summary>
''' The Structura levels the reports of utilsRapoarte filter on by name. Objects sit at the first
''' level below an investment (101) with their sub-objects and special constructions on the next
''' ones; estimates and equipment lists keep the levels enum_NivelStructuri gives them.
''' </summary>
Public Enum NivelStructura As Long
    Obiect = GarneTo.Utilitare.enum_NivelStructuri.StructuraMin
    SubObiect = GarneTo.Utilitare.enum_NivelStructuri.StructuraMin + 1
    ConstructieSpeciala = GarneTo.Utilitare.enum_NivelStructuri.StructuraMin + 2
    Deviz = GarneTo.Utilitare.enum_NivelStructuri.Deviz
    Lista_echipamente = GarneTo.Utilitare.enum_NivelStructuri.ListaEchipamente
End Enum
