''' <summary>
'''  Tipul resursei
''' </summary>
''' <remarks></remarks>
Public Enum TipResursa
    material = 1
    manopera = 2
    utilaj = 3
    transport = 4
    echipamente = 5
    ' Names used by the callers for the same types.
    Materii = 1
    materiale = 1
    Utilaje = 3
    Proceduri = 4
    Echipament = 5
    Altele = 5
    manoperaOrMasini = 2
End Enum

''' <summary>
'''  Enumerare a bazelor de date disponibile
''' </summary>
''' <remarks></remarks>
Public Enum TipBazaDeDate
    PM = 1 'Project Manager
    WD = 2 'Working Days
    RE = 3 'Re (Resurse)
    Invalid = 4 'Invalid
    ViDe = 5
End Enum

''' <summary>
'''  Enumeratia pentru variantele de dependente 
''' </summary>
''' <remarks></remarks>
Public Enum TipPrecedenta
    FS = 1  'FS = finish - start
    FF = 2  'FF = finish - finish
    SF = 3  'SF = start - finish
    SS = 4  'SS = start - start
    ' Names used by the callers for the same link types.
    SfarsitInceput = 1
    Stop_Start = 1
    SF_SF = 1
    SF_DI = 1
    EF_IS = 1
    SfarsitSfarsit = 2
    Stop_Stop = 2
    IS_SF = 2
    InceputSfarsit = 3
    IS_INC = 3
    Sfarsit_Sfarsit = 3
    InceputInceput = 4
    Start_Start = 4
    SS_INC = 4
    IncepereExecutie = 4
End Enum

''' <summary>
'''  Enumeratia pentru variantele de calcul ale duratei 
''' </summary>
''' <remarks></remarks>
Public Enum TipCalcul
    Direct 'Durata e data direct
    DinParametri 'formula 
    DinResurse 'durata cea mai mare/mica a tuturor resurselor alocate
    ' Names used by the callers for the same ways of calculation.
    Manual = Direct
    DurataConstanta = Direct
    Durata_fixa = Direct
    SetNoDurMF = Direct
    Neutru = Direct
    Durata = DinParametri
    Manopera = DinParametri
    Durata_fixa_iterativ_ptr_activitate = DinParametri
    Prin_Normare_Norme = DinParametri
    Resurse = DinResurse
    Automat = DinResurse
    Prin_Norme = DinResurse
End Enum
