-- Schema of the template database Template\ISDP_Full\ISDP_Full.mdf, in its plainest form.
-- The program copies the template into GarneTo-Date\SQLServer and attaches it when the server has
-- no database (frmWinDoc.createDBorModify); updateDBClient then raises it step by step from
-- version "000", the first step it knows, to the version the program expects.
-- These are the tables and columns that the upgrade steps and the program read and write at
-- version "000": a column that a step adds later is not here, so that the step can add it.
-- Codes are given by the program (no IDENTITY columns). Text is (n)varchar, amounts are float.
-- Built into the template file through the SQL Server stand-in by PregatireStandIn.cs (pornire.sh).


CREATE TABLE [AliasListeResurse] (
    [codAliasListaResurse] int NULL,
    [codListaResurse] bigint NULL,
    [Alias] nvarchar(max) NULL
)
GO

CREATE TABLE [AliasManopera] (
    [codAliasManopera] int NOT NULL,
    [codManopera] int NULL,
    [Alias] nvarchar(max) NULL,
    CONSTRAINT [PK_AliasManopera] PRIMARY KEY ([codAliasManopera])
)
GO

CREATE TABLE [AliasMateriale] (
    [codAliasMaterial] int NOT NULL,
    [codMaterial] int NULL,
    [Alias] nvarchar(max) NULL,
    CONSTRAINT [PK_AliasMateriale] PRIMARY KEY ([codAliasMaterial])
)
GO

CREATE TABLE [AliasTransport] (
    [codAliasTransport] int NOT NULL,
    [codTransport] int NULL,
    [Alias] nvarchar(max) NULL,
    CONSTRAINT [PK_AliasTransport] PRIMARY KEY ([codAliasTransport])
)
GO

CREATE TABLE [AliasUtilaj] (
    [codAliasUtilaj] int NOT NULL,
    [codUtilaj] int NULL,
    [Alias] nvarchar(max) NULL,
    CONSTRAINT [PK_AliasUtilaj] PRIMARY KEY ([codAliasUtilaj])
)
GO

CREATE TABLE [AliasVariante] (
    [codAliasVarianta] int NOT NULL,
    [codVarianta] bigint NULL,
    [Alias] nvarchar(max) NULL,
    CONSTRAINT [PK_AliasVariante] PRIMARY KEY ([codAliasVarianta])
)
GO

CREATE TABLE [Articole] (
    [codArticol] bigint NOT NULL,
    [codCapitol] bigint NULL,
    [Denumire] varchar(255) NULL,
    [Simbol] varchar(255) NULL,
    CONSTRAINT [PK_Articole] PRIMARY KEY ([codArticol])
)
GO

CREATE TABLE [BazaPret] (
    [codBazaPret] int NOT NULL,
    [Denumire] varchar(255) NULL,
    CONSTRAINT [PK_BazaPret] PRIMARY KEY ([codBazaPret])
)
GO

CREATE TABLE [CAEN] (
    [codCAEN] int NOT NULL,
    [90-92] float NULL,
    [92-97] float NULL,
    [97-2000] float NULL,
    [CuvantCheie] varchar(255) NULL,
    [Denumire] varchar(255) NULL,
    [Manopera] float NULL,
    CONSTRAINT [PK_CAEN] PRIMARY KEY ([codCAEN])
)
GO

CREATE TABLE [CampuriDG] (
    [codCampDevizGeneral] bigint NULL,
    [codDevizGeneral] bigint NULL,
    [Continut] varchar(max) NULL,
    [Denumire] varchar(255) NULL,
    [Editabil] bit NULL,
    [IndexCamp] float NULL,
    [Simbol] nvarchar(max) NULL,
    [Tip] bigint NULL,
    [ValoareImplicita] varchar(max) NULL,
    [VizibilRaport] bit NULL
)
GO

CREATE TABLE [CampuriDGStructura] (
    [codDevizGeneral] bigint NULL,
    [codStructura] bigint NULL,
    [Continut] varchar(max) NULL,
    [denumire] varchar(255) NULL,
    [IndexCamp] float NULL,
    [Simbol] nvarchar(max) NULL,
    [Tip] varchar(255) NULL,
    [ValoareImplicita] varchar(max) NULL
)
GO

CREATE TABLE [Capitole] (
    [codCapitol] bigint NOT NULL,
    [codColectie] bigint NULL,
    [codIndicator] bigint NULL,
    [DebifareRecursiva] varchar(255) NULL,
    [Denumire] varchar(255) NULL,
    [Simbol] nvarchar(max) NULL,
    CONSTRAINT [PK_Capitole] PRIMARY KEY ([codCapitol])
)
GO

CREATE TABLE [CategoriiCriteriiFiltrare] (
    [codCategorie] bigint NOT NULL,
    [Denumire] varchar(255) NULL,
    CONSTRAINT [PK_CategoriiCriteriiFiltrare] PRIMARY KEY ([codCategorie])
)
GO

CREATE TABLE [CategoriiIndici] (
    [codCategorie] bigint NOT NULL,
    [Denumire] varchar(255) NULL,
    CONSTRAINT [PK_CategoriiIndici] PRIMARY KEY ([codCategorie])
)
GO

CREATE TABLE [CategoriiParametri] (
    [codCategorie] bigint NOT NULL,
    [Denumire] varchar(255) NULL,
    [SelectedImageIndex] bit NULL,
    CONSTRAINT [PK_CategoriiParametri] PRIMARY KEY ([codCategorie])
)
GO

CREATE TABLE [CategoriiStructuri] (
    [codStructura] bigint NULL,
    [nume] varchar(50) NULL
)
GO

CREATE TABLE [CategoriiUM] (
    [codCategorie] bigint NOT NULL,
    [Denumire] varchar(255) NULL,
    [Selected] bit NULL,
    CONSTRAINT [PK_CategoriiUM] PRIMARY KEY ([codCategorie])
)
GO

CREATE TABLE [ColectiiDocumente] (
    [codColectie] bigint NOT NULL,
    [Denumire] varchar(255) NULL,
    CONSTRAINT [PK_ColectiiDocumente] PRIMARY KEY ([codColectie])
)
GO

CREATE TABLE [ColectiiFise] (
    [codColectie] bigint NOT NULL,
    [Denumire] varchar(255) NULL,
    [TipColectie] bigint NULL,
    CONSTRAINT [PK_ColectiiFise] PRIMARY KEY ([codColectie])
)
GO

CREATE TABLE [ColectiiIndicatoare] (
    [codColectie] bigint NOT NULL,
    [Denumire] varchar(255) NULL,
    [Pozitie] int NULL,
    CONSTRAINT [PK_ColectiiIndicatoare] PRIMARY KEY ([codColectie])
)
GO

CREATE TABLE [colectiiNote] (
    [codColectie] bigint NOT NULL,
    [Denumire] varchar(255) NULL,
    [TipColectie] bigint NULL,
    CONSTRAINT [PK_colectiiNote] PRIMARY KEY ([codColectie])
)
GO

CREATE TABLE [ColectiiRecapitulatii] (
    [codColectie] bigint NOT NULL,
    [Denumire] varchar(255) NULL,
    CONSTRAINT [PK_ColectiiRecapitulatii] PRIMARY KEY ([codColectie])
)
GO

CREATE TABLE [COR] (
    [codCOR] int NOT NULL,
    [Denumire] varchar(255) NULL,
    CONSTRAINT [PK_COR] PRIMARY KEY ([codCOR])
)
GO

CREATE TABLE [COR2] (
    [codCOR] int NULL,
    [codCOR2] int NULL,
    [Denumire] varchar(255) NULL
)
GO

CREATE TABLE [CPSA] (
    [codCAEN] int NULL,
    [codCPSA] int NULL,
    [Denumire] varchar(255) NULL
)
GO

CREATE TABLE [CriteriiFiltrare] (
    [codCategorie] bigint NULL,
    [Cheie] varchar(255) NULL,
    [Data] datetime NULL,
    [NumeFiltrare] varchar(255) NULL
)
GO

CREATE TABLE [crs] (
    [ID] int NULL
)
GO

CREATE TABLE [CursEuro] (
    [CursEuro] float NULL,
    [Data] datetime NULL
)
GO

CREATE TABLE [Decont] (
    [codDecont] bigint NOT NULL,
    [codStructura] bigint NULL,
    [CursEuro] float NULL,
    [Data] datetime NULL,
    [DataCurs] datetime NULL,
    [DataEnergie] datetime NULL,
    [DataIndiceTotal] datetime NULL,
    [DataPretCarburant] datetime NULL,
    [DataSalariuMediu] datetime NULL,
    [Denumire] nvarchar(max) NULL,
    [PretCarburant] float NULL,
    [PretEnergie] float NULL,
    [ProcentEnergieElectrica] float NULL,
    [ProcentTransport] float NULL,
    [SalariuMediu] float NULL,
    [TipDecont] bigint NULL,
    [ValoareIndiceTotal] float NULL,
    [ValoareIndiceTotalCarburant] float NULL,
    [ValoareIndiceTotalEnergie] float NULL,
    CONSTRAINT [PK_Decont] PRIMARY KEY ([codDecont])
)
GO

CREATE TABLE [Deviz] (
    [codDeviz] bigint NOT NULL,
    [codDictionar] bigint NULL,
    [codInvestitie] bigint NULL,
    [codObiect] int NULL,
    [codParinte] bigint NULL,
    [codPretInitial] bigint NULL,
    [codRecapitulatie] int NULL,
    [codStructura] bigint NULL,
    [codSubContractant] bigint NULL,
    [__x__] __x__ NULL,
    [Antreprenor] varchar(255) NULL,
    [Baza_pret] varchar(255) NULL,
    [Cantitate] float NULL,
    [CheltDirManopera] float NULL,
    [CheltDirMaterial] float NULL,
    [CheltDirTransport] float NULL,
    [CheltDirUtilaj] float NULL,
    [CheltDirUtilajElectric] float NULL,
    [CheltDirUtilajTermic] float NULL,
    [CorpDevizSalvat] bit NULL,
    [CuloareAfisata] varchar(255) NULL,
    [CursEuro] float NULL,
    [Data] datetime NULL,
    [Data_generare] datetime NULL,
    [DataCalcul] datetime NULL,
    [DataCurs] datetime NULL,
    [DataEnergie] datetime NULL,
    [DataInceput] datetime NULL,
    [DataInceputCalculPret] datetime NULL,
    [DataIndiceTotal] datetime NULL,
    [DataPretCarburant] datetime NULL,
    [DataSalariuMediu] datetime NULL,
    [DataSetarePret] datetime NULL,
    [DataSfarsit] datetime NULL,
    [DataSfarsitCalculPret] datetime NULL,
    [Denumire] nvarchar(max) NULL,
    [GreutateMateriale] float NULL,
    [IndexManoperaArticol] float NULL,
    [IndexMaterialArticol] float NULL,
    [IndexTransportArticol] float NULL,
    [IndexUtilajArticol] float NULL,
    [Investitia] varchar(255) NULL,
    [MaterialBeneficiar] float NULL,
    [Moneda] varchar(255) NULL,
    [Obiect] bit NULL,
    [OreManopera] float NULL,
    [Pozitie] int NULL,
    [PretCarburant] float NULL,
    [PretEnergie] float NULL,
    [ReadOnly] bit NULL,
    [Reprezentativ] bit NULL,
    [SalariuMediu] float NULL,
    [Simbol] nvarchar(max) NULL,
    [Spor_manopera] float NULL,
    [Spor_materiale] float NULL,
    [Spor_utilaj] float NULL,
    [SporMan] float NULL,
    [SporManoperaArticol] float NULL,
    [SporMat] float NULL,
    [SporMaterialArticol] float NULL,
    [SporTra] float NULL,
    [SporTransportArticol] float NULL,
    [SporUti] float NULL,
    [SporUtilajArticol] float NULL,
    [StructuraDeviz] varchar(255) NULL,
    [StructuraObiect] varchar(255) NULL,
    [SursaPret] varchar(255) NULL,
    [TipColectie] bigint NULL,
    [Total] float NULL,
    [UM] varchar(255) NULL,
    [Valoare] float NULL,
    [Valoare_manopera] float NULL,
    [Valoare_material] float NULL,
    [Valoare_utilaj] float NULL,
    [ValoareActuala] float NULL,
    [ValoareCalculata] float NULL,
    [ValoareEstimata] float NULL,
    [ValoareEstimataManopera] float NULL,
    [ValoareEstimataMaterial] float NULL,
    [ValoareEstimataTransport] float NULL,
    [ValoareEstimataUtilaj] float NULL,
    [ValoareIndiceTotal] float NULL,
    [ValoareIndiceTotalCarburant] float NULL,
    [ValoareIndiceTotalEnergie] float NULL,
    [ValoareRecapitulatie] float NULL,
    -- Structura's columns that a new estimate takes over from its node (UtilInv.addFisierDeviz).
    [codCaracteristica] int NULL,
    [autonr] bigint NULL,
    [BP] varchar(255) NULL,
    [CuLimitareDataCalculPret] bit NULL,
    [DataMaxima] datetime NULL,
    [DataMinima] datetime NULL,
    [Deviz] varchar(255) NULL,
    [nrPlansa1] varchar(255) NULL,
    [nrProiect1] varchar(255) NULL,
    [PozDev] varchar(255) NULL,
    [PozitieConcatenat] varchar(255) NULL,
    [PozitieDeviz] bigint NULL,
    [PozitieInvestitie] int NULL,
    [PozitieObiect] bigint NULL,
    CONSTRAINT [PK_Deviz] PRIMARY KEY ([codDeviz])
)
GO

CREATE TABLE [DevizGeneralStructura] (
    [codDevizGeneral] bigint NULL,
    [codSablonDevizGeneral] bigint NULL,
    [codStructura] bigint NULL,
    [Denumire] varchar(255) NULL,
    [StrPozitie] varchar(255) NULL,
    [codParinte] bigint NULL,
    [Nivel] bigint NULL,
    [PozitieInParinte] bigint NULL
)
GO

CREATE TABLE [Dictionar] (
    [codDictionar] bigint NOT NULL,
    [denumire] varchar(255) NULL,
    [SimbolResursa] varchar(255) NULL,
    CONSTRAINT [PK_Dictionar] PRIMARY KEY ([codDictionar])
)
GO

CREATE TABLE [Documente] (
    [codDocument] int NOT NULL,
    [codColectie] bigint NULL,
    [Cale] varchar(255) NULL,
    [Titlu] varchar(255) NULL,
    CONSTRAINT [PK_Documente] PRIMARY KEY ([codDocument])
)
GO

CREATE TABLE [DosarRaportare] (
    [codDosarRaportare] bigint NULL,
    [codStructura] bigint NULL,
    [CuloareFont] varchar(255) NULL,
    [Denumire] varchar(255) NULL,
    [Descriere] nvarchar(max) NULL,
    [Extensie] varchar(max) NULL
)
GO

CREATE TABLE [Echipament] (
    [codEchipament] bigint NOT NULL,
    [codStructura] bigint NOT NULL,
    [Alte] nvarchar(max) NULL,
    [AltePr] nvarchar(max) NULL,
    [ConditiiG] nvarchar(max) NULL,
    [ConditiiGPr] nvarchar(max) NULL,
    [ConditiiS] nvarchar(max) NULL,
    [ConditiiSPr] nvarchar(max) NULL,
    [Denumire] nvarchar(max) NULL,
    [DenumireFisa] nvarchar(max) NULL,
    [Parametrii] nvarchar(max) NULL,
    [ParametriiPr] nvarchar(max) NULL,
    [Specificatii] nvarchar(max) NULL,
    [SpecificatiiPr] nvarchar(max) NULL,
    [UM] varchar(255) NULL,
    CONSTRAINT [PK__Echipament__42ACE4D4] PRIMARY KEY ([codEchipament], [codStructura])
)
GO

CREATE TABLE [EchipamentDecont] (
    [codDecont] bigint NOT NULL,
    [codEchipament] bigint NOT NULL,
    [codStructura] bigint NOT NULL,
    [Alte] nvarchar(max) NULL,
    [AltePr] nvarchar(max) NULL,
    [ConditiiG] nvarchar(max) NULL,
    [ConditiiGPr] nvarchar(max) NULL,
    [ConditiiS] nvarchar(max) NULL,
    [ConditiiSPr] nvarchar(max) NULL,
    [Denumire] nvarchar(max) NULL,
    [DenumireFisa] nvarchar(max) NULL,
    [Parametrii] nvarchar(max) NULL,
    [ParametriiPr] nvarchar(max) NULL,
    [Specificatii] nvarchar(max) NULL,
    [SpecificatiiPr] nvarchar(max) NULL,
    [UM] varchar(255) NULL,
    [Valoare] float NULL,
    CONSTRAINT [PK__EchipamentDecont__44952D46] PRIMARY KEY ([codDecont], [codEchipament], [codStructura])
)
GO

CREATE TABLE [Echipamente] (
    [codEchipament] bigint NOT NULL,
    [codFisaTehnica] bigint NULL,
    [Denumire] nvarchar(max) NULL,
    [UM] varchar(255) NULL,
    CONSTRAINT [PK_Echipamente] PRIMARY KEY ([codEchipament])
)
GO

CREATE TABLE [FisaTehnica] (
    [codFisaTehnica] bigint NOT NULL,
    [codColectie] bigint NULL,
    [Alte] nvarchar(max) NULL,
    [AltePr] nvarchar(max) NULL,
    [ConditiiG] nvarchar(max) NULL,
    [ConditiiGPr] nvarchar(max) NULL,
    [ConditiiS] nvarchar(max) NULL,
    [ConditiiSPr] nvarchar(max) NULL,
    [Denumire] nvarchar(max) NULL,
    [Parametrii] nvarchar(max) NULL,
    [ParametriiPr] nvarchar(max) NULL,
    [Specificatii] nvarchar(max) NULL,
    [SpecificatiiPr] nvarchar(max) NULL,
    CONSTRAINT [PK_FisaTehnica] PRIMARY KEY ([codFisaTehnica])
)
GO

CREATE TABLE [Fisier] (
    [codFisier] bigint NOT NULL,
    [CuloareFont] varchar(255) NULL,
    [Denumire] varchar(255) NULL,
    [Descriere] nvarchar(max) NULL,
    [Extensie] varchar(max) NULL,
    CONSTRAINT [PK_Fisier] PRIMARY KEY ([codFisier])
)
GO

CREATE TABLE [FisierVizivbilitate] (
    [codFisier] bigint NULL,
    [NivelStructuraMaxim] int NULL,
    [NivelStructuraMinim] int NULL,
    [TipColectie] bigint NULL,
    [Vizibil] bit NULL
)
GO

CREATE TABLE [GrupResursa] (
    [codDeviz] bigint NOT NULL,
    [codGrupResursa] bigint NOT NULL,
    [codSursa] bigint NULL,
    [Denumire] nvarchar(max) NULL,
    [DenumireAlternativa] nvarchar(max) NULL,
    [DistantaParcursa] float NULL,
    [GreutateMateriale] float NULL,
    [MaterialBeneficiar] float NULL,
    [Nivel] bigint NULL,
    [OreManopera] float NULL,
    [OreUtilaj] float NULL,
    [PozitieInDeviz] bigint NOT NULL,
    [PretUnitarManopera] float NULL,
    [PretUnitarMateriale] float NULL,
    [PretUnitarTransport] float NULL,
    [PretUnitarUtilaj] float NULL,
    [ProcentMaterialMarunt] float NULL,
    [Simbol] nvarchar(max) NULL,
    [Tip] varchar(255) NULL,
    [ToneTransportate] float NULL,
    [UM] varchar(255) NULL,
    [NotaSubsol] nvarchar(max) NULL,
    [PretUnitarUtilajElectric] float NULL,
    [PretUnitarUtilajTermic] float NULL,
    CONSTRAINT [PK_GrupResursa] PRIMARY KEY ([codDeviz], [codGrupResursa], [PozitieInDeviz])
)
GO

CREATE TABLE [GrupResursaDecont] (
    [codDecont] bigint NULL,
    [codDeviz] bigint NULL,
    [codGrupResursa] bigint NULL,
    [denumire] nvarchar(max) NULL,
    [DenumireAlternativa] nvarchar(max) NULL,
    [Nivel] bigint NULL,
    [PozitieInDeviz] bigint NULL,
    [ProcentMaterialMarunt] float NULL,
    [simbol] nvarchar(max) NULL,
    [Tip] varchar(255) NULL,
    [NotaSubsol] nvarchar(max) NULL,
    [PretUnitarUtilajElectric] float NULL,
    [PretUnitarUtilajTermic] float NULL,
    [PretUnitarManopera] float NULL,
    [PretUnitarMateriale] float NULL,
    [PretUnitarTransport] float NULL,
    [PretUnitarUtilaj] float NULL,
    [UM] varchar(255) NULL,
    [codSursa] bigint NULL,
    [DistantaParcursa] float NULL,
    [ToneTransportate] float NULL,
    [GreutateMateriale] float NULL,
    [MaterialBeneficiar] float NULL,
    [OreManopera] float NULL,
    [OreUtilaj] float NULL
)
GO

CREATE TABLE [GrupResursaParinti] (
    [codDeviz] bigint NULL,
    [codGrupResursa] bigint NULL,
    [codParinte] bigint NULL,
    [Cantitate] float NULL,
    [Explicitat] bit NULL,
    [FormulaCantitateNC] varchar(255) NULL,
    [IndexManopera] float NULL,
    [IndexMaterial] float NULL,
    [IndexTransport] float NULL,
    [IndexUtilaj] float NULL,
    [PozitieInDeviz] bigint NULL,
    [PozitieInParinte] bigint NULL,
    [SporManopera] float NULL,
    [SporMaterial] float NULL,
    [SporTransport] float NULL,
    [SporUtilaj] float NULL
)
GO

CREATE TABLE [GrupResursaParintiDecont] (
    [codDecont] bigint NULL,
    [codDeviz] bigint NULL,
    [codGrupResursa] bigint NULL,
    [codParinte] bigint NULL,
    [Adaugat] float NULL,
    [cantitate] float NULL,
    [Ofertat] float NULL,
    [PozitieInDeviz] bigint NULL,
    [Realizat] float NULL,
    [RealizatAnterior] float NULL,
    [Renuntat] float NULL,
    [RenuntatAnterior] float NULL,
    [Explicitat] bit NULL,
    [PozitieInParinte] bigint NULL,
    [FormulaCantitateNC] varchar(255) NULL,
    [IndexManopera] float NULL,
    [IndexMaterial] float NULL,
    [IndexTransport] float NULL,
    [IndexUtilaj] float NULL,
    [SporManopera] float NULL,
    [SporMaterial] float NULL,
    [SporTransport] float NULL,
    [SporUtilaj] float NULL
)
GO

CREATE TABLE [ImaginiInRapoarte] (
    [codImagine] int NOT NULL,
    [Cale] varchar(255) NULL,
    [Denumire] varchar(255) NULL,
    [Descriere] nvarchar(max) NULL,
    CONSTRAINT [PK_ImaginiInRapoarte] PRIMARY KEY ([codImagine])
)
GO

CREATE TABLE [IndexReferinta] (
    [DataPretReferinta] datetime NULL,
    [IndexPretReferinta] int NULL
)
GO

CREATE TABLE [Indicatoare] (
    [codIndicator] bigint NOT NULL,
    [codArticol] bigint NULL,
    [codCapitol] bigint NULL,
    [codColectie] bigint NULL,
    [codVarianta] bigint NULL,
    [BifaFiltru] bit NULL,
    [Denumire] varchar(255) NULL,
    [DenumireArticol] varchar(255) NULL,
    [DenumireCapitol] varchar(255) NULL,
    [DenumireColectie] varchar(255) NULL,
    [DenumireIndicator] varchar(255) NULL,
    [DenumireVarianta] varchar(255) NULL,
    [SeriePachetDC] varchar(255) NULL,
    [Simbol] varchar(255) NULL,
    [UM] varchar(255) NULL,
    [Versiune] varchar(255) NULL,
    CONSTRAINT [PK_Indicatoare] PRIMARY KEY ([codIndicator])
)
GO

CREATE TABLE [indiceCAEN] (
    [codCAEN] int NULL,
    [codIndice] int NULL,
    [Data] datetime NULL,
    [DataPretRef] datetime NULL,
    [PrefixData] bigint NULL,
    [PrefixPretRef] int NULL,
    [Valoare] float NULL,
    [Versiune] varchar(255) NULL
)
GO

CREATE TABLE [IndiceTotal] (
    [codIndiceTotal] int NOT NULL,
    [Data] datetime NULL,
    [Valoare] float NULL,
    [ValoareCarburant] float NULL,
    [ValoareEnergie] float NULL,
    CONSTRAINT [PK_IndiceTotal] PRIMARY KEY ([codIndiceTotal])
)
GO

CREATE TABLE [Indici] (
    [codDeviz] bigint NULL,
    [codIndice] int NULL,
    [codRecapitulatie] bigint NULL,
    [AplicatGreutateMaterial] bit NULL,
    [AplicatManopera] bit NULL,
    [AplicatMaterial] bit NULL,
    [AplicatOreManopera] bit NULL,
    [AplicatTransport] bit NULL,
    [AplicatUtilaj] bit NULL,
    [Denumire] varchar(255) NULL,
    [Nivel] bigint NULL,
    [Pozitie] int NULL,
    [TipValoare] varchar(255) NULL,
    [Valoare] float NULL
)
GO

CREATE TABLE [IndiciDecont] (
    [codDecont] bigint NULL,
    [codDeviz] bigint NULL,
    [codIndice] int NULL,
    [codRecapitulatie] int NULL,
    [AplicatGreutateMaterial] bit NULL,
    [AplicatManopera] bit NULL,
    [AplicatMaterial] bit NULL,
    [AplicatOreManopera] bit NULL,
    [AplicatTransport] bit NULL,
    [AplicatUtilaj] bit NULL,
    [Denumire] varchar(255) NULL,
    [Nivel] bigint NULL,
    [Pozitie] int NULL,
    [TipValoare] varchar(255) NULL,
    [Valoare] float NULL
)
GO

CREATE TABLE [IndiciRecapitulatii] (
    [CodIndice] int NOT NULL,
    [codCategorie] bigint NULL,
    [aplicat] varchar(255) NULL,
    [Denumire] varchar(255) NULL,
    [Tip] varchar(255) NULL,
    CONSTRAINT [PK_IndiciRecapitulatii] PRIMARY KEY ([CodIndice])
)
GO

CREATE TABLE [IstoricCautare] (
    [Cheie] varchar(255) NULL,
    [Tabela] varchar(255) NULL
)
GO

CREATE TABLE [IstoricInterogari] (
    [codInterogare] int NULL,
    [Interogare] varchar(255) NULL
)
GO

CREATE TABLE [ISUQID_NOSELXXXDATA] (
    [ID] int NULL,
    [ISUQCTRLDXK] varchar(max) NULL,
    [SelectedForDelete] bit NULL
)
GO

CREATE TABLE [Judete] (
    [codJudet] int NOT NULL,
    [Judet] varchar(255) NULL,
    CONSTRAINT [PK_Judete] PRIMARY KEY ([codJudet])
)
GO

CREATE TABLE [Link_BazaPret_Manopera] (
    [codBazaPret] int NULL,
    [codManopera] int NULL,
    [codPretManopera] int NULL,
    [DataSetarePret] datetime NULL
)
GO

CREATE TABLE [Link_BazaPret_Material] (
    [codBazaPret] int NULL,
    [codMaterial] int NULL,
    [codPretManopera] int NULL,
    [codPretMaterialOferta] int NULL,
    [DataSetarePret] datetime NULL,
    [Denumire] varchar(255) NULL
)
GO

CREATE TABLE [Link_BazaPret_Transport] (
    [codBazaPret] int NULL,
    [codPretTransport] int NULL,
    [codTransport] int NULL,
    [DataSetarePret] datetime NULL
)
GO

CREATE TABLE [Link_BazaPret_Utilaj] (
    [codBazaPret] int NULL,
    [codPretUtilaj] int NULL,
    [codUtilaj] int NULL,
    [DataSetarePret] datetime NULL
)
GO

CREATE TABLE [Link_Decont_Deviz] (
    [codDecont] bigint NOT NULL,
    [codDeviz] bigint NOT NULL,
    [CheltDirManopera] float NULL,
    [CheltDirMaterial] float NULL,
    [CheltDirTransport] float NULL,
    [CheltDirUtilaj] float NULL,
    [cursEuro] float NULL,
    [Data] datetime NULL,
    [DataCurs] datetime NULL,
    [DataEnergie] datetime NULL,
    [DataIndiceTotal] datetime NULL,
    [DataPretCarburant] datetime NULL,
    [DataSalariuMediu] datetime NULL,
    [denumire] nvarchar(max) NULL,
    [GreutateMateriale] float NULL,
    [OreManopera] float NULL,
    [PretCarburant] float NULL,
    [PretEnergie] float NULL,
    [SalariuMediu] float NULL,
    [Valoare] float NULL,
    [ValoareIndiceTotal] float NULL,
    [ValoareIndiceTotalCarburant] float NULL,
    [ValoareIndiceTotalEnergie] float NULL,
    [CheltDirUtilajElectric] float NULL,
    [CheltDirUtilajTermic] float NULL,
    [DataCalcul] datetime NULL,
    [Cantitate] float NULL,
    [codDictionar] bigint NULL,
    [codInvestitie] bigint NULL,
    [codObiect] int NULL,
    [codParinte] bigint NULL,
    [codPretInitial] bigint NULL,
    [codRecapitulatie] int NULL,
    [codSubContractant] bigint NULL,
    [__x__] __x__ NULL,
    [Antreprenor] varchar(255) NULL,
    [Baza_pret] varchar(255) NULL,
    [CorpDevizSalvat] bit NULL,
    [CuloareAfisata] varchar(255) NULL,
    [Data_generare] datetime NULL,
    [DataInceput] datetime NULL,
    [DataInceputCalculPret] datetime NULL,
    [DataSetarePret] datetime NULL,
    [DataSfarsit] datetime NULL,
    [DataSfarsitCalculPret] datetime NULL,
    [IndexManoperaArticol] float NULL,
    [IndexMaterialArticol] float NULL,
    [IndexTransportArticol] float NULL,
    [IndexUtilajArticol] float NULL,
    [Investitia] varchar(255) NULL,
    [MaterialBeneficiar] float NULL,
    [Moneda] varchar(255) NULL,
    [Obiect] bit NULL,
    [Pozitie] int NULL,
    [ReadOnly] bit NULL,
    [Reprezentativ] bit NULL,
    [Simbol] nvarchar(max) NULL,
    [Spor_manopera] float NULL,
    [Spor_materiale] float NULL,
    [Spor_utilaj] float NULL,
    [SporMan] float NULL,
    [SporManoperaArticol] float NULL,
    [SporMat] float NULL,
    [SporMaterialArticol] float NULL,
    [SporTra] float NULL,
    [SporTransportArticol] float NULL,
    [SporUti] float NULL,
    [SporUtilajArticol] float NULL,
    [StructuraDeviz] varchar(255) NULL,
    [StructuraObiect] varchar(255) NULL,
    [SursaPret] varchar(255) NULL,
    [TipColectie] bigint NULL,
    [Total] float NULL,
    [UM] varchar(255) NULL,
    [Valoare_manopera] float NULL,
    [Valoare_material] float NULL,
    [Valoare_utilaj] float NULL,
    [ValoareActuala] float NULL,
    [ValoareCalculata] float NULL,
    [ValoareEstimata] float NULL,
    [ValoareEstimataManopera] float NULL,
    [ValoareEstimataMaterial] float NULL,
    [ValoareEstimataTransport] float NULL,
    [ValoareEstimataUtilaj] float NULL,
    [ValoareRecapitulatie] float NULL,
    [codCaracteristica] int NULL,
    [autonr] bigint NULL,
    [BP] varchar(255) NULL,
    [CuLimitareDataCalculPret] bit NULL,
    [DataMaxima] datetime NULL,
    [DataMinima] datetime NULL,
    [Deviz] varchar(255) NULL,
    [nrPlansa1] varchar(255) NULL,
    [nrProiect1] varchar(255) NULL,
    [PozDev] varchar(255) NULL,
    [PozitieConcatenat] varchar(255) NULL,
    [PozitieDeviz] bigint NULL,
    [PozitieInvestitie] int NULL,
    [PozitieObiect] bigint NULL,
    CONSTRAINT [PK_Link_Decont_Deviz] PRIMARY KEY ([codDecont], [codDeviz])
)
GO

CREATE TABLE [Link_Decont_EchipamentDecont] (
    [codDecont] bigint NULL,
    [codEchipament] bigint NULL,
    [codPartener] int NULL,
    [codStructura] bigint NULL,
    [Adaugat] float NULL,
    [Cantitate] float NULL,
    [DataPret] datetime NULL,
    [DenumirePartener] varchar(255) NULL,
    [EchipamentBeneficiar] bit NULL,
    [Moneda] varchar(255) NULL,
    [NotaSubsol] nvarchar(max) NULL,
    [Ofertat] float NULL,
    [Piese] float NULL,
    [Pozitie] int NULL,
    [Pret] float NULL,
    [Realizat] float NULL,
    [RealizatAnterior] float NULL,
    [Renuntat] float NULL,
    [RenuntatAnterior] float NULL,
    [TipValoarePiese] varchar(max) NULL,
    [TipValoareTransport] varchar(max) NULL,
    [Transport] float NULL
)
GO

CREATE TABLE [Link_Decont_GrupResursaDecont] (
    [codDecont] bigint NULL,
    [codDeviz] bigint NULL,
    [codGrupResursa] bigint NULL,
    [Adaugat] float NULL,
    [IndexManopera] float NULL,
    [IndexMaterial] float NULL,
    [IndexTransport] float NULL,
    [IndexUtilaj] float NULL,
    [Ofertat] float NULL,
    [PozitieInDeviz] bigint NULL,
    [Realizat] float NULL,
    [RealizatAnterior] float NULL,
    [Renuntat] float NULL,
    [RenuntatAnterior] float NULL,
    [SporManopera] float NULL,
    [SporMaterial] float NULL,
    [SporTransport] float NULL,
    [SporUtilaj] float NULL,
    [Cantitate] float NULL,
    [Explicitat] bit NULL,
    [FormulaCantitateNC] varchar(255) NULL,
    [PozitieInParinte] bigint NULL
)
GO

CREATE TABLE [Link_Deviz_GrupResursa] (
    [codDeviz] bigint NULL,
    [codGrupResursa] bigint NULL,
    [Cantitate] float NULL,
    [Explicitat] bit NULL,
    [FormulaCantitateNC] varchar(255) NULL,
    [IndexManopera] float NULL,
    [IndexMaterial] float NULL,
    [IndexTransport] float NULL,
    [IndexUtilaj] float NULL,
    [PozitieInDeviz] bigint NULL,
    [PozitieInParinte] bigint NULL,
    [SporManopera] float NULL,
    [SporMaterial] float NULL,
    [SporTransport] float NULL,
    [SporUtilaj] float NULL
)
GO

CREATE TABLE [Link_DevizGeneralStructura_Structura] (
    [codDevizGeneral] bigint NULL,
    [codNod] int NULL,
    [codParinte] bigint NULL,
    [codStructura] bigint NULL,
    [codStructura_Deviz] bigint NULL,
    [CuloareFont] varchar(255) NULL,
    [Denumire] varchar(255) NULL,
    [HasSubfolders] bit NULL,
    [ImageIndex] int NULL,
    [IsFolder] bit NULL,
    [Nivel] bigint NULL,
    [SelectedImageIndex] bit NULL,
    [Simbol] nvarchar(max) NULL,
    [ToolTip] varchar(255) NULL,
    [ValoarePreluataDinDeviz] float NULL
)
GO

CREATE TABLE [Link_DosarRaportare_Structura] (
    [codDosarRaportare] bigint NULL,
    [codFisier] bigint NULL,
    [codStructura] bigint NULL,
    [Denumire] nvarchar(max) NULL,
    [Descriere] nvarchar(max) NULL,
    [IncludeInCuprins] bit NULL,
    [NrPaginiRaport] varchar(255) NULL,
    [PaginaStart] int NULL,
    [PaginaStartUrmatorulRaport] bigint NULL,
    [Pozitia] bigint NULL,
    [Tipareste] bit NULL
)
GO

CREATE TABLE [Link_Echipamente_FisaTehnica] (
    [codEchipament] bigint NULL,
    [codFisaTehnica] bigint NULL
)
GO

CREATE TABLE [Link_GrupResursa_Resursa] (
    [codDeviz] bigint NULL,
    [codGrupResursa] bigint NULL,
    [codLista] int NULL,
    [codResursa] bigint NULL,
    [Cantitate] float NULL,
    [CantitateBeneficiar] float NULL,
    [DenumireLista] varchar(255) NULL,
    [DistantaParcursa] float NULL,
    [Expandat] bit NULL,
    [Explicitat] bit NULL,
    [FiltruResurse] varchar(255) NULL,
    [FiltruUM] varchar(255) NULL,
    [FormulaCantitateNC] varchar(255) NULL,
    [IndexManopera] float NULL,
    [IndexMaterial] float NULL,
    [IndexTransport] float NULL,
    [IndexUtilaj] float NULL,
    [PozitieImplicit] bigint NULL,
    [PozitieInArticol] bigint NULL,
    [PozitieInDeviz] bigint NULL,
    [R] varchar(255) NULL,
    [Resursa] varchar(255) NULL,
    [SporManopera] float NULL,
    [SporMaterial] float NULL,
    [SporTransport] float NULL,
    [SporUtilaj] float NULL,
    [Sursa] varchar(255) NULL,
    [TipBeneficiar] bigint NULL,
    [UMLista] varchar(255) NULL
)
GO

CREATE TABLE [Link_GrupResursaDecont_ResursaDecont] (
    [codDecont] bigint NULL,
    [codDeviz] bigint NULL,
    [codGrupResursa] bigint NULL,
    [codResursa] bigint NULL,
    [Adaugat] float NULL,
    [Cantitate] float NULL,
    [Ofertat] float NULL,
    [PozitieInArticol] bigint NULL,
    [PozitieInDeviz] bigint NULL,
    [Realizat] float NULL,
    [RealizatAnterior] float NULL,
    [Renuntat] float NULL,
    [RenuntatAnterior] float NULL,
    [SporManopera] float NULL,
    [SporMaterial] float NULL,
    [SporTransport] float NULL,
    [SporUtilaj] float NULL,
    [CantitateBeneficiar] float NULL,
    [codLista] int NULL,
    [DenumireLista] varchar(255) NULL,
    [DistantaParcursa] float NULL,
    [FiltruResurse] varchar(255) NULL,
    [FiltruUM] varchar(255) NULL,
    [FormulaCantitateNC] varchar(255) NULL,
    [IndexManopera] float NULL,
    [IndexMaterial] float NULL,
    [IndexTransport] float NULL,
    [IndexUtilaj] float NULL,
    [PozitieImplicit] bigint NULL,
    [Sursa] varchar(255) NULL,
    [TipBeneficiar] bigint NULL,
    [UMLista] varchar(255) NULL,
    [Expandat] bit NULL,
    [Explicitat] bit NULL,
    [R] varchar(255) NULL,
    [Resursa] varchar(255) NULL
)
GO

CREATE TABLE [Link_ListaResurse_ListaGeneric] (
    [codListaGeneric] int NULL,
    [codListaResurse] bigint NULL
)
GO

CREATE TABLE [Link_ListaResurse_Manopera] (
    [codListaResurse] bigint NULL,
    [codManopera] bigint NULL,
    [Pozitie] bigint NULL,
    [Raport] float NULL,
    [Tip] bigint NULL
)
GO

CREATE TABLE [Link_ListaResurse_Material] (
    [codListaResurse] bigint NULL,
    [codMaterial] bigint NULL,
    [Pozitie] bigint NULL,
    [Raport] float NULL,
    [Tip] bigint NULL,
    [codCPSA] int NULL,
    [codMaterialOferta] int NULL,
    [codPretMaterialOferta] int NULL,
    [Data] datetime NULL,
    [DataPretRef] datetime NULL,
    [IndexPretReferinta] int NULL,
    [MaterialeReferinta] varchar(255) NULL,
    [Moneda] varchar(255) NULL,
    [prefixPretRef] int NULL,
    [Pret] float NULL,
    [Versiune] varchar(255) NULL
)
GO

CREATE TABLE [Link_ListaResurse_Transport] (
    [codListaResurse] bigint NULL,
    [codTransport] bigint NULL,
    [Pozitie] bigint NULL,
    [Raport] float NULL,
    [Tip] bigint NULL
)
GO

CREATE TABLE [Link_ListaResurse_Utilaj] (
    [codListaResurse] bigint NULL,
    [codUtilaj] int NULL,
    [Pozitie] int NULL,
    [Raport] float NULL,
    [Tip] varchar(255) NULL
)
GO

CREATE TABLE [Link_Manopera_COR] (
    [codCOR] int NULL,
    [codCOR2] int NULL,
    [codManopera] bigint NULL
)
GO

CREATE TABLE [Link_Manopera_ManoperaOferta] (
    [codManopera] int NULL,
    [codManoperaOferta] int NULL
)
GO

CREATE TABLE [Link_MaterialOferta_CPSA] (
    [codCAEN] int NULL,
    [codCPSA] int NULL,
    [codMaterialOferta] int NULL
)
GO

CREATE TABLE [Link_MaterialTehnologic_CPSA] (
    [codCAEN] bigint NULL,
    [codCPSA] bigint NULL,
    [codMaterial] bigint NULL
)
GO

CREATE TABLE [Link_MaterialTehnologic_MaterialOferta] (
    [codDecont] bigint NULL,
    [codGrup1] bigint NULL,
    [codGrup1Oferta] bigint NULL,
    [codGrup2] bigint NULL,
    [codGrup2Oferta] bigint NULL,
    [codMaterial] int NULL,
    [codMaterialOferta] int NULL,
    [codPartener] int NULL,
    [codSursa] bigint NULL,
    [CapacitateAuto] float NULL,
    [ConsumCarburant] float NULL,
    [DataPret] datetime NULL,
    [DataPretAuto] datetime NULL,
    [DataSetarePret] datetime NULL,
    [Denumire] varchar(255) NULL,
    [DenumireAlternativa] nvarchar(max) NULL,
    [DenumireAuto] varchar(255) NULL,
    [DenumireGrup1] varchar(255) NULL,
    [DenumireGrup1Oferta] varchar(255) NULL,
    [DenumireGrup2] varchar(255) NULL,
    [DenumireGrup2Oferta] varchar(255) NULL,
    [DenumireOferta] varchar(255) NULL,
    [DenumirePartener] varchar(255) NULL,
    [DistantaAuto] float NULL,
    [Greutate] float NULL,
    [Moneda] varchar(255) NULL,
    [MonedaCarburant] varchar(255) NULL,
    [MonedaPretAuto] varchar(255) NULL,
    [Pret] float NULL,
    [Pret449] float NULL,
    [PretCarburant] float NULL,
    [ProprietateAuto] varchar(255) NULL,
    [Raport] float NULL,
    [Simbol] nvarchar(max) NULL,
    [SimbolOferta] varchar(255) NULL,
    [SursaPret] varchar(255) NULL,
    [Tip] varchar(255) NULL,
    [TipUtilaj] varchar(255) NULL,
    [UM] varchar(255) NULL,
    [UMOferta] varchar(255) NULL,
    [VitezaAuto] float NULL
)
GO

CREATE TABLE [Link_NormaCompusa_Manopera] (
    [codManopera] bigint NULL,
    [codNormaCompusa] bigint NULL,
    [Cantitate] varchar(255) NULL,
    [Pozitie] bigint NULL
)
GO

CREATE TABLE [Link_NormaCompusa_Material] (
    [cod] int NULL,
    [codMaterial] bigint NULL,
    [codNormaCompusa] bigint NULL,
    [Cantitate] varchar(255) NULL,
    [Pozitie] bigint NULL,
    [Tip] varchar(255) NULL
)
GO

CREATE TABLE [Link_NormaCompusa_Transport] (
    [codNormaCompusa] bigint NULL,
    [codTransport] bigint NULL,
    [Cantitate] varchar(255) NULL,
    [Pozitie] bigint NULL
)
GO

CREATE TABLE [Link_NormaCompusa_Utilaj] (
    [codManopera] int NULL,
    [codNormaCompusa] bigint NULL,
    [codUtilaj] int NULL,
    [Cantitate] float NULL,
    [Pozitie] int NULL
)
GO

CREATE TABLE [Link_NormaCompusa_Variante] (
    [codNormaCompusa] bigint NULL,
    [codVarianta] bigint NULL,
    [Cantitate] float NULL,
    [CereMaterialLista] bit NULL,
    [Pozitie] int NULL
)
GO

CREATE TABLE [Link_OptiuniRaportare_Structura] (
    [codFisier] bigint NULL,
    [codOptiune] bigint NULL,
    [codStructura] bigint NULL,
    [Valoare] varchar(max) NULL
)
GO

CREATE TABLE [Link_RaportPartial_Structura] (
    [codRaportPartial] bigint NULL,
    [codStructura] bigint NULL
)
GO

CREATE TABLE [Link_Recapitulatii_IndiciRecapitulatii] (
    [CodIndice] int NULL,
    [CodRecapitulatie] int NULL,
    [Pozitie] int NULL,
    [TipValoare] varchar(255) NULL,
    [Valoare] float NULL
)
GO

CREATE TABLE [Link_Structura_Echipament] (
    [codEchipament] bigint NULL,
    [codPartener] int NULL,
    [codStructura] bigint NULL,
    [Cantitate] float NULL,
    [DataPret] datetime NULL,
    [DenumirePartener] varchar(255) NULL,
    [EchipamentBeneficiar] bit NULL,
    [Moneda] varchar(255) NULL,
    [NotaSubsol] nvarchar(max) NULL,
    [Piese] float NULL,
    [Pozitie] int NULL,
    [Pret] float NULL,
    [TipValoarePiese] varchar(max) NULL,
    [TipValoareTransport] varchar(max) NULL,
    [Transport] float NULL
)
GO

CREATE TABLE [Link_Structura_Fisier] (
    [codFisier] bigint NULL,
    [codStructura] bigint NULL
)
GO

CREATE TABLE [Link_Utilaj_UtilajOferta] (
    [codUtilaj] int NULL,
    [codUtilajOferta] bigint NULL
)
GO

CREATE TABLE [Link_Variante_ListaResurse] (
    [codListaResurse] bigint NULL,
    [codVarianta] bigint NULL,
    [Cantitate] float NULL,
    [DenumireLista] varchar(255) NULL,
    [FiltruResurse] varchar(255) NULL,
    [FiltruUM] varchar(255) NULL,
    [Pozitie] bigint NULL,
    [PozitieImplicit] bigint NULL
)
GO

CREATE TABLE [Link_Variante_Manopera] (
    [codManopera] bigint NULL,
    [CodMaterial] int NULL,
    [codVarianta] bigint NULL,
    [Cantitate] float NULL,
    [Pozitie] bigint NULL
)
GO

CREATE TABLE [Link_Variante_Material] (
    [codMaterial] int NULL,
    [codVarianta] bigint NULL,
    [Cantitate] float NULL,
    [Pozitie] int NULL
)
GO

CREATE TABLE [Link_Variante_Transport] (
    [codTransport] int NULL,
    [codVarianta] bigint NULL,
    [Cantitate] float NULL,
    [Pozitie] int NULL
)
GO

CREATE TABLE [Link_Variante_Utilaj] (
    [codUtilaj] bigint NULL,
    [codVarianta] bigint NULL,
    [Cantitate] float NULL,
    [Pozitie] bigint NULL
)
GO

CREATE TABLE [ListaResurse] (
    [codEx] varchar(255) NULL,
    [codListaResurse] bigint NOT NULL,
    [Denumire] varchar(255) NULL,
    [Tip] varchar(255) NULL,
    [UM] varchar(255) NULL,
    [codManopera] int NULL,
    [codMaterial] int NULL,
    [codTransport] int NULL,
    [codUtilaj] int NULL,
    [Greutate] float NULL,
    [ResursaNoua] int NULL,
    CONSTRAINT [PK_ListaResurse] PRIMARY KEY ([codListaResurse])
)
GO

CREATE TABLE [Manopera] (
    [codManopera] bigint NOT NULL,
    [codEx] varchar(255) NULL,
    [Denumire] varchar(255) NULL,
    [Greutate] float NULL,
    [Pret449] float NULL,
    [UM] varchar(255) NULL,
    CONSTRAINT [PK_Manopera] PRIMARY KEY ([codManopera])
)
GO

CREATE TABLE [MaterialOferta] (
    [codMaterialOferta] int NOT NULL,
    [codEx] varchar(255) NULL,
    [codPartener] int NULL,
    [Data_DC] datetime NULL,
    [DataExpirare_DC] datetime NULL,
    [Denumire] varchar(255) NULL,
    [Furnizor_DC] varchar(255) NULL,
    [Judet_DC] varchar(255) NULL,
    [Moneda_DC] varchar(255) NULL,
    [Pret_DC] float NULL,
    [UM] varchar(255) NULL,
    CONSTRAINT [PK_MaterialOferta] PRIMARY KEY ([codMaterialOferta])
)
GO

CREATE TABLE [MaterialTehnologic] (
    [codMaterial] bigint NOT NULL,
    [codCAEN] int NULL,
    [codEx] varchar(255) NULL,
    [codGrupaMateriale_DC] int NULL,
    [CAEN_DC] varchar(255) NULL,
    [DataSetarePret_DC] datetime NULL,
    [DataValidare_DC] datetime NULL,
    [Denumire] varchar(255) NULL,
    [FolositInLista_DC] bit NULL,
    [FolositInVariante_DC] bit NULL,
    [Greutate] float NULL,
    [Grupa_DC] varchar(255) NULL,
    [GrupaMateriale_DC] varchar(255) NULL,
    [Index449New] bigint NULL,
    [IndexPret_DC] float NULL,
    [MonedaPret_DC] varchar(255) NULL,
    [MonedaPretulMeu_DC] varchar(255) NULL,
    [Obs_DC] varchar(255) NULL,
    [Owner_DC] varchar(255) NULL,
    [Pret449] float NULL,
    [Pret449New] float NULL,
    [Pret_DC] float NULL,
    [PretulMeu_DC] float NULL,
    [Simbol] nvarchar(max) NULL,
    [TipPret_DC] varchar(255) NULL,
    [UM] varchar(255) NULL,
    [Validat_DC] bit NULL,
    [WebSite_DC] varchar(255) NULL,
    CONSTRAINT [PK_MaterialTehnologic] PRIMARY KEY ([codMaterial])
)
GO

CREATE TABLE [NiveluriCoeficienti] (
    [codRecapitulatie] bigint NULL,
    [Denumire] varchar(255) NULL,
    [Nivel] bigint NULL
)
GO

CREATE TABLE [NormaCompusa] (
    [codNormaCompusa] bigint NOT NULL,
    [codArticol] bigint NULL,
    [Denumire] varchar(255) NULL,
    [Simbol] varchar(255) NULL,
    [Um] varchar(255) NULL,
    CONSTRAINT [PK_NormaCompusa] PRIMARY KEY ([codNormaCompusa])
)
GO

CREATE TABLE [NotaSubsol] (
    [codNota] int NOT NULL,
    [codColectie] bigint NULL,
    [Denumire] varchar(255) NULL,
    [Detalii] varchar(max) NULL,
    CONSTRAINT [PK_NotaSubsol] PRIMARY KEY ([codNota])
)
GO

CREATE TABLE [OptiuniRap] (
    [codOptiune] bigint NOT NULL,
    [CorespondentLinie] varchar(255) NULL,
    [Denumire] varchar(255) NULL,
    [Descriere] nvarchar(max) NULL,
    [Optiune] varchar(255) NULL,
    [Pozitie] int NULL,
    [tip] bigint NULL,
    CONSTRAINT [PK_OptiuniRap] PRIMARY KEY ([codOptiune])
)
GO

CREATE TABLE [Parametri] (
    [codParametru] int NOT NULL,
    [codCategorie] bigint NULL,
    [Denumire] varchar(255) NULL,
    [Formula] varchar(255) NULL,
    [Simbol] nvarchar(max) NULL,
    [UM] varchar(255) NULL,
    CONSTRAINT [PK_Parametri] PRIMARY KEY ([codParametru])
)
GO

CREATE TABLE [ParametriiNC] (
    [codNormaCompusa] bigint NULL,
    [codParametruNC] bigint NULL,
    [Denumire] varchar(255) NULL,
    [Diferenta] varchar(255) NULL,
    [Formula] varchar(255) NULL,
    [Simbol] varchar(255) NULL,
    [UM] varchar(255) NULL
)
GO

CREATE TABLE [ParametriiNC_GrupResursa] (
    [codDeviz] bigint NULL,
    [codGrupResursa] bigint NULL,
    [codParametruNC] bigint NULL,
    [Denumire] varchar(255) NULL,
    [Formula] varchar(255) NULL,
    [PozitieInDeviz] bigint NULL,
    [Simbol] nvarchar(max) NULL,
    [UM] varchar(255) NULL
)
GO

CREATE TABLE [ParametriiNC_GrupResursaDecont] (
    [codDecont] bigint NULL,
    [codDeviz] bigint NULL,
    [codGrupResursa] bigint NULL,
    [codParametruNC] bigint NULL,
    [Denumire] varchar(255) NULL,
    [Formula] varchar(255) NULL,
    [PozitieInDeviz] bigint NULL,
    [Simbol] nvarchar(max) NULL,
    [UM] varchar(255) NULL
)
GO

CREATE TABLE [ParcAuto] (
    [codAuto] int NULL,
    [codTipAuto] int NULL,
    [Capacitatea] float NULL,
    [Denumire] varchar(255) NULL,
    [Proprietatea] varchar(255) NULL,
    [VitezaMedie] smallint NULL
)
GO

CREATE TABLE [Parteneri] (
    [codPartener] int NOT NULL,
    [CodCM] bigint NULL,
    [CodFiscal] varchar(255) NULL,
    [CodPostal] varchar(255) NULL,
    [Adresa] varchar(255) NULL,
    [Atribute] varchar(255) NULL,
    [Banca] varchar(255) NULL,
    [BifaFiltru] bit NULL,
    [CNPContact] varchar(255) NULL,
    [Cont] varchar(255) NULL,
    [Contact] varchar(255) NULL,
    [Denumire] varchar(255) NULL,
    [Email] varchar(255) NULL,
    [Fax] varchar(255) NULL,
    [GrupaCM] varchar(255) NULL,
    [Localitate] varchar(255) NULL,
    [Mobil] varchar(255) NULL,
    [RegCom] varchar(255) NULL,
    [Telefon] varchar(255) NULL,
    [TreeJud] bit NULL,
    CONSTRAINT [PK_Parteneri] PRIMARY KEY ([codPartener])
)
GO

CREATE TABLE [ParteneriStructura] (
    [CodCM] bigint NULL,
    [CodFiscal] varchar(255) NULL,
    [codPartener] int NULL,
    [CodPostal] varchar(255) NULL,
    [codStructura] bigint NULL,
    [Adresa] varchar(255) NULL,
    [Atribute] varchar(255) NULL,
    [Banca] varchar(255) NULL,
    [BifaFiltru] bit NULL,
    [CNPContact] varchar(255) NULL,
    [Cont] varchar(255) NULL,
    [Contact] varchar(255) NULL,
    [Denumire] varchar(255) NULL,
    [Email] varchar(255) NULL,
    [Fax] varchar(255) NULL,
    [GrupaCM] varchar(255) NULL,
    [Localitate] varchar(255) NULL,
    [Mobil] varchar(255) NULL,
    [Pozitie] int NULL,
    [RegCom] varchar(255) NULL,
    [Relatie] varchar(255) NULL,
    [Telefon] varchar(255) NULL
)
GO

CREATE TABLE [PMT] (
    [codMaterial] int NULL,
    [Pret] float NULL
)
GO

CREATE TABLE [PretAuto] (
    [codPretAuto] int NOT NULL,
    [codAuto] int NULL,
    [Data] datetime NULL,
    [Moneda] varchar(255) NULL,
    [Pret] float NULL,
    CONSTRAINT [PK_PretAuto] PRIMARY KEY ([codPretAuto])
)
GO

CREATE TABLE [PretCarburant] (
    [data] datetime NULL,
    [Pret] float NULL
)
GO

CREATE TABLE [PretEchipament] (
    [codPretEchipament] bigint NOT NULL,
    [codEchipament] bigint NULL,
    [codPartener] int NULL,
    [Data] datetime NULL,
    [Moneda] varchar(255) NULL,
    [Pret] float NULL,
    CONSTRAINT [PK_PretEchipament] PRIMARY KEY ([codPretEchipament]),
    CONSTRAINT [FK____PretEchipament____Parteneri] FOREIGN KEY ([codPartener]) REFERENCES [Parteneri] ([codPartener])
)
GO

CREATE TABLE [PretEnergieElectrica] (
    [data] datetime NULL,
    [PretEnergie] float NULL
)
GO

CREATE TABLE [PretManopera] (
    [codPretManopera] int NOT NULL,
    [codManopera] int NULL,
    [Data] datetime NULL,
    [IndexPretReferinta] int NULL,
    [Moneda] varchar(255) NULL,
    [prefixPretRef] int NULL,
    [Pret] float NULL,
    [Versiune] varchar(255) NULL,
    CONSTRAINT [PK_PretManopera] PRIMARY KEY ([codPretManopera])
)
GO

CREATE TABLE [PretMaterialOferta] (
    [codPretMaterialOferta] int NOT NULL,
    [codCAEN] int NULL,
    [codCPSA] int NULL,
    [CodEx] varchar(255) NULL,
    [codMaterialOferta] int NULL,
    [codPartener] int NULL,
    [Atribute] varchar(255) NULL,
    [Data] datetime NULL,
    [DataMax] datetime NULL,
    [DataPretRef] datetime NULL,
    [Denumire] varchar(255) NULL,
    [IndexPretReferinta] int NULL,
    [Localitate] varchar(255) NULL,
    [Moneda] varchar(255) NULL,
    [PrefixPretRef] int NULL,
    [Pret] float NULL,
    [UM] varchar(255) NULL,
    [Versiune] varchar(255) NULL,
    CONSTRAINT [PK_PretMaterialOferta] PRIMARY KEY ([codPretMaterialOferta])
)
GO

CREATE TABLE [PretMaterialTehnologic] (
    [codMaterial] int NULL,
    [IndexPretReferinta] int NULL,
    [Moneda] varchar(255) NULL,
    [prefixPretRef] int NULL,
    [Pret] float NULL,
    [Versiune] varchar(255) NULL
)
GO

CREATE TABLE [PretTransport] (
    [codPretTransport] int NOT NULL,
    [codTransport] int NULL,
    [Data] datetime NULL,
    [IndexPretReferinta] int NULL,
    [Moneda] varchar(255) NULL,
    [Pret] float NULL,
    CONSTRAINT [PK_PretTransport] PRIMARY KEY ([codPretTransport])
)
GO

CREATE TABLE [PretUtilaj] (
    [codPretUtilaj] int NOT NULL,
    [codUtilaj] int NULL,
    [Data] datetime NULL,
    [IndexPretReferinta] int NULL,
    [Moneda] varchar(255) NULL,
    [prefixPretRef] int NULL,
    [Pret] float NULL,
    [Versiune] varchar(255) NULL,
    CONSTRAINT [PK_PretUtilaj] PRIMARY KEY ([codPretUtilaj])
)
GO

CREATE TABLE [PretUtilajOferta] (
    [codPretUtilajOferta] int NOT NULL,
    [codUtilajOferta] bigint NULL,
    [Data] datetime NULL,
    [IndexPretReferinta] int NULL,
    [Moneda] varchar(255) NULL,
    [Pret] float NULL,
    CONSTRAINT [PK_PretUtilajOferta] PRIMARY KEY ([codPretUtilajOferta])
)
GO

CREATE TABLE [RaportPartial] (
    [codRaportPartial] bigint NULL,
    [codStructura] bigint NULL,
    [Denumire] varchar(255) NULL
)
GO

CREATE TABLE [Recapitulatie] (
    [codDeviz] bigint NOT NULL,
    [codRecapitulatie] bigint NOT NULL,
    [Denumire] varchar(255) NULL,
    [TotalIndiciGreutateMaterial_0] float NULL,
    [TotalIndiciGreutateMaterial_1] float NULL,
    [TotalIndiciGreutateMaterial_2] float NULL,
    [TotalIndiciGreutateMaterial_3] float NULL,
    [TotalIndiciManopera_0] float NULL,
    [TotalIndiciManopera_1] float NULL,
    [TotalIndiciManopera_2] float NULL,
    [TotalIndiciManopera_3] float NULL,
    [TotalIndiciMaterial_0] float NULL,
    [TotalIndiciMaterial_1] float NULL,
    [TotalIndiciMaterial_2] float NULL,
    [TotalIndiciMaterial_3] float NULL,
    [TotalIndiciOreManopera_0] float NULL,
    [TotalIndiciOreManopera_1] float NULL,
    [TotalIndiciOreManopera_2] float NULL,
    [TotalIndiciOreManopera_3] float NULL,
    [TotalIndiciTransport_0] float NULL,
    [TotalIndiciTransport_1] float NULL,
    [TotalIndiciTransport_2] float NULL,
    [TotalIndiciTransport_3] float NULL,
    [TotalIndiciUtilaj_0] float NULL,
    [TotalIndiciUtilaj_1] float NULL,
    [TotalIndiciUtilaj_2] float NULL,
    [TotalIndiciUtilaj_3] float NULL,
    CONSTRAINT [PK_Recapitulatie] PRIMARY KEY ([codRecapitulatie], [codDeviz])
)
GO

CREATE TABLE [RecapitulatieDecont] (
    [codDecont] bigint NOT NULL,
    [codDeviz] bigint NOT NULL,
    [codRecapitulatie] int NOT NULL,
    [Denumire] varchar(255) NULL,
    [TotalIndiciGreutateMaterial_0] float NULL,
    [TotalIndiciGreutateMaterial_1] float NULL,
    [TotalIndiciGreutateMaterial_2] float NULL,
    [TotalIndiciGreutateMaterial_3] float NULL,
    [TotalIndiciManopera_0] float NULL,
    [TotalIndiciManopera_1] float NULL,
    [TotalIndiciManopera_2] float NULL,
    [TotalIndiciManopera_3] float NULL,
    [TotalIndiciMaterial_0] float NULL,
    [TotalIndiciMaterial_1] float NULL,
    [TotalIndiciMaterial_2] float NULL,
    [TotalIndiciMaterial_3] float NULL,
    [TotalIndiciOreManopera_0] float NULL,
    [TotalIndiciOreManopera_1] float NULL,
    [TotalIndiciOreManopera_2] float NULL,
    [TotalIndiciOreManopera_3] float NULL,
    [TotalIndiciTransport_0] float NULL,
    [TotalIndiciTransport_1] float NULL,
    [TotalIndiciTransport_2] float NULL,
    [TotalIndiciTransport_3] float NULL,
    [TotalIndiciUtilaj_0] float NULL,
    [TotalIndiciUtilaj_1] float NULL,
    [TotalIndiciUtilaj_2] float NULL,
    [TotalIndiciUtilaj_3] float NULL,
    CONSTRAINT [PK_RecapitulatieDecont] PRIMARY KEY ([codDeviz], [codDecont], [codRecapitulatie])
)
GO

CREATE TABLE [Recapitulatii] (
    [CodRecapitulatie] bigint NOT NULL,
    [codColectie] bigint NULL,
    [Denumire] varchar(255) NULL,
    [Tip] bigint NULL,
    CONSTRAINT [PK_Recapitulatii] PRIMARY KEY ([CodRecapitulatie])
)
GO

CREATE TABLE [Resursa] (
    [codDeviz] bigint NULL,
    [codGrup1] bigint NULL,
    [codGrup1Oferta] bigint NULL,
    [codGrup2] bigint NULL,
    [codGrup2Oferta] bigint NULL,
    [codPartener] int NULL,
    [codPretSursa] bigint NULL,
    [codResursa] bigint NULL,
    [codSursa] bigint NULL,
    [CantitateBeneficiar] float NULL,
    [ConsumCarburant] float NULL,
    [DataPret] datetime NULL,
    [DataPretAuto] datetime NULL,
    [DataSetarePret] datetime NULL,
    [denumire] nvarchar(max) NULL,
    [DenumireAlternativa] nvarchar(max) NULL,
    [DenumireAuto] varchar(255) NULL,
    [DenumireGrup1] varchar(255) NULL,
    [DenumireGrup1Oferta] varchar(255) NULL,
    [DenumireGrup2] varchar(255) NULL,
    [DenumireGrup2Oferta] varchar(255) NULL,
    [DenumireOferta] varchar(255) NULL,
    [DenumirePartener] varchar(255) NULL,
    [DistantaAuto] float NULL,
    [Greutate] float NULL,
    [IndexPretReferinta] int NULL,
    [IndiceCAENOferta] float NULL,
    [IndiceTotalOferta] float NULL,
    [Moneda] varchar(255) NULL,
    [MonedaCarburant] varchar(255) NULL,
    [MonedaPretAuto] varchar(255) NULL,
    [NotaSubsol] nvarchar(max) NULL,
    [NrDevize] int NULL,
    [pret] float NULL,
    [Pret449] float NULL,
    [PretCarburant] float NULL,
    [ProprietateAuto] varchar(255) NULL,
    [R] varchar(255) NULL,
    [Simbol] nvarchar(max) NULL,
    [SimbolOferta] varchar(255) NULL,
    [SursaPret] varchar(255) NULL,
    [tip] bigint NULL,
    [TipUtilaj] varchar(255) NULL,
    [UM] varchar(255) NULL,
    [UMOferta] varchar(255) NULL,
    [VitezaAuto] float NULL,
    [AlteCheltuieli] float NULL,
    [CapacitateAuto] float NULL,
    [MonedaAlteCheltuieli] varchar(255) NULL,
    [MonedaPretManopera] varchar(255) NULL,
    [PretAuto] float NULL,
    [PretManopera] float NULL,
    [Semnificativ] bit NULL,
    [StringCalcul] varchar(max) NULL,
    [TipAuto] varchar(255) NULL
)
GO

CREATE TABLE [ResursaDecont] (
    [codDecont] bigint NOT NULL,
    [codDeviz] bigint NOT NULL,
    [codResursa] bigint NOT NULL,
    [CantitateBeneficiar] float NULL,
    [DecontarePret] float NULL,
    [DecontarePretAuto] float NULL,
    [denumire] nvarchar(max) NULL,
    [DenumireAlternativa] nvarchar(max) NULL,
    [Greutate] float NULL,
    [IndiceTotalDecont] float NULL,
    [IndiceTotalOferta] float NULL,
    [Moneda] varchar(255) NULL,
    [OfertarePret] float NULL,
    [OfertarePretAuto] float NULL,
    [Pret] float NULL,
    [Simbol] nvarchar(max) NULL,
    [Tip] varchar(255) NULL,
    [UM] varchar(255) NULL,
    [AlteCheltuieli] float NULL,
    [CapacitateAuto] float NULL,
    [codGrup1] bigint NULL,
    [codGrup1Oferta] bigint NULL,
    [codGrup2] bigint NULL,
    [codGrup2Oferta] bigint NULL,
    [codPartener] int NULL,
    [codPretSursa] bigint NULL,
    [codSursa] bigint NULL,
    [ConsumCarburant] float NULL,
    [DataPret] datetime NULL,
    [DataPretAuto] datetime NULL,
    [DataSetarePret] datetime NULL,
    [DenumireAuto] varchar(255) NULL,
    [DenumireGrup1] varchar(255) NULL,
    [DenumireGrup1Oferta] varchar(255) NULL,
    [DenumireGrup2] varchar(255) NULL,
    [DenumireGrup2Oferta] varchar(255) NULL,
    [DenumireOferta] varchar(255) NULL,
    [DenumirePartener] varchar(255) NULL,
    [DistantaAuto] float NULL,
    [IndexPretReferinta] int NULL,
    [IndiceCAENOferta] float NULL,
    [MonedaAlteCheltuieli] varchar(255) NULL,
    [MonedaCarburant] varchar(255) NULL,
    [MonedaPretAuto] varchar(255) NULL,
    [MonedaPretManopera] varchar(255) NULL,
    [NotaSubsol] nvarchar(max) NULL,
    [Pret449] float NULL,
    [PretAuto] float NULL,
    [PretCarburant] float NULL,
    [PretManopera] float NULL,
    [ProprietateAuto] varchar(255) NULL,
    [Semnificativ] bit NULL,
    [SimbolOferta] varchar(255) NULL,
    [StringCalcul] varchar(max) NULL,
    [SursaPret] varchar(255) NULL,
    [TipAuto] varchar(255) NULL,
    [TipUtilaj] varchar(255) NULL,
    [UMOferta] varchar(255) NULL,
    [VitezaAuto] float NULL,
    [OfertareCapacitateAuto] float NULL,
    [DecontareCapacitateAuto] float NULL,
    [OfertareConsumCarburant] float NULL,
    [OfertareDataPret] datetime NULL,
    [OfertareDataPretAuto] datetime NULL,
    [OfertareDataSetarePret] datetime NULL,
    [OfertareDenumireAuto] varchar(255) NULL,
    [DecontareDenumireAuto] varchar(255) NULL,
    [OfertareDenumireGrup1Oferta] varchar(255) NULL,
    [OfertareDenumireGrup2Oferta] varchar(255) NULL,
    [OfertareDenumireOferta] varchar(255) NULL,
    [OfertareDenumirePartener] varchar(255) NULL,
    [OfertareDistantaAuto] float NULL,
    [DecontareDistantaAuto] float NULL,
    [OfertareMoneda] varchar(255) NULL,
    [OfertareMonedaCarburant] varchar(255) NULL,
    [OfertareMonedaPretAuto] varchar(255) NULL,
    [OfertarePretCarburant] float NULL,
    [OfertareProprietateAuto] varchar(255) NULL,
    [DecontareProprietateAuto] varchar(255) NULL,
    [OfertareSimbolOferta] varchar(255) NULL,
    [OfertareStringCalcul] varchar(max) NULL,
    [OfertareSursaPret] varchar(255) NULL,
    [OfertareTipAuto] varchar(255) NULL,
    [DecontareTipAuto] varchar(255) NULL,
    [OfertareUMOferta] varchar(255) NULL,
    [OfertareVitezaAuto] float NULL,
    [DecontareVitezaAuto] float NULL,
    [OfertarecodGrup1Oferta] bigint NULL,
    [OfertarecodGrup2Oferta] bigint NULL,
    [OfertarecodPartener] int NULL,
    [DecontareAlteCheltuieli] float NULL,
    [DecontareConsumCarburant] float NULL,
    [DecontareDataPret] datetime NULL,
    [DecontareDataPretAuto] datetime NULL,
    [DecontareDataSetarePret] datetime NULL,
    [DecontareDenumireGrup1Oferta] varchar(255) NULL,
    [DecontareDenumireGrup2Oferta] varchar(255) NULL,
    [DecontareDenumireOferta] varchar(255) NULL,
    [DecontareDenumirePartener] varchar(255) NULL,
    [DecontareIndexPretReferinta] int NULL,
    [DecontareMoneda] varchar(255) NULL,
    [DecontareMonedaAlteCheltuieli] varchar(255) NULL,
    [DecontareMonedaCarburant] varchar(255) NULL,
    [DecontareMonedaPretAuto] varchar(255) NULL,
    [DecontareMonedaPretManopera] varchar(255) NULL,
    [DecontarePretCarburant] float NULL,
    [DecontarePretManopera] float NULL,
    [DecontareSimbolOferta] varchar(255) NULL,
    [DecontareStringCalcul] varchar(max) NULL,
    [DecontareSursaPret] varchar(255) NULL,
    [DecontareUMOferta] varchar(255) NULL,
    [DecontarecodGrup1Oferta] bigint NULL,
    [DecontarecodGrup2Oferta] bigint NULL,
    [DecontarecodPartener] int NULL,
    [DecontarecodPretSursa] bigint NULL,
    [IndiceCAENDecont] float NULL,
    [NrDevize] int NULL,
    [R] varchar(255) NULL,
    CONSTRAINT [PK_ResursaDecont] PRIMARY KEY ([codDeviz], [codDecont], [codResursa])
)
GO

CREATE TABLE [SablondevizGeneral] (
    [codSablonDevizGeneral] bigint NOT NULL,
    [codParinte] bigint NULL,
    [Denumire] varchar(255) NULL,
    [ReadOnly] bit NULL,
    CONSTRAINT [PK_SablondevizGeneral] PRIMARY KEY ([codSablonDevizGeneral])
)
GO

CREATE TABLE [SablonOptiuniRaportare] (
    [codFisier] bigint NOT NULL,
    [codOptiune] bigint NOT NULL,
    CONSTRAINT [PK_SablonOptiuniRaportare] PRIMARY KEY ([codOptiune], [codFisier])
)
GO

CREATE TABLE [SalariuMediu] (
    [data] datetime NULL,
    [Salariu] float NULL
)
GO

CREATE TABLE [sirCalculCantitate] (
    [codArt] bigint NULL,
    [codDeviz] bigint NOT NULL,
    [codGrupResursa] bigint NOT NULL,
    [codSir] bigint NOT NULL,
    [denumire] varchar(255) NULL,
    [Pozitie] int NULL,
    [PozitieInDeviz] bigint NOT NULL,
    [sirul] varchar(max) NULL,
    [Tip] tinyint NULL,
    CONSTRAINT [PK_sirCalculCantitate] PRIMARY KEY ([codDeviz], [codGrupResursa], [PozitieInDeviz], [codSir])
)
GO

CREATE TABLE [Structura] (
    [codStructura] bigint NOT NULL,
    [codCaracteristica] int NULL,
    [codDictionar] bigint NULL,
    [codParinte] bigint NULL,
    [codPretInitial] bigint NULL,
    [codRecapitulatie] int NULL,
    [codSubContractant] bigint NULL,
    [__x__] __x__ NULL,
    [autonr] bigint NULL,
    [BP] varchar(255) NULL,
    [Cantitate] float NULL,
    [CheltDirManopera] float NULL,
    [CheltDirMaterial] float NULL,
    [CheltDirTransport] float NULL,
    [CheltDirUtilaj] float NULL,
    [CorpDevizSalvat] bit NULL,
    [CuLimitareDataCalculPret] bit NULL,
    [CuloareAfisata] varchar(255) NULL,
    [CursEuro] float NULL,
    [Data] datetime NULL,
    [DataCalcul] datetime NULL,
    [DataCurs] datetime NULL,
    [DataEnergie] datetime NULL,
    [DataInceput] datetime NULL,
    [DataInceputCalculPret] datetime NULL,
    [DataIndiceTotal] datetime NULL,
    [DataMaxima] datetime NULL,
    [DataMinima] datetime NULL,
    [DataPretCarburant] datetime NULL,
    [DataSalariuMediu] datetime NULL,
    [DataSfarsit] datetime NULL,
    [DataSfarsitCalculPret] datetime NULL,
    [Denumire] nvarchar(max) NULL,
    [Deviz] varchar(255) NULL,
    [Expanded] bit NULL,
    [GreutateMateriale] float NULL,
    [IndexManoperaArticol] float NULL,
    [IndexMaterialArticol] float NULL,
    [IndexTransportArticol] float NULL,
    [IndexUtilajArticol] float NULL,
    [MaterialBeneficiar] float NULL,
    [Moneda] varchar(255) NULL,
    [Nivel] bigint NULL,
    [nrPlansa1] varchar(255) NULL,
    [nrProiect1] varchar(255) NULL,
    [OreManopera] float NULL,
    [PozDev] varchar(255) NULL,
    [Pozitie] int NULL,
    [PozitieConcatenat] varchar(255) NULL,
    [PozitieDeviz] bigint NULL,
    [PozitieInvestitie] int NULL,
    [PozitieObiect] bigint NULL,
    [PretCarburant] float NULL,
    [PretEnergie] float NULL,
    [ReadOnly] bit NULL,
    [Reprezentativ] bit NULL,
    [SalariuMediu] float NULL,
    [Simbol] nvarchar(max) NULL,
    [SporMan] float NULL,
    [SporManoperaArticol] float NULL,
    [SporMat] float NULL,
    [SporMaterialArticol] float NULL,
    [SporTra] float NULL,
    [SporTransportArticol] float NULL,
    [SporUti] float NULL,
    [SporUtilajArticol] float NULL,
    [TipColectie] bigint NULL,
    [UM] varchar(255) NULL,
    [Valoare] float NULL,
    [ValoareActuala] float NULL,
    [ValoareCalculata] float NULL,
    [ValoareEstimata] float NULL,
    [ValoareEstimataManopera] float NULL,
    [ValoareEstimataMaterial] float NULL,
    [ValoareEstimataTransport] float NULL,
    [ValoareEstimataUtilaj] float NULL,
    [ValoareIndiceTotal] float NULL,
    [ValoareIndiceTotalCarburant] float NULL,
    [ValoareIndiceTotalEnergie] float NULL,
    [ValoareRecapitulatie] float NULL,
    CONSTRAINT [PK_Structura] PRIMARY KEY ([codStructura])
)
GO

CREATE TABLE [StructuraSablonDevizGeneral] (
    [codDevizGeneral] bigint NULL,
    [codParinte] bigint NULL,
    [codSablonDevizGeneral] bigint NULL,
    [CapitolCheltuieliSantier] bit NULL,
    [Denumire] varchar(255) NULL,
    [GrupStructuraDO] varchar(255) NULL,
    [Nivel] bigint NULL,
    [PozitieInParinte] bigint NULL,
    [StrPozitie] varchar(255) NULL,
    [ValoareCalcul] float NULL
)
GO

CREATE TABLE [SubcategoriiStructuri] (
    [codCategorie] bigint NULL,
    [nume] varchar(50) NULL
)
GO

CREATE TABLE [TermeniListaResurse] (
    [codDictionar] bigint NULL,
    [codExListaResurse] varchar(255) NULL,
    [codTermenListaResurse] int NULL,
    [Denumire] varchar(255) NULL,
    [Predefinit] bit NULL
)
GO

CREATE TABLE [TermeniManopera] (
    [codDictionar] bigint NULL,
    [codExManopera] varchar(255) NULL,
    [codTermenManopera] int NULL,
    [Denumire] varchar(255) NULL,
    [Predefinit] bit NULL
)
GO

CREATE TABLE [TermeniMaterial] (
    [codDictionar] bigint NULL,
    [codExMaterial] varchar(255) NULL,
    [codTermenMaterial] int NULL,
    [Denumire] varchar(255) NULL,
    [Predefinit] bit NULL
)
GO

CREATE TABLE [TermeniNormaCompusa] (
    [codDictionar] bigint NULL,
    [codTermenNormaCompusa] int NULL,
    [Denumire] varchar(255) NULL,
    [Predefinit] bit NULL,
    [SimbolNormaCompusa] varchar(255) NULL
)
GO

CREATE TABLE [TermeniTransport] (
    [codDictionar] bigint NULL,
    [codExTransport] varchar(255) NULL,
    [codTermenTransport] int NULL,
    [Denumire] varchar(255) NULL,
    [Predefinit] bit NULL
)
GO

CREATE TABLE [TermeniUtilaj] (
    [codDictionar] bigint NULL,
    [codExUtilaj] varchar(255) NULL,
    [codTermenUtilaj] int NULL,
    [Denumire] varchar(255) NULL,
    [Predefinit] bit NULL
)
GO

CREATE TABLE [TermeniVariante] (
    [codDictionar] bigint NULL,
    [codTermenVarianta] int NULL,
    [Denumire] varchar(255) NULL,
    [Predefinit] bit NULL,
    [SimbolVarianta] varchar(255) NULL
)
GO

CREATE TABLE [TipAuto] (
    [codTipAuto] int NOT NULL,
    [Denumire] varchar(255) NULL,
    CONSTRAINT [PK_TipAuto] PRIMARY KEY ([codTipAuto])
)
GO

CREATE TABLE [Transport] (
    [codEx] varchar(255) NULL,
    [codTransport] bigint NOT NULL,
    [Denumire] varchar(255) NULL,
    [Pret449] float NULL,
    [UM] varchar(255) NULL,
    CONSTRAINT [PK_Transport] PRIMARY KEY ([codTransport])
)
GO

CREATE TABLE [UM] (
    [codUM] bigint NOT NULL,
    [codCategorie] bigint NULL,
    [Denumire] varchar(255) NULL,
    [Simbol] varchar(255) NULL,
    CONSTRAINT [PK_UM] PRIMARY KEY ([codUM])
)
GO

CREATE TABLE [Utilaj] (
    [codEx] varchar(255) NULL,
    [codUtilaj] int NOT NULL,
    [ConsumCarburant] float NULL,
    [Denumire] varchar(255) NULL,
    [Pret449] float NULL,
    [pretAlteChelt] float NULL,
    [pretManopera] float NULL,
    [Tip] varchar(255) NULL,
    [UM] varchar(255) NULL,
    CONSTRAINT [PK_Utilaj] PRIMARY KEY ([codUtilaj])
)
GO

CREATE TABLE [UtilajOferta] (
    [codUtilajOferta] bigint NOT NULL,
    [codEx] varchar(255) NULL,
    [codPartener] int NULL,
    [ConsumCarburant] float NULL,
    [Denumire] varchar(255) NULL,
    [Tip] varchar(255) NULL,
    [UM] varchar(255) NULL,
    CONSTRAINT [PK_UtilajOferta] PRIMARY KEY ([codUtilajOferta])
)
GO

CREATE TABLE [Utilizator] (
    [hdd] varchar(255) NOT NULL,
    [nume] varchar(255) NULL,
    CONSTRAINT [PK_Utilizator_hdd] PRIMARY KEY ([hdd])
)
GO

CREATE TABLE [Valori_ParametriNC] (
    [codDeviz] bigint NOT NULL,
    [codGrupResursa] bigint NOT NULL,
    [codParametruNC] bigint NOT NULL,
    [codValoareParametru] bigint NOT NULL,
    [DenumireSet] varchar(255) NULL,
    [PozitieInDeviz] bigint NOT NULL,
    [Valoare] float NULL
)
GO

CREATE TABLE [Valori_ParametriNC_Decont] (
    [codDecont] bigint NOT NULL,
    [codDeviz] bigint NOT NULL,
    [codGrupResursa] bigint NOT NULL,
    [codParametruNC] bigint NOT NULL,
    [codValoareParametru] bigint NOT NULL,
    [DenumireSet] varchar(255) NULL,
    [PozitieInDeviz] bigint NOT NULL,
    [Valoare] float NULL
)
GO

CREATE TABLE [ValoriPosibile] (
    [codOptiune] bigint NULL,
    [Pozitie] int NULL,
    [Valoare] varchar(max) NULL
)
GO

CREATE TABLE [Variante] (
    [codVarianta] bigint NOT NULL,
    [codArticol] bigint NULL,
    [Denumire] varchar(255) NULL,
    [DenumireAlternativa] nvarchar(max) NULL,
    [Personalizata] bit NULL,
    [Simbol] varchar(255) NULL,
    [UM] varchar(255) NULL,
    CONSTRAINT [PK_Variante] PRIMARY KEY ([codVarianta])
)
GO

CREATE TABLE [Versiune] (
    [DataPretRef] datetime NULL,
    [Descriere] nvarchar(max) NULL,
    [LeuNou] bit NULL,
    [PrefixPretRef] int NULL,
    [ReindexarePreturi] bit NULL,
    [Versiune] varchar(255) NULL,
    [VersiuneStructura] varchar(255) NULL
)
GO

-- A settlement's rows go with it (the settlement editor deletes its working copy's Decont row, ResursaDecont and GrupResursaDecont, and the rest follows).
ALTER TABLE [Link_Decont_Deviz] ADD CONSTRAINT [FK_Decont_Link_Decont_Deviz] FOREIGN KEY ([codDecont]) REFERENCES [Decont] ([codDecont]) ON DELETE CASCADE
GO

ALTER TABLE [Link_Decont_GrupResursaDecont] ADD CONSTRAINT [FK_Link_Decont_Deviz_Link_Decont_GrupResursaDecont] FOREIGN KEY ([codDecont], [codDeviz]) REFERENCES [Link_Decont_Deviz] ([codDecont], [codDeviz]) ON DELETE CASCADE
GO

ALTER TABLE [RecapitulatieDecont] ADD CONSTRAINT [FK_Link_Decont_Deviz_RecapitulatieDecont] FOREIGN KEY ([codDecont], [codDeviz]) REFERENCES [Link_Decont_Deviz] ([codDecont], [codDeviz]) ON DELETE CASCADE
GO

ALTER TABLE [ResursaDecont] ADD CONSTRAINT [FK_Link_Decont_Deviz_ResursaDecont] FOREIGN KEY ([codDecont], [codDeviz]) REFERENCES [Link_Decont_Deviz] ([codDecont], [codDeviz]) ON DELETE CASCADE
GO

ALTER TABLE [Link_GrupResursaDecont_ResursaDecont] ADD CONSTRAINT [FK_Link_GrupResursaDecont_ResursaDecont_ResursaDecont] FOREIGN KEY ([codDeviz], [codDecont], [codResursa]) REFERENCES [ResursaDecont] ([codDeviz], [codDecont], [codResursa]) ON DELETE CASCADE
GO

-- An estimate line's link, recipe, parent and parameter rows follow its GrupResursa row: they go with it (the editor deletes a line by its group row, utilEdDev.StergereGrupResursaDinDeviz) and follow its position when it moves (UPDATE GrupResursa SET PozitieInDeviz).
ALTER TABLE [Link_Deviz_GrupResursa] ADD CONSTRAINT [FK_Link_Deviz_GrupResursa_GrupResursa] FOREIGN KEY ([codDeviz], [codGrupResursa], [PozitieInDeviz]) REFERENCES [GrupResursa] ([codDeviz], [codGrupResursa], [PozitieInDeviz]) ON UPDATE CASCADE ON DELETE CASCADE
GO

ALTER TABLE [Link_GrupResursa_Resursa] ADD CONSTRAINT [FK_GrupResursa_Link_GrupResursa_Resursa] FOREIGN KEY ([codDeviz], [codGrupResursa], [PozitieInDeviz]) REFERENCES [GrupResursa] ([codDeviz], [codGrupResursa], [PozitieInDeviz]) ON UPDATE CASCADE ON DELETE CASCADE
GO

ALTER TABLE [GrupResursaParinti] ADD CONSTRAINT [FK_GrupResursa_GrupResursaParinti] FOREIGN KEY ([codDeviz], [codGrupResursa], [PozitieInDeviz]) REFERENCES [GrupResursa] ([codDeviz], [codGrupResursa], [PozitieInDeviz]) ON UPDATE CASCADE ON DELETE CASCADE
GO

ALTER TABLE [ParametriiNC_GrupResursa] ADD CONSTRAINT [FK_GrupResursa_ParametriiNC_GrupResursa] FOREIGN KEY ([codDeviz], [codGrupResursa], [PozitieInDeviz]) REFERENCES [GrupResursa] ([codDeviz], [codGrupResursa], [PozitieInDeviz]) ON UPDATE CASCADE ON DELETE CASCADE
GO

-- An estimate's indices follow its recapitulation's code, which the editor's save negates (frmDeviz.Salvare), and go with it.
ALTER TABLE [Indici] ADD CONSTRAINT [FK_Indici_Recapitulatie] FOREIGN KEY ([codRecapitulatie], [codDeviz]) REFERENCES [Recapitulatie] ([codRecapitulatie], [codDeviz]) ON UPDATE CASCADE ON DELETE CASCADE
GO

ALTER TABLE [IndiciDecont] ADD CONSTRAINT [FK____IndiciDecont____RecapitulatieDecont] FOREIGN KEY ([codDeviz], [codDecont], [codRecapitulatie]) REFERENCES [RecapitulatieDecont] ([codDeviz], [codDecont], [codRecapitulatie])
GO

ALTER TABLE [Link_GrupResursa_Resursa] ADD CONSTRAINT [FK____Link_GrupResursa_Resursa____Resursa] FOREIGN KEY ([codDeviz], [codResursa]) REFERENCES [Resursa] ([codDeviz], [codResursa]) ON UPDATE CASCADE
GO

ALTER TABLE [Link_OptiuniRaportare_Structura] ADD CONSTRAINT [FK____Link_OptiuniRaportare_Structura____OptiuniRap] FOREIGN KEY ([codOptiune]) REFERENCES [OptiuniRap] ([codOptiune])
GO

ALTER TABLE [Link_OptiuniRaportare_Structura] ADD CONSTRAINT [FK____Link_OptiuniRaportare_Structura____SablonOptiuniRaportare] FOREIGN KEY ([codOptiune], [codFisier]) REFERENCES [SablonOptiuniRaportare] ([codOptiune], [codFisier])
GO

INSERT INTO [Versiune] ([VersiuneStructura], [DataPretRef], [PrefixPretRef]) VALUES ('000', '20260101', 226)
GO
INSERT INTO [ISUQID_NOSELXXXDATA] ([ID], [ISUQCTRLDXK], [SelectedForDelete]) VALUES (1, 'ISUQCTRLDXKVALUE0CHK', 0)
GO

-- Starting rows. The norms catalogue's own collection 1 (the upgrade renames it, frmIndicatoare adds
-- only to it); the offers' root collection (TipColectie 1), from which the offers tree starts and
-- whose context menu adds the offer collections and projects; the contracts' root collection
-- (TipColectie 4), from which the settlements tree starts; the recycle bin (TipColectie 5, code 5
-- as the database window's cleaning reads it, named by the upgrade), which every investments tree
-- shows and where a deleted structure goes; the units-of-measure category that roots the units page
-- and the units that the resource wizards offer (labour and equipment in "ora"); the counties and
-- Bucharest, of which the offers wizard's new supplier takes one (its Localitate).
INSERT INTO [ColectiiIndicatoare] ([codColectie], [Denumire], [Pozitie]) VALUES (1, 'Norme proprii', 1)
GO
INSERT INTO [Structura] ([codStructura], [codParinte], [Pozitie], [Denumire], [Nivel], [TipColectie], [Expanded]) VALUES (1, 0, 1, 'Oferte', 1, 1, 1)
GO
INSERT INTO [Structura] ([codStructura], [codParinte], [Pozitie], [Denumire], [Nivel], [TipColectie], [Expanded]) VALUES (4, 0, 1, 'Contracte', 1, 4, 1)
GO
INSERT INTO [Structura] ([codStructura], [codParinte], [Pozitie], [Denumire], [Nivel], [TipColectie], [Expanded]) VALUES (5, 0, 100, 'Recycle Bin', 1, 5, 0)
GO
INSERT INTO [CategoriiUM] ([codCategorie], [Denumire], [Selected]) VALUES (1, 'Generale', 0)
GO
INSERT INTO [UM] ([codUM], [codCategorie], [Denumire], [Simbol]) VALUES
    (1, 1, 'bucata', 'buc'), (2, 1, 'metru', 'm'), (3, 1, 'metru patrat', 'mp'), (4, 1, 'metru cub', 'mc'),
    (5, 1, 'kilogram', 'kg'), (6, 1, 'tona', 't'), (7, 1, 'litru', 'l'), (8, 1, 'kilometru', 'km'),
    (9, 1, 'ora', 'ora'), (10, 1, 'procent', '%')
GO
INSERT INTO [Judete] ([codJudet], [Judet]) VALUES
    (1, 'Alba'), (2, 'Arad'), (3, 'Arges'), (4, 'Bacau'), (5, 'Bihor'), (6, 'Bistrita-Nasaud'), (7, 'Botosani'),
    (8, 'Braila'), (9, 'Brasov'), (10, 'Bucuresti'), (11, 'Buzau'), (12, 'Calarasi'), (13, 'Caras-Severin'),
    (14, 'Cluj'), (15, 'Constanta'), (16, 'Covasna'), (17, 'Dambovita'), (18, 'Dolj'), (19, 'Galati'),
    (20, 'Giurgiu'), (21, 'Gorj'), (22, 'Harghita'), (23, 'Hunedoara'), (24, 'Ialomita'), (25, 'Iasi'),
    (26, 'Ilfov'), (27, 'Maramures'), (28, 'Mehedinti'), (29, 'Mures'), (30, 'Neamt'), (31, 'Olt'),
    (32, 'Prahova'), (33, 'Salaj'), (34, 'Satu Mare'), (35, 'Sibiu'), (36, 'Suceava'), (37, 'Teleorman'),
    (38, 'Timis'), (39, 'Tulcea'), (40, 'Valcea'), (41, 'Vaslui'), (42, 'Vrancea')
GO

-- The reference prices that new resources read (the editor's new machine, material, labour and
-- transport): the settings row above names January 2026 as the reference month, under the index
-- that the upgrade's calendar (IndexPretReferinta) gives that month (226, as the main window's
-- reference-date menu and scrieDataPrefixPretReferintaInVersiune take it); that month's reference
-- row and, at 100, the index of each class the add procedures read by code: 0 "Diverse" (transport,
-- and the class the upgrade copies to the installation classes and to 91-95 and 99), 2 labour,
-- 3 and 4 the thermal and electric machines ('Utilaj ' + their type), 6024 transport's reference
-- prices. The classes themselves, with their period indices at 100, come from the CAEN files that
-- the upgrade loads. Class 0's "Diverse" group, which a new material takes (its CPSA 0), and the
-- "Diverse" labour classification (COR, COR2) that the labour wizard offers first.
INSERT INTO [IndexReferinta] ([DataPretReferinta], [IndexPretReferinta]) VALUES ('20260101', 226)
GO
INSERT INTO [indiceCAEN] ([codCAEN], [codIndice], [Data], [PrefixData], [Valoare]) VALUES
    (0, 1, '20260101', 226, 100), (2, 2, '20260101', 226, 100), (3, 3, '20260101', 226, 100),
    (4, 4, '20260101', 226, 100), (6024, 5, '20260101', 226, 100)
GO
INSERT INTO [CPSA] ([codCAEN], [codCPSA], [Denumire]) VALUES (0, 0, 'Diverse')
GO
INSERT INTO [COR] ([codCOR], [Denumire]) VALUES (0, 'Diverse')
GO
INSERT INTO [COR2] ([codCOR], [codCOR2], [Denumire]) VALUES (0, 0, 'Diverse')
GO

-- The report files that the upgrade describes and renames (steps 138.0004 and 217.0019, and the
-- report positions) but never adds: the estimate's C1-C11, the object's and the general estimate's
-- DO and DG, and the measurement lists (AM, C6-C9). Their visibility rows come from the upgrade.
INSERT INTO [Fisier] ([codFisier], [Denumire], [Descriere], [Extensie]) VALUES
    (1, 'C1', 'Grafic de executie', '.rpt'), (2, 'C2', 'Centralizatorul obiectelor', '.rpt'),
    (3, 'C3', 'Centralizatorul categoriilor de lucrari', '.rpt'), (4, 'C4', 'Devizul sintetic', '.rpt'),
    (5, 'C5', 'Devizul detaliat', '.rpt'), (6, 'C6', 'Lista de materiale', '.rpt'), (7, 'C7', 'Lista de manopera', '.rpt'),
    (8, 'C8', 'Lista de utilaje', '.rpt'), (9, 'C9', 'Lista de transport', '.rpt'), (10, 'C10', 'Fisa Tehnica', '.rpt'),
    (11, 'C11', 'Lista cuprinzand cantitatile de utilaje si echipamente tehnologice, inclusiv dotarile', '.rpt'),
    (12, 'DO', 'Devizul Obiectului', '.rpt'), (13, 'DG', 'Devizul General', '.rpt'),
    (25, 'AM', 'Antemasuratoare', '.rpt'), (26, 'C6', 'Lista de materiale', '.rpt'), (27, 'C7', 'Lista de manopera', '.rpt'),
    (28, 'C8', 'Lista de utilaje', '.rpt'), (29, 'C9', 'Lista de transport', '.rpt')
GO
