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
End Enum

''' <summary>
'''  Enumeratia pentru variantele de calcul ale duratei 
''' </summary>
''' <remarks></remarks>
Public Enum TipCalcul
    Direct 'Durata e data direct
    DinParametri 'formula 
    DinResurse 'durata cea mai mare/mica a tuturor resurselor alocate
End Enum
