''' <summary>
''' Holds nine Decimal auto-properties. Total adds only Material, Manopera, Utilaj and Transport,
''' leaving out MaterialBeneficiar, UtilajTermic, UtilajElectric, GreutateMateriale and OreManopera.
''' </summary>
Public Class clsPreturiResurse

    Public Property Material() As Decimal

    Public Property MaterialBeneficiar() As Decimal

    Public Property Manopera() As Decimal

    Public Property Utilaj() As Decimal

    Public Property UtilajTermic() As Decimal

    Public Property UtilajElectric() As Decimal

    Public Property GreutateMateriale() As Decimal

    Public Property OreManopera() As Decimal

    Public Property Transport() As Decimal

    Public ReadOnly Property Total() As Decimal
        Get
            Return Material + Manopera + Utilaj + Transport
        End Get
    End Property
End Class
